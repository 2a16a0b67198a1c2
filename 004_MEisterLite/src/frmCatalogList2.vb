' Shows the equipment catalog in a grid and copies the chosen row into SelectedItem. On load,
' GridData_Load fills fgList from the catalog view and enables OK only when rows exist. OK or a
' double-click on the grid runs SelectedItem_Set and sets DialogResult to OK, so the caller reads
' SelectedItem after an OK result. Cancel sets DialogResult without touching SelectedItem.
Imports System.Math
Imports GlobalDefinitions

Public Class frmCatalogList2

    ' グローバル変数
    Public SelectedItem As New MECatalog

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Call Classes.UiUtil.InitializeForm(Me)
        Me.Text = "参照 (機器カタログ) - MEister LE"
    End Sub

    Private Sub F_CatalogList2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call GridData_Load()
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click, fgList.DoubleClick
        ' Row -1 means no row is selected; returning leaves DialogResult unset and the form open.
        If fgList.Row = -1 Then
            Return
        End If
        SelectedItem_Set()
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub
    Private Sub GridData_Load()
        Cursor.Current = Cursors.WaitCursor

        Dim データ件数 As Integer
        データ件数 = GetViewToFlexGrid(fgList, Definitions.enmビュー表.機器カタログ)
        sbpInfo.Text = Common.GetRecordCountMessage(データ件数)

        fgList.AutoSizeCols()
        ' Double-click still reaches cmdOK_Click when there are no rows, where the Row check
        ' guards it.
        cmdOK.Enabled = データ件数 > 0

        Cursor.Current = Cursors.Default
    End Sub
    Private Sub SelectedItem_Set()

        With Me.SelectedItem
            ' Cells are read by column name, so the view's column names must match these strings
            ' exactly.
            .CatalogNo = fgList(fgList.Row, "カタログコード")
            .CatalogName = fgList(fgList.Row, "カタログ機器名称")
            .MakerCode = fgList(fgList.Row, "メーカコード")
            .MakerName = fgList(fgList.Row, "メーカ名")
            .PurchaceCode = fgList(fgList.Row, "仕入先コード")
            .PurchaceName = fgList(fgList.Row, "仕入先名")
            .CategoryCode = fgList(fgList.Row, "カテゴリコード")
            .CategoryName = fgList(fgList.Row, "カテゴリ名")
            .CategoryCodeSub1 = fgList(fgList.Row, "サブカテゴリコード1")
            .CategoryNameSub1 = fgList(fgList.Row, "サブカテゴリ名1")
            ' Nullable columns get placeholders: sub-category 2 becomes "-1" and "未選択", text
            ' columns "<NULL>", and dates Nothing.
            .CategoryCodeSub2 = IIf(IsDBNull(fgList(fgList.Row, "サブカテゴリコード2")), (-1).ToString, fgList(fgList.Row, "サブカテゴリコード2"))
            .CategoryNameSub2 = IIf(IsDBNull(fgList(fgList.Row, "サブカテゴリ名2")), "未選択", fgList(fgList.Row, "サブカテゴリ名2"))
            .ModelCode = fgList(fgList.Row, "型式コード")
            .ModelName = fgList(fgList.Row, "型式")
            .ApprovalNo = IIf(IsDBNull(fgList(fgList.Row, "医療用承認番号")), "<NULL>", fgList(fgList.Row, "医療用承認番号"))
            .DateOfSalesBeginning = IIf(IsDBNull(fgList(fgList.Row, "販売開始年月日")), Nothing, fgList(fgList.Row, "販売開始年月日"))
            .EndOfSales = fgList(fgList.Row, "販売終了フラグ")
            ' The end date is read only when the flag is set; otherwise it is cleared to Nothing.
            ' Support end below follows the same rule.
            If .EndOfSales Then
                .DateOfSalesEnd = fgList(fgList.Row, "販売終了年月日")
            Else
                .DateOfSalesEnd = Nothing
            End If
            .EndOfSupport = fgList(fgList.Row, "サポート終了フラグ")
            If .EndOfSupport Then
                .DateOfSupportEnd = fgList(fgList.Row, "サポート終了年月日")
            Else
                .DateOfSupportEnd = Nothing
            End If
            .FixedPrice = fgList(fgList.Row, "定価")
            .Life = fgList(fgList.Row, "耐用年数")
            .MainteContract = fgList(fgList.Row, "年間保守契約有無")
            ' Without an annual maintenance contract, interval and cost are forced to 0 instead of
            ' being read from the row.
            If .MainteContract Then
                .ContractInterval = fgList(fgList.Row, "保守契約年数")
                .ContractCost = fgList(fgList.Row, "年間保守費用")
            Else
                .ContractInterval = 0
                .ContractCost = 0
            End If
            .PeriodicCheckA = fgList(fgList.Row, "一定運転時間毎点検")
            .PeriodicCheckB = fgList(fgList.Row, "一定期間毎点検")
            .PictPath = IIf(IsDBNull(fgList(fgList.Row, "機器画像パス")), "<NULL>", fgList(fgList.Row, "機器画像パス"))
            .ClassDivCode = fgList(fgList.Row, "クラス分類コード")
            .ClassDivName = fgList(fgList.Row, "クラス分類名")
            .ExMainteDivCode = fgList(fgList.Row, "特定保守管理区分コード")
            .ExMainteDivName = fgList(fgList.Row, "特定保守管理区分名")
            .Capacitance = IIf(IsDBNull(fgList(fgList.Row, "電気容量")), "<NULL>", fgList(fgList.Row, "電気容量"))
            .Memo = IIf(IsDBNull(fgList(fgList.Row, "備考")), "<NULL>", fgList(fgList.Row, "備考"))
            .DateOfRegistration = fgList(fgList.Row, "登録日")
            .DateOfUpdate = IIf(IsDBNull(fgList(fgList.Row, "更新日")), Nothing, fgList(fgList.Row, "更新日"))

        End With

    End Sub


End Class
