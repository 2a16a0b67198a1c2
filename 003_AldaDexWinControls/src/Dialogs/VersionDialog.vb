Imports System.IO
Imports System.Text
Imports System.Reflection
Imports AldaDex.Win.Controls.Classes

Namespace Dialogs

    ''' <summary>
    ''' バージョン情報のダイアログを表示する機能を提供します。
    ''' </summary>
    Public Class VersionDialog

        ' ダイアログ結果
        Dim _dlgRet As DialogResult = DialogResult.Cancel

        ''' <summary>
        ''' バージョン情報ダイアログの新しいインスタンスを初期化します。
        ''' </summary>
        ''' <param name="asm">表示するバージョン情報の属するアセンブリ</param>
        Public Sub New(ByVal asm As Assembly)
            ' Must run before ShowVersion, because ShowVersion writes to labels and the picture
            ' box created here.
            Me.InitializeComponent()

            Me.Icon = SystemIcons.Information

            Me.ShowVersion(asm)

        End Sub

        ''' <summary>
        ''' バージョン情報ダイアログを閉じた後に呼び出されます。
        ''' </summary>
        ''' <param name="sender"></param>
        ''' <param name="e"></param>
        Private Sub VersionDialog_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
            ' Closing by the title bar or Esc leaves _dlgRet at its initial Cancel, so only
            ' btnOk_Click yields OK.
            Me.DialogResult = Me._dlgRet
        End Sub

        ''' <summary>
        ''' バージョン情報を表示します。
        ''' </summary>
        ''' <param name="asm">表示するバージョン情報の属するアセンブリ</param>
        Private Sub ShowVersion(ByVal asm As Assembly)

            '------------------------------
            '　製品情報
            '------------------------------
            Dim info As AssemblyProductAttribute = CType(System.Attribute.GetCustomAttribute(asm, GetType(AssemblyProductAttribute)), AssemblyProductAttribute)
            If IsNothing(info) Then
                Me.lblProductName.Text = String.Empty
            Else
                Me.lblProductName.Text = info.Product
            End If

            '------------------------------
            '　製品説明
            '------------------------------
            Dim desc As AssemblyDescriptionAttribute = CType(System.Attribute.GetCustomAttribute(asm, GetType(AssemblyDescriptionAttribute)), AssemblyDescriptionAttribute)
            If IsNothing(desc) Then
                Me.lblDescription.Text = String.Empty
            Else
                Me.lblDescription.Text = desc.Description
            End If

            '------------------------------
            '　バージョン
            '------------------------------

            'ビルドバージョン文字列の取得
            Dim buildVer As AssemblyVersionAttribute = CType(System.Attribute.GetCustomAttribute(asm, GetType(AssemblyVersionAttribute)), AssemblyVersionAttribute)
            If IsNothing(buildVer) Then
                ' Falls back to the version in the assembly name, so the build line below is still
                ' written when the attribute is absent.
                buildVer = New AssemblyVersionAttribute(asm.GetName().Version.ToString())
            End If

            'ファイルバージョン文字列の取得
            Dim fileVer As AssemblyFileVersionAttribute = CType(System.Attribute.GetCustomAttribute(asm, GetType(AssemblyFileVersionAttribute)), AssemblyFileVersionAttribute)

            'インフォメーションバージョン文字列の取得
            Dim informationalVer As AssemblyInformationalVersionAttribute = CType(System.Attribute.GetCustomAttribute(asm, GetType(AssemblyInformationalVersionAttribute)), AssemblyInformationalVersionAttribute)

            Dim sb As New System.Text.StringBuilder
            sb.Length = 0

            'インフォメーションバージョン文字列の表示
            If Not IsNothing(informationalVer) Then
                ' Lines appear in the order product, file, build, each only when its attribute
                ' exists.
                sb.AppendFormat("製品バージョン:{0}", Me.GetVersionString(informationalVer.InformationalVersion)).AppendLine()
            End If

            'ファイルバージョン文字列の表示
            If Not IsNothing(fileVer) Then
                sb.AppendFormat("ファイルバージョン:{0}", Me.GetVersionString(fileVer.Version)).AppendLine()
            End If

            'アセンブリバージョン文字列の表示
            If Not IsNothing(buildVer) Then
                sb.AppendFormat("ビルド:{0}", Me.GetVersionString(buildVer.Version)).AppendLine()
            End If

            Me.lblVersion.Text = sb.ToString()

            '------------------------------
            '　会社名
            '------------------------------
            Dim company As AssemblyCompanyAttribute = CType(System.Attribute.GetCustomAttribute(asm, GetType(AssemblyCompanyAttribute)), AssemblyCompanyAttribute)
            If IsNothing(company) Then
                Me.lblCompany.Text = String.Empty
            Else
                Me.lblCompany.Text = company.Company
            End If

            '------------------------------
            '　著作権
            '------------------------------
            Dim copyright As AssemblyCopyrightAttribute = CType(System.Attribute.GetCustomAttribute(asm, GetType(AssemblyCopyrightAttribute)), AssemblyCopyrightAttribute)
            If IsNothing(copyright) Then
                Me.lblCopy.Text = String.Empty
            Else
                Me.lblCopy.Text = copyright.Copyright
            End If

            '------------------------------
            '　ファイル情報
            '------------------------------
            Dim files As FileStream() = asm.GetFiles()
            ' Only the first file's name is kept; every stream from GetFiles is closed right
            ' after, since only the path is used.
            Dim fileName As String = files(0).Name
            For Each fs As FileStream In files
                fs.Close()
            Next
            ' FileInfo is built from that path and is read below for length, timestamps and the
            ' shell lookups.
            Dim fInfo As New FileInfo(fileName)

            sb = New System.Text.StringBuilder
            sb.Length = 0

            sb.AppendFormat("ファイル名:{0}", "").AppendLine()
            sb.AppendFormat("{0}", fileName).AppendLine()
            sb.AppendLine()

            sb.AppendFormat("サイズ:{0}", "").AppendLine()
            ' The "/" operator gives a Double that "#,#" rounds: 2,500,000 bytes exceeds
            ' 1,048,576, about 2.38 MB, shown as "2 MB (2,500,000 バイト)".
            If fInfo.Length > 1048576L Then
                sb.AppendFormat("{0:#,#} MB ({1:#,#} バイト)", fInfo.Length / (1024 * 1024), fInfo.Length).AppendLine()
            ElseIf fInfo.Length > 1024L Then
                ' For example, 1,500 bytes gives 1.46 KB, shown as "1 KB (1,500 バイト)"; exactly
                ' 1,024 bytes falls through to the plain byte line.
                sb.AppendFormat("{0:#,#} KB ({1:#,#} バイト)", fInfo.Length / 1024, fInfo.Length).AppendLine()
            Else
                ' A zero-length file prints no digits here, because "#,#" shows nothing for zero.
                sb.AppendFormat("{0:#,#} バイト", fInfo.Length).AppendLine()

            End If

            sb.AppendLine()

            ' The three timestamps are the local times that FileInfo reports.
            sb.AppendFormat("作成: {0:yyyy年 M月 d日 HH:mm:ss}", fInfo.CreationTime).AppendLine()
            sb.AppendFormat("更新: {0:yyyy年 M月 d日 HH:mm:ss}", fInfo.LastWriteTime).AppendLine()
            sb.AppendFormat("アクセス: {0:yyyy年 M月 d日 HH:mm:ss}", fInfo.LastAccessTime).AppendLine()

            Me.lblFileInfo.Text = sb.ToString()

            Dim icon As Icon = WindowsApi.GetLargeIcon(fInfo.FullName)
            ' When no icon is returned, pbIcon is left unchanged.
            If Not IsNothing(icon) Then
                Me.pbIcon.Image = icon.ToBitmap
            End If

            Me.lblFileDescription.Text = WindowsApi.GetTypeName(fInfo.FullName)

        End Sub

        ''' <summary>
        ''' バージョン情報の文字列表現を取得します。
        ''' </summary>
        ''' <param name="versionString">バージョン文字列</param>
        ''' <returns>バージョン情報の文字列表現</returns>
        Private Function GetVersionString(ByVal versionString As String) As String

            ' For example, "1.2.3-beta.5" splits into 1, 2, 3-beta and 5; the loop stops at
            ' "3-beta", so "1.2" is passed on and "1.2" comes back.
            Dim strs As String() = versionString.Split(New Char() {"."c})

            Dim tmp As String = String.Empty
            ' At most four parts are taken, matching the four fields a Version can hold.
            For count As Integer = 0 To Math.Min(strs.Length, 4) - 1

                Dim val As String = strs(count)

                If IsNumeric(val) = False Then
                    Exit For
                End If

                If tmp.Length > 0 Then
                    tmp &= "."
                End If

                tmp &= val.ToString

            Next

            ' No numeric lead part gives "0.0"; a single part such as "7" gets ".0" appended
            ' because the Version string constructor needs at least two parts, giving "7.0".
            If String.IsNullOrEmpty(tmp) Then
                Return GetVersionString(New Version("0.0.0.0"))
            ElseIf Not tmp.Contains(".") Then
                Return GetVersionString(New Version(tmp & ".0"))
            Else
                Return GetVersionString(New Version(tmp))
            End If

        End Function

        ''' <summary>
        ''' バージョン情報の文字列表現を取得します。
        ''' </summary>
        ''' <param name="ver">バージョン情報</param>
        ''' <returns>バージョン情報の文字列表現</returns>
        Private Function GetVersionString(ByVal ver As Version) As String
            Dim sb As New System.Text.StringBuilder
            sb.Length = 0

            sb.AppendFormat("{0}.{1}", ver.Major, ver.Minor)
            If ver.Build > 0 Then
                sb.AppendFormat(".{0}", ver.Build)
            End If
            If ver.Revision > 0 Then
                sb.AppendFormat(".{0}", ver.Revision)
            End If

            Return sb.ToString
        End Function


        ''' <summary>
        ''' 確定ボタンがクリックされたときに呼び出されます。
        ''' </summary>
        ''' <param name="sender">オブジェクト</param>
        ''' <param name="e">イベントパラメータ</param>
        Private Sub btnOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOk.Click
            ' Set before Close so the FormClosed handler copies OK into DialogResult.
            Me._dlgRet = Windows.Forms.DialogResult.OK
            Me.Close()
        End Sub

    End Class

End Namespace
