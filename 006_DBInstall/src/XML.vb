' Serializes an EnvironmentSetting to the settings file in a folder at the system drive root, then
' copies it beside itself as _setting.xml. The computed path is stored in the shared SETTINGFILE
' field before anything is written. It returns 0 on success and -1 on any exception.
Imports System.IO
Imports System.Xml.Serialization

Module XML

	''' <summary>
	''' 環境設定ファイルにシリアライズする
	''' </summary>
	''' <param name="params">書き込むデータがセットされたインスタンス</param>
	''' <returns>正常に書き込みできた場合:0 以外:-1</returns>
	''' <remarks></remarks>
	Function Serialize(ByVal params As GlobalDefinitions.EnvironmentSetting) As Integer
		Dim WinDir As String = System.IO.Path.GetPathRoot( _
			System.Environment.GetFolderPath(Environment.SpecialFolder.System) & IO.Path.DirectorySeparatorChar)
		If WinDir.Chars(WinDir.Length - 1) = System.IO.Path.DirectorySeparatorChar Then
			GlobalDefinitions.Definitions.SETTINGFILE = WinDir & "MEister\" & GlobalDefinitions.Definitions.SETTINGXML
		Else
			GlobalDefinitions.Definitions.SETTINGFILE = WinDir & "\MEister\" & GlobalDefinitions.Definitions.SETTINGXML
		End If

		Dim s As XmlSerializer = Nothing
		Dim fs As FileStream = Nothing
		Try
			s = New XmlSerializer(GetType(GlobalDefinitions.EnvironmentSetting))
			If Not Directory.Exists(System.IO.Path.GetDirectoryName(GlobalDefinitions.Definitions.SETTINGFILE)) Then
				Directory.CreateDirectory(System.IO.Path.GetDirectoryName(GlobalDefinitions.Definitions.SETTINGFILE))
			End If
			' FileMode.Create truncates an existing file, so the old settings are replaced wholly.
			fs = New FileStream(GlobalDefinitions.Definitions.SETTINGFILE, FileMode.Create)

			s.Serialize(fs, params)
			fs.Close()
			' The copy overwrites an earlier _setting.xml.
			File.Copy(GlobalDefinitions.Definitions.SETTINGFILE, _
						System.IO.Path.GetDirectoryName(GlobalDefinitions.Definitions.SETTINGFILE) & "\_setting.xml", True)

			Return 0
		Catch ex As Exception
			Return -1
		Finally
			s = Nothing
			' Closes the stream when an exception skipped the Close above, and closing twice is
			' harmless.
			If fs IsNot Nothing Then
				fs.Close()
			End If
			fs = Nothing
		End Try

	End Function

End Module
