' Writes error records to a log file in a Logs folder beside the settings file, and opens that
' file on request. AppendLogFile builds the path, creating the folder if needed, opens the file
' for appending and hands the writer to ErrorLog, which writes one delimited entry and flushes it.
' ShowLogFile rebuilds the same path the same way, so both methods point at the same file.
Imports System.Windows.Forms
Imports MEisterLite.Classes
Imports System.IO
Module [Error]
    ''' <summary>
    ''' ログファイル出力
    ''' </summary>
    ''' <param name="PstrMethod">エラー発生時の処理名</param>
    ''' <param name="PintErrNo">エラー番号</param>
    ''' <param name="PstrErrDescription">エラー内容</param>
    ''' <param name="PstrStackTrace">スタックトレース情報</param>
    ''' <remarks></remarks>
    Public Sub AppendLogFile(ByVal PstrMethod As String, ByVal PintErrNo As Integer, ByVal PstrErrDescription As String, ByVal PstrStackTrace As String, Optional ByVal ShowMessageBox As Boolean = True)
        Dim WorkDir As String                           'ログファイル出力先
        Dim WorkFile As String                          'ログファイル名
        Dim StreamWriter As StreamWriter

        'ログファイルのパスとファイル名を生成
        WorkDir = Path.Combine(Path.GetDirectoryName(GlobalDefinitions.Definitions.SETTINGFILE), "Logs")
        If Directory.Exists(WorkDir) = False Then
            Directory.CreateDirectory(WorkDir)
        End If
        WorkFile = Path.Combine(WorkDir, "_ErrorLog(MEisterLE).log")

        ' File.AppendText creates the log on first use and otherwise adds to its end, so entries
        ' accumulate across runs.
        StreamWriter = File.AppendText(WorkFile)
        Try
            ErrorLog(PstrMethod, PintErrNo, PstrErrDescription, PstrStackTrace, StreamWriter)

            ' Closing releases the file once ErrorLog has written and flushed the entry; the
            ' notice below appears only while ShowMessageBox keeps its default of True.
            StreamWriter.Close()

            If ShowMessageBox = True Then
                MessageBox.Show("エラーログを生成しました。", "警告", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.StackTrace)
        End Try
    End Sub


    ''' <summary>
    ''' ログファイルにエラー情報を出力する
    ''' </summary>
    ''' <param name="MethodName">エラー発生時の処理名</param>
    ''' <param name="ErrNo">エラー番号</param>
    ''' <param name="ErrDescription">エラー内容</param>
    ''' <param name="StackTrace">スタックトレース情報</param>
    ''' <remarks></remarks>
    Public Sub ErrorLog(ByVal MethodName As String, ByVal ErrNo As Integer, ByVal ErrDescription As String, ByVal StackTrace As String, ByVal TW As TextWriter)
        Try

            TW.WriteLine("//---- LogStart ---------------------------------------------------------------")
            ' Milliseconds are padded to three digits, so 7 becomes 007 and the time reads like
            ' 12:03:05.007.
            TW.WriteLine(vbTab & "     OCCUREDDATE :" & Format(Now, "yyyy/MM/dd HH:mm:ss") & "." & Format(Now.Millisecond, "00#"))
            TW.WriteLine(vbTab & "         BUILDNO :" & Application.ProductVersion)
            TW.WriteLine(vbTab & "      METHODNAME :" & MethodName)
            ' The error number is padded to five digits, so 53 is written as 00053.
            TW.WriteLine(vbTab & "      ERR_NUMBER :" & Format(ErrNo, "0000#"))
            TW.WriteLine(vbTab & " ERR_DESCRIPTION :" & ErrDescription)
            TW.WriteLine(vbTab & "      STACKTRACE :" & vbCrLf & "===============================================================================" & vbCrLf & StackTrace)
            TW.WriteLine("----------------------------------------------------------------- LogEnd ----//" & vbCrLf)
            TW.Flush()
        Catch ex As Exception
            MessageBox.Show(ex.StackTrace)

        End Try
    End Sub
    ''' <summary>
    ''' 「_ApplicationErrorLog」を関連付けられたアプリケーションにて開く
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ShowLogFile()
        Dim WorkDir As String                           'ログファイル出力先
        Dim WorkFile As String                          'ログファイル名

        'ログファイルのパスとファイル名を生成
        WorkDir = Path.Combine(Path.GetDirectoryName(GlobalDefinitions.Definitions.SETTINGFILE), "Logs")
        If Directory.Exists(WorkDir) = False Then
            Directory.CreateDirectory(WorkDir)
        End If
        WorkFile = Path.Combine(WorkDir, "_ErrorLog(MEisterLE).log")

        ' Process.Start opens the log in whatever application the system associates with .log
        ' files; if no error has been logged yet, an information box is shown instead.
        If File.Exists(WorkFile) = True Then
            System.Diagnostics.Process.Start(WorkFile)
        Else
            MessageBox.Show("エラーログファイルは生成されていません。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

End Module
