''' <summary>
''' Stores settings in two places: string values under a fixed HKEY_LOCAL_MACHINE key, and XML files
''' written and read with XmlSerializer. A registry write goes straight through the Registry API and
''' is then repeated by importing a generated .reg file through an elevated regedit, while reads use
''' only the direct key. SortInfo and the XML module save and load the grid sort layout, the
''' environment settings file and a first-boot record. The settings and sort files are placed by
''' Definitions.SETTINGFILE, and the boot log sits in a folder at the system drive root. File
''' routines return integer codes: 0 success, -1 failure, and -2 or -9 when there is nothing to
''' read; Definitions.DoSetup makes GetRegInfo and both module readers return early.
''' </summary>
Public Module REG
  ''' <summary>レジストリへの書込み処理(HKEY_LOCAL_MACHINE)
  ''' </summary>
  Public Sub SaveRegInfo(ValueName As String, Value As String)
    ' Passes a fixed system key name, so one-argument callers write under the same Server\Database
    ' key that GetRegInfo reads.
    Call SaveRegInfo(ValueName, Value, "MEisterLE")
  End Sub
  ''' <summary>レジストリへの書込み処理(HKEY_LOCAL_MACHINE)
  ''' </summary>
  ''' <param name="ValueName">書き込むサブキー名</param>
  ''' <param name="Value">書き込む値</param>
  Public Sub SaveRegInfo(ValueName As String, Value As String, SystemKeyName As String)
    Try
      Dim SubKey As Microsoft.Win32.RegistryKey
      Dim RegName As String = "SOFTWARE\AldaDex\" & SystemKeyName & "\Server\Database"
      ' CreateSubKey opens the key or creates the whole path; under HKEY_LOCAL_MACHINE this needs
      ' admin rights, and the resulting exception lands in the Catch below.
      SubKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey(RegName)
      Dim v As String = ValueName
      SubKey.SetValue(v, Value)
      ' The .reg import that follows runs only when the direct write succeeded; an exception it
      ' raises before its own Try, such as a missing folder for the .reg file, also ends up in
      ' this Catch.
      SubKey.Close()

      ' レジストリ登録用regファイルの生成
      GenerateRegFile(ValueName, Value, SystemKeyName)

    Catch ex As Exception
      ' The failure is reported only through this dialog; the Sub returns normally either way.
      MessageBox.Show("設定を保存できません。" & vbCrLf &
                      "(※ 設定をおこなうにはこのコンピュータの管理者権限のあるアカウントで実行する必要があります。)", "エラー",
                      MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub
  Private Sub GenerateRegFile(valueName As String, value As String, systemKeyName As String)
    ' GetPathRoot reduces the system folder to its drive root, e.g. C:\Windows\System32\ becomes
    ' C:\; the subfolder combined below is not created here.
    Dim path As String = System.IO.Path.GetPathRoot(Environment.GetFolderPath(Environment.SpecialFolder.System) & IO.Path.DirectorySeparatorChar)

    path = System.IO.Path.Combine(path, "MEister")
    ' A new GUID per call gives each .reg file its own name, so a leftover file from an earlier
    ' call is not overwritten.
    Dim regFile As String = System.IO.Path.Combine(path, System.Guid.NewGuid.ToString & ".reg")

    Dim writer As New System.IO.StreamWriter(regFile)
    writer.WriteLine("Windows Registry Editor Version 5.00")
    writer.WriteLine()
    writer.WriteLine("[HKEY_LOCAL_MACHINE\SOFTWARE\AldaDex\{0}\Server\Database]", systemKeyName)
    ' Backslash is an escape character in .reg strings, so each one is doubled; D:\Data is written
    ' as D:\\Data.
    writer.WriteLine("""{0}""=""{1}""", valueName, value.Replace("\", "\\"))
    writer.Close()

    Try
      'regファイルを RegEdit で取り込む
      '(管理者として実行)
      Dim p As New System.Diagnostics.Process

      p.StartInfo.FileName = "regedit.exe"
      p.StartInfo.Arguments = regFile
      ' The RunAs verb requests elevation, so the user sees a consent prompt; declining it raises
      ' an exception that the Catch reports.
      p.StartInfo.Verb = "RunAs"

      p.Start()
      ' Waiting keeps the file on disk until regedit has finished importing it, because the next
      ' step deletes it.
      p.WaitForExit()
      p.Close()
    Catch ex As Exception
      MessageBox.Show("設定を保存できません。" & vbCrLf &
                      "(regファイルの実行)" & vbCrLf & vbCrLf &
                      ex.Message, "エラー",
                      MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try

    Try
      ' The file is removed whether or not the import succeeded.
      System.IO.File.Delete(regFile)
    Catch ex As Exception
      MessageBox.Show("設定を保存できません。" & vbCrLf &
                      "(regファイルの削除)" & vbCrLf & vbCrLf &
                      ex.Message, "エラー",
                      MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub
  ''' <summary>レジストリからの読込み処理(HKEY_LOCAL_MACHINE)
  ''' </summary>
  ''' <returns>Value of ValueName</returns>
  Public Function GetRegInfo(ValueName As String) As Object
    ' During setup no registry lookup is made and callers get an empty string.
    If Definitions.DoSetup Then Return String.Empty

    Dim Value As String
    Dim SubKey As Microsoft.Win32.RegistryKey
    Dim RegName As String = "SOFTWARE\AldaDex\MEisterLE\Server\Database"
    Dim v As String = ValueName

    Try
      SubKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(RegName)
      ' A missing key gives an empty string, unlike a missing value below.
      If IsNothing(SubKey) Then Return String.Empty

      ' GetValue returns Nothing for an absent value, so ToString throws NullReferenceException,
      ' which the Catch turns into a Nothing return; other exceptions reach the caller.
      Value = SubKey.GetValue(v).ToString
      SubKey.Close()

      Return Value
    Catch ex As NullReferenceException
      If SubKey IsNot Nothing Then SubKey.Close()
      Return Nothing
    End Try
  End Function
End Module


''' <summary>
''' Holds a grid's grouping field names and per-column layout and sort order, saved and restored as
''' XML beside the settings file; XmlSerializer writes its two public properties.
''' </summary>
Public Class SortInfo
  ''' <summary>
  ''' グルーピングフィールド名群
  ''' </summary>
  Private _GroupingFieldNames As String()

  ''' <summary>
  ''' ソートフィールド名群
  ''' </summary>
  Private _FieldInfos As FXFieldInfo()

  ''' <summary>
  ''' One column's saved state: index, name, width and sort flags; the public fields are what
  ''' XmlSerializer writes for each array element.
  ''' </summary>
  Public Structure FXFieldInfo
    ''' <summary>
    ''' ColIndex ... FXの列インデックス
    ''' </summary>
    Public ColIndex As Integer

    Public ColName As String

    Public Width As Integer

    Public SortOrder As C1.Win.C1FlexGrid.SortFlags
  End Structure

#Region "プロパティ"
  ''' <summary>
  ''' FXのグルーピングフィールド名
  ''' </summary>
  Public Property FXGroupingFieldNames() As String()
    Get
      Return _GroupingFieldNames
    End Get
    Set(ByVal value As String())
      _GroupingFieldNames = value
    End Set
  End Property

  ''' <summary>
  ''' FXのフィールド名
  ''' </summary>
  Public Property FXFieldInfos() As FXFieldInfo()
    Get
      Return _FieldInfos
    End Get
    Set(ByVal value As FXFieldInfo())
      _FieldInfos = value
    End Set
  End Property

  Public Function Serialize() As Integer
    Dim xs As System.Xml.Serialization.XmlSerializer = Nothing
    Dim fs As System.IO.FileStream = Nothing
    Dim filename As String

    Try
      xs = New System.Xml.Serialization.XmlSerializer(GetType(SortInfo))
      filename = System.IO.Path.GetDirectoryName(Definitions.SETTINGFILE)
      ' GetDirectoryName drops the trailing separator except at a root: D:\cfg\s.xml gives D:\cfg
      ' and gets one appended, while D:\s.xml gives D:\ and is left alone; an empty result makes
      ' the indexing throw, yielding -1.
      If filename(filename.Length - 1) <> IO.Path.DirectorySeparatorChar Then
        filename += System.IO.Path.DirectorySeparatorChar
      End If
      filename += "_SortInfo(MEisterLE).xml"
      ' FileMode.Create replaces any earlier sort file, so only the latest layout is kept.
      fs = New System.IO.FileStream(filename, IO.FileMode.Create)
      xs.Serialize(fs, Me)
      fs.Close()

      Serialize = 0
    Catch ex As Exception
      Serialize = -1
    Finally
      xs = Nothing
      ' Close is repeated so the handle is released when an exception skips the one above; closing
      ' an already closed stream has no effect.
      If fs IsNot Nothing Then fs.Close()
      fs = Nothing
    End Try
  End Function

  ''' <summary>
  ''' The result arrives through si, which is assigned only on success; the instance this is called
  ''' on is not changed.
  ''' </summary>
  Public Function Deserialize(ByRef si As SortInfo) As Integer
    Dim xs As System.Xml.Serialization.XmlSerializer = Nothing
    Dim fs As System.IO.FileStream = Nothing
    Dim filename As String

    Try
      xs = New System.Xml.Serialization.XmlSerializer(GetType(SortInfo))
      filename = System.IO.Path.GetDirectoryName(Definitions.SETTINGFILE)
      If filename(filename.Length - 1) <> IO.Path.DirectorySeparatorChar Then
        filename += IO.Path.DirectorySeparatorChar
      End If
      filename += "_SortInfo(MEisterLE).xml"
      ' A missing file returns -2, apart from -1 for read or parse errors.
      If System.IO.File.Exists(filename) = False Then
        Deserialize = -2 : Exit Function
      End If
      fs = New System.IO.FileStream(filename, IO.FileMode.Open)

      si = CType(xs.Deserialize(fs), SortInfo)
      fs.Close()

      Deserialize = 0
    Catch ex As Exception
      Deserialize = -1
    Finally
      xs = Nothing
      If fs IsNot Nothing Then fs.Close()
      fs = Nothing
    End Try
  End Function
#End Region


End Class

Public Module XML
  ''' <summary>
  ''' On both -9 paths params is left as passed in, and a new EnvironmentSetting is initialised and
  ''' passed to Data_Update(False) instead.
  ''' </summary>
  Public Function Deserialize(ByRef params As EnvironmentSetting) As Integer
    Dim xs As System.Xml.Serialization.XmlSerializer = Nothing   ' XMLシリアライザ
    Dim fs As System.IO.FileStream = Nothing

    If Definitions.DoSetup Then
      ' GNotSetting records that no settings file was loaded.
      Definitions.GNotSetting = True
      ENV.EnvironmentSettings_Create()
      With New EnvironmentSetting
        .Init()
        .Data_Update(False)
      End With
      Return -9
    End If

    Try
      ' Index 0 is the executable, so a first real argument replaces SETTINGFILE for this and
      ' every later use.
      If System.Environment.GetCommandLineArgs().Length > 1 Then Definitions.SETTINGFILE = System.Environment.GetCommandLineArgs()(1)

      If IO.File.Exists(Definitions.SETTINGFILE) = False Then
        Definitions.GNotSetting = True
        ENV.EnvironmentSettings_Create()
        With New EnvironmentSetting
          .Init()
          .Data_Update(False)
        End With
        Return -9
      Else
        Definitions.GNotSetting = False
      End If

      ' オブジェクトシリアライザのインスタンス取得
      xs = New System.Xml.Serialization.XmlSerializer(GetType(EnvironmentSetting))
      ' 設定ファイルのインスタンス取得
      fs = New System.IO.FileStream(Definitions.SETTINGFILE, IO.FileMode.Open)
      ' 設定ファイルの読み込み
      params = CType(xs.Deserialize(fs), EnvironmentSetting)
      ' 設定ファイルの処分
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

  Public Function Serialize(params As EnvironmentSetting) As Integer
    Dim xs As System.Xml.Serialization.XmlSerializer = Nothing   ' XMLシリアライザ
    Dim fs As System.IO.FileStream = Nothing

    ' An empty SETTINGFILE is filled in first so the write has a target.
    If String.IsNullOrEmpty(Definitions.SETTINGFILE) Then Definitions.Definitions_DetermineConfigFileName()
    Try
      ' オブジェクトシリアライザのインスタンス取得
      xs = New System.Xml.Serialization.XmlSerializer(GetType(EnvironmentSetting))
      If System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(Definitions.SETTINGFILE)) = False Then
        System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(Definitions.SETTINGFILE))
      End If
      ' 設定ファイルのインスタンス取得
      fs = New System.IO.FileStream(Definitions.SETTINGFILE, IO.FileMode.Create)
      ' 設定ファイルの書込み
      xs.Serialize(fs, params)
      fs.Close()

      ' A copy of the written file is kept as _setting.xml in the same folder; an earlier copy is
      ' first renamed with a millisecond timestamp, giving _setting.xml(yyyyMMddHHmmssfff).bak,
      ' because File.Copy without overwrite fails when the target exists.
      Dim path = IO.Path.Combine(IO.Path.GetDirectoryName(Definitions.SETTINGFILE), "_setting.xml")
      If IO.File.Exists(path) Then
        IO.File.Move(path, path & String.Format("({0:yyyyMMddHHmmssfff}).bak", Date.Now))
      End If
      IO.File.Copy(Definitions.SETTINGFILE, path)

      Return 0
    Catch ex As Exception
      ' Errors are logged with this method's name before -1 is returned.
      [Error].AppendLogFile(System.Reflection.MethodBase.GetCurrentMethod().Name, Err.Number, Err.Description, ex.StackTrace)
      Return -1
    Finally
      xs = Nothing
      If fs IsNot Nothing Then fs.Close()
      fs = Nothing
    End Try
  End Function

  ''' <summary>
  ''' Writes a minimal boot-log XML by hand whose element names match FirstBootInfo's properties;
  ''' the writer is flushed, not closed.
  ''' </summary>
  Public Sub CreateNewSettingFile_Bootlog(TW As IO.TextWriter)
    TW.WriteLine("<?xml version=""1.0""?>")
    TW.WriteLine("<Bootlog xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"">")
    ' Escape replaces XML-special characters such as & and < in the startup path, which gets a
    ' trailing backslash.
    TW.WriteLine("  <StartupDir>" & System.Security.SecurityElement.Escape(Application.StartupPath & "\") & "</StartupDir>")
    TW.WriteLine("  <FirstBoot>" & Format(Now(), "yyyy/MM/dd HH:mm:ss") & "</FirstBoot>")
    TW.WriteLine("</Bootlog>")
    TW.Flush()
  End Sub

  Public Function GetFilename_FirstBootLog(CreateDirectory As Boolean) As String
    Dim paths As String = System.IO.Path.GetPathRoot(Environment.GetFolderPath(Environment.SpecialFolder.System) & IO.Path.DirectorySeparatorChar)
    Dim fn As String
    ' The drive root normally ends with a separator; the Else branch adds one so the file still
    ' lands in the fixed subfolder.
    If paths(paths.Length - 1) = IO.Path.DirectorySeparatorChar Then
      fn = paths & "MEister\_bootlog(MEisterLE).xml"
    Else
      fn = paths & "\MEister\_bootlog(MEisterLE).xml"
    End If

    If CreateDirectory Then
      If IO.Directory.Exists(IO.Path.GetDirectoryName(fn)) = False Then
        Try
          IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(fn))
        Catch ex As Exception
          ' If the folder cannot be created the user is asked to run once as administrator and an
          ' empty name is returned.
          MessageBox.Show("一度、管理者として実行してください。", "MEisterLE", MessageBoxButtons.OK, MessageBoxIcon.None)
          Return String.Empty
        End Try
      End If
    End If

    Return fn
  End Function

  Public Function Serialize_FirstBootInfo(params As FirstBootInfo) As Integer
    Dim xs As System.Xml.Serialization.XmlSerializer = Nothing
    Dim fs As IO.FileStream = Nothing
    ' An empty name from a failed folder creation makes the FileStream constructor throw, giving
    ' -1.
    Dim filename As String = GetFilename_FirstBootLog(True)

    Try
      xs = New System.Xml.Serialization.XmlSerializer(GetType(FirstBootInfo))

      fs = New System.IO.FileStream(filename, System.IO.FileMode.Create)

      xs.Serialize(fs, params)

      fs.Close()

      Return 0
    Catch ex As Exception
      ' CanWrite is False once a stream is closed, so only a stream the exception left open is
      ' closed.
      If IsNothing(fs) = False AndAlso fs.CanWrite Then fs.Close()
      Return -1
    Finally
      xs = Nothing
      fs = Nothing
    End Try
  End Function

  Public Function Deserialize_FirstBootInfo(ByRef params As FirstBootInfo) As Integer
    Dim xs As System.Xml.Serialization.XmlSerializer = Nothing
    Dim fs As IO.FileStream = Nothing

    If Definitions.DoSetup Then
      params = Nothing : Return -9
    End If

    ' With an empty name File.Exists returns False, so an uncreatable folder also gives -9, the
    ' same as no boot log yet.
    Dim filename As String = GetFilename_FirstBootLog(True)

    Try
      If IO.File.Exists(filename) = False Then
        params = Nothing
        Return -9
      End If

      ' オブジェクトシリアライザのインスタンス取得
      xs = New System.Xml.Serialization.XmlSerializer(GetType(FirstBootInfo))

      ' 起動ログファイルのインスタンス取得
      fs = New System.IO.FileStream(filename, System.IO.FileMode.Open)

      params = New FirstBootInfo

      ' 起動ログファイルの読み込み
      params = CType(xs.Deserialize(fs), FirstBootInfo)

      ' xmlファイルの処分
      fs.Close()

      Return 0
    Catch ex As Exception
      ' Clearing params on error keeps callers from using a partly read record.
      params = Nothing
      If IsNothing(fs) = False AndAlso fs.CanRead Then fs.Close()
      Return -1
    Finally
      xs = Nothing
      fs = Nothing
    End Try
  End Function

End Module

''' <summary>
''' Plain holder for the first-boot record; XmlSerializer maps its two read/write properties to
''' elements and uses the implicit parameterless constructor.
''' </summary>
Public Class FirstBootInfo

  Private _StartupDir As String
  Private _FirstBoot As DateTime

  Public Property StartupDir() As String
    Get
      Return _StartupDir
    End Get
    Set(value As String)
      _StartupDir = value
    End Set
  End Property

  Public Property FirstBoot() As DateTime
    Get
      Return _FirstBoot
    End Get
    Set(ByVal value As DateTime)
      _FirstBoot = value
    End Set
  End Property

End Class
