' Reads single values from XML settings files and writes objects to XML files with XmlSerializer.
' Label data goes to the temp folder, and memo notes go to a MEister folder under the roaming
' application data folder, from which they can be read back. Info2XML and Memo2XML build the
' target path and delete any old file, then hand off to Serialize_Label or Serialize_Memo. Each
' serializing function catches its exceptions and returns -1, or 0 on success, instead of
' throwing. The Crystal Reports classes expose embedded report layouts as typed reports, and
' CachedCrystalReport1 builds a new CrystalReport1 whenever the cache asks for one.
Option Strict On

Imports System.ComponentModel
Imports System.IO
Imports GlobalDefinitions.Definitions

Module XML_local
    ''' <summary>
    ''' XMLファイルよりROOT以下の設定されている値を取得する。
    ''' </summary>
    ''' <param name="XMLFileName">XMLファイル</param>
    ''' <param name="ROOT">取得するデータのルート要素の名前 Ex.: （"config/user"）</param>
    ''' <returns></returns>
    Public Function GetSetting(ByVal XMLFileName As String, ByVal ROOT As String, Optional ByVal KEY1 As String = "", Optional ByVal KEY2 As String = "", Optional ByVal KEY3 As String = "") As String
        Dim xml As New Xml.XmlDocument
        Dim elm As Xml.XPath.XPathNavigator, nodeSet As Xml.XPath.XPathNodeIterator
        ' A load or XPath error is caught here and the function ends without a Return, so the
        ' caller gets Nothing instead of an exception.
        Try
            xml.Load(XMLFileName)
            elm = xml.CreateNavigator()
            ' The deepest non-empty key decides how many segments are joined with "/": ROOT
            ' "config/user" with KEY1 "name" selects "config/user/name".
            If KEY3 <> "" Then
                nodeSet = elm.Select(ROOT & "/" & KEY1 & "/" & KEY2 & "/" & KEY3)
            ElseIf KEY2 <> "" Then
                nodeSet = elm.Select(ROOT & "/" & KEY1 & "/" & KEY2)
            ElseIf KEY1 <> "" Then
                nodeSet = elm.Select(ROOT & "/" & KEY1)
            Else
                nodeSet = elm.Select(ROOT)
            End If
            ' Only the first matching node is read; its Value is the text of that node together
            ' with all of its descendants.
            nodeSet.MoveNext()
            Return nodeSet.Current.Value
        Catch ex As Exception
        Finally
        End Try
    End Function

    Public Function SetSetting(ByVal XMLFileName As String, ByVal Value As String, ByVal ROOT As String, ByVal KEY1 As String, ByVal KEY2 As String, Optional ByVal KEY3 As String = "") As Object
        Return Nothing
    End Function

    ''' <summary>
    ''' Builds the temp file path for the label type, hands that path back through XMLFile and
    ''' serializes info into it. info must be the class that matches InfoType, otherwise the cast
    ''' throws and -1 is returned.
    ''' </summary>
    Public Function Info2XML(ByVal InfoType As GlobalDefinitions.Definitions.取得情報種類, ByVal info As Object, ByRef XMLFile As String) As Integer
        Try
            Select Case InfoType
                    'ファイル名＆保存場所指定
                Case GlobalDefinitions.Definitions.取得情報種類.装置情報
                    ' A separator is added only when the temp path does not already end in one.
                    ' For a machine whose 管理No is 123 the file is Label_EquipInfo(123).MEister,
                    ' directly inside the temp folder. A second export for the same number
                    ' therefore replaces the first.
                    If Path.GetTempPath.Chars(Path.GetTempPath.Length - 1) = "\" Then
                        XMLFile = System.IO.Path.GetTempPath() & "Label_EquipInfo" & "(" & CType(info, MEMachine).管理No & ")" & ".MEister"
                    Else
                        XMLFile = System.IO.Path.GetTempPath() & "\" & "Label_EquipInfo" & "(" & CType(info, MEMachine).管理No & ")" & ".MEister"
                    End If

                Case GlobalDefinitions.Definitions.取得情報種類.点検予定票情報
                    If Path.GetTempPath.Chars(Path.GetTempPath.Length - 1) = "\" Then
                        XMLFile = System.IO.Path.GetTempPath() & "Label_PeriodicCheckInfo" & "(" & CType(info, PeriodicCheckLabel).EquipNo & ")" & ".MEister"
                    Else
                        XMLFile = System.IO.Path.GetTempPath() & "\" & "Label_PeriodicCheckInfo" & "(" & CType(info, PeriodicCheckLabel).EquipNo & ")" & ".MEister"
                    End If

                Case GlobalDefinitions.Definitions.取得情報種類.ユーザー証
                    If Path.GetTempPath.Chars(Path.GetTempPath.Length - 1) = "\" Then
                        XMLFile = System.IO.Path.GetTempPath() & "Label_UserInfo" & "(" & CType(info, UserCard).UserCode & ")" & ".MEister"
                    Else
                        XMLFile = System.IO.Path.GetTempPath() & "\" & "Label_UserInfo" & "(" & CType(info, UserCard).UserCode & ")" & ".MEister"
                    End If
                Case GlobalDefinitions.Definitions.取得情報種類.始業前点検票情報
                    If Path.GetTempPath.Chars(Path.GetTempPath.Length - 1) = "\" Then
                        XMLFile = System.IO.Path.GetTempPath() & "Label_DailyCheckInfo" & "(" & CType(info, DailyCheckLabel).EquipNo & ")" & ".MEister"
                    Else
                        XMLFile = System.IO.Path.GetTempPath() & "\" & "Label_DailyCheckInfo" & "(" & CType(info, DailyCheckLabel).EquipNo & ")" & ".MEister"
                    End If
                Case GlobalDefinitions.Definitions.取得情報種類.廃棄済み機器情報
                    If Path.GetTempPath.Chars(Path.GetTempPath.Length - 1) = "\" Then
                        XMLFile = System.IO.Path.GetTempPath() & "Label_AbandonmentInfo" & "(" & CType(info, AbandonmentLabel).EquipNo & ")" & ".MEister"
                    Else
                        XMLFile = System.IO.Path.GetTempPath() & "\" & "Label_AbandonmentInfo" & "(" & CType(info, AbandonmentLabel).EquipNo & ")" & ".MEister"
                    End If
            End Select

            'ローカル一時ファイル削除
            If IO.File.Exists(XMLFile) Then
                IO.File.Delete(XMLFile)
            End If

            ' Debug path only; the message box blocks until it is dismissed.
            If IsDebugging Then
                System.Windows.Forms.MessageBox.Show("MEisterLE.Modules.XML_local.Info2XML()" & vbCrLf & vbCrLf & _
                                                     "    XMLFile: " & XMLFile, "デバッグ情報", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.None)
            End If

            'ラベル情報XMLファイル作成
            Return Serialize_Label(InfoType, info, XMLFile)
        Catch ex As Exception
            Return -1
        End Try
    End Function

    ''' <summary>
    ''' Maps InfoType to a serializer for the matching label class. An unlisted type returns -1
    ''' before any file is opened; otherwise the result is 0 on success and -1 on any exception.
    ''' </summary>
    Public Function Serialize_Label(ByVal InfoType As GlobalDefinitions.Definitions.取得情報種類, ByVal params As Object, ByVal XMLFileName As String) As Integer
        Dim ret As Integer
        Dim xs As Xml.Serialization.XmlSerializer
        Dim fs As System.IO.FileStream

        Try
            Select Case InfoType
                Case GlobalDefinitions.Definitions.取得情報種類.装置情報
                    xs = New Xml.Serialization.XmlSerializer(GetType(MEMachine))
                Case GlobalDefinitions.Definitions.取得情報種類.点検予定票情報
                    xs = New Xml.Serialization.XmlSerializer(GetType(PeriodicCheckLabel))
                Case GlobalDefinitions.Definitions.取得情報種類.ユーザー証
                    xs = New Xml.Serialization.XmlSerializer(GetType(UserCard))
                Case GlobalDefinitions.Definitions.取得情報種類.始業前点検票情報
                    xs = New Xml.Serialization.XmlSerializer(GetType(DailyCheckLabel))
                Case GlobalDefinitions.Definitions.取得情報種類.廃棄済み機器情報
                    xs = New Xml.Serialization.XmlSerializer(GetType(AbandonmentLabel))
                Case Else
                    Return -1
            End Select

            ' FileMode.Create truncates an existing file, so the write works whether or not the
            ' caller deleted the file first.
            fs = New System.IO.FileStream(XMLFileName, System.IO.FileMode.Create)
            'シリアル化し、XMLファイルに保存する
            xs.Serialize(fs, params)
            ' The stream is closed here and again in Finally; the Finally close covers the path
            ' where Serialize throws.
            fs.Close()
            ret = 0
        Catch ex As Exception
            ret = -1
        Finally
            xs = Nothing
            If fs IsNot Nothing Then fs.Close()
            fs = Nothing
        End Try

        ' The debug box appears after success and failure alike, because it sits outside the Try.
        If IsDebugging Then
            System.Windows.Forms.MessageBox.Show("MEisterLE.Modules.XML_local.Serialize_Label()" & vbCrLf & vbCrLf & _
                                                 "    XMLFileName: " & XMLFileName, "デバッグ情報", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.None)
        End If
        Return ret
    End Function

    Public Function Memo2XML(ByVal Memo As clsMemoNote) As Integer
       
        Dim Outputfile As String
        Try
            ' Memo files are named after Memo.Name, so two memos with the same name share one file
            ' and the later save replaces the earlier one.
            Outputfile = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\MEister\" & Memo.Name & ".MEister"
            ' The folder is created on first use, so the first save does not fail on a missing
            ' directory.
            If IO.Directory.Exists(IO.Path.GetDirectoryName(Outputfile)) = False Then
                IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(Outputfile))
            End If

            'ローカル一時ファイル削除
            If IO.File.Exists(Outputfile) Then
                IO.File.Delete(Outputfile)
            End If

            'シリアル化し、XMLファイルに作成する
            Return Serialize_Memo(Memo, Outputfile)
        Catch ex As Exception
            Return -1
        End Try

    End Function

    ''' <summary>
    ''' メモデータをシリアル化します。
    ''' </summary>
    ''' <param name="Memo">シリアル化するメモデータ</param>
    ''' <param name="XMLFileName">メモデータを出力するファイル名</param>
    ''' <returns>0   ：正常終了（デフォルト）
    ''' Not 0: エラー終了</returns>
    ''' <remarks></remarks>
    Public Function Serialize_Memo(ByVal Memo As clsMemoNote, ByVal XMLFileName As String) As Integer
        Dim xs As Xml.Serialization.XmlSerializer
        Dim fs As System.IO.FileStream

        Try

            ' A Return inside the Try still runs the Finally, so the stream is closed on both the
            ' success and the failure exit.
            xs = New Xml.Serialization.XmlSerializer(GetType(clsMemoNote))

            fs = New System.IO.FileStream(XMLFileName, System.IO.FileMode.Create)

            'シリアル化し、XMLファイルに保存する
            xs.Serialize(fs, Memo)

            fs.Close()

            Return 0

        Catch ex As Exception
            Return -1
        Finally
            xs = Nothing
            If fs IsNot Nothing Then fs.Close()
            fs = Nothing
        End Try

    End Function

    ''' <summary>
    ''' XMLファイルからメモデータを復元します。
    ''' </summary>
    ''' <param name="InputFile">         XMLファイル入力先ファイル名</param>
    ''' <param name="Memo">                   復元されたメモデータ</param>
    ''' <returns>0   ：正常終了（デフォルト）
    ''' Not 0: エラー終了</returns>
    ''' <remarks></remarks>
    Public Function Deserialize_Memo(ByVal InputFile As String, ByRef Memo As clsMemoNote) As Integer
        Dim xs As Xml.Serialization.XmlSerializer
        Dim fs As System.IO.FileStream
        Try
            ' A missing file returns -1 before any stream is opened, and Memo keeps whatever the
            ' caller passed in.
            If IO.File.Exists(InputFile) = False Then
                Return -1
            End If

            'ファイルがある場合のみ以下を実行する
            xs = New Xml.Serialization.XmlSerializer(GetType(clsMemoNote))
            ' FileMode.Open throws if the file disappears after the existence check; that case is
            ' caught below and returns -1.
            fs = New System.IO.FileStream(InputFile, System.IO.FileMode.Open)

            'デシリアル化し、オブジェクトに戻す
            Memo = DirectCast(xs.Deserialize(fs), clsMemoNote)

            fs.Close()

            Return 0
        Catch ex As Exception
            Return -1
        Finally
            xs = Nothing
            If fs IsNot Nothing Then fs.Close()
            fs = Nothing
        End Try

    End Function

End Module

''' <summary>
''' Typed report class for the layout embedded as MEisterLite.CrystalReport1.rpt. Its resource
''' properties return fixed values, their setters ignore any assignment, and its named sections are
''' looked up by position.
''' </summary>
Public Class CrystalReport1
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            Return "CrystalReport1.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property
    Public Overrides Property FullResourceName() As String
        Get
            Return "MEisterLite.CrystalReport1.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property


    <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' The section properties index ReportDefinition.Sections by position, so each name
            ' matches the right section only while the layout keeps its seven sections in this
            ' order.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(5)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(6)
        End Get
    End Property

End Class

''' <summary>
''' ICachedReport source for CrystalReport1. It marks the report cacheable with the library's
''' default timeout and without shared database logon info; its setters ignore any assignment.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCrystalReport1
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
        End Set
    End Property

    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim oRpt As CrystalReport1
        oRpt = New CrystalReport1
        ' The new report takes this component's Site.
        oRpt.Site = site
        Return oRpt
    End Function
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The key used by the Cache is generated by the ReportClientDocument's get_CacheKey method and 
        ' a string returned by the GetCustomizedCacheKey method.  This can be used to customize the key used
        ' by the cache.  For example, return a string based on the user. 
        Dim key As String = Nothing
        Return (key)
    End Function

End Class

''' <summary>
''' Typed report class for MEisterLite.CR_EquipBarcode.rpt, following the same pattern as
''' CrystalReport1.
''' </summary>
Public Class CR_EquipBarcode
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    Public Overrides Property ResourceName() As String
        Get
            Return "CR_EquipBarcode.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property
    Public Overrides Property FullResourceName() As String
        Get
            Return "MEisterLite.CR_EquipBarcode.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property


    <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' This layout has five sections and no group header or footer, so Section3 here is
            ' index 2, not 3 as in CrystalReport1.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibilityAttribute(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

End Class
