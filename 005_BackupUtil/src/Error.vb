' Writes error entries to a log file in a Logs folder beside the settings file. The file is named
' after the product name, and ShowLogFile opens it. AppendLogFile creates the folder, opens the
' file for appending and passes the writer to ErrorLog, which writes one delimited block per
' error.
Imports System.IO
Imports System.Reflection
Imports GlobalDefinitions

Friend Module [Error]

#Region " ログ出力 "

    Public Sub AppendLogFile(ByVal PstrMethod As String,
                             ByVal PintErrNo As Integer,
                             ByVal PstrErrDescription As String,
                             ByVal PstrStackTrace As String,
                             Optional ShowMessageBox As Boolean = True)

        'ログ出力先設定
        Dim LogPath As String = Path.Combine(Path.GetDirectoryName(Definitions.SETTINGFILE), "Logs")
        If Directory.Exists(LogPath) = False Then
            Directory.CreateDirectory(LogPath)
        End If

        ' The same path is rebuilt in ShowLogFile, so both must change together.
        Dim LogFilePath As String = Path.Combine(LogPath, "_ErrorLog(" & Application.ProductName & ").log")
        ' AppendText creates the file if needed and adds new entries at its end.
        Dim TW As StreamWriter = File.AppendText(LogFilePath)

        'ログ出力
        Try
            ErrorLog(PstrMethod, PintErrNo, PstrErrDescription, PstrStackTrace, TW)

            TW.Close()

            If ShowMessageBox Then
            End If
        Catch ex As Exception
            MessageBox.Show(ex.StackTrace)
        End Try

    End Sub

    ''' <summary>
    ''' Writes one block: a timestamp with milliseconds, build, method, error number, description
    ''' and stack trace. "00#" pads milliseconds to three digits (7 gives "007"), and "0000#" pads
    ''' the error number to five (12 gives "00012").
    ''' </summary>
    Public Sub ErrorLog(ByVal MethodName As String, ByVal ErrNo As Integer, ByVal ErrDescription As String, ByVal StackTrace As String, ByVal TW As TextWriter)
        Try
            'ヘッダ行
            TW.WriteLine("//---- LogStart ---------------------------------------------------------------")
            'エラー発生時刻（ミリ秒単位）
            TW.WriteLine(ControlChars.Tab & "     OCCUREDDATE :" & Format(Now(), "yyyy/MM/dd HH:mm:ss") & "." & Format(Now.Millisecond, "00#"))
            'ビルドNo
            TW.WriteLine(ControlChars.Tab & "         BUILDNO :" & Application.ProductVersion)
            'メソッド名
            TW.WriteLine(ControlChars.Tab & "      METHODNAME :" & MethodName)
            'エラー番号
            TW.WriteLine(ControlChars.Tab & "      ERR_NUMBER :" & Format(ErrNo, "0000#"))
            'エラー内容
            TW.WriteLine(ControlChars.Tab & " ERR_DESCRIPTION :" & ErrDescription)
            'スタックトレース
            TW.WriteLine(ControlChars.Tab & "      STACKTRACE :" & vbNewLine & "===============================================================================" & vbNewLine & StackTrace)
            'フッタ行
            TW.WriteLine("----------------------------------------------------------------- LogEnd ----//" & vbNewLine)
            ' Flushes here, because the caller closes the writer only on its success path.
            TW.Flush()
        Catch ex As Exception
            MessageBox.Show(ex.StackTrace)
        End Try

    End Sub

    Public Sub ShowLogFile()
        Dim LogPath As String = IO.Path.Combine(Path.GetDirectoryName(Definitions.SETTINGFILE), "Logs")

        If IO.Directory.Exists(LogPath) = False Then
            IO.Directory.CreateDirectory(LogPath)
        End If

        Dim LogFilePath As String = IO.Path.Combine(LogPath, "_ErrorLog(" & Application.ProductName & ").log")

        If IO.File.Exists(LogFilePath) Then
            ' Process.Start on the log path opens it in the application associated with .log
            ' files.
            Process.Start(LogFilePath)
        Else
            MessageBox.Show("エラーログファイルは生成されていません。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

#End Region

End Module
