' Holds one repair request as public fields: the ordering post, maker, item, lot, amount, repair
' division, supplier, and completion data with cost and memos. Init prepares a new request with
' IsAddNew True, today's date and an amount of 1.
Imports GlobalDefinitions.Definitions

Public Class RequestCard
    Public IsAddNew As Boolean
    Public SeqNo As Long
    Public SeqNo_TEMP As String

    Public OrderedDate As Date
    Public PostCode As Long
    Public PostName As String
    Public MakerCode As Long
    Public MakerName As String
    Public HinNM As String
    Public LotNo As String
    Public Amount As Long
    Friend RepairDivisionCode As enm修理区分
    Public SupplierCode As Integer
    Public SupplierName As String
    Public RepairDivisionName As String

    Public IsFinished As Boolean
    Public FinishedDate As Date
    Public RepairCost As Double
    Public RepairCost_TEMP As String
    Public Memo_State As String
    Public Memo_Opinion As String
    Public Memo_Treatment As String

    Public Sub Init()
        IsAddNew = True
        SeqNo = Nothing
        SeqNo_TEMP = ""
        ' Formatting as yyyy/MM/dd and converting back keeps only the date part. Init leaves
        ' FinishedDate and RepairCost unchanged.
        OrderedDate = CDate(Format(Today, "yyyy/MM/dd"))
        PostCode = -1
        PostName = "<未選択>"
        MakerCode = -1
        MakerName = ""
        HinNM = ""
        LotNo = ""
        Amount = 1
        RepairDivisionCode = enm修理区分.発注修理
        RepairDivisionName = ""
        SupplierCode = -1
        SupplierName = ""
        IsFinished = False
        Memo_State = ""
        Memo_Opinion = ""
        Memo_Treatment = ""
    End Sub

End Class
