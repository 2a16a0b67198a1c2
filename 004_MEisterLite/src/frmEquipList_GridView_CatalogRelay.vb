' Shows the equipment linked to one catalog number in a grid, with the catalog number, maker and
' catalog name shown in status-bar panels. On load and on refresh, a stored procedure is run with
' the stored catalog number, and its first result table is bound to the grid. CatalogNo must
' therefore be set before the form loads. Double-clicking a row opens that equipment's details and
' reloads the list when the dialog ends with OK or Abort.
Imports C1.Win.C1FlexGrid

Public Class frmEquipList_GridView_CatalogRelay

    Inherits System.Windows.Forms.Form


#Region " Windows フォーム デザイナで生成されたコード "

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        Call Classes.UiUtil.InitializeForm(Me)

        'InitializeComponent() 呼び出しの後で初期化処理を追加してください

        Me.Text = "機器リスト (機器カタログから登録されたもの) - MEister LE"
    End Sub

#End Region


#Region " 機器一覧 (カタログ関連機器) プロパティ "

    ''' <summary>
    ''' Stays 0 until the CatalogNo property is set, and that value is what fgList_Load passes to
    ''' the stored procedure.
    ''' </summary>
    Private _CatalogNo As Long
    Public Property CatalogNo() As Long
        Get
            Return _CatalogNo
        End Get
        Set(ByVal Value As Long)
            _CatalogNo = Value
            ' Each setter also writes the value to its status-bar panel, so the panel always
            ' matches the property.
            sbpCatalogNo.Text = Value.ToString
        End Set
    End Property

    Private _MakerName As String
    Public Property MakerName() As String
        Get
            Return _MakerName
        End Get
        Set(ByVal Value As String)
            _MakerName = Value
            sbpMakerName.Text = Value
        End Set
    End Property

    Private _CatalogName As String
    Public Property CatalogName() As String
        Get
            Return _CatalogName
        End Get
        Set(ByVal Value As String)
            _CatalogName = Value
            sbpCatalogName.Text = Value
        End Set
    End Property

#End Region

#Region " 機器一覧 (カタログ関連機器) Form Events "

    Private Sub F_EquipList_GridView_CatalogRelay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call fgList_Load()
    End Sub

#End Region

#Region " 機器一覧 (カタログ関連機器) 一覧画面 Form Behavior "

    Public Sub fgList_Load()
        Dim findRecordCount As Integer
        Dim dsList As New DataSet
        ' The returned record count feeds the status message; only the first table of the filled
        ' dataset is bound below.
        findRecordCount = ADO.GetDatasetFromSPWithParams(dsList, GlobalDefinitions.Definitions.enmStoredProcWithParams.spGetVME, _CatalogNo)

        ' Rebinding replaces the whole grid contents, so a refresh also loses the current row
        ' position.
        Me.fgList.DataSource = dsList.Tables(0).DefaultView

        Me.sbpInfo.Text = Common.GetObjectCountMessage(findRecordCount)
    End Sub

    Private Sub miExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miExport.Click
        Call ExportFlexGrid2Excel()
    End Sub

    Private Sub ExportFlexGrid2Excel()
        Call Export.ExportFlexGrid2Excel(Me.fgList)
    End Sub

    Private Sub miClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miClose.Click
        Me.Close()
    End Sub

    Private Sub miRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miRefresh.Click
        Call fgList_Load()
    End Sub


    Private Sub fgList_DoubleClick(sender As Object, e As EventArgs) Handles fgList.DoubleClick
        ' Skips header rows, so a double-click on the fixed rows opens nothing.
        If fgList.RowSel < fgList.Rows.Fixed Then Exit Sub

        ' Column 1 of the selected row is read as the equipment code for the details lookup.
        Dim EquipCode As String = CStr(fgList(fgList.RowSel, 1))
        Dim f As DialogResult

        f = ShowInfo.EquipInfo_ByCode(EquipCode)
        ' Reload on OK (saved) or Abort (deleted), so cancelling the details dialog keeps the
        ' current list and its position.
        If f = Windows.Forms.DialogResult.OK OrElse f = Windows.Forms.DialogResult.Abort Then
            Call fgList_Load()
        End If

    End Sub

#End Region

End Class
