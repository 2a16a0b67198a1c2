''' <summary>エラーログ (Logs\_ErrorLog(MEisterLE).log) の表示 (Common.LogViewer_ShowDialog)。</summary>
Public Class frmLogViewer

    Private Sub frmLogViewer_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The log is looked for in a Logs folder beside the settings file, not beside the
        ' executable.
        Dim f As String = IO.Path.Combine(IO.Path.GetDirectoryName(GlobalDefinitions.Definitions.SETTINGFILE), "Logs", "_ErrorLog(MEisterLE).log")
        ' Encoding.Default reads the file in the system's ANSI code page; when the file is absent
        ' a notice is shown and cmdOpen is disabled.
        txtLog.Text = If(IO.File.Exists(f), IO.File.ReadAllText(f, System.Text.Encoding.Default), "エラーログファイルは生成されていません。")
        cmdOpen.Enabled = IO.File.Exists(f)
    End Sub

    Private Sub cmdOpen_Click(sender As Object, e As EventArgs) Handles cmdOpen.Click
        [Error].ShowLogFile()
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Close()
    End Sub

End Class
