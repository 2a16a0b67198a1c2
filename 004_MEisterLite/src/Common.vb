' Shared helpers for a Windows Forms equipment-management client. InitialSettings_Load reads the
' XML environment settings into the global Definitions structures (DBInfo, PATHInfo, REPORTInfo
' and others), and later helpers such as GetImageFromFile and CreateShortCutFilesToDeskTop read
' those globals, so it has to run first. A group of converters turns DBNull and non-numeric values
' into control-friendly defaults, and one turns empty text back into DBNull. Most Set…2Combo subs
' follow one pattern: build a two-column in-memory table of code and label, then bind it to the
' combo inside BeginUpdate/EndUpdate. The remaining members wrap modal dialogs (password, date,
' folder, input), map a status and alert combination to an image index, and count overdue
' equipment through stored procedures for CheckAlert.
Imports GlobalDefinitions
Imports System.IO
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports BackupUtil.MSLiteDB
Imports System.Security

Module Common

    ''' <summary>
    ''' Returns 0 on success. It returns -1 or -9 when the XML load reports those codes, and -1
    ''' after logging any exception thrown while copying settings into the global structures.
    ''' </summary>
    Public Function InitialSettings_Load() As Integer

        Try

            Dim Env As New EnvironmentSetting
            ' Env is filled in place by XML.Deserialize. Only the codes -1 and -9 stop the load,
            ' so any other value lets the copy below proceed with whatever Env holds.
            Dim intResult As Integer = XML.Deserialize(Env)
            If intResult = -1 Then Return -1
            If intResult = -9 Then Return -9

            With Definitions.DBInfo
                .SPDServer = Env.Server_SPD
                .SPDDataBase = Env.DataBase_SPD
                ' The settings file keeps the user ID and password in encrypted form. They are
                ' decrypted once here, so DBInfo afterwards holds the Decrypt output and not the
                ' stored text.
                .SPDUID = AldaDex.Common.Base.LegacyDecrypter.Decrypt(Env.UID_SPD)
                .SPDPWD = AldaDex.Common.Base.LegacyDecrypter.Decrypt(Env.PWD_SPD)
                .SPDAuthorizationMode = Env.AuthorizationMode_SPD
            End With

            With Definitions.PATHInfo
                ' A trailing directory separator is added when it is missing, so callers can
                ' append a file name directly. For example "\\srv\share" becomes "\\srv\share\".
                ' An empty setting makes the index -1 access throw, and the outer Catch then
                ' returns -1.
                If Not (Env.SharedDir(Env.SharedDir.Length - 1) = IO.Path.DirectorySeparatorChar) Then
                    .SharedFolder = Env.SharedDir & IO.Path.DirectorySeparatorChar
                Else
                    .SharedFolder = Env.SharedDir
                End If
                ' EquipPict is stored as given, without the separator check; GetImageFromFile adds
                ' "\" itself when the separator is absent.
                .EquipPict = Env.EquipPictDir
                .DefaultPict = Env.DefaultPict
                If Not (Env.AttachedFileDir(Env.AttachedFileDir.Length - 1) = IO.Path.DirectorySeparatorChar) Then
                    .AttachedFileDir = Env.AttachedFileDir & IO.Path.DirectorySeparatorChar
                Else
                    .AttachedFileDir = Env.AttachedFileDir
                End If
                If Not (Env.CheckListDir(Env.CheckListDir.Length - 1) = IO.Path.DirectorySeparatorChar) Then
                    .CheckListDir = Env.CheckListDir & IO.Path.DirectorySeparatorChar
                Else
                    .CheckListDir = Env.CheckListDir
                End If
            End With

            ' The collaboration options are not read from Env at all. Every load resets them to
            ' off with an empty directory.
            With Definitions.COLLABOInfo
                .Collaborate = False
                .CollaborationDir = ""
                .Collaborate_DailyCheck = False
                .Collaborate_PeriodicCheck = False
            End With

            With Definitions.ALERTInfo
                .BeforeLimit = Env.BeforeLimit
            End With

            With Definitions.POSTInfo
                .DefaultManagementPostCode = Env.MEPostCode
                ' The facility code and the facility switch are fixed at 0 and False here; only
                ' the post code and sort type come from the settings file.
                .FacirityCode = 0
                .SortType = Env.SortType
                .UseFacility = False
            End With

            With Definitions.REPORTInfo
                .FooterText = Env.ReportFotter
                ' The rent receipt option and, below, the startup window are forced to なし on every
                ' load, whatever the combos elsewhere offer.
                .RentReciept = 貸出伝票.なし
                .CheckLabel = Env.CheckLabel
                .DailyCheckLabel = Env.DailyCheckLabel
                .AbandonedLabel = Env.AbandonedLabel
            End With

            With Definitions.STARTUPInfo
                .StartUpWindow = スタートアップウィンドウ.なし
            End With

            With Definitions.IMPORTInfo
                .ImportSheetName = Env.ImportSheet
            End With

            With Definitions.LOGINInfo
                .EncryptedLoginBarcode = Env.EncryptedLoginBarcode
            End With
            With Definitions.SUPPORTInfo
                ' A missing or empty support address falls back to a built-in default, so
                ' SUPPORTInfo.SupportURL is never left empty after a successful load.
                If IsNothing(Env.SupportURL) OrElse Env.SupportURL = "" Then
                    .SupportURL = "http://www.helpdesk.example/"
                Else
                    .SupportURL = Env.SupportURL
                End If
            End With

            Return 0

        Catch ex As Exception
            ' The log entry records the method name, the VB Err number and description, and the
            ' stack trace. Execution then continues into Return -1.
            AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod.Name, Err.Number, Err.Description, ex.StackTrace, True)
            Return -1
        Finally

        End Try

    End Function

    ''' <summary>
    ''' A serial has the form P-Q. It is valid when Q equals Encrypt(P) followed by the decimal sum
    ''' of that result's characters, each read with CInt. For example, if Encrypt returned "123",
    ''' Chk would be 6 and Q would have to be "1236".
    ''' </summary>
    Public Function IsValidSerialNo(ByVal SerialNo As String) As Boolean

        Dim strP As String, strQ As String
        ' A serial with no hyphen is rejected before any encryption is attempted.
        If InStr(SerialNo, "-") = 0 Then
            Return False
        Else
            ' Only the first two segments are used, so for "A-B-C" the part compared is "B".
            Dim Splited() As String = Split(SerialNo, "-")
            strP = Splited(0)
            strQ = Splited(1)
            Dim e As String = AldaDex.Common.Base.LegacyDecrypter.Encrypt(strP)
            Dim chr As String, Chk As Integer
            ' Chk starts at 0. Every character of the encrypted text goes through CInt, so a
            ' non-digit character raises a conversion error instead of returning False.
            For i As Integer = 1 To e.Length
                chr = Mid(e, i, 1)
                Chk = Chk + CInt(chr)
            Next i

            If e & Chk.ToString = strQ Then
                Return True
            Else
                Return False
            End If
        End If

    End Function

    ''' <summary>
    ''' DBからデータを読んでコントロールにセットする場合、値がDBNullだとエラーになるため
    ''' これを回避して""または0とする
    ''' </summary>
    ''' <param name="s">文字列</param>
    Public Function DBNull2ZeroStr(ByVal s As Object) As String
        ' Both tests tolerate Nothing, so the non-short-circuit Or is harmless here. DBNull and
        ' Nothing both become "", and any other value goes through CStr.
        If IsDBNull(s) Or IsNothing(s) Then
            Return ""
        Else
            Return CStr(s)
        End If
    End Function

    ''' <summary>
    '''  DBからデータを読んでコントロールにセットする場合、値がDBNullだとエラーになるため
    '''  これを回避して0とする
    ''' </summary>
    ''' <param name="s">文字列</param>
    Public Function ZeroStr2DBNull(ByVal s) As Object
        ' This is the reverse direction, for values written to the database: Nothing or empty text
        ' becomes DBNull.Value, and other values pass through unchanged.
        If IsNothing(s) Or s = "" Then
            Return System.DBNull.Value
        Else
            Return s
        End If
    End Function

    ''' <summary>
    ''' DBからデータを読んでコントロールにセットする場合、値がDBNullだとエラーになるため
    ''' これを回避)してNothingとする
    ''' </summary>
    ''' <param name="d">日付</param>
    Public Function DBNull2ZeroDt(ByVal d As Object) As DateTime
        ' InitDt is never assigned, so a DBNull field yields DateTime.MinValue and not the current
        ' date.
        Dim InitDt As DateTime
        If IsDBNull(d) Then
            Return InitDt
        Else
            Return CDate(d)
        End If
    End Function

    ''' <summary>
    ''' 日付形式でない文字列を、空値("")とする
    ''' </summary>
    ''' <param name="s">文字列(日付形式でない文字列なら空欄とする)</param>
    Public Function NotDateStr2NothingDT(ByVal s As String) As Date
        ' Returning Nothing from a Date function gives DateTime.MinValue, so callers must test for
        ' that value; no null reaches them.
        If IsDate(s) Then
            Return CDate(s)
        Else
            Return Nothing
        End If
    End Function
    Public Function DBNullToDefaultDate(ByVal [Date] As Object) As Date
        'DB上でDBNullとなっている日付を、今日の日付としたい場合に
        'SELECT文において引っ張ってきたカラムでNullになっているものについて 
        'Dim d1 = DBNullToDefaultDate(dr("XXX_DATE")) などと処理する 
        If IsDBNull([Date]) Then
            ' Today carries only the date part, with the time at midnight. This contrasts with
            ' DBNull2ZeroDt, which yields MinValue for the same DBNull input.
            Return Today
        Else
            Return CDate([Date])
        End If
    End Function

    ''' <summary>
    ''' DBからデータを読んでコントロールにセットする場合、値がDBNullだとエラーになるため
    ''' これを回避して0とする
    ''' </summary>
    ''' <param name="n">数値(Long)</param>
    Public Function DBNull2ZeroInt(ByVal n) As Long
        ' CLng rounds fractional values to the nearest even integer, so a field holding 2.5
        ' returns 2 and 3.5 returns 4.
        If IsDBNull(n) Then
            Return 0
        Else
            Return CLng(n)
        End If
    End Function

    ''' <summary>
    ''' DBからデータを読んでコントロールにセットする場合、値がDBNullだとエラーになるため
    ''' これを回避して0とする
    ''' </summary>
    ''' <param name="n">数値(Double)</param>
    Public Function DBNull2ZeroDouble(ByVal n) As Double
        ' This is the Double counterpart of DBNull2ZeroInt: DBNull yields 0, and any other value
        ' is converted with CDbl.
        If IsDBNull(n) Then
            Return 0
        Else
            Return CDbl(n)
        End If
    End Function

    ''' <summary>
    ''' DBのコードに合わせてComboBoxの選択値を設定するための関数
    ''' </summary>
    ''' <param name="n">DBのフィールド値</param>
    ''' <returns>DBFNull時は-1を返す</returns>
    Public Function DBNull2Selectval_None(ByVal n) As Integer
        ' -1 is the "no value" code returned for DBNull. Other values go through CInt, which
        ' rounds halves to even and throws for non-numeric text.
        If IsDBNull(n) Then
            Return -1
        Else
            Return CInt(n)
        End If
    End Function

    ''' <summary>
    ''' IsNumeric accepts text such as " 12 " or "12.6", which CInt then turns into 12 and 13.
    ''' Anything IsNumeric rejects gives -1.
    ''' </summary>
    Public Function UnNumeric2NoneValue(ByVal n) As Integer
        If Not IsNumeric(n) Then
            Return -1
        Else
            Return CInt(n)
        End If
    End Function

    ''' <summary>
    ''' DBからデータを読んでコントロールにセットする場合、値がDBNullだとエラーになるため
    ''' これを回避)して必要な底値を返す
    ''' </summary>
    ''' <param name="o">値</param>
    ''' <param name="t">コントロール値の型</param>
    Public Function DBNull2BottomValue(ByVal o As Object, ByVal t As TypeCode) As Object
        ' Only DBNull is replaced. Strings and chars get "", DateTime gets Nothing, and the listed
        ' numeric types get a boxed Integer 0. Byte, Decimal, Boolean and other type codes fall to
        ' Case Else and return the DBNull itself.
        If IsDBNull(o) Then
            Select Case t
                Case TypeCode.Char, TypeCode.String
                    Return ""
                Case TypeCode.DateTime
                    Return Nothing
                Case TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16 _
                    , TypeCode.Int32, TypeCode.UInt32, TypeCode.Int64 _
                    , TypeCode.UInt64, TypeCode.Single, TypeCode.Double
                    Return 0
                Case Else
                    Return o
            End Select
        Else
            Return o
        End If
    End Function

    ''' <summary>
    ''' 文字列の先頭または末尾から数値文字列を切り出し、数値に変換して返します
    ''' </summary>
    Public Function GetNumericValueFromString(ByVal ST As String, ByVal LR As 文字列切り出し) As Long

        ' The function grows a prefix (From_Left) or suffix (From_Right) one character at a time
        ' until it stops being numeric, then converts the longest numeric part. For example,
        ' "123ABC" from the left gives 123, and "No45" from the right gives 45. "ABC" gives -1,
        ' because the first step leaves an empty string.
        Dim lngCount As Long, strTarget As String

        If String.IsNullOrEmpty(ST) Then
            Return -1
        End If

        Select Case LR
            Case 文字列切り出し.From_Left
                For lngCount = 1 To Len(ST)
                    strTarget = Left(ST, lngCount)
                    ' IsNumeric also accepts signs, spaces and decimal points, so "1.5kg" from the
                    ' left stops at "1.5". CLng then rounds that to 2.
                    If Not IsNumeric(strTarget) Then
                        strTarget = Left(ST, lngCount - 1)
                        If IsNumeric(strTarget) Then
                            Return CLng(strTarget)
                        Else
                            Return -1
                        End If
                    End If
                Next
            Case 文字列切り出し.From_Right
                For lngCount = 1 To Len(ST)
                    strTarget = Right(ST, lngCount)
                    If Not IsNumeric(strTarget) Then
                        strTarget = Right(ST, lngCount - 1)
                        If IsNumeric(strTarget) Then
                            Return CLng(strTarget)
                        Else
                            Return -1
                        End If
                    End If
                Next
        End Select

        ' This is reached when no character broke the numeric run, meaning the whole string is
        ' numeric; for example, "789" returns 789.
        If strTarget.Length = ST.Length AndAlso IsNumeric(strTarget) Then
            Return CLng(strTarget)
        Else
            ' Assigning -1 to the string and converting it back simply yields the -1 "not found"
            ' result.
            strTarget = -1
            Return CLng(strTarget)
        End If

    End Function

    ''' <summary>
    ''' ステータスコードに対応した名称を返します
    ''' </summary>
    Public Function GetStatusName(ByVal status As enmステータス) As String

        ' The negative codes are list pseudo-entries: -100 is all, -99 is the selection prompt and
        ' -1 is unset. The same -100 and -99 values appear in the combo tables below, and 0 to 8
        ' are the real equipment statuses. Any other code gives an empty name.
        Select Case status
            Case -100
                Return "<全件>"
            Case -99
                Return "(選択してください)"
            Case -1
                Return "<設定なし>"
            Case 0
                Return "待機中"
            Case 1
                Return "未点検"
            Case 2
                Return "定期点検中"
            Case 3
                Return "使用中"
            Case 4
                Return "修理中"
            Case 5
                Return "廃棄済"
            Case 6
                Return "貸出中"
            Case 7
                Return "借用中"
            Case 8
                Return "メーカー修理中"
            Case Else
                Return ""
        End Select

    End Function

    ''' <summary>管理者として実行しているか</summary>
    Public ReadOnly Property IsAdministrator As Boolean
        Get
            ' The current Windows identity is checked for the built-in Administrators role on
            ' every read; the result is not cached.
            Return New Security.Principal.WindowsPrincipal(Security.Principal.WindowsIdentity.GetCurrent()).IsInRole(Security.Principal.WindowsBuiltInRole.Administrator)
        End Get
    End Property

    ''' <summary>
    ''' IPアドレスを返します
    ''' </summary>
    Public Function GetIPAddress() As String
        ' The local host name is resolved to its addresses. The loop overwrites resultString on
        ' each pass, so the last address in the list is returned. Any resolution failure returns
        ' "".
        Try
            Dim ipEntry As Net.IPHostEntry, resultString As String
            ipEntry = Net.Dns.Resolve(Net.Dns.GetHostName)
            Dim ipAddress As Net.IPAddress
            For Each ipAddress In ipEntry.AddressList
                resultString = ipAddress.ToString
            Next
            Return resultString
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' 指定されたイメージからアイコンを取得します
    ''' </summary>
    ''' <param name="img">イメージオブジェクト</param>
    ''' <returns>作成されたアイコンオブジェクト</returns>
    Public Function GetIconFromImage(ByVal img As Image, ByVal oldIcon As Icon) As Icon
        ' DirectCast requires a Bitmap; any other Image type throws before the Try. The old icon's
        ' handle is destroyed only after the new icon has been built. A caller that passes the
        ' icon it got last time therefore releases that handle and keeps the new one.
        If IsNothing(img) Then Return Nothing
        Dim hicon As IntPtr

        hicon = DirectCast(img, Bitmap).GetHicon()
        Try
            Dim icon1 As Icon = Icon.FromHandle(hicon)

            'Icon作成に成功したら、既存のIconのハンドルを解放する
            If Not (IsNothing(oldIcon)) Then
                API.DestroyIcon(oldIcon.Handle)
            End If

            Return icon1
        Catch ex As Exception
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' リストエントリ数を返します。(単位：件)
    ''' </summary>
    Public Function GetRecordCountMessage(ByVal Count As Long) As String
        ' The count is formatted with the current culture's default number format and followed by
        ' the record unit text.
        Return Count.ToString & " 件のレコード"
    End Function

    ''' <summary>
    ''' オブジェクト数を返します。(単位：個)
    ''' </summary>
    Public Function GetObjectCountMessage(ByVal Count As Long) As String
        Return Count.ToString & " 個のオブジェクト"
    End Function

    ''' <summary>
    ''' 選択可能項目数を返します。
    ''' </summary>
    Public Function GetRowItemCountMessage(ByVal Count As Long, ByVal Master As String) As String
        ' For example, Master "部署" with Count 5 gives "部署 5 件 より選択できます".
        Return Master & " " & Count.ToString & " 件 より選択できます"
    End Function

    ''' <summary>
    ''' 要素の値をもとにSelectedIndexを返します
    ''' </summary>
    ''' <param name="pCTRL">コントロール(ComboBoxまF程度)</param>
    ''' <param name="pValue">Itemsの値</param>
    Public Function GetSelectIndexFromSelectedValue(ByVal pCTRL As Control, ByVal pValue As Object) As Integer
        ' Each item's first column is compared with pValue. For a combo bound to a DataView, each
        ' item is a DataRowView, so Items(i)(0) is the value column. The function returns the
        ' first matching index, or -1 when nothing matches. Controls other than ComboBox and
        ' ListBox leave through Exit Function and return the Integer default of 0.
        Dim i As Integer = 0
        If TypeOf pCTRL Is ComboBox Then
            For i = 0 To CType(pCTRL, ComboBox).Items.Count - 1
                ' The comparison is late bound, so values of different types are compared under
                ' VB's conversion rules and not by exact type.
                If pValue = CType(pCTRL, ComboBox).Items(i)(0) Then
                    Return i
                End If
            Next
            Return -1
        ElseIf TypeOf pCTRL Is ListBox Then
            For i = 0 To CType(pCTRL, ListBox).Items.Count - 1
                If pValue = CType(pCTRL, ListBox).Items(i)(0) Then
                    Return i
                End If
            Next
            Return -1
        Else
            '現在ComboBoxとListBoxのみに対応
            Exit Function
        End If

    End Function

    ''' <summary>
    ''' 要素の値をもとにSelectedIndexを返します
    ''' </summary>
    ''' <param name="pCTRL">コントロール(ToolStripComboBox)</param>
    ''' <param name="pValue">Itemsの値</param>
    Public Function GetSelectIndexFromSelectedValue(ByVal pCTRL As ToolStripComboBox, ByVal pValue As Object) As Integer
        ' The search walks the rows of the DataView's underlying Table, so the index found matches
        ' the combo's index only while the view is neither sorted nor filtered. DataSource must be
        ' a DataView, or the cast throws.
        Dim i As Integer = 0
        For i = 0 To CType(pCTRL.ComboBox.DataSource, DataView).Table.Rows.Count - 1
            If pValue = CType(pCTRL.ComboBox.DataSource, DataView).Table.Rows(i).Item(0) Then
                Return i
            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' There are three image families. The _管理 images are used when KanriPost equals HaibiPost;
    ''' otherwise the _貸出 images are used for 貸出対象 equipment and the plain images for everything
    ''' else. Within a family, Status picks the image and 定期点検 picks the alert variant. For example,
    ''' posts 3 and 5, 貸出対象, 使用中 and 警告 give 使用中_定期点検_警告_貸出.
    ''' </summary>
    Public Function GetStatusImageIndex(ByVal KanriPost As Integer, ByVal HaibiPost As Integer, ByVal Status As enmステータス, ByVal MakerMaintenance As Boolean, ByVal EquipRange As enm機器範囲, ByVal 定期点検 As enm点検アラート) As enmステータスImageIndexNew
        Dim result As enmステータスImageIndexNew
        ' Equal posts take priority, so EquipRange is ignored whenever the managing post and the
        ' deployed post are the same.
        If KanriPost = HaibiPost Then
            Select Case Status
                Case enmステータス.待機中
                    Select Case 定期点検
                        Case enm点検アラート.なし
                            result = enmステータスImageIndexNew.待機中_定期点検_管理
                        Case enm点検アラート.注意
                            result = enmステータスImageIndexNew.待機中_定期点検_注意_管理
                        Case enm点検アラート.警告
                            result = enmステータスImageIndexNew.待機中_定期点検_警告_管理
                        Case enm点検アラート.違反
                            result = enmステータスImageIndexNew.待機中_定期点検_違反_管理
                        Case Else
                    End Select
                Case enmステータス.未点検
                    Select Case 定期点検
                        Case enm点検アラート.なし
                            result = enmステータスImageIndexNew.未点検_定期点検_管理
                        Case enm点検アラート.注意
                            result = enmステータスImageIndexNew.未点検_定期点検_注意_管理
                        Case enm点検アラート.警告
                            result = enmステータスImageIndexNew.未点検_定期点検_警告_管理
                        Case enm点検アラート.違反
                            result = enmステータスImageIndexNew.未点検_定期点検_違反_管理
                        Case Else
                    End Select
                ' 定期点検中 has a single image per family and ignores the alert level.
                Case enmステータス.定期点検中
                    result = enmステータスImageIndexNew.定期点検中_管理
                Case enmステータス.使用中
                    Select Case 定期点検
                        Case enm点検アラート.なし
                            result = enmステータスImageIndexNew.使用中_定期点検_管理
                        Case enm点検アラート.注意
                            result = enmステータスImageIndexNew.使用中_定期点検_注意_管理
                        Case enm点検アラート.警告
                            result = enmステータスImageIndexNew.使用中_定期点検_警告_管理
                        Case enm点検アラート.違反
                            result = enmステータスImageIndexNew.使用中_定期点検_違反_管理
                        Case Else
                    End Select
                ' 修理中 splits again on MakerMaintenance. This gives eight repair images per family:
                ' four alert levels, each with and without the maker variant.
                Case enmステータス.修理中
                    If MakerMaintenance = True Then
                        Select Case 定期点検
                            Case enm点検アラート.なし
                                result = enmステータスImageIndexNew.修理中_定期点検_管理_メーカー
                            Case enm点検アラート.注意
                                result = enmステータスImageIndexNew.修理中_定期点検_注意_管理_メーカー
                            Case enm点検アラート.警告
                                result = enmステータスImageIndexNew.修理中_定期点検_警告_管理_メーカー
                            Case enm点検アラート.違反
                                result = enmステータスImageIndexNew.修理中_定期点検_違反_管理_メーカー
                            Case Else
                        End Select
                    Else
                        Select Case 定期点検
                            Case enm点検アラート.なし
                                result = enmステータスImageIndexNew.修理中_定期点検_管理
                            Case enm点検アラート.注意
                                result = enmステータスImageIndexNew.修理中_定期点検_注意_管理
                            Case enm点検アラート.警告
                                result = enmステータスImageIndexNew.修理中_定期点検_警告_管理
                            Case enm点検アラート.違反
                                result = enmステータスImageIndexNew.修理中_定期点検_違反_管理
                        End Select
                    End If
                ' 廃棄済 ignores the alert level, and all three families return the _管理 disposal
                ' image for it.
                Case enmステータス.廃棄済
                    result = enmステータスImageIndexNew.廃棄済_定期点検_管理
                Case Else
            End Select
        Else
            If EquipRange = enm機器範囲.貸出対象 Then
                Select Case Status
                    Case enmステータス.待機中
                        Select Case 定期点検
                            Case enm点検アラート.なし
                                result = enmステータスImageIndexNew.待機中_定期点検_貸出
                            Case enm点検アラート.注意
                                result = enmステータスImageIndexNew.待機中_定期点検_注意_貸出
                            Case enm点検アラート.警告
                                result = enmステータスImageIndexNew.待機中_定期点検_警告_貸出
                            Case enm点検アラート.違反
                                result = enmステータスImageIndexNew.待機中_定期点検_違反_貸出
                            Case Else
                        End Select
                    Case enmステータス.未点検
                        Select Case 定期点検
                            Case enm点検アラート.なし
                                result = enmステータスImageIndexNew.未点検_定期点検_貸出
                            Case enm点検アラート.注意
                                result = enmステータスImageIndexNew.未点検_定期点検_注意_貸出
                            Case enm点検アラート.警告
                                result = enmステータスImageIndexNew.未点検_定期点検_警告_貸出
                            Case enm点検アラート.違反
                                result = enmステータスImageIndexNew.未点検_定期点検_違反_貸出
                            Case Else
                        End Select
                    Case enmステータス.定期点検中
                        result = enmステータスImageIndexNew.定期点検中_貸出
                    Case enmステータス.使用中
                        Select Case 定期点検
                            Case enm点検アラート.なし
                                result = enmステータスImageIndexNew.使用中_定期点検_貸出
                            Case enm点検アラート.注意
                                result = enmステータスImageIndexNew.使用中_定期点検_注意_貸出
                            Case enm点検アラート.警告
                                result = enmステータスImageIndexNew.使用中_定期点検_警告_貸出
                            Case enm点検アラート.違反
                                result = enmステータスImageIndexNew.使用中_定期点検_違反_貸出
                            Case Else
                        End Select
                    Case enmステータス.修理中
                        If MakerMaintenance = True Then
                            Select Case 定期点検
                                Case enm点検アラート.なし
                                    result = enmステータスImageIndexNew.修理中_定期点検_貸出_メーカー
                                Case enm点検アラート.注意
                                    result = enmステータスImageIndexNew.修理中_定期点検_注意_貸出_メーカー
                                Case enm点検アラート.警告
                                    result = enmステータスImageIndexNew.修理中_定期点検_警告_貸出_メーカー
                                Case enm点検アラート.違反
                                    result = enmステータスImageIndexNew.修理中_定期点検_違反_貸出_メーカー
                                Case Else
                            End Select
                        Else
                            Select Case 定期点検
                                Case enm点検アラート.なし
                                    result = enmステータスImageIndexNew.修理中_定期点検_貸出
                                Case enm点検アラート.注意
                                    result = enmステータスImageIndexNew.修理中_定期点検_注意_貸出
                                Case enm点検アラート.警告
                                    result = enmステータスImageIndexNew.修理中_定期点検_警告_貸出
                                Case enm点検アラート.違反
                                    result = enmステータスImageIndexNew.修理中_定期点検_違反_貸出
                            End Select
                        End If
                    Case enmステータス.廃棄済
                        result = enmステータスImageIndexNew.廃棄済_定期点検_管理
                    Case Else
                End Select
            Else
                Select Case Status
                    Case enmステータス.待機中
                        Select Case 定期点検
                            Case enm点検アラート.なし
                                result = enmステータスImageIndexNew.待機中_定期点検
                            Case enm点検アラート.注意
                                result = enmステータスImageIndexNew.待機中_定期点検_注意
                            Case enm点検アラート.警告
                                result = enmステータスImageIndexNew.待機中_定期点検_警告
                            Case enm点検アラート.違反
                                result = enmステータスImageIndexNew.待機中_定期点検_違反
                            Case Else
                        End Select
                    Case enmステータス.未点検
                        Select Case 定期点検
                            Case enm点検アラート.なし
                                result = enmステータスImageIndexNew.未点検_定期点検
                            Case enm点検アラート.注意
                                result = enmステータスImageIndexNew.未点検_定期点検_注意
                            Case enm点検アラート.警告
                                result = enmステータスImageIndexNew.未点検_定期点検_警告
                            Case enm点検アラート.違反
                                result = enmステータスImageIndexNew.未点検_定期点検_違反
                            Case Else
                        End Select
                    Case enmステータス.定期点検中
                        result = enmステータスImageIndexNew.定期点検中
                    Case enmステータス.使用中
                        Select Case 定期点検
                            Case enm点検アラート.なし
                                result = enmステータスImageIndexNew.使用中_定期点検
                            Case enm点検アラート.注意
                                result = enmステータスImageIndexNew.使用中_定期点検_注意
                            Case enm点検アラート.警告
                                result = enmステータスImageIndexNew.使用中_定期点検_警告
                            Case enm点検アラート.違反
                                result = enmステータスImageIndexNew.使用中_定期点検_違反
                            Case Else
                        End Select
                    Case enmステータス.修理中
                        If MakerMaintenance = True Then
                            Select Case 定期点検
                                Case enm点検アラート.なし
                                    result = enmステータスImageIndexNew.修理中_定期点検_メーカー
                                Case enm点検アラート.注意
                                    result = enmステータスImageIndexNew.修理中_定期点検_注意_メーカー
                                Case enm点検アラート.警告
                                    result = enmステータスImageIndexNew.修理中_定期点検_警告_メーカー
                                Case enm点検アラート.違反
                                    result = enmステータスImageIndexNew.修理中_定期点検_違反_メーカー
                                Case Else
                            End Select
                        Else
                            Select Case 定期点検
                                Case enm点検アラート.なし
                                    result = enmステータスImageIndexNew.修理中_定期点検
                                Case enm点検アラート.注意
                                    result = enmステータスImageIndexNew.修理中_定期点検_注意
                                Case enm点検アラート.警告
                                    result = enmステータスImageIndexNew.修理中_定期点検_警告
                                Case enm点検アラート.違反
                                    result = enmステータスImageIndexNew.修理中_定期点検_違反
                            End Select
                        End If
                    Case enmステータス.廃棄済
                        result = enmステータスImageIndexNew.廃棄済_定期点検_管理
                    Case Else
                End Select
            End If
        End If
        ' Statuses or alert levels that match no Case leave result at the enum's default value of
        ' 0.
        Return result

    End Function

    ''' <summary>
    ''' 更新ログファイルの参照:モーダルで起動
    ''' </summary>
    Public Function LogViewer_ShowDialog() As DialogResult
        ' The wait cursor covers the form's construction and is reset before the dialog appears.
        ' The form is disposed after it closes.
        Cursor.Current = Cursors.WaitCursor
        Dim Result As DialogResult
        With New frmLogViewer
            Cursor.Current = Cursors.Default
            Result = .ShowDialog
            .Dispose()
        End With
        Return Result
    End Function

    ''' <summary>
    ''' 修理結果選択
    ''' </summary>
    Function SelRepairResult() As Integer
        ' The function returns the form's SelectedValue when the dialog ends with OK and -1 for
        ' any other result. The value is returned through the function name.
        Cursor.Current = Cursors.WaitCursor
        With New frmSelRepairResult
            Dim Result As DialogResult
            Result = .ShowDialog
            If Result = Windows.Forms.DialogResult.OK Then
                SelRepairResult = .SelectedValue
            Else
                SelRepairResult = -1
            End If
            .Dispose()
        End With
        Cursor.Current = Cursors.Default
    End Function

    ''' <summary>
    ''' データ操作限パスワードをチェックして影響を与
    ''' えるデータの操作を許可する
    ''' </summary>
    Public Function EnterPassword( _
                            ByVal Caption As String, _
                            Optional ByVal tx As SqlTransaction = Nothing, _
                            Optional ByVal SkipLastConfirmMsg As Boolean = False, _
                            Optional ByVal NoCheck As Boolean = False) As Boolean

        '現在のビジネスルールとしてデータを操作可能なのはPW:ユーザよび02クラス権限以

        With LOGINInfo
            ' The permission checks run in order: authority level, then the password dialog, then
            ' the password match, then the final confirmation. True comes back in only three
            ' cases: NoCheck after OK, a match with SkipLastConfirmMsg, or a match confirmed with
            ' Yes. Authority codes in neither Case list go straight on to the dialog.
            Select Case .AuthorityCode
                Case Authorization.権限.Administrator, Authorization.権限.SystemAdmin, Authorization.権限.PowerUser
                    '特にメッセージ表示移なし:Do Nothing
                Case Authorization.権限.User, Authorization.権限.Guest, Authorization.権限.None
                    MessageBox.Show("データを操作する権限がありません。" & vbCrLf & vbCrLf _
                                & "操作するには [パワーユーザ] 以上の権限が必要です。" & vbCrLf _
                                & "(現在 MEister にログインしているユーザの権限は [" _
                                & .AuthorityCode.ToString & "] です。)", _
                                "権限エラー", _
                                MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False
            End Select
        End With

        Dim Dr As DialogResult
        Dim Password As String = ""
        ' Password is filled ByRef by the dialog helper. It is used only when the dialog returns
        ' OK.
        Dr = EnterPassword_ShowDialog(Caption, Password)

        If Dr <> Windows.Forms.DialogResult.OK Then Return False

        ' NoCheck still requires the dialog to be closed with OK; it skips only the password
        ' comparison and the final confirmation.
        If NoCheck = True Then Return True

        ' The caller's transaction, or Nothing, is passed along so that the password lookup can
        ' run on the same connection.
        If IsMatch_EnteredPassword(Password, tx) Then
            If SkipLastConfirmMsg Then Return True

            ' Button2 (No) is the default button, so pressing Enter cancels this irreversible
            ' operation instead of confirming it.
            Dr = MessageBox.Show("本当によろしいですか？" & vbCrLf & vbCrLf _
                                 & "（※操作されたデータを元に戻すことはできません！）", _
                                 "操作の最終確認", _
                                 MessageBoxButtons.YesNo, _
                                 MessageBoxIcon.Exclamation, _
                                 MessageBoxDefaultButton.Button2)
            If Dr = Windows.Forms.DialogResult.Yes Then
                Return True
            Else
                Return False
            End If
        Else
            MessageBox.Show("データ操作用パスワードが一致しません。", _
                            "パスワードエラー", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
            Return False
        End If
    End Function

    ''' <summary>
    ''' データ操作限パスワードを入力するフォームを開く私モーダル帯行う。
    ''' パスワードのチェックは行わない。
    ''' </summary>
    Public Function EnterPassword_ShowDialog( _
                        ByVal Caption As String, _
                        ByRef Password As String) As DialogResult
        ' A shown DummyForm is made the owner of the password form, and both are disposed by the
        ' Using blocks. Password is copied back whatever the dialog result, so callers must check
        ' the returned DialogResult before trusting it.
        Dim Dr As DialogResult
        Using Dummy As New DummyForm
            Dummy.Show()
            Using frm As New frmEnterPassword
                With frm
                    .Owner = Dummy
                    .Caption = Caption
                    Dr = frm.ShowDialog
                    Password = .Password
                End With
            End Using
        End Using
        Return Dr
    End Function

    ''' <summary>
    ''' 条件に該当する写真を返す
    ''' 該当ファイルがない場合はデフォルトのNo Image を返す
    ''' </summary>
    ''' <param name="FileName">ファイル名</param>
    Public Function GetImageFromFile(ByVal FileName As String) As Image
        Dim fileToDisplay As String
        With PATHInfo
            ' "\" is inserted between the folder and the name when the folder lacks a trailing
            ' separator. The function falls back to DefaultPict and returns Nothing when neither
            ' file exists. An empty EquipPict throws on the index -1 access.
            If .EquipPict(.EquipPict.Length - 1) = IO.Path.DirectorySeparatorChar Then
                fileToDisplay = .EquipPict & FileName
            Else
                fileToDisplay = .EquipPict & "\" & FileName
            End If
            If System.IO.File.Exists(fileToDisplay) Then
                ' Image.FromFile keeps the file open until the image is disposed, so the caller
                ' owns the returned image and should dispose it.
                Return System.Drawing.Image.FromFile(fileToDisplay)
            Else
                If System.IO.File.Exists(.DefaultPict) Then
                    Return System.Drawing.Image.FromFile(.DefaultPict)
                Else
                    Return Nothing
                End If
            End If
        End With
    End Function

    ''' <summary>
    ''' フレーム(ComboBox等のコントロール)のサイ着必合せた画像のサイズを寰
    ''' </summary>
    ''' <param name="ThumbnailRect">サムネイル領域のRectangle</param>
    ''' <param name="ImageRect">画像領域のRectangle</param>
    ''' <param name="margine">描画領域の辺の栽</param>
    ''' <remarks>
    ''' 荒括弧で出力サイズを決定する辺が決定できる(例：短辺がサムネイルより小さい場合は、短辺の計算がWidth - margin*2になる)
    ''' 下荒
    ''' 具体的にはサムネイルの各辺が画像の各辺に対しての寿合を演算し、比の値が小さいほうにあわせて
    ''' サイ着ダウンする。
    ''' Widthの比 = 錯辺 ÷ 画像短辺(ただしWidthがHeightより大きいときはWidth ÷ 画像短辺)
    ''' Heightの比 = 錯辺 ÷ 画像短辺(ただしHeightがWidthより大きいときはHeight ÷ 画像短辺)
    ''' </remarks>
    Public Function GetImageRectFit2ThumbnailRect(ByVal ThumbnailRect As Rectangle, _
                                        ByVal ImageRect As Rectangle, _
                                        Optional ByVal margine As Integer = 0) As Rectangle
        'モニタRect at 元のイメージ
        Dim imW As Integer = ImageRect.Height
        ' imW holds the image's height and imH its width, and the formulas below use them
        ' consistently in that sense. The same applies to monH and monW, which come straight from
        ' the thumbnail.
        Dim imH As Integer = ImageRect.Width
        'モニタRect at 縮小後のイメージ 'W = 438 H = 296
        Dim monH As Integer = ThumbnailRect.Height
        Dim monW As Integer = ThumbnailRect.Width
        Dim Rate As Double
        ' When the image already fits on both sides, ImageRect is returned unchanged, keeping its
        ' own X and Y without centering or scaling up.
        If monH >= imW And monW >= imH Then
            'モニタに比べてイメジサイズが小さい時点はすでに実サイズで表示
            Return ImageRect
        Else
            Dim retH As Integer
            Dim retW As Integer
            ' This branch handles images wider than they are tall. The width is fitted first and
            ' the height scaled to match; if that is still too tall, both are shrunk to fit. For
            ' example, a 438×296 frame and an 876×400 image give 438×200, origin (0, 48).
            If imW < imH Then
                If margine = 0 Then
                    '描画領域いっぱい
                    retW = monW
                    retH = imW * (monW / imH)

                    ' Rate keeps the first-pass height, so both sides are multiplied by the same
                    ' factor and the aspect ratio is preserved.
                    If retH > monH Then
                        Rate = retH
                        retH = retH * (monH / Rate)
                        retW = retW * (monH / Rate)
                    End If
                Else
                    ' With a margin, twice the margin is taken off the fitted side. The height is
                    ' scaled from the full width and then reduced by the margin. With margin 10 in
                    ' the example above, this gives 418×180.
                    retW = monW - margine * 2
                    retH = imW * (monW / imH) - (margine * 2)

                    If retH > monH - (margine * 2) Then
                        Rate = retH
                        retH = retH * ((monH - margine * 2) / Rate)
                        retW = retW * ((monH - margine * 2) / Rate)
                    End If
                End If
            Else
                ' This branch handles images that are taller than wide, or square. It mirrors the
                ' branch above, fitting the height first and then shrinking both sides if the
                ' width overflows.
                If margine = 0 Then
                    '描画領域いっぱい
                    retH = monH
                    retW = imH * (monH / imW)
                    If retW > monW Then
                        Rate = retW
                        retW = retW * (monW / Rate)
                        retH = retH * (monW / Rate)
                    End If
                Else
                    retH = monH - margine * 2
                    retW = imH * (monH / imW) - (margine * 2)
                    If retW > monW - (margine * 2) Then
                        Rate = retW
                        retW = retW * ((monW - margine * 2) / Rate)
                        retH = retH * ((monW - margine * 2) / Rate)
                    End If
                End If
            End If

            'モニタサイズの中での余白寸法をもとに、描画領域の中央に描画開始位置を設定
            Dim retRect As Rectangle = New Rectangle( _
                                (monW - retW) / 2, _
                                (monH - retH) / 2, _
                                retW, _
                                retH)
            Return retRect
        End If

    End Function

    ''' <summary>
    ''' 点検検体添付画像の拡張子を設定したコンボボック里エット
    ''' </summary>
    ''' <param name="pComboBox">設定するコンボ淡ックス</param>
    Public Sub SetAttachedFileType2Combo(ByVal pComboBox As ComboBox)

        ' The rows are added in display order, not code order, and the -1 "all" row comes last.
        ' The columns keep the default names Column1 and Column2. A column added with no type is a
        ' String column, so SelectedValue comes back as text such as "5".
        Dim DT As New DataTable
        With DT
            .Columns.Add()
            .Columns.Add()

            Dim DR As DataRow

            DR = .NewRow
            DR(0) = 5
            DR(1) = "機器添付ファイル"
            .Rows.Add(DR)

            DR = .NewRow
            DR(0) = 6
            DR(1) = "カタログ添付ファイル"
            .Rows.Add(DR)

            DR = .NewRow
            DR(0) = 0
            DR(1) = "カテゴリ添付ファイル"
            .Rows.Add(DR)

            DR = .NewRow
            DR(0) = 2
            DR(1) = "日常点検添付ファイル"
            .Rows.Add(DR)

            DR = .NewRow
            DR(0) = 1
            DR(1) = "定期点検添付ファイル"
            .Rows.Add(DR)

            DR = .NewRow
            DR(0) = 4
            DR(1) = "修理添付ファイル"
            .Rows.Add(DR)

            DR = .NewRow
            DR(0) = -1
            DR(1) = "(すべて)"
            .Rows.Add(DR)

        End With
        With pComboBox
            ' BeginUpdate/EndUpdate suppress repainting while the combo is rebound. Items.Clear
            ' removes entries added directly before DataSource takes over.
            .BeginUpdate()
            .Items.Clear()
            .DataSource = DT.DefaultView
            .ValueMember = DT.Columns(0).ColumnName
            .DisplayMember = DT.Columns(1).ColumnName
            .EndUpdate()
        End With

    End Sub

    ''' <summary>
    ''' 点検検体添手縄帳票の拡張子を設定したコンボボック里エット
    ''' </summary>
    ''' <param name="pComboBox">設定するコンボ淡ックス</param>
    Public Sub SetFileExtension2Combo(ByRef pComboBox As ComboBox)

        ' The values are extensions without the dot, and the "all files" row uses the text "-100".
        ' The columns are renamed Extension and FileType after the rows are added; the rename is
        ' what ValueMember and DisplayMember pick up.
        Dim DS As New DataSet
        With DS
            'DataTableの初期込
            .Tables.Clear()
            .Tables.Add()
            .Tables(0).Columns.Add()
            .Tables(0).Columns.Add()

            Dim DR As DataRow
            DR = .Tables(0).NewRow
            DR(0) = (-100).ToString
            DR(1) = "All Files(*.*)"
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = "pdf"
            DR(1) = "Portable Document Format File(*.pdf)"
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = "xls"
            DR(1) = "Microsoft Excel Document(*.xls)"
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = "doc"
            DR(1) = "Microsoft Word Document(*.doc)"
            .Tables(0).Rows.Add(DR)
            DR = .Tables(0).NewRow
            DR(0) = "csv"
            DR(1) = "Comma Separated Value(*.csv)"
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = "txt"

            DR(1) = "Text File(*.txt)"
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = "jpg"
            DR(1) = "Jpeg Image(*.jpg)"
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = "gif"
            DR(1) = "GIF Image(*.gif)"
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = "bmp"
            DR(1) = "Bitmap Image(*.bmp)"
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = "png"
            DR(1) = "Ping Image(*.png)"
            .Tables(0).Rows.Add(DR)

            .Tables(0).Columns(0).ColumnName = "Extension"
            .Tables(0).Columns(1).ColumnName = "FileType"
        End With

        With pComboBox
            .BeginUpdate()
            .Items.Clear()
            .DataSource = DS.Tables(0).DefaultView
            .ValueMember = DS.Tables(0).Columns(0).ColumnName
            .DisplayMember = DS.Tables(0).Columns(1).ColumnName
            .EndUpdate()
        End With

    End Sub

    ''' <summary>
    ''' 機器範囲の値を設定する
    ''' </summary>
    ''' <param name="pComboBox">設定するコンボ淡ックス</param>
    Public Sub SetEquipRangeSource2Combo(ByRef pComboBox As ComboBox)
        ' 0 stands for managed equipment and 1 for deployed equipment. As with the other untyped
        ' tables, the values are stored as strings.
        Dim DS As New DataSet
        With DS
            'DataTableの初期込
            .Tables.Clear()
            .Tables.Add()
            .Tables(0).Columns.Add()
            .Tables(0).Columns.Add()

            Dim DR As DataRow
            DR = .Tables(0).NewRow
            DR(0) = 0
            DR(1) = "管理機器"
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = 1
            DR(1) = "配備機器"
            .Tables(0).Rows.Add(DR)

            .Tables(0).Columns(0).ColumnName = "Val"
            .Tables(0).Columns(1).ColumnName = "Txt"
        End With

        With pComboBox
            .BeginUpdate()
            .Items.Clear()
            .DataSource = DS.Tables(0).DefaultView
            .ValueMember = DS.Tables(0).Columns(0).ColumnName
            .DisplayMember = DS.Tables(0).Columns(1).ColumnName
            .EndUpdate()
        End With

    End Sub

    ''' <summary>
    ''' 点検結果の点検範囲を設定したコンボボック里エット
    ''' </summary>
    ''' <param name="pComboBox">設定するコンボ淡ックス</param>
    Public Sub SetEvaluation2Combo(ByRef pComboBox As ComboBox)

        ' The values are -100 for all, 0 for OK, 1 for NG and -1 for not yet evaluated. The
        ' display order puts "all" first and "not evaluated" last.
        Dim DT As New DataTable
        With DT
            .Columns.Add()
            .Columns.Add()

            Dim DR As DataRow

            DR = .NewRow
            DR(0) = -100
            DR(1) = "<全て>"
            .Rows.Add(DR)

            DR = .NewRow
            DR(0) = 0
            DR(1) = "OK"
            .Rows.Add(DR)

            DR = .NewRow
            DR(0) = 1
            DR(1) = "NG"
            .Rows.Add(DR)

            DR = .NewRow
            DR(0) = -1
            DR(1) = "未評価"
            .Rows.Add(DR)

            .Columns(0).ColumnName = "Val"
            .Columns(1).ColumnName = "Txt"

        End With
        With pComboBox
            .BeginUpdate()
            .Items.Clear()
            .DataSource = DT.DefaultView
            .ValueMember = DT.Columns(0).ColumnName
            .DisplayMember = DT.Columns(1).ColumnName
            .EndUpdate()
        End With

    End Sub

    ''' <summary>
    ''' 点検済ラベルの出力設定を行う
    ''' </summary>
    ''' <param name="pComboBox">設定するコンボ淡ックス</param>
    Public Sub SetCheckLabel2Combo(ByRef pComboBox As ComboBox)
        ' A two-row on/off choice: 0 means the label is not printed and 1 means it is.
        Dim DS As New DataSet
        With DS
            'DataTableの初期込
            .Tables.Clear()
            .Tables.Add()
            .Tables(0).Columns.Add()
            .Tables(0).Columns.Add()

            Dim DR As DataRow
            DR = .Tables(0).NewRow
            DR(0) = 0
            DR(1) = "出力しない"
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = 1
            DR(1) = "出力する"
            .Tables(0).Rows.Add(DR)

            .Tables(0).Columns(0).ColumnName = "Val"
            .Tables(0).Columns(1).ColumnName = "Txt"
        End With

        With pComboBox
            .BeginUpdate()
            .Items.Clear()
            .DataSource = DS.Tables(0).DefaultView
            .ValueMember = DS.Tables(0).Columns(0).ColumnName
            .DisplayMember = DS.Tables(0).Columns(1).ColumnName
            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' 0 selects SQL authentication and 1 selects Windows authentication for the database
    ''' connection setting.
    ''' </summary>
    Public Sub SetDBAuthorizationMode2Combo(ByRef pComboBox As ComboBox)
        Dim DT As New DataTable
        With DT
            .Columns.Add()
            .Columns.Add()

            Dim DR As DataRow

            DR = .NewRow
            DR(0) = 0
            DR(1) = "SQL認証"
            .Rows.Add(DR)

            DR = .NewRow
            DR(0) = 1
            DR(1) = "Windows認証"
            .Rows.Add(DR)

            .Columns(0).ColumnName = "Val"
            .Columns(1).ColumnName = "Txt"

        End With

        With pComboBox
            .BeginUpdate()
            .Items.Clear()
            .DataSource = DT.DefaultView
            .ValueMember = DT.Columns(0).ColumnName
            .DisplayMember = DT.Columns(1).ColumnName
            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' The values 0 to 2 are none, delivery note only, and delivery note plus receipt.
    ''' </summary>
    Public Sub SetRentReciept2Combo(ByRef pComboBox As ComboBox)
        Dim DS As New DataSet
        With DS
            'DataTableの初期込
            .Tables.Clear()
            .Tables.Add()
            .Tables(0).Columns.Add()
            .Tables(0).Columns.Add()

            Dim DR As DataRow
            DR = .Tables(0).NewRow
            DR(0) = 0
            DR(1) = "なし"
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = 1
            DR(1) = "納品書のみ"
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = 2
            DR(1) = "納品書と受領書"
            .Tables(0).Rows.Add(DR)
            .Tables(0).Columns(0).ColumnName = "Val"
            .Tables(0).Columns(1).ColumnName = "Txt"
        End With

        With pComboBox
            .BeginUpdate()
            .Items.Clear()
            .DataSource = DS.Tables(0).DefaultView
            .ValueMember = DS.Tables(0).Columns(0).ColumnName
            .DisplayMember = DS.Tables(0).Columns(1).ColumnName
            .EndUpdate()
        End With
    End Sub


    ''' <summary>
    ''' The rows run from 0 to 19 in value order, so while the view stays unsorted the SelectedIndex
    ''' equals the code.
    ''' </summary>
    Public Sub SetStartUpWindow2Combo(ByRef pComboBox As ComboBox)
        Dim DS As New DataSet
        With DS
            'DataTableの初期込
            .Tables.Clear()
            .Tables.Add()
            .Tables(0).Columns.Add()
            .Tables(0).Columns.Add()
            Dim DR As DataRow
            DR = .Tables(0).NewRow
            DR(0) = 0
            DR(1) = "なし"
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = 1
            DR(1) = "バーコードによる操作"
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = 2
            DR(1) = "サブカテゴリ別機器リスト"
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = 3
            DR(1) = "サブカテゴリ別機器台帳"
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = 4
            DR(1) = "貸出部署別機器リスト"
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = 5
            DR(1) = "貸出部署別機器台帳"
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = 6
            DR(1) = "貸出部署別貸出台帳"
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = 7
            DR(1) = "ステータス履歴"
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = 8
            DR(1) = "日常点検履歴"
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = 9
            DR(1) = "定期点検履歴"
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = 10
            DR(1) = "修理履歴"
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = 11
            DR(1) = "貸出履歴"
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = 12
            DR(1) = "次回保守予定"
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = 13
            DR(1) = "年間保守予定"
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = 14
            DR(1) = "耐用年数到来予定"
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = 15
            DR(1) = "レンタル期限到来予定"
            .Tables(0).Rows.Add(DR)


            DR = .Tables(0).NewRow
            DR(0) = 16
            DR(1) = "定期点検超過リスト"
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = 17
            DR(1) = "返却予定日超過リスト"
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = 18
            DR(1) = "耐用年数超過リスト"
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = 19
            DR(1) = "レンタル期限超過リスト"
            .Tables(0).Rows.Add(DR)

            .Tables(0).Columns(0).ColumnName = "Val"
            .Tables(0).Columns(1).ColumnName = "Txt"
        End With

        With pComboBox
            .BeginUpdate()
            .Items.Clear()
            .DataSource = DS.Tables(0).DefaultView
            .ValueMember = DS.Tables(0).Columns(0).ColumnName
            .DisplayMember = DS.Tables(0).Columns(1).ColumnName
            .EndUpdate()
        End With
    End Sub
    ''' <summary>
    ''' 修理付帯作業の設定を行うコンボボックスをセットアップ
    ''' </summary>
    ''' <param name="pCombobox">設定するコンボボックス</param>
    Public Sub SetMakerRepair2Combo(ByRef pCombobox As ComboBox, ByVal Confirm As Boolean, ByVal All As Boolean)
        ' Confirm inserts the -99 prompt row first, and All adds the -100 row after it. Each flag
        ' that is set shifts the indexes of the real entries by one. With both flags set, メーカ修理 is
        ' at index 2.
        Dim DS As New DataSet
        With DS
            'DataTableの初期込
            .Tables.Clear()
            .Tables.Add()
            .Tables(0).Columns.Add()
            .Tables(0).Columns.Add()

            Dim DR As DataRow

            If Confirm Then
                DR = .Tables(0).NewRow
                DR(0) = -99
                DR(1) = "(選択してください)"
                .Tables(0).Rows.Add(DR)
            End If

            If All Then
                DR = .Tables(0).NewRow
                DR(0) = -100
                DR(1) = "<全て>"
                .Tables(0).Rows.Add(DR)
            End If

            DR = .Tables(0).NewRow
            DR(0) = 0
            DR(1) = "メーカ修理"
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = 1
            DR(1) = "メーカ修理以外"
            .Tables(0).Rows.Add(DR)

            .Tables(0).Columns(0).ColumnName = "Val"
            .Tables(0).Columns(1).ColumnName = "Txt"
        End With

        With pCombobox
            .BeginUpdate()
            .Items.Clear()
            .DataSource = DS.Tables(0).DefaultView
            .ValueMember = DS.Tables(0).Columns(0).ColumnName
            .DisplayMember = DS.Tables(0).Columns(1).ColumnName
            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' This follows the same flag pattern as SetMakerRepair2Combo. The "all" value is taken from
    ''' enmステータス.すべて instead of a literal, and the remaining rows use the 定期点検 enum.
    ''' </summary>
    Public Sub SetPeriodicCheckDiv2Combo(ByRef pCombobox As ComboBox, ByVal Confirm As Boolean, ByVal All As Boolean)
        Dim DS As New DataSet
        With DS
            'DataTableの初期込
            .Tables.Clear()
            .Tables.Add()
            .Tables(0).Columns.Add()
            .Tables(0).Columns.Add()

            Dim DR As DataRow

            If Confirm Then
                DR = .Tables(0).NewRow
                DR(0) = -99
                DR(1) = "(選択してください)"
                .Tables(0).Rows.Add(DR)
            End If

            If All Then
                DR = .Tables(0).NewRow
                DR(0) = Integer.Parse(Definitions.enmステータス.すべて)
                DR(1) = "<全て>"
                .Tables(0).Rows.Add(DR)
            End If

            DR = .Tables(0).NewRow
            DR(0) = Integer.Parse(Definitions.定期点検.終了)
            ' The display text is the enum member name produced by ToString, so renaming the
            ' member changes what the user sees.
            DR(1) = Definitions.定期点検.終了.ToString
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = Integer.Parse(Definitions.定期点検.予定)
            DR(1) = Definitions.定期点検.予定.ToString
            .Tables(0).Rows.Add(DR)

            .Tables(0).Columns(0).ColumnName = "Val"
            .Tables(0).Columns(1).ColumnName = "Txt"
        End With

        With pCombobox
            .BeginUpdate()
            .Items.Clear()
            .DataSource = DS.Tables(0).DefaultView
            .ValueMember = DS.Tables(0).Columns(0).ColumnName
            .DisplayMember = DS.Tables(0).Columns(1).ColumnName
            .EndUpdate()
        End With
    End Sub
    ''' <summary>
    ''' 並び順に関するコンボボックスのセットアップ
    ''' </summary>
    ''' <param name="pComboBox">設定するコンボ淡ックス</param>
    Public Sub SetSortOrder2Combo(ByRef pComboBox As System.Windows.Forms.ComboBox)
        ' Manual (1) is listed before automatic (0), so the row order does not follow the codes.
        Dim DT As New DataTable
        With DT
            .Columns.Add()
            .Columns.Add()
            Dim DR As DataRow
            DR = .NewRow
            DR(0) = 1
            DR(1) = "手動設定"
            .Rows.Add(DR)
            DR = .NewRow
            DR(0) = 0
            DR(1) = "自動設定"
            .Rows.Add(DR)
            .Columns(0).ColumnName = "Val"
            .Columns(1).ColumnName = "Txt"
        End With
        With pComboBox
            .BeginUpdate()
            .Items.Clear()
            .DataSource = DT.DefaultView
            .ValueMember = DT.Columns(0).ColumnName
            .DisplayMember = DT.Columns(1).ColumnName
            .EndUpdate()
        End With
    End Sub

    ''' <summary>
    ''' ステータス範囲Sourceをコンボボックスにセットする
    ''' </summary>
    Public Sub SetStatusRangeSource2Combo(ByRef pComboBox As System.Windows.Forms.ComboBox, ByVal Confirm As Boolean, ByVal All As Boolean)
        ' The same prompt and "all" flags apply as in the other optional-row combos. Completed (1)
        ' precedes not completed (0).
        Dim DS As New DataSet
        With DS
            'DataTableの初期込
            .Tables.Clear()
            .Tables.Add()
            .Tables(0).Columns.Add()
            .Tables(0).Columns.Add()

            Dim DR As DataRow

            If Confirm Then
                DR = .Tables(0).NewRow
                DR(0) = -99
                DR(1) = "(選択してください)"
                .Tables(0).Rows.Add(DR)
            End If

            If All Then
                DR = .Tables(0).NewRow
                DR(0) = -100
                DR(1) = "<全て>"
                .Tables(0).Rows.Add(DR)
            End If

            DR = .Tables(0).NewRow
            DR(0) = 1
            DR(1) = "完了"
            .Tables(0).Rows.Add(DR)

            DR = .Tables(0).NewRow
            DR(0) = 0
            DR(1) = "未完了"
            .Tables(0).Rows.Add(DR)

            .Tables(0).Columns(0).ColumnName = "Val"
            .Tables(0).Columns(1).ColumnName = "Txt"
        End With

        With pComboBox
            .BeginUpdate()
            .Items.Clear()
            .DataSource = DS.Tables(0).DefaultView
            .ValueMember = DS.Tables(0).Columns(0).ColumnName
            .DisplayMember = DS.Tables(0).Columns(1).ColumnName
            .EndUpdate()
        End With

    End Sub

    ''' <summary>
    ''' 指定されたキーコードから情報を取得してクラスとして提供する
    ''' </summary>
    ''' <param name="pKeyCode">オーナーがわかるキーの値</param>
    ''' <param name="pClass">オーナーに対する可変情報を保持するクラス</param>
    Public Function GetData2Class(ByVal pKeyCode As Object, ByRef pClass As Object, ByVal pClassName As クラス名) As Integer
        Dim KeyCode = pKeyCode
        ' Only PictureInfo is filled; other class names leave pClass untouched. It returns -1
        ' when the file can't be read as an image, and 0 otherwise.
        Select Case pClassName
            Case クラス名.PictureInfo
                Dim img As Image
                Try
                    ' KeyCode is used as a file path. An unreadable or non-image file returns -1
                    ' before pClass is replaced.
                    img = Image.FromFile(KeyCode)
                Catch ex As Exception
                    Return -1
                End Try
                pClass = New PictureInfo
                CType(pClass, PictureInfo).FileFullName = KeyCode
                CType(pClass, PictureInfo).ImageWidth = img.Width
                CType(pClass, PictureInfo).ImageHeight = img.Height
                ' The image is loaded only to read its size and is released at once, so the file
                ' is not left locked.
                img.Dispose()
        End Select

    End Function

    ''' <summary>
    ''' 日付選択モーダルウィンドウを起動し、選択した日付を指定テキストボックスに反映させる
    ''' </summary>
    Public Sub GetDate2TextBox(ByVal TargetTextBox As TextBox)
        ' The date form writes its selection into TargetTextBox itself. Nothing is returned, and a
        ' cancelled dialog leaves the box unchanged.
        Cursor.Current = Cursors.WaitCursor
        With New frmSelDate1
            .TargetTextBox = TargetTextBox
            Cursor.Current = Cursors.Default
            .ShowDialog()
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' 装置コードをゼロサプレスする
    ''' </summary>
    ''' <param name="EquipNo">装備コード</param>
    ''' <returns>ゼロサプレス滞(Verb6)</returns>
    Public Function EquipNoZeroSuppression(ByVal EquipNo As String) As String

        '機器コードをー許ップ
        Dim vint As Integer
        ' The code is normalised to exactly six characters. For example, "123" becomes "000123",
        ' and "12345678" is cut to "123456", keeping the leftmost six.
        vint = 6 - EquipNo.Length
        If vint = 0 Then
            EquipNoZeroSuppression = EquipNo
        ElseIf vint > 0 Then
            EquipNoZeroSuppression = StrDup(vint, "0") & EquipNo
        Else
            EquipNoZeroSuppression = Left(EquipNo, 6)
        End If

    End Function

    ''' <summary>
    ''' 英数字に使用される文字塚列すかチェックする
    ''' </summary>
    Public Function IsAlNum(ByVal CheckString As String) As Boolean
        ' Only ASCII 0-9, A-Z and a-z pass, so full-width letters and symbols fail. An empty
        ' string has no characters to reject and returns True.
        Dim ch As String
        Dim asn As Integer
        For lngCount = 0 To CheckString.Length - 1
            ch = Mid(CheckString, lngCount + 1, 1)
            asn = Asc(ch)
            If (asn >= 48 And asn <= 57) _
                Or (asn >= 65 And asn <= 90) _
                Or (asn >= 97 And asn <= 122) Then
                Continue For
            Else
                Return False
            End If
        Next
        Return True

    End Function

    ''' <summary>
    ''' The dialog starts at InitialDirectory and returns "" when cancelled. It is disposed before
    ''' returning.
    ''' </summary>
    Public Function SelFolder(ByVal InitialDirectory As String, ByVal Caption As String) As String
        Dim fbd As FolderBrowserDialog = New FolderBrowserDialog
        Dim result As String
        With fbd
            .ShowNewFolderButton = True
            .SelectedPath = InitialDirectory
            .Description = Caption
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                result = .SelectedPath
            Else
                result = ""
            End If
            .Dispose()
        End With
        Return result
    End Function
    ''' <summary>
    ''' エクスプローラを開き、指定された場所を示す
    ''' </summary>
    ''' <param name="FilePath">ファイルパス</param>
    Public Sub ShowExplorer(ByVal FilePath As String)

        Dim fi As System.Diagnostics.Process = New Process()

        With fi
            .StartInfo.FileName = "explorer.exe"
            ' /E with /Select opens an Explorer window with the item highlighted. The path is
            ' quoted so that spaces survive.
            .StartInfo.Arguments = "/E, /Select ," & """" & FilePath & """"
            .Start()
        End With
        ' Disposing the Process object frees only this handle; the Explorer window that was
        ' started keeps running.
        fi.Dispose()

    End Sub

    ''' <summary>
    ''' ディスクトップ上にMEister用フォルダを作成する
    ''' </summary>
    Public Sub CreateShortCutFilesToDeskTop()

        ' The folder is created on the current user's desktop under a fixed name. CreateDirectory
        ' does nothing when the folder already exists, so the sub can be called repeatedly.
        Dim DeskTopDir As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.DesktopDirectory)
        Dim TargetFolder As String = DeskTopDir & "\" & "MEister用フォルダ"

        IO.Directory.CreateDirectory(TargetFolder)

        CreateShortCutFile(PATHInfo.AttachedFileDir, "添付ファイル用フォルダ", TargetFolder)
        CreateShortCutFile(PATHInfo.CheckListDir, "点検記録簿用フォルダ", TargetFolder)

    End Sub

    Private Sub CreateShortCutFile(ByVal TargetPath As String, ByVal Description As String, ByVal TargetDirectory As String)

        ' The shortcut is created through the Windows Script Host COM object. Description serves
        ' both as the .lnk file name and, with a suffix, as the shortcut's comment.
        Dim WshShell As New IWshRuntimeLibrary.WshShellClass
        Dim Shortcut As IWshRuntimeLibrary.WshShortcut

        Dim filePath As String = TargetDirectory & "\" & Description & ".lnk"  ' リンク名
        Shortcut = CType(WshShell.CreateShortcut(filePath), IWshRuntimeLibrary.WshShortcut)
        With Shortcut
            .TargetPath = TargetPath   ' リンク先フォルダ
            .Description = Description & "へのショートカット"        ' コメント等などに入れる
            .WorkingDirectory = TargetDirectory        ' 作成場所
            .Save()   ' ショートカット保存
        End With

    End Sub

    ''' <summary>
    ''' This holds the two overdue counts from CheckAlert, the alert kind derived from them, and the
    ''' message shown to the user.
    ''' </summary>
    Public Structure AlertInfoX
        Dim HasAlert As AlertType
        Dim AlertMessage As String
        Dim PeriodicCheckOver As Long
        Dim LifeOver As Long
    End Structure

    Public Enum AlertType
        None = 0
        PeriodicCheckOver = 1
        LifeOver = 2
        ''' <summary>
        ''' PeriodicCheckAndLifeOver is 3, which equals PeriodicCheckOver Or LifeOver, so either
        ''' condition can be tested with a bit mask.
        ''' </summary>
        PeriodicCheckAndLifeOver = 3
    End Enum

    Public Function CheckAlert() As AlertInfoX
        Cursor.Current = Cursors.WaitCursor
        Dim result As AlertInfoX
        Dim cnt As Long
        Dim DS As DataSet = New DataSet

        Dim P0 As New SchParams_PeriodicOverEquips
        P0.Init()
        ' The return value of GetDatasetFromSPWithParams is taken as the overdue count. Each
        ' parameter object is initialised with Init before the call.
        cnt = GetDatasetFromSPWithParams(DS, enmStoredProcWithParams.sp_PeriodicOverEquips, P0)
        result.PeriodicCheckOver = cnt

        Dim P1 As New SchParams_OverLife
        P1.Init()
        cnt = GetDatasetFromSPWithParams(DS, enmStoredProcWithParams.sp_OverLife, P1)
        result.LifeOver = cnt

        ' Both counts decide the kind. For example, 2 overdue checks and 0 expired lifetimes give
        ' PeriodicCheckOver and a one-line message; both counts above zero give a two-line
        ' message.
        If result.PeriodicCheckOver > 0 Then
            If result.LifeOver > 0 Then
                result.HasAlert = AlertType.PeriodicCheckAndLifeOver
                result.AlertMessage = "定期点検日の超過が " & result.PeriodicCheckOver.ToString _
                    & " 件あります。" & vbCrLf & _
                    "耐用年数を超過している機器が " & result.LifeOver.ToString & " 台あります。"
            Else
                result.HasAlert = AlertType.PeriodicCheckOver
                result.AlertMessage = "定期点検日の超過が " & result.PeriodicCheckOver.ToString & " 件あります。"
            End If
        Else
            If result.LifeOver > 0 Then
                result.HasAlert = AlertType.LifeOver
                result.AlertMessage = "耐用年数を超過している機器が " & result.LifeOver.ToString & " 台あります。"
            Else
                result.HasAlert = AlertType.None
                result.AlertMessage = "アラートはありません。"
            End If
        End If

        Cursor.Current = Cursors.Default

        CheckAlert = result

    End Function

    Public Function InputBox_ShowDialog(ByVal Prompt As String, ByVal IsPassword As Boolean) As String
        ' The function returns Nothing on cancel, which callers can tell apart from an empty
        ' string typed and confirmed. The form is disposed by Using.
        Using Frm As New frmInputBox(Prompt, IsPassword)
            If Frm.ShowDialog = DialogResult.OK Then
                Return Frm.Value
            Else
                Return Nothing
            End If
        End Using
    End Function

    Public Function GetDateString(ByVal ymd As String, ByVal HH As String, ByVal mm As String) As String
        ' The seconds are fixed at 59.998, placing the value near the end of the chosen minute.
        ' The string is returned only when IsDate accepts it, and String.Empty is returned
        ' otherwise.
        Dim DTstr As String = ymd & " " & HH & ":" & mm & ":59.998"

        If IsDate(DTstr) Then
            Return DTstr
        Else
            Return String.Empty
        End If
    End Function

End Module
