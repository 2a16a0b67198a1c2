''' <summary>
''' Fills the global settings holders such as DBInfo, PATHInfo, REPORTInfo and REGInfo with built-in
''' defaults. It also checks whether a program is installed by scanning the machine's uninstall
''' registry entries, and grants a user full control of a folder. EnvironmentSettings_Create writes
''' straight into the shared holders that EnvironmentSetting later copies and serializes, so its
''' defaults reach the settings file only if it runs before that copy. Failures in SetPermission go
''' to the error log in Error.vb.
''' </summary>
Public Module ENV

  '------------------------------------------------------------------------------
  ' 初期設定ファイル用定義クラスの作成
  ' 引　数：なし
  '
  Public Sub EnvironmentSettings_Create()

    ' Only the SPD database defaults depend on this check. A non-empty DBInfo.Server is treated as
    ' a loaded settings file, yet every group after End If is reset on each call anyway.
    If Not String.IsNullOrEmpty(DBInfo.Server) Then
      ' 初期設定ファイル存在時、何もしない
    Else
      With DBInfo
        .SPDServer = "(local)"
        .SPDDataBase = "spddb"
        .SPDUID = ""
        .SPDPWD = ""
        .SPDAuthorizationMode = AuthoMode.SQLAuthorize
      End With
    End If

    ' Avoids a doubled separator: a SYSTEMDRIVE of "C:\" is followed directly by the relative
    ' path, while "C:" gets a leading backslash. SYSTEMDRIVE must not be empty, since Length - 1
    ' would then be -1 and the index would throw.
    If SYSTEMDRIVE(SYSTEMDRIVE.Length - 1) = IO.Path.DirectorySeparatorChar Then
      PATHInfo.SharedFolder = String.Concat(SYSTEMDRIVE, "MEister\MEisterLE\Files\")
    Else
      PATHInfo.SharedFolder = String.Concat(SYSTEMDRIVE, "\MEister\MEisterLE\Files\")
    End If

    ' These folders are built on SharedFolder, and DefaultPict is built on EquipPict, so they
    ' depend on the branch above and on their own order. The three folders end in a backslash so
    ' that file names can be appended directly.
    With PATHInfo
      .AttachedFileDir = String.Concat(.SharedFolder, "AttachedFiles\")
      .CheckListDir = String.Concat(.SharedFolder, "CheckLists\")
      .EquipPict = String.Concat(.SharedFolder, "Pictures\")
      .DefaultPict = String.Concat(.EquipPict, "_default.png")
    End With

    With COLLABOInfo
      .Collaborate = False
      .CollaborationDir = ""
      .Collaborate_DailyCheck = False
      .Collaborate_PeriodicCheck = False
    End With

    With ALERTInfo
      .BeforeLimit = "1"
    End With

    With POSTInfo
      .FacirityCode = 0
      .UseFacility = False
      .SortType = SortedBy.Automatic
      .DefaultManagementPostCode = 1
    End With

    With REPORTInfo
      .FooterText = "MEセンター"
      .RentReciept = 貸出伝票.なし
      .CheckLabel = 定期点検済ラベル.出力しない
      .DailyCheckLabel = 日常点検済ラベル.出力しない
      .AbandonedLabel = 廃棄済ラベル.出力しない
    End With

    With STARTUPInfo
      .StartUpWindow = スタートアップウィンドウ.なし
    End With

    With IMPORTInfo
      .ImportSheetName = "インポート用"
    End With


    ' ログインバーコード暗号化を行うか？
    With LOGINInfo
      .EncryptedLoginBarcode = False
    End With

    With SUPPORTInfo
      .SupportURL = "http://support.vendor.example/meisterle"
    End With

    With REGInfo
      ._Combobox_DropDownHeightMode = DropDownHeightMode.Auto
      ' A throwaway ComboBox supplies the control's default drop-down height.
      ._Combobox_DropDownHeight = New ComboBox().DropDownHeight
      ._DailyReport_AutoCreate = False
      ._DailyReport_CreateTime = Nothing
      ._ListViewMode = ListViewMode.Detail
    End With

    With GLOBALSETTINGSInfo
      .DeletePassword = "0000"
      .EquipNo_Auto = True
      .EquipNo_Last = "000000"
    End With

  End Sub

  Public Function IsInstalled_BPAC() As Boolean

    Dim Patch_BPAC As String = "b-PAC"

    Return IsInstalled(Patch_BPAC)

  End Function

  ' BrotherのBPACインストール済み CHECK用
  Private Function IsInstalled(ByVal appName As String) As Boolean

    ' Walks every subkey of the local machine's uninstall key and reads its DisplayName, returning
    ' True at the first name that contains appName as a case-sensitive substring. Subkeys that
    ' can't be opened or have no DisplayName are skipped. A missing uninstall key shows a message
    ' and yields False.
    Dim regSubKeyName As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall"
    Dim regkUninst As Microsoft.Win32.RegistryKey =
        Microsoft.Win32.Registry.LocalMachine.OpenSubKey(regSubKeyName, False)

    If IsNothing(regkUninst) Then
      MessageBox.Show("Unknown registry key!", "GlobalDefinitions", MessageBoxButtons.OK, MessageBoxIcon.None)
      Return False
    End If
    For Each regSubName As String In regkUninst.GetSubKeyNames()
      Dim regkApp As Microsoft.Win32.RegistryKey =
          Microsoft.Win32.Registry.LocalMachine.OpenSubKey(regSubKeyName & "\" & regSubName, False)
      If IsNothing(regkApp) Then
        Continue For
      End If
      Dim name As Object = regkApp.GetValue("DisplayName")
      regkApp.Close()
      If IsNothing(name) Then
        Continue For
      End If
      If name.ToString().IndexOf(appName) >= 0 Then
        regkUninst.Close()
        Console.WriteLine("# Found: '{0}\{1}' ""{2}""", regSubKeyName, regSubName, name)
        Return True
      End If
    Next
    regkUninst.Close()
    Console.WriteLine("# Not found: '{0}\{1}'", regSubKeyName, appName)
    Return False

  End Function

  ' 共有フォルダに書き込み権限
  Public Function SetPermission(ByVal folderPath As String, ByVal user As String) As Boolean

    ' Adds an Allow rule with full control, inherited by subfolders and files, to the folder's
    ' existing access list. Any exception, such as a missing folder or an unknown account name, is
    ' logged with a message box and turns into False.
    Dim dirInfo As New System.IO.DirectoryInfo(folderPath)
    Try
      Dim sec As System.Security.AccessControl.DirectorySecurity = dirInfo.GetAccessControl()
      Dim rule As New System.Security.AccessControl.FileSystemAccessRule(
          user,
          System.Security.AccessControl.FileSystemRights.FullControl,
          System.Security.AccessControl.InheritanceFlags.ContainerInherit Or
              System.Security.AccessControl.InheritanceFlags.ObjectInherit,
          System.Security.AccessControl.PropagationFlags.None,
          System.Security.AccessControl.AccessControlType.Allow)
      sec.AddAccessRule(rule)
      dirInfo.SetAccessControl(sec)
      Return True
    Catch ex As Exception
      AppendLogFile("GlobalDefinitions.ENV.SetPermission()", Err.Number, ex.Message, ex.StackTrace, True)
      Return False
    End Try

  End Function

End Module
