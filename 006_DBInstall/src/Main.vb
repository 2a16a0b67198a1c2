''' <summary>
''' Shows the start form modally and returns its result, with OK turned into Retry when the form
''' reports that a reboot is needed.
''' </summary>
Public Module Main

	''' <summary>
	''' [初期設定] 起動時フォーム
	''' </summary>
	''' <remarks></remarks>
	Public Function StartUpForm_ShowDialog() As DialogResult
		Using frm As New frmStart
			StartUpForm_ShowDialog = frm.ShowDialog
			If StartUpForm_ShowDialog = DialogResult.OK Then
				If frm.NeedToReboot Then
					StartUpForm_ShowDialog = DialogResult.Retry
				End If
			End If
		End Using
	End Function

End Module
