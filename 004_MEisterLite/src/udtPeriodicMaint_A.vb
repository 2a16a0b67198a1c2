''' <summary>
''' The values of one running-hours check (card A) as they were loaded and as they are edited.
''' </summary>
Public Structure udtPeriodicMaint_A
    Dim 点検開始日 As Date
    Dim 点検終了日 As Date
    Dim 点検時運転時間 As Long
    Dim 備考 As String
End Structure
