' Label kinds with fixed numeric codes; 2 and 5 are unused.
Namespace LabelManager
Public Class Enums
    Public Enum ラベル種類
        機器ラベル = 0
        定期点検済ラベル = 1
        ユーザラベル = 3
        日常点検済ラベル = 4
        廃棄済ラベル = 6
    End Enum
End Class
End Namespace
