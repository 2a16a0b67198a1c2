''' <summary>
''' Shared enums and a field: auth modes with SQLServerAcount as an alias of SQLAuthorize, database
''' kinds, a backup-file pair held in RecoverFiles, and return codes 0 and -1.
''' </summary>
Module Definitions
	''' <summary>認証モード</summary>
	Public Enum AuthoMode
		SQLAuthorize
		WindowsAuthorize
		SQLServerAcount = SQLAuthorize
	End Enum
	Public Enum DB
		medb_Lite
		Depreciation
	End Enum
	''' <summary>データベースのリストア時に渡される情報</summary>
	''' <remarks></remarks>
	Structure typRecoverFiles
		Public medb_Lite As String
		Public Depreciation As String
	End Structure
	Public RecoverFiles As typRecoverFiles
	''' <summary>関数の戻り値</summary>
	Public Enum FunctionReturn
		Success = 0
		ErrorOccured = -1
	End Enum

End Module
