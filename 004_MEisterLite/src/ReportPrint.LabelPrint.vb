' Builds the command line for an external label-printing program and starts it from the
' application folder. The document type picks one of five branches. Each branch checks that params
' has the expected type and that the record is registered; otherwise it shows an error and
' returns. If the checks pass, it writes its arguments into cmdL. Machine labels take one or more
' management numbers, and the other kinds take a switch plus one key. A trailing /p is added when
' preview is True, and the program is started without waiting for it to exit.
Imports System.IO
Imports GlobalDefinitions

Partial Module ReportPrint
    Public Sub Report_LabelPrint(documentType As Definitions.enm印刷帳票, params As Object, preview As Boolean)

        ' Stays empty if documentType matches none of the cases, so the label program is then
        ' started with no arguments.
        Dim cmdL = String.Empty
        Select Case documentType
            Case Definitions.enm印刷帳票.機器ラベル
                ' The ledger's continuous label print hands one machine (MEMachine) at a time.
                If TypeOf params Is MEMachine Then params = New List(Of String) From {CType(params, MEMachine).管理No}
                ' Takes a list of management numbers and looks each one up; only registered
                ' machines are added. Entries whose lookup returns 0 or less are skipped without a
                ' message.
                If TypeOf params Is List(Of String) Then
                    Dim equipNoStr As String = String.Empty
                    Dim machine As MEMachine
                    For Each EN In CType(params, List(Of String))
                        Dim retInt = ADO.GetData2Class(EN, machine, Definitions.クラス名.機器情報, Nothing)
                        If retInt > 0 Then
                            If machine.IsAddNew Then
                                MessageBox.Show("登録されていない機器情報はラベルを出力することができません。", "ラベル印刷", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            Else
                                '' 印刷用引数設定
                                If Not String.IsNullOrEmpty(equipNoStr) Then equipNoStr &= " "
                                ' Numbers are joined by single spaces: entries A1 and B2 give "A1
                                ' B2", or "A1 B2 /p" with preview.
                                equipNoStr &= EN
                            End If
                        End If
                    Next

                    ' Reached when the list was empty or when no entry turned out to be a
                    ' registered machine.
                    If String.IsNullOrEmpty(equipNoStr) Then
                        MessageBox.Show("印刷するデータがありません。", "ラベル印刷", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return
                    End If

                    '' コマンドライン初期化
                    If preview Then cmdL = $"{equipNoStr} {"/p"}" Else cmdL = $"{equipNoStr}"
                Else
                    MessageBox.Show("パラメータが間違っています。", "ラベル印刷", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If
            Case Definitions.enm印刷帳票.日常点検情報ラベル


                If TypeOf params Is DailyCheckLabel Then
                    ' An empty division is treated as an unregistered record. Otherwise only the
                    ' history id is passed, e.g. "/dl 15", or "/dl 15 /p" for preview.
                    If String.IsNullOrEmpty(CType(params, DailyCheckLabel).DailyCheckDivision) Then
                        MessageBox.Show("登録されていない日常点検情報はラベルを出力することができません。", "ラベル印刷", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return
                    End If


                    '' コマンドライン初期化
                    If preview Then cmdL = $"{"/dl"} {CType(params, DailyCheckLabel).HistoryId} {"/p"}" Else cmdL = $"{"/dl"} {CType(params, DailyCheckLabel).HistoryId}"
                Else
                    MessageBox.Show("パラメータが間違っています。", "ラベル印刷", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If
            Case Definitions.enm印刷帳票.定期点検情報ラベル
                If TypeOf params Is PeriodicCheckLabel Then

                    ' An unset check date is treated as an unregistered record; the command is the
                    ' /pl switch followed by the history id.
                    If CType(params, PeriodicCheckLabel).DateOfChecked = Nothing Then
                        MessageBox.Show("登録されていない定期点検情報はラベルを出力することができません。", "ラベル印刷", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return
                    End If


                    '' コマンドライン初期化
                    If preview Then cmdL = $"{"/pl"} {CType(params, PeriodicCheckLabel).HistoryId} {"/p"}" Else cmdL = $"{"/pl"} {CType(params, PeriodicCheckLabel).HistoryId}"
                Else
                    MessageBox.Show("パラメータが間違っています。", "ラベル印刷", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If
            Case Definitions.enm印刷帳票.廃棄情報ラベル
                If TypeOf params Is AbandonmentLabel Then

                    ' An empty disposal reason is treated as an unregistered record; the command
                    ' is the /al switch followed by the history id.
                    If CType(params, AbandonmentLabel).AbandonmentReason = "" Then
                        MessageBox.Show("登録されていない廃棄情報はラベルを出力することができません。", "ラベル印刷", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return
                    End If


                    '' コマンドライン初期化
                    If preview Then cmdL = $"{"/al"} {CType(params, AbandonmentLabel).HistoryId} {"/p"}" Else cmdL = $"{"/al"} {CType(params, AbandonmentLabel).HistoryId}"
                Else
                    MessageBox.Show("パラメータが間違っています。", "ラベル印刷", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If
            Case Definitions.enm印刷帳票.利用者カード
                If TypeOf params Is UserCard Then

                    ' A user card that is still new is refused; user cards are keyed by login ID
                    ' rather than a history id.
                    If CType(params, UserCard).IsAddNew Then
                        MessageBox.Show("登録されていないユーザ情報はラベルを出力することができません。", "ラベル印刷", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Return
                    End If


                    '' コマンドライン初期化
                    If preview Then cmdL = $"{"/ul"} {CType(params, UserCard).LoginID} {"/p"}" Else cmdL = $"{"/ul"} {CType(params, UserCard).LoginID}"
                Else
                    MessageBox.Show("パラメータが間違っています。", "ラベル印刷", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End If
        End Select

        ' The label program must sit beside this application's executable. If it is missing, a
        ' message is shown instead of an exception.
        Dim exePath As String = Path.Combine(Application.StartupPath, "LabelManager.LE.exe")

        If File.Exists(exePath) Then
            ' Disposing the Process object only releases its handle; the started program keeps
            ' running and this method returns at once.
            Using p As New Process
                p.StartInfo.FileName = exePath
                p.StartInfo.Arguments = cmdL
                p.Start()
            End Using
        Else
            MessageBox.Show("ラベル印刷アプリケーションがインストールされていません。", "ラベル印刷", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub


End Module
