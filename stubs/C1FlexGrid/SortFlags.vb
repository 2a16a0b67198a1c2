' Stand-in for ComponentOne C1FlexGrid (C1.Win.C1FlexGrid), which no registry serves:
' only the types and members this program calls, written from its callers.
Namespace C1.Win.C1FlexGrid
    <Flags>
    Public Enum SortFlags
        None = 0
        Ascending = 1
        Descending = 2
        UseColSort = 64
    End Enum
End Namespace
