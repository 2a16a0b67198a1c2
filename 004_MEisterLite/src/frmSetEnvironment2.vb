''' <summary>ENV.SetEnvironment の設定画面: Configuration 部の環境設定画面そのものです。</summary>
Public Class frmSetEnvironment2
    Inherits Configuration.frmEnvironment
End Class
