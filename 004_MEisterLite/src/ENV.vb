Imports MEisterLite.Classes
Imports System.Windows.Forms
Imports System.IO
Module ENV

    ''' <summary>
    ''' 初期設定／再取得
    ''' </summary>
    ''' <remarks></remarks>
    Public Function SetEnvironment() As DialogResult
        Dim rtnDRslt As DialogResult
        ' The settings dialog is given a visible owner form, and the Using block disposes that
        ' owner only after ShowDialog has returned, so the owner outlives the dialog.
        Using DummyOwnerForm As New DummyForm
            Dim frmSetEnv2 As frmSetEnvironment2
            DummyOwnerForm.Show()
            frmSetEnv2 = New frmSetEnvironment2()
            With frmSetEnv2
                .Owner = DummyOwnerForm
                rtnDRslt = .ShowDialog()

            End With
        End Using


        ' Returns the result the settings dialog closed with, for example OK or Cancel, so the
        ' caller decides whether to continue.
        Return rtnDRslt

    End Function

    ''' <summary>
    ''' 環境設定再読込
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub ReadEnvironment()
        If MessageBox.Show("初期設定情報を再読み込みしますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Dim intRtn As Integer = Common.InitialSettings_Load()
            ' Only -1 is treated as failure; any other return value from InitialSettings_Load is
            ' reported as a successful reload.
            If intRtn = -1 Then
                MessageBox.Show("初期設定情報の取得に失敗しました。", "起動時エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                MessageBox.Show("初期設定情報を読み込みました。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If

        End If

    End Sub
    ''' <summary>
    ''' 設定ファイル未設定項目
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub EnvironmentSettings_Create()
        '
        '客先データ管理側(MEister.DB)の起動パスの設定(未設定の場合）
        '
        With GlobalDefinitions.Definitions.DBInfo
            ' Only this database block is conditional, applied when DBInfo.Server is null or
            ' empty; every later group is assigned unconditionally and overwrites whatever values
            ' were already there.
            If String.IsNullOrEmpty(GlobalDefinitions.Definitions.DBInfo.Server) Then
                .SPDServer = "(local)"
                .SPDDataBase = "spddb"
                .SPDUID = ""
                .SPDPWD = ""
                .SPDAuthorizationMode = GlobalDefinitions.Definitions.AuthoMode.SQL
            End If
        End With

        '
        '共有フォルダの設定（未設定の場合）
        '
        Dim ROOTFLDR As String
        ' The root of the system folder's path gives the system drive; for example
        ' C:\Windows\System32 yields C:\, which already ends in the separator, so the first branch
        ' appends the folders directly, while a root without a trailing separator gets one
        ' inserted.
        ROOTFLDR = Path.GetPathRoot(Environment.GetFolderPath(Environment.SpecialFolder.System))
        If ROOTFLDR(ROOTFLDR.Length - 1) = Path.DirectorySeparatorChar Then
            GlobalDefinitions.Definitions.PATHInfo.SharedFolder = ROOTFLDR & "MEister\" & Application.ProductName & "\Files\"
        Else
            GlobalDefinitions.Definitions.PATHInfo.SharedFolder = ROOTFLDR & "\MEister\" & Application.ProductName & "\Files\"
        End If
        With GlobalDefinitions.Definitions.PATHInfo
            ' Every sub-directory and the default picture path are derived from SharedFolder, so
            ' they must be assigned after it and will follow any change to it.
            .AttachedFileDir = .SharedFolder & "AttachedFiles\"
            .CheckListDir = .SharedFolder & "CheckLists\"
            .EquipPict = .SharedFolder & "Pictures\"
            .DefaultPict = .EquipPict & "_default.png"
        End With

        '
        '共有フォルダ取込（未設定の場合）
        '
        With GlobalDefinitions.Definitions.COLLABOInfo
            .Collaborate = False
            .CollaborationDir = ""
            .Collaborate_DailyCheck = False
            .Collaborate_PeriodicCheck = False
        End With

        '
        '点検アラートLimit日数(未設定の場合）
        '
        With GlobalDefinitions.Definitions.ALERTInfo
            .BeforeLimit = "1"
        End With

        '
        '出力ユーザー設定API(未設定の場合）
        '
        With GlobalDefinitions.Definitions.POSTInfo
            .FacirityCode = 0
            .UseFacility = False
            .SortType = GlobalDefinitions.Definitions.SortedBy.DisplayOrder
            .DefaultManagementPostCode = -99
        End With

        With GlobalDefinitions.Definitions.REPORTInfo
            .FooterText = "MEセンター"
            .RentReciept = GlobalDefinitions.Definitions.貸出伝票.保管期間10年
            .CheckLabel = GlobalDefinitions.Definitions.定期点検済ラベル.メーカー名
        End With

        '
        'スタートアップ画面(未設定の場合）
        '
        With GlobalDefinitions.Definitions.STARTUPInfo
            .StartUpWindow = GlobalDefinitions.Definitions.スタートアップウィンドウ.機能選択画面
        End With

        '
        ''インポート時シート名
        With GlobalDefinitions.Definitions.IMPORTInfo
            .ImportSheetName = "インポート用"
        End With

        '
        'ログインIDのバーコードからの読込
        '
        With GlobalDefinitions.Definitions.LOGINInfo
            .EncryptedLoginBarcode = False
        End With

        '
        'サポートURL
        '
        With GlobalDefinitions.Definitions.SUPPORTInfo
            .SupportURL = "http://www.vendor-help.example"
        End With

        '
        'システムレジストリ保存設定適用
        '
        With GlobalDefinitions.Definitions.REGInfo
            ._Combobox_DropDownHeightMode = GlobalDefinitions.Definitions.DropDownHeightMode.FixedNumber
            ' A fresh ComboBox supplies the framework's default drop-down height, so the stored
            ' value matches an unmodified control.
            ._Combobox_DropDownHeight = New ComboBox().DropDownHeight
            ._DailyReport_AutoCreate = False    ' 日報自動作成オプション
            ._DailyReport_CreateTime = Date.MinValue    ' 日報自動作成時刻
            ._ListViewMode = GlobalDefinitions.Definitions.ListViewMode.MultiColumnWithCheckBox
        End With

        ''自己消費型データ
        With GlobalDefinitions.Definitions.GLOBALSETTINGSInfo
            .DeletePassword = "0000"

            .EquipNo_Auto = True ' 自動採番
            .EquipNo_Last = "000000" ' 採番済み最終コード
        End With
    End Sub

End Module
