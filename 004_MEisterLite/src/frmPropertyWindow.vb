' Shows a property dialog for one node of the equipment tree or for a Windows file, and for
' registered equipment lets the user open histories and request status changes. The caller fills
' the form through its properties: Name yields the shown name and the equipment number, ObjectType
' picks the caption, the icon and whether the equipment buttons show, and ContentsSum writes the
' contents line according to the type already set. The WindowsFile case reads Address and Name,
' and ContentsSum reads ObjectType and StatusName, so those setters must run first. Command
' handlers pass the stored equipment number on to ADO, StatusChange, History and ShowInfo, and
' most of them close the form afterward, with status changes reporting their outcome through
' DialogResult.
Imports GlobalDefinitions.Definitions

Public Class frmPropertyWindow
    ''' <summary>
    ''' Holds the first line of a multi-line Name, or an empty string otherwise; every equipment
    ''' command passes it on unchanged.
    ''' </summary>
    Private _EquipNo As String
    Private _NameValue As String
    Private _ObjectTypeValue As ContentType
    Private _AddressValue As String
    Private _ContentsSumValue As Int64
    ''' <summary>
    ''' Only shown by ContentsSum, and only when the object type is File; its setter does not touch
    ''' any label.
    ''' </summary>
    Private _StatusName As String

    ''' <summary>
    ''' Values do not follow declaration order (File is 9, Folder is 10); the ObjectType setter
    ''' matches them by name, and any value without its own case, Other included, takes the Case
    ''' Else branch.
    ''' </summary>
    Public Enum ContentType
        RootFolder = 0
        CategoryFolder = 1
        MakerFolder = 2
        ModelFolder = 3
        Folder = 10
        File = 9
        Other = -1
        WindowsFile = 100
    End Enum

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    Public Property Name() As String
        Set(ByVal Data As String)
            ' A name containing CRLF is read as an equipment number on the first line followed by
            ' further text.
            If (InStr(Data, vbCrLf) > 0) Then
                _NameValue = Data.Replace(vbCrLf, " : ")
                ' Left of a string with its own length returns the whole first line, so _EquipNo
                ' is everything before the first CRLF. For "A-001" & vbCrLf & "Pump", _EquipNo is
                ' "A-001", _NameValue becomes "A-001 : Pump", and the title uses only "A-001".
                _EquipNo = Microsoft.VisualBasic.Left(Split(Data, vbCrLf)(0), Len(Split(Data, vbCrLf)(0)))

                Me.Text = _EquipNo & " のプロパティ - MEister LE"
            Else
                ' With a single-line name there is no equipment number, so any equipment command
                ' would pass an empty string.
                _EquipNo = ""
                _NameValue = Data
                Me.Text = _NameValue & "のプロパティ - MEister LE"
            End If
            txtName.Text = _NameValue

        End Set
        Get
            Return _NameValue
        End Get
    End Property

    Public Property ObjectType() As ContentType
        Set(ByVal Data As ContentType)
            _ObjectTypeValue = Data
            ' Each case sets a caption, an imgIcon index and button visibility; only File shows
            ' the equipment buttons.
            Select Case Data
                Case ContentType.RootFolder
                    lblObjectType.Text = "(Root)"
                    pctIcon.Image = imgIcon.Images(3)
                    CommandButtons_SetVisible(False)

                Case ContentType.CategoryFolder
                    lblObjectType.Text = "カテゴリフォルダ"
                    pctIcon.Image = imgIcon.Images(0)
                    CommandButtons_SetVisible(False)

                Case ContentType.MakerFolder
                    lblObjectType.Text = "メーカフォルダ"
                    pctIcon.Image = imgIcon.Images(0)
                    CommandButtons_SetVisible(False)

                Case ContentType.ModelFolder
                    lblObjectType.Text = "型式フォルダ"
                    pctIcon.Image = imgIcon.Images(0)
                    CommandButtons_SetVisible(False)

                Case ContentType.Folder
                    lblObjectType.Text = "フォルダ"
                    pctIcon.Image = imgIcon.Images(0)
                    CommandButtons_SetVisible(False)

                Case ContentType.File
                    lblObjectType.Text = "登録機器"
                    pctIcon.Image = imgIcon.Images(1)
                    ' Both File and WindowsFile set lblContents here, but a later ContentsSum call
                    ' overwrites it with the status name or with an empty string.
                    lblContents.Text = "機器登録情報"
                    CommandButtons_SetVisible(True)

                Case ContentType.WindowsFile
                    ' The full path is joined from _AddressValue and _NameValue, so Address and
                    ' Name must already be set; with a multi-line Name, the " : " text put in by
                    ' Replace becomes part of this path.
                    lblObjectType.Text = API.GetTypeName(_AddressValue & "\" & _NameValue)
                    Using oIcon As System.Drawing.Icon = API.ExtractAssociatedIcon(_AddressValue & "\" & _NameValue, 1)
                        pctIcon.Image = oIcon.ToBitmap
                        ' Icon.FromHandle does not own the shell's icon handle, so it is destroyed here.
                        If Environment.OSVersion.Platform = PlatformID.Win32NT Then API.DestroyIcon(oIcon.Handle)
                    End Using
                    lblContents.Text = "ファイル"
                    CommandButtons_SetVisible(False)

                Case Else
                    lblObjectType.Text = "その他"
                    pctIcon.Image = imgIcon.Images(2)
                    CommandButtons_SetVisible(False)

            End Select
        End Set
        Get
            Return _ObjectTypeValue
        End Get
    End Property

    Public Property Address() As String
        Set(ByVal Data As String)
            _AddressValue = Data
            lblAddress.Text = Data
        End Set
        Get
            Return _AddressValue
        End Get
    End Property

    Public Property ContentsSum() As Int64
        Set(ByVal Data As Int64)
            _ContentsSumValue = Data
            ' Branches on the type stored earlier, so ObjectType must be set first; until then the
            ' field holds its default 0, RootFolder, which falls to Case Else and shows a folder
            ' count.
            Select Case _ObjectTypeValue
                Case ContentType.ModelFolder
                    ' The "#,##0" format groups thousands: 1234567 is shown as "登録機器数: 1,234,567",
                    ' and 0 is shown as "0".
                    Me.lblContents.Text = "登録機器数: " & Format(Data, "#,##0")

                Case ContentType.File
                    ' The count is ignored for File; StatusName must be set before this call,
                    ' because a Nothing status leaves the label blank.
                    Me.lblContents.Text = _StatusName

                Case ContentType.WindowsFile
                    Me.lblContents.Text = ""

                Case Else
                    Me.lblContents.Text = "フォルダ数: " & Format(Data, "#,##0")

            End Select
        End Set
        Get
            Return _ContentsSumValue
        End Get
    End Property

    Public Property StatusName() As String
        Set(ByVal Data As String)
            _StatusName = Data
        End Set
        Get
            Return _StatusName
        End Get
    End Property

#Region "イベント"

#Region "OKボタン"

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' The OK result lets a caller that opened the form modally tell this close apart from
        ' others.
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub
#End Region

#Region "機器情報 表示ボタン"

    Private Sub cmdShowEquipInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowEquipInfo.Click
        ' Opens the equipment information for the stored number and leaves this dialog open.
        ShowInfo.EquipInfo_ByCode(_EquipNo)
    End Sub
#End Region

#Region "ステータス変更ボタン"

#Region "待機中 ボタン"

    Private Sub cmdChangeStatus_Wait_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        StatusWait_Set()
    End Sub
#End Region

#Region "準備中 ボタン"

    ''' <summary>
    ''' The daily-check button is wired to the change to 準備中.
    ''' </summary>
    Private Sub cmdChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdChangeStatus_DailyCheck.Click
        StatusStandby_Set()
    End Sub
