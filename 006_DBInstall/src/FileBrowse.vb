' Opens a file dialog to pick an installer, where the kind sets the title, filter and default
' extension: .exe for MSSQL and SSMS, and .msi for any other kind. It returns the chosen path, or
' Nothing if the dialog isn't confirmed.
Imports System.IO
Imports System.Xml.Serialization

Public Module FileBrowse

	''' <summary>
	''' SQLファイルをブラウズする
	''' </summary>
	''' <param name="SetupFile"></param>
	''' <param name="fileKind"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Public Function SQLSetup(ByVal SetupFile As String, ByVal fileKind As FileKindEnum) As String
		Dim FD As New OpenFileDialog
		With FD
			Select Case fileKind
				Case FileKindEnum.SSMS
					.Title = "有効な SQL Server Management Studio のインストールプログラムを選択してください。"
					.Filter = "アプリケーション|*.exe"
					.DefaultExt = "exe"
				Case FileKindEnum.MSSQL
					.Title = "有効な SQL Server のインストールプログラムを選択してください。"
					.Filter = "アプリケーション|*.exe"
					.DefaultExt = "exe"
				Case Else
					.Title = "有効な CrystalReports ランタイムのインストールプログラムを選択してください。"
					.Filter = "アプリケーション|*.msi"
					.DefaultExt = "msi"
			End Select
			' Only the file name of SetupFile is preselected, and its folder is dropped.
			.FileName = System.IO.Path.GetFileName(SetupFile)
			.Multiselect = False
			.CheckFileExists = True
		End With
		If FD.ShowDialog = DialogResult.OK Then
			Return FD.FileName
		End If
		Return Nothing
	End Function

	Public Enum FileKindEnum
		MSSQL
		SSMS
		CR
		SetupExecutable = CR
	End Enum
End Module
