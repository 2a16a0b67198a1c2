' Writes and reads string values under a key in HKEY_LOCAL_MACHINE. The write path is fixed, while
' the read path takes its product segment from Application.ProductName, so reads see saved values
' only when the two paths match.
Imports Microsoft.Win32

Module REG

	''' <summary>レジストリに接続先を保存します</summary>
	''' <param name="ValueName"></param>
	''' <param name="Value"></param>
	''' <remarks></remarks>
	Sub SaveRegInfo(ByVal ValueName As String, ByVal Value As String)
		Dim HKLMSoftware As RegistryKey
		Dim SubKey As String

		Try
			SubKey = "SOFTWARE\AldaDex\MEisterLE\Server\Database"
			HKLMSoftware = Registry.LocalMachine.CreateSubKey(SubKey)
			HKLMSoftware.SetValue(ValueName, Value)
			HKLMSoftware.Close()
		Catch ex As Exception
			' Writing under HKEY_LOCAL_MACHINE needs administrator rights; any failure shows this
			' message and the sub returns normally.
			MessageBox.Show("設定を保存できません。" & ControlChars.CrLf & "(※ 設定をおこなうにはこのコンピュータの管理者権限のあるアカウントで実行する必要があります。)", _
											"エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)

		End Try
	End Sub
	Function GetRegInfo(ByVal ValueName As String) As Object
		Dim SubKey As String
		Dim HKLMSoftware As RegistryKey
		Dim Value As String

		SubKey = "SOFTWARE\AldaDex\" & Application.ProductName & "\Server\Database"
		Try
			HKLMSoftware = Registry.LocalMachine.OpenSubKey(SubKey)
			Dim Raw As Object = HKLMSoftware.GetValue(ValueName)
			HKLMSoftware.Close()
			' A missing key makes OpenSubKey return Nothing, so GetValue throws and the handler
			' returns Nothing; a missing value returns Nothing here.
			If Raw Is Nothing Then Return Nothing
			Value = Raw.ToString

			Return Value
		Catch ex As NullReferenceException
			Return Nothing
		End Try
	End Function

End Module
