' Writes error entries to a per-product log file in a Logs folder beside the settings file, and
' opens that file on request. AppendLogFile opens the file for appending, hands the writer to
' ErrorLog for the formatted block, closes it and may show a warning. ShowLogFile rebuilds the
' same path on its own, so the two path expressions must stay identical.
Imports System.IO

Public Module [Error]

  ''' <summary>
  ''' エラーログファイルにエラー情報の書き込みを行う(メッセージ表示ON)
  ''' </summary>
  Public Sub AppendLogFile(ByVal PstrMethod As String, _
                           ByVal PintErrNo As Integer, _
                           ByVal PstrErrDescription As String, _
                           ByVal PstrStackTrace As String)
    ' The short overload always shows the warning box.
    AppendLogFile(PstrMethod, PintErrNo, PstrErrDescription, PstrStackTrace, True)
  End Sub

  ''' <summary>
  ''' エラーログファイルにエラー情報の書き込みを行う
  ''' </summary>
  ''' <param name="showMessage">メッセージ表示を行う場合＝True、<br/>
  ''' 行わない場合Falseとする引数</param>
  Public Sub AppendLogFile(ByVal PstrMethod As String, _
                           ByVal PintErrNo As Integer, _
                           ByVal PstrErrDescription As String, _
                           ByVal PstrStackTrace As String, _
                           ByVal showMessage As Boolean)

    ' With a SETTINGFILE of C:\App\setting.xml and a product named Foo, the log is
    ' C:\App\Logs\_ErrorLog(Foo).log. The Logs folder is not created here, and AppendText sits
    ' outside the Try, so a missing folder throws to the caller.
    Dim logFileDir As String = Path.Combine(Path.GetDirectoryName(SETTINGFILE), "Logs")
    Dim logFilePath As String = Path.Combine(logFileDir, String.Concat("_ErrorLog(", Application.ProductName, ").log"))

    Dim objLogFile = File.AppendText(logFilePath)

    Try
      ErrorLog(PstrMethod, PintErrNo, PstrErrDescription, PstrStackTrace, objLogFile)
      objLogFile.Close()
      If showMessage Then
        MessageBox.Show("エラーログを生成しました。", _
                        "警告" _
                        , MessageBoxButtons.OK, MessageBoxIcon.Warning)
      End If
    Catch ex As Exception
      MessageBox.Show(ex.StackTrace)
    End Try

  End Sub

  ''' <summary>
  ''' エラーログを生成します
  ''' </summary>
  Public Sub ErrorLog(ByVal MethodName As String, _
                            ByVal ErrNo As Integer, _
                            ByVal ErrDescription As String, _
                            ByVal StackTrace As String, _
                            ByVal TW As TextWriter)

    Try

      TW.WriteLine("//---- LogStart ---------------------------------------------------------------")
      ' Now is read separately for the seconds and the milliseconds. "00#" pads the milliseconds
      ' to three digits, so 7 becomes 007.
      TW.WriteLine(vbTab & "     OCCUREDDATE :" _
                      & Format(Now, "yyyy/MM/dd HH:mm:ss") & "." _
                      & Format(Now.Millisecond, "00#"))
      TW.WriteLine(vbTab & "         BUILDNO :" _
                      & Application.ProductVersion)
      TW.WriteLine(vbTab & "      METHODNAME :" _
                      & MethodName)
      ' "0000#" pads the error number to five digits, so 53 becomes 00053.
      TW.WriteLine(vbTab & "      ERR_NUMBER :" _
                      & Format(ErrNo, "0000#"))
      TW.WriteLine(vbTab & " ERR_DESCRIPTION :" _
                      & ErrDescription)
      TW.WriteLine(vbTab & "      STACKTRACE :" & vbCrLf _
                      & "===============================================================================" & vbCrLf _
                      & StackTrace)
      TW.WriteLine( _
           "----------------------------------------------------------------- LogEnd ----//" & vbCrLf)

      TW.Flush()

    Catch ex As Exception
      MessageBox.Show(ex.StackTrace)
    End Try

  End Sub

  ''' <summary>
  ''' エラーログファイルを表示します
  ''' </summary>
  Public Sub ShowLogFile()

    Dim strTargetFileName As String = Path.Combine(Path.Combine(Path.GetDirectoryName(SETTINGFILE), "Logs"), _
                                           String.Concat("_ErrorLog(", Application.ProductName, ").log"))

    If File.Exists(strTargetFileName) Then
      ' Process.Start on a file path opens it with the program associated with its extension.
      System.Diagnostics.Process.Start(strTargetFileName)
    Else
      MessageBox.Show("エラーログファイルは生成されていません。", _
                      "情報", _
                      MessageBoxButtons.OK, _
                      MessageBoxIcon.Information)
    End If

  End Sub

End Module
