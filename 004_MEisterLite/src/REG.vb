' Stores and reads string settings as named values under one fixed key in HKEY_LOCAL_MACHINE, with
' SaveRegInfo writing a value that GetRegInfo later reads back by the same name.
Imports Microsoft.Win32
Module REG
    ''' <summary>
    ''' レジストリに設定を登録する
    ''' </summary>
    ''' <param name="ValueName">項目名</param>
    ''' <param name="Value">登録するデータ</param>
    Public Sub SaveRegInfo(ByVal ValueName As String, ByVal Value As String)
        Try
            Dim obj As RegistryKey
            ' GetRegInfo repeats this path, and the two must match for a saved value to be found.
            Dim Path As String = "SOFTWARE\AldaDex\MEisterLE\Server\Database"
            'レジストリキー
            obj = Registry.LocalMachine.CreateSubKey(Path)
            '値を設定
            obj.SetValue(ValueName, Value)

            obj.Close()
        Catch ex As Exception
            ' Any failure, such as no write access to HKEY_LOCAL_MACHINE, is reported only here;
            ' the caller gets no signal.
            MessageBox.Show("設定を保存できません。" + vbCrLf + "(※ 設定をおこなうにはこのコンピュータの管理者権限のあるアカウントで実行する必要があります。)",
                            "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' レジストリから設定をとりだす
    ''' </summary>
    ''' <param name="ValueName">項目名</param>
    ''' <returns>データ</returns>
    Public Function GetRegInfo(ByVal ValueName As String) As Object
        Dim Path As String = "SOFTWARE\AldaDex\MEisterLE\Server\Database"
        Dim obj As RegistryKey
        Dim Value As String

        Try
            'レジストリキーを開く
            obj = Registry.LocalMachine.OpenSubKey(Path)
            ' A missing key or value leaves obj or Raw as Nothing, and the resulting
            ' NullReferenceException makes the function return Nothing.
            Dim Raw As Object = obj.GetValue(ValueName)
            obj.Close()
            Value = Raw.ToString

            Return Value
        Catch ex As System.NullReferenceException
            Return Nothing
        End Try

    End Function

End Module
