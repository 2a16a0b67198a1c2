''' <summary>
''' 部品名・規格で複数の部品が見つかったときの選択画面 (ADO.SchPartsByNameAndModel)。
''' 選ばれた部品コードを SCH_PartsCode に返します (キャンセルなら "0")。
''' </summary>
Public Class frmPartsList_SCH

    Public Property SCH_PartsCode As String
    Public Property SCH_PartsName As String
    Public Property SCH_PartsSpec As String
    Public Property SCH_SupplierCode As String
    Public Property SCH_MakerCode As String
    Public Property SCH_Memo As String

    Private Sub frmPartsList_SCH_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim p As New PartsInfo
        p.Init()
        p.部品名 = If(SCH_PartsName, "")
        p.規格 = If(SCH_PartsSpec, "")
        p.備考 = If(SCH_Memo, "")
        ' A supplier or maker code that is not numeric, including Nothing or an empty string, is
        ' passed as -100, so CInt only ever converts numeric text.
        p.仕入先コード = If(IsNumeric(SCH_SupplierCode), CInt(SCH_SupplierCode), -100)
        p.メーカコード = If(IsNumeric(SCH_MakerCode), CInt(SCH_MakerCode), -100)
        fgList.DataSource = ADO.SchPartsMaster(p, True).Tables(0)
        ' The code is reset to "0" after the grid is filled, so closing without OK returns "0"
        ' whatever the caller set beforehand.
        SCH_PartsCode = "0"
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click, fgList.DoubleClick
        ' Rows below Rows.Fixed are header rows, so clicking or double-clicking there leaves the
        ' dialog open and the code unchanged.
        If fgList.Row < fgList.Rows.Fixed Then Exit Sub
        SCH_PartsCode = CStr(fgList(fgList.Row, "PartsCode"))
        DialogResult = DialogResult.OK
    End Sub

End Class
