' Entry points behind the tools menu; each one opens a dialog, an external program or a settings
' screen and passes the DialogResult back to the caller. The menu hides its owner while it is
' open. Equipment registration either runs an Excel import or fills a new machine record with
' defaults and the logged-in user before opening the entry form, and both paths set
' _ComboBoxesNeedToReload. The environment settings and the developer menu ask for the operation
' password first.
Imports MEisterLite.My.Resources
Imports GlobalDefinitions.Definitions

Friend Module Tools

    ''' <summary>
    ''' The owner stays hidden for as long as the modal menu is open, and the menu gets its own
    ''' taskbar button so the application remains reachable.
    ''' </summary>
    Public Function ToolsMenu_ShowDialog(ByVal owner As Form) As DialogResult
        owner.Visible = False
        Dim ret As DialogResult
        Using f As New frmToolsMenu
            With f
                .ShowInTaskbar = True
                ret = .ShowDialog
            End With
        End Using
        ' The owner is shown again only after the Using block has disposed the menu.
        owner.Visible = True
        Return ret
    End Function

    ''' <summary>
    ''' Keeps the owner in step with this child. Minimizing the child hides the owner and gives the
    ''' child a taskbar button; any other state shows the owner again and copies the child's window
    ''' state to it. A form without an owner is left alone.
    ''' </summary>
    Private Sub ChildForm_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim frmC As Form = CType(sender, Form)
        If frmC.Owner Is Nothing Then
        Else
            If frmC.WindowState = FormWindowState.Minimized Then
                frmC.Owner.Visible = False
                frmC.ShowInTaskbar = True
            Else
                frmC.Owner.Visible = True
                frmC.ShowInTaskbar = False
                frmC.Owner.WindowState = frmC.WindowState    'デフォルトの最大・最小化の同期
            End If
        End If
    End Sub

    ''' <summary>
    ''' A PostCode of -1 selects the default management post from POSTInfo. With ModeSelectable set,
    ''' the user first chooses between an Excel import and entering one machine by hand.
    ''' </summary>
    Public Function EquipAdd(ByVal PostCode As Integer, Optional ByVal ModeSelectable As Boolean = False) As DialogResult

        If ModeSelectable Then
            ' Only Excel and Cancel return here; any other method falls through to the manual
            ' entry form below.
            Select Case EntryMethod_Select()
                Case enmEntryMethod.Excel
                    EquipListImportExcelFile()
                    ' The reload flag is set after the import just as after manual entry.
                    _ComboBoxesNeedToReload = True
                    Return DialogResult.OK
                Case enmEntryMethod.Cancel
                    Return DialogResult.Cancel
            End Select
        End If

        Dim m As New MEMachine
        ' Init runs before the defaults below, so anything it sets for these fields is
        ' overwritten.
        m.Init()

        With m
            .IsAddNew = True
            .ステータス = enmステータス.現用
            .ステータス開始日 = Now()
            If PostCode = -1 Then
                .管理部署コード = POSTInfo.DefaultManagementPostCode
            Else
                .管理部署コード = PostCode
            End If
            .管理部署名 = GetNameByKey(.管理部署コード, enmマスタ.m部署)
            ' The deployment post and name are copied from the management post, so a new machine
            ' starts out deployed where it is managed.
            .配備部署コード = .管理部署コード
            .配備部署名 = .管理部署名
            .登録者ユーザコード = LOGINInfo.UserCode
            .登録ユーザ名 = LOGINInfo.UserName
            .登録ログイン名 = LOGINInfo.LoginName
            .クラス分類コード = 0
            .クラス分類名 = ""
            .特定保守管理区分コード = 0
            .特定保守管理区分名 = ""
            ' The category codes are text fields, so -99 is stored as the string "-99".
            .カテゴリコード = (-99).ToString()
            .サブカテゴリコード1 = (-99).ToString()
            .サブカテゴリコード2 = (-99).ToString()
        End With
        Dim ret As DialogResult = Equip.MEEntry_Show(m, True)
        m = Nothing

        ' The flag is raised whatever the entry form returned, Cancel included.
        _ComboBoxesNeedToReload = True
        Return ret
    End Function

    ''' <summary>
    ''' Microsoft ExcelのWorkbookから医療機器一覧を取り込みます。
    ''' </summary>
    Public Sub EquipListImportExcelFile()
        ' Runs the importer with the settings file path as its only argument and blocks the
        ' calling thread until the importer exits, so the UI does not respond during the import.
        Dim p As New Process()

        'Excelファイルをインポートしてマスタを更新する
        With p
            .StartInfo.FileName = "MEisterDataImport.exe"
            .StartInfo.Arguments = SETTINGFILE
            .Start()
            'Wait for process to exit
            .WaitForExit()
        End With
        p.Dispose()
    End Sub

    Private Function EntryMethod_Select() As enmEntryMethod
        Using f As New frmEntryMethod
            Dim ret As DialogResult = f.ShowDialog
            ' The chosen method is read from the form regardless of the DialogResult, so a cancel
            ' must show up in SelectedMethod itself.
            Return f.SelectedMethod
        End Using
    End Function

    Public Function CatalogAdd() As DialogResult
        Return Catalog.CatalogEntry_ShowDialog(-99, -99, (-99).ToString())
    End Function

    ''' <summary>
    ''' 医療機器一覧表を表示します。
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CatalogList_Show()
        Catalog.CatalogList_Show(-100L, (-100).ToString(), False)
    End Sub

    ''' <summary>
    ''' 環境設定画面を表示します。
    ''' </summary>
    Public Function EnvironmentSetting() As DialogResult
        ' While GNotSetting is True the password prompt is skipped.
        If Not GNotSetting Then
            If Not EnterPassword("操作用パスワードを設定してください。", Nothing, True, False) Then
                Return DialogResult.Cancel
            End If
        End If
        ' IsStandAloneSetting is cleared before the settings screen opens.
        IsStandAloneSetting = False
        Dim ret As DialogResult = Configuration.Main.StartUpForm_ShowDialog
        ' When GNotSetting is True and the settings screen is cancelled, End terminates the whole
        ' application instead of returning.
        If GNotSetting AndAlso ret = DialogResult.Cancel Then
            End
        End If
        Return ret
    End Function

    ''' <summary>
    ''' バックアップ作業を行います。（BackupUtil のメニュー）
    ''' </summary>
    ''' <returns></returns>
    Public Function Backup() As DialogResult
        Return BackupUtil.Startup.MainMenu_ShowDialog
    End Function

    ''' <summary>
    ''' 開発者用メニュー
    ''' </summary>
    ''' <returns></returns>
    Public Function DeveloperMenu_ShowDialog() As DialogResult
        If EnterPassword("操作用パスワードを入力してください。", Nothing, True, False) = False Then
            Return DialogResult.Cancel
        End If
        Dim ret As DialogResult
        ' The developer menu gets a visible DummyForm as its owner; both are disposed when the
        ' Using blocks end.
        Using m As New DummyForm
            m.Show()
            Using f As frmDeveloperMenu = New frmDeveloperMenu()
                f.Owner = m
                ret = f.ShowDialog
            End Using
        End Using
        Return ret
    End Function

End Module
