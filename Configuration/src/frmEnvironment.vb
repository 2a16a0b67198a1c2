''' <summary>
''' 環境設定画面: 設定ファイル (EnvironmentSetting) をプロパティグリッドで、全体設定 (MM_GlobalSettings) を
''' 下段の項目で編集します。OK で設定ファイルを書き込んで読み直し、全体設定をデータベースに保存します。
''' </summary>
Public Class frmEnvironment

    ''' <summary>
    ''' The property grid edits this instance in place, and cmdOK_Click serializes this same object.
    ''' </summary>
    Private _Setting As New EnvironmentSetting

    Private Sub frmEnvironment_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' 設定ファイルがあればその内容を、なければ現在の設定値を表示する
        If XML.Deserialize(_Setting) <> 0 Then _Setting.Data_Load()
        pgSettings.SelectedObject = _Setting
        ' データベースがあれば全体設定はその内容を表示する
        If GdbCONN IsNot Nothing Then ADO.GetGlobalSettings_Get()
        ' Without a connection, or when reading fails, the boxes show whatever GLOBALSETTINGSInfo
        ' already held.
        With GLOBALSETTINGSInfo
            txtDeletePassword.Text = .DeletePassword
            chkEquipNo_Auto.Checked = .EquipNo_Auto
            txtEquipNo_Last.Text = .EquipNo_Last
        End With
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' A non-zero result means failure. Nothing else is applied and the form stays open.
        If XML.Serialize(_Setting) <> 0 Then
            MessageBox.Show("設定ファイルを保存できませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Definitions_Load()
        With GLOBALSETTINGSInfo
            ' The in-memory settings change before the database save. They stay changed even when
            ' there is no connection or the save below fails.
            .DeletePassword = txtDeletePassword.Text
            .EquipNo_Auto = chkEquipNo_Auto.Checked
            .EquipNo_Last = txtEquipNo_Last.Text
        End With
        ' データベースが未接続 (初回設定時) なら全体設定は保存しない
        If GdbCONN IsNot Nothing AndAlso ADO.GetGlobalSettings_Set() <> 0 Then
            MessageBox.Show("全体設定を保存できませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Reached only when the file was written and, if connected, the database save returned 0.
        DialogResult = DialogResult.OK
    End Sub

End Class
