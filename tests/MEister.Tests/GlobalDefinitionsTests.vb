Imports System.IO
Imports AldaDex.Common.Base
Imports GlobalDefinitions
Imports Xunit

''' <summary>002 GlobalDefinitions: settings file, registry values, first-boot log, grid sort info.</summary>
Public Class GlobalDefinitionsTests

    ''' <summary>Keeps the settings file as it was before the test.</summary>
    Private Shared Sub WithSettingFileKept(action As Action)
        ' SETTINGFILE is set by DetermineConfigFileName, so it is called before the path is used.
        Definitions.Definitions_DetermineConfigFileName()
        Dim kept As String = Definitions.SETTINGFILE & ".testkeep"
        Dim had As Boolean = File.Exists(Definitions.SETTINGFILE)
        ' Overwrites any copy left from an earlier run.
        If had Then File.Copy(Definitions.SETTINGFILE, kept, True)
        Try
            action()
        Finally
            ' In Finally, so the original file is back even when an assertion fails.
            If had Then File.Copy(kept, Definitions.SETTINGFILE, True) : File.Delete(kept)
        End Try
    End Sub

    <Fact>
    Public Sub SettingFile_RoundTrip_ThroughDefinitionsLoad()
        WithSettingFileKept(
            Sub()
                Dim es As New EnvironmentSetting
                es.Init()
                es.Server_SPD = "spdhost"
                ' The logins are stored encrypted; Definitions_Load must hand back plain text, as
                ' the asserts below check.
                es.UID_SPD = LegacyDecrypter.Encrypt("spduser")
                es.PWD_SPD = LegacyDecrypter.Encrypt("秘密")
                es.SharedDir = Path.Combine(Path.GetTempPath(), "meister-shared")
                es.AttachedFileDir = "Attached"
                es.CheckListDir = "CheckLists" & Path.DirectorySeparatorChar
                ' Writes es to the settings file; 0 means success.
                Assert.Equal(0, XML.Serialize(es))

                ' Reloading reads the file just written into DBInfo and PATHInfo.
                Definitions.Definitions_Load()
                Assert.Equal("spdhost", Definitions.DBInfo.SPDServer)
                Assert.Equal("spduser", Definitions.DBInfo.SPDUID)
                Assert.Equal("秘密", Definitions.DBInfo.SPDPWD)
                ' a separator is added only where it is missing
                Assert.Equal(es.SharedDir & Path.DirectorySeparatorChar, Definitions.PATHInfo.SharedFolder)
                Assert.Equal("Attached" & Path.DirectorySeparatorChar, Definitions.PATHInfo.AttachedFileDir)
                ' CheckListDir already ends with a separator, so it comes back unchanged.
                Assert.Equal(es.CheckListDir, Definitions.PATHInfo.CheckListDir)
            End Sub)
    End Sub

    <Fact>
    Public Sub SettingFile_Missing_IsWrittenWithTheDefaults_AndNoBuiltInSPDLogin()
        ' Kept so Finally can put the login back after the test clears Server.
        Dim db As Definitions.typMEDB = Definitions.DBInfo
        WithSettingFileKept(
            Sub()
                Try
                    File.Delete(Definitions.SETTINGFILE)
                    Definitions.DBInfo.Server = ""
                    ' With the file missing, Deserialize returns -9 and writes the file with
                    ' default values, which the next lines check.
                    Assert.Equal(-9, XML.Deserialize(New EnvironmentSetting))
                    Assert.True(File.Exists(Definitions.SETTINGFILE))
                    ' The default SPD server is "(local)" with empty login and password.
                    Assert.Equal("(local)", Definitions.DBInfo.SPDServer)
                    Assert.Equal("", Definitions.DBInfo.SPDUID)
                    Assert.Equal("", Definitions.DBInfo.SPDPWD)
                Finally
                    ' Reset together with DBInfo so later tests see the state from before this
                    ' one.
                    Definitions.GNotSetting = False
                    Definitions.DBInfo = db
                End Try
            End Sub)
        ' Reloads from the settings file restored by WithSettingFileKept.
        Definitions.Definitions_Load()
    End Sub

    <Fact>
    Public Sub SettingFile_ThatFailsToLoad_CanBeSavedAgain()
        WithSettingFileKept(
            Sub()
                ' An unclosed root element, so Deserialize fails and returns -1.
                File.WriteAllText(Definitions.SETTINGFILE, "<EnvironmentSetting>")
                Dim es As New EnvironmentSetting
                Assert.Equal(-1, XML.Deserialize(es))
                es.Init()
                ' The save after the failed load must show no message box.
                Using answers As New DialogAnswers()
                    Assert.Equal(0, XML.Serialize(es))
                    Assert.Empty(answers.Messages)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub RegInfoLoad_ReadsTheDatabaseLoginAndDecryptsThePassword()
        ' CreateSubKey opens the key, creating it when absent; this needs write access to HKLM.
        Dim key = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\AldaDex\MEisterLE\Server\Database")
        ' Every existing value is captured by name so Finally can restore it.
        Dim old = key.GetValueNames().ToDictionary(Function(n) n, Function(n) key.GetValue(n))
        Try
            key.SetValue("DBServer", "testserver")
            key.SetValue("AuthoMode", "x")
            key.SetValue("UID", "sa")
            ' Stored encrypted, as RegInfo_Load decrypts it.
            key.SetValue("PWD", LegacyDecrypter.Encrypt("pw-1"))
            key.SetValue("DBName", "medb")
            Definitions.RegInfo_Load()
            Assert.Equal("testserver", Definitions.DBInfo.Server)
            Assert.Equal("pw-1", Definitions.DBInfo.PWD)
            Assert.Equal("medb", Definitions.DBInfo.DataBase)
            ' text that is no number falls back to SQL authentication
            Assert.Equal(Definitions.AuthoMode.SQLAuthorize, Definitions.DBInfo.AuthorizationMode)
        Finally
            ' Values the test added are deleted, then the original ones written back.
            For Each n In key.GetValueNames()
                If Not old.ContainsKey(n) Then key.DeleteValue(n)
            Next
            For Each kv In old
                key.SetValue(kv.Key, kv.Value)
            Next
            key.Close()
        End Try
    End Sub

    <Fact>
    Public Sub FirstBootLog_IsWrittenAndReadBack()
        Dim fn As String = XML.GetFilename_FirstBootLog(True)
        Dim kept As String = Nothing
        ' The current log's text is kept; Nothing means no file existed.
        If File.Exists(fn) Then kept = File.ReadAllText(fn)
        Try
            Dim info As New FirstBootInfo With {.StartupDir = "/opt/meister", .FirstBoot = New DateTime(2026, 1, 2, 3, 4, 5)}
            Assert.Equal(0, XML.Serialize_FirstBootInfo(info))
            Dim back As FirstBootInfo = Nothing
            Assert.Equal(0, XML.Deserialize_FirstBootInfo(back))
            Assert.Equal("/opt/meister", back.StartupDir)
            Assert.Equal(info.FirstBoot, back.FirstBoot)
        Finally
            ' With nothing kept, the file the test wrote is deleted.
            If kept Is Nothing Then File.Delete(fn) Else File.WriteAllText(fn, kept)
        End Try
    End Sub

    <Fact>
    Public Sub SortInfo_RoundTrip_KeepsGroupingAndSortOrder()
        WithSettingFileKept(
            Sub()
                ' The settings file's folder is created in case it doesn't exist yet, before
                ' SortInfo is saved.
                Directory.CreateDirectory(Path.GetDirectoryName(Definitions.SETTINGFILE))
                Dim si As New SortInfo
                si.FXGroupingFieldNames = {"部署名", "ステータス"}
                si.FXFieldInfos = {New SortInfo.FXFieldInfo With {.ColIndex = 3, .ColName = "機器名", .Width = 120,
                                                              .SortOrder = C1.Win.C1FlexGrid.SortFlags.Descending}}
                Assert.Equal(0, si.Serialize())
                Dim back As SortInfo = Nothing
                ' Deserialize fills back through its ByRef argument.
                Assert.Equal(0, si.Deserialize(back))
                Assert.Equal(si.FXGroupingFieldNames, back.FXGroupingFieldNames)
                Assert.Equal("機器名", back.FXFieldInfos(0).ColName)
                Assert.Equal(C1.Win.C1FlexGrid.SortFlags.Descending, back.FXFieldInfos(0).SortOrder)
            End Sub)
    End Sub
End Class
