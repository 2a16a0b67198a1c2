''' <summary>
''' Applies a pending settings upgrade once, clears IsStandAlone, then shows the main menu modally
''' and returns its dialog result.
''' </summary>
Public Module Startup

    Public Function MainMenu_ShowDialog() As DialogResult

        If My.Settings.UpgradeRequired Then
            My.Settings.Upgrade()
            My.Settings.UpgradeRequired = False
            My.Settings.Save()
        End If

        '   ▼　後続処理での DB 接続有無による分岐用に設定しておく。 
        IsStandAlone = False

        Using frm As New frmMenu
            MainMenu_ShowDialog = frm.ShowDialog()
        End Using

    End Function

End Module