#End Region

#Region "定期点検中 ボタン"

    Private Sub cmdChangeStatus_Check_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdChangeStatus_Check.Click
        StatusPeriodicChecking_Set()
    End Sub
#End Region

#Region "修理中 ボタン"

    Private Sub cmdChangeStatus_Repair_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdChangeStatus_Repair.Click
        StatusRepairing_Set()
    End Sub
#End Region

#Region "廃棄済 ボタン"

    Private Sub cmdChangeStatus_Abandon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdChangeStatus_Abandon.Click
        StatusAbandon_Set()
    End Sub
#End Region

#End Region

#Region "貸出・返却ボタン"

    Private Sub cmdRentReturn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRentReturn.Click
        Equipment_Rent()
    End Sub
#End Region

#Region "転棟ボタン"

    Private Sub cmdMovePost_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMovePost.Click
        MovePost()
    End Sub
#End Region

#Region "各種履歴表示ボタン"

#Region "ステータス履歴表示"

    Private Sub cmdShowStatusHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowStatusHistory.Click
        StatusHistory_Show()
    End Sub
#End Region

#Region "定期点検履歴表示"

    Private Sub cmdShowMainteHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowMainteHistory.Click
        PeriodicCheckHistory_Show()
    End Sub
#End Region

#Region "日常点検履歴表示"

    Private Sub cmdShowDailyCheckHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowDailyCheckHistory.Click
        StandbyHistory_Show()
    End Sub
