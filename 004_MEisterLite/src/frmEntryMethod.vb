Imports GlobalDefinitions.Definitions

''' <summary>機器の新規登録方法 (手入力 / Excel ファイルからの取り込み) を選ぶ画面 (Tools.EquipAdd)。</summary>
Public Class frmEntryMethod

    ''' <summary>選ばれた登録方法。キャンセルなら Canceled。</summary>
    Public ReadOnly Property SelectedMethod As enmEntryMethod
        Get
            ' Any result other than OK, such as closing the window, is reported as Canceled.
            If DialogResult <> DialogResult.OK Then Return enmEntryMethod.Canceled
            ' The Excel option selects the import tool. Otherwise the equipment card is used for
            ' manual entry.
            Return If(optExcel.Checked, enmEntryMethod.MEisterDataImportTool, enmEntryMethod.EquipCard)
        End Get
    End Property

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' Setting DialogResult on a modal form closes it. SelectedMethod then reads the option
        ' buttons.
        DialogResult = DialogResult.OK
    End Sub

End Class
