''' <summary>
''' The type of card A's _MaintOldRec and _MaintNewRec, which nothing reads.
''' </summary>
Public Class udtPeriodicMaint_A
End Class