#End Region

#Region "貸出履歴表示"

    Private Sub cmdShowRentHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowRentHistory.Click
        RentReturnHistory_Show()
    End Sub
#End Region

#Region "修理履歴表示"

    Private Sub cmdShowRepairHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdShowRepairHistory.Click
        ' The repair-history button opens the search built by MainteHistory_Show.
        MainteHistory_Show()
    End Sub
#End Region

#End Region

#End Region

#Region "内部関数"

#Region "コマンドボタンの表示・非表示"

    ''' <summary>
    ''' Toggles the equipment-only buttons, captions and separator lines together; the rent, move,
    ''' status-history and rent-history buttons are not set here.
    ''' </summary>
    Private Sub CommandButtons_SetVisible(ByVal Visible As Boolean)
        Me.cmdShowEquipInfo.Visible = Visible

        Me.cmdShowRepairHistory.Visible = Visible
        Me.cmdShowMainteHistory.Visible = Visible
        Me.cmdChangeStatus_DailyCheck.Visible = Visible
        Me.cmdChangeStatus_Check.Visible = Visible
        Me.cmdChangeStatus_Repair.Visible = Visible
        Me.cmdChangeStatus_Abandon.Visible = Visible
        Me.cmdShowDailyCheckHistory.Visible = Visible

        Me.lblStatusCaption.Visible = Visible
        Me.LineStatus.Visible = Visible

        Me.lblHistoryCaption.Visible = Visible
        Me.LineHistory.Visible = Visible
    End Sub
#End Region

#Region "ステータス履歴表示"

    ''' <summary>
    ''' Builds a search limited to this equipment, opens the status history, then closes this
    ''' dialog.
    ''' </summary>
    Private Sub StatusHistory_Show()
        Dim oParams As SchStatusHistoryParams

        oParams = New SchStatusHistoryParams
        With oParams
            .Init()
            .EquipCode = _EquipNo
        End With

        History.StatusHistory_Show(oParams, False)
        Me.Close()
    End Sub

#End Region

#Region "日常点検履歴"

    ''' <summary>
    ''' Same pattern as the status history: search by this equipment number, show it, then close the
    ''' dialog.
    ''' </summary>
    Private Sub StandbyHistory_Show()
        Dim StandbyParams As SchParams_StandbyHistory

        StandbyParams = New SchParams_StandbyHistory
        StandbyParams.Init()
        StandbyParams.EquipNo = _EquipNo

        History.StandbyHistory_Show(StandbyParams, False)

        StandbyParams = Nothing

        Me.Close()
    End Sub
#End Region

