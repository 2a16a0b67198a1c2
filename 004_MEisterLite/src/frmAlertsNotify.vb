''' <summary>
''' 起動時に発生しているアラートを通知するフォームを表します。
''' </summary>
Public Class frmAlertsNotify

	''' <summary>
	''' <see cref="frmAlertsNotify"/> の新しいインスタンスを初期化します。
	''' </summary>
	Public Sub New()

		' この呼び出しはデザイナーで必要です。
		InitializeComponent()

		' InitializeComponent() 呼び出しの後で初期化を追加します。

		Text = "アラートの確認 - MEister LE"
		' This text is a format template with one placeholder; AlertInfo_Load fills it in with
		' String.Format, so it must be set before the next call and can be filled only once.
		lblPeriodicOver.Text = "定期点検日の超過が {0:#,0} 件あります。"
		AlertInfo_Load()
	End Sub

	''' <summary>
	''' <see cref="frmAlertsNotify"/> をロードします。
	''' </summary>
	Private Sub AlertInfo_Load()

		Dim FACI As Common.AlertInfoX = Common.CheckAlert()

		' With no alert, the info panel takes the periodic-check group's position, and both count
		' groups are hidden.
		If FACI.HasAlert = Common.AlertType.None Then
			pnlInfo.Visible = True
			pnlInfo.Location = gbxPeriodicOver.Location
			gbxPeriodicOver.Visible = False
			gbxLifeOver.Visible = False
		Else
			pnlInfo.Visible = False
			gbxPeriodicOver.Visible = True
			gbxLifeOver.Visible = True
			' For example, a count of 1234 with the "#,0" format shows "1,234 件".
			lblPeriodicOver.Text = String.Format(lblPeriodicOver.Text, FACI.PeriodicCheckOver)
			lblLifeOver.Text = String.Format(lblLifeOver.Text, FACI.LifeOver)

		End If

	End Sub

	''' <summary>
	''' OK ボタン押下時の処理を実行します。
	''' </summary>
	Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click

		' DialogResult is set first so that a caller using ShowDialog receives OK.
		DialogResult = Windows.Forms.DialogResult.OK
		Me.Close()

	End Sub

	''' <summary>
	''' 定期点検日の確認ボタン押下時の処理を実行します。
	''' </summary>
	Private Sub btnPeriodicOver_Click(sender As Object, e As EventArgs) Handles btnPeriodicOver.Click

		' The list opens modelessly in periodic-check mode, and this form then closes without
		' setting DialogResult.
		Dim EQL1 As New frmEquipList_HasAlert(frmEquipList_HasAlert.AlertMode.定期点検超過)
		EQL1.Show()
		Me.Close()

	End Sub

	''' <summary>
	''' 耐用年数の確認ボタン押下時の処理を実行します。
	''' </summary>
	Private Sub btnLifeOver_Click(sender As Object, e As EventArgs) Handles btnLifeOver.Click

		' This is the same flow as the periodic button, but in service-life mode.
		Dim EQL1 As New frmEquipList_HasAlert(frmEquipList_HasAlert.AlertMode.耐用年数超過)
		EQL1.Show()
		Me.Close()

	End Sub
End Class
