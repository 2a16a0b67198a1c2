Imports GlobalDefinitions.Definitions

''' <summary>
''' ツールメニュー (Tools.ToolsMenu_ShowDialog): 新規登録、カタログ、マスタメンテナンス、部品マスタ、フリー検索、
''' 修理履歴の分析、エラーログ、環境設定、バックアップ、開発者メニューを開きます。
''' </summary>
Public Class frmToolsMenu

    ''' <summary>
    ''' The order must match the captions added to cboMaster in New, because the combo index picks
    ''' the entry here: index 2, "仕入先", opens 業者マスタ.
    ''' </summary>
    Private ReadOnly _Masters As enmマスタ() = {enmマスタ.カテゴリマスタ, enmマスタ.メーカマスタ, enmマスタ.業者マスタ, enmマスタ.部署マスタ, enmマスタ.資産区分, enmマスタ.クラス分類, enmマスタ.特定保守区分, enmマスタ.サブカテゴリマスタ, enmマスタ.型式マスタ, enmマスタ.品目分類, enmマスタ.ユーザマスタ, enmマスタ.部品マスタ}

    Public Sub New()
        InitializeComponent()
        Classes.UiUtil.InitializeForm(Me)
        ' Twelve captions for the twelve entries of _Masters, in the same order.
        cboMaster.Items.AddRange(New Object() {"カテゴリ", "メーカ", "仕入先", "部署", "資産区分", "クラス分類", "特定保守区分", "サブカテゴリ", "型式", "品目分類", "ユーザ", "部品"})
        ' Starting at index 0 keeps cmdMasterList from indexing _Masters with -1.
        cboMaster.SelectedIndex = 0
    End Sub

    Private Sub cmdEquipAdd_Click(sender As Object, e As EventArgs) Handles cmdEquipAdd.Click
        Tools.EquipAdd(-1, True)
    End Sub

    Private Sub cmdCatalogAdd_Click(sender As Object, e As EventArgs) Handles cmdCatalogAdd.Click
        Tools.CatalogAdd()
    End Sub

    Private Sub cmdCatalogList_Click(sender As Object, e As EventArgs) Handles cmdCatalogList.Click
        Tools.CatalogList_Show()
    End Sub

    Private Sub cmdMasterList_Click(sender As Object, e As EventArgs) Handles cmdMasterList.Click
        MasterMainte.MasterMainteList_Show(_Masters(cboMaster.SelectedIndex))
    End Sub

    Private Sub cmdPartsSearch_Click(sender As Object, e As EventArgs) Handles cmdPartsSearch.Click
        ' A code is shown only when it is positive; 0 or a negative result shows nothing.
        Dim code As Long = ADO.SchPartsByNameAndModel(txtPartsName.Text, txtPartsSpec.Text)
        If code > 0 Then MessageBox.Show("部品コード: " & code.ToString, "部品マスタ", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub cmdFreeQuery_Click(sender As Object, e As EventArgs) Handles cmdFreeQuery.Click
        ShowInfo.FreeQueryForm_Show()
    End Sub

    Private Sub cmdRepairAnalyze_Click(sender As Object, e As EventArgs) Handles cmdRepairAnalyze.Click
        ' Shown modelessly, so the menu stays usable and each click opens another window.
        Dim f As New frmRepairHistoryAnalyze
        f.Show()
    End Sub

    Private Sub cmdLogViewer_Click(sender As Object, e As EventArgs) Handles cmdLogViewer.Click
        Common.LogViewer_ShowDialog()
    End Sub

    Private Sub cmdEnvironment_Click(sender As Object, e As EventArgs) Handles cmdEnvironment.Click
        Tools.EnvironmentSetting()
    End Sub

    Private Sub cmdReadEnvironment_Click(sender As Object, e As EventArgs) Handles cmdReadEnvironment.Click
        ' Reads the environment settings again.
        ENV.ReadEnvironment()
    End Sub

    Private Sub cmdBackup_Click(sender As Object, e As EventArgs) Handles cmdBackup.Click
        Tools.Backup()
    End Sub

    Private Sub cmdDeveloperMenu_Click(sender As Object, e As EventArgs) Handles cmdDeveloperMenu.Click
        Tools.DeveloperMenu_ShowDialog()
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        ' Closes this menu only; windows opened with Show stay open.
        Close()
    End Sub

End Class