#Region "定期点検履歴"

    ''' <summary>
    ''' Unlike the other history views, this one leaves the dialog open after the history is shown.
    ''' </summary>
    Private Sub PeriodicCheckHistory_Show()
        Dim SchParams As SchParams_PeriodicHistory

        SchParams = New SchParams_PeriodicHistory
        With SchParams
            .Init()
            .管理No = _EquipNo
            ' Periodic checks of every category are included in the search.
            .定期点検区分 = GlobalDefinitions.Definitions.定期点検.全て
        End With

        History.PeriodicHistory_Show(SchParams, False)

        SchParams = Nothing

    End Sub
#End Region

#Region "貸出履歴表示"

    Private Sub RentReturnHistory_Show()
        Exit Sub
    End Sub

#End Region

#Region "メンテナンス履歴表示"

    ''' <summary>
    ''' Searches the repair records of this equipment and closes the dialog once History has shown
    ''' them.
    ''' </summary>
    Private Sub MainteHistory_Show()
        Dim oParams As SchMainteHistoryParams

        oParams = New SchMainteHistoryParams
        With oParams
            .Init()
            .EquipCode = _EquipNo
        End With

        History.RepairHistory_Show(oParams, False)
        Me.Close()

    End Sub
#End Region

#Region "ステータスを 待機中 に設定"

    Private Sub StatusWait_Set()
        Exit Sub

    End Sub
#End Region

#Region "ステータスを 準備中 に設定"

    Private Sub StatusStandby_Set()

        Dim EquipNo As String = Me._EquipNo
        ' Reads only the current status; the other status setters load the whole MEMachine record
        ' instead.
        Dim pInfo As CurrentStatusInfo = ADO.GetCurrentStatusInfo(EquipNo)

        ' Cases with empty bodies fall through to the change below, so 定期点検中, 修理中 and any other
        ' value proceed. 準備中 and 廃棄済 stop with a message and leave the dialog open with no
        ' DialogResult set.
        Select Case pInfo.StatusCode
            Case enmステータス.準備中
                MessageBox.Show("この機器は 準備中 です。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub

            Case enmステータス.定期点検中

            Case enmステータス.修理中

            Case enmステータス.廃棄済
                MessageBox.Show("この機器は 廃棄済 です。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            Case Else
            '待機中
        End Select
        ' The StatusChange outcome becomes this dialog's DialogResult, so the caller receives it
        ' after the form closes.
        Me.DialogResult = StatusChange.StatusDailyCheck_Set(EquipNo)
        Me.Close()

    End Sub
#End Region

#Region "ステータスを 定期点検中 に設定"

    Private Sub StatusPeriodicChecking_Set()
        Dim EquipNo As String = Me._EquipNo
        Dim oMachine As New MEMachine

        ' Fills oMachine from the record for this equipment number; its status decides whether the
        ' change may go ahead.
        ADO.GetData2Class(EquipNo, oMachine, クラス名.MEMachine, Nothing)

        ' Only 定期点検中 and 廃棄済 block the change; 準備中, 修理中 and any other value go on to the mode
        ' selection.
        Select Case oMachine.ステータス
            Case enmステータス.準備中

            Case enmステータス.定期点検中
                MessageBox.Show("この機器は 定期点検中 です。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub

            Case enmステータス.修理中

            Case enmステータス.廃棄済
                MessageBox.Show("この機器は 廃棄済 です。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            Case Else
            '待機中
        End Select
        oMachine = Nothing

        ' The caller receives the result of the mode selection as this dialog's DialogResult.
        Me.DialogResult = StatusChange.StatusPeriodicCheck_ModeSelect(EquipNo)
        Me.Close()

    End Sub
#End Region

#Region "ステータスを 修理中 に設定"

    Private Sub StatusRepairing_Set()
        Dim EquipNo As String = Me._EquipNo
        Dim oMachine As New MEMachine

        ADO.GetData2Class(EquipNo, oMachine, クラス名.MEMachine, Nothing)

        ' Only 修理中 and 廃棄済 block the change; 準備中, 定期点検中 and any other value proceed.
        Select Case oMachine.ステータス
            Case enmステータス.準備中

            Case enmステータス.定期点検中

            Case enmステータス.修理中
                MessageBox.Show("この機器は 修理中 です。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub

            Case enmステータス.廃棄済
                MessageBox.Show("この機器は 廃棄済 です。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            Case Else
            '待機中
        End Select
        oMachine = Nothing

        Me.DialogResult = StatusChange.StatusRepair_Set(EquipNo, -1)
        Me.Close()

    End Sub
#End Region

#Region "貸出・返却"

    Private Sub Equipment_Rent()
        Exit Sub
    End Sub
#End Region

#Region "転棟"
    Private Sub MovePost()
        Exit Sub
    End Sub
#End Region

#Region "ステータスを 廃棄済 に設定"

    Private Sub StatusAbandon_Set()
        Dim EquipNo As String = Me._EquipNo
        Dim oMachine As New MEMachine

        ADO.GetData2Class(EquipNo, oMachine, クラス名.MEMachine, Nothing)

        ' Every status except 廃棄済 may be discarded; this refusal uses the information icon, while
        ' the other setters show 廃棄済 with the error icon.
        If oMachine.ステータス = enmステータス.廃棄済 Then
            MessageBox.Show("この機器は 廃棄済 です。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        oMachine = Nothing

        ' As with the other setters, the outcome is passed back through DialogResult before the
        ' form closes.
        Me.DialogResult = StatusChange.StatusAbondon_Set(EquipNo, True)
        Me.Close()

    End Sub
#End Region

#End Region


End Class
