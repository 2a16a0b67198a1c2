' Creates and imports equipment catalog entries. One path fills a new catalog card from an
' equipment record, shows it, and on OK writes the new catalog number back to that equipment
' through UpdateEquip. Others open a blank entry card for given maker, supplier and model codes,
' or show the catalog list window. Import reads a comma-separated file line by line into
' ADO.CatalogList_Import and reports the line count.
Imports GlobalDefinitions

Module Catalog
    ''' <summary>
    ''' 機器情報カードを作成
    ''' </summary>
    ''' <param name="EquipNo">機器管理番号</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CatalogCard_MakeByEquipCard(ByVal EquipNo As String) As DialogResult
        'カタログの状態登録
        Dim ret As Integer
        Dim EquipInfo As MEMachine
        Dim CatalogNo As Integer
        ' A result above 0 means the equipment was found; otherwise the call ends with Cancel and
        ' nothing else is shown.
        ret = ADO.GetData2Class(EquipNo, EquipInfo, Definitions.クラス名.機器情報, Nothing)
        If ret > 0 Then
            CatalogNo = EquipInfo.カタログコード
        Else
            Return System.Windows.Forms.DialogResult.Cancel
        End If
        ' An existing catalog code above 0 asks for confirmation, and any answer but Yes cancels
        ' with no changes.
        If CatalogNo > 0 Then
            If MessageBox.Show("この機器に対して既に機器カタログが存在します。" & vbCrLf & _
             "強制的に機器カタログ情報を作成しますか？", _
             "注意", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) _
             <> System.Windows.Forms.DialogResult.Yes Then
                Return System.Windows.Forms.DialogResult.Cancel
            End If
        End If

        Dim Catalog As New MECatalog
        With Catalog
            .Init()
            .AddNew = True
            .MakerCode = EquipInfo.メーカーコード
            .PurchaceCode = EquipInfo.仕入先コード
            .ModelCode = EquipInfo.型式コード
            .CatalogName = EquipInfo.機器名称
            .ApprovalNo = EquipInfo.医療用承認番号
            .Capacitance = EquipInfo.電気容量
            .CategoryCode = EquipInfo.カテゴリコード
            .CategoryCodeSub1 = EquipInfo.サブカテゴリコード1
            .CategoryCodeSub2 = EquipInfo.サブカテゴリコード2
            .ClassDivCode = EquipInfo.クラス分類コード
            .ContractCost = EquipInfo.年間保守費用
            .ExMainteDivCode = EquipInfo.特定保守管理区分コード
            .FixedPrice = EquipInfo.定価
            .Life = EquipInfo.耐用年数
            .MainteContract = EquipInfo.年間保守契約有無
            .PeriodicCheckA = EquipInfo.n時間運転毎点検
            ' Only the first entry of nヶ月毎点検間隔 is carried into the catalog.
            .PeriodicCheckB = EquipInfo.nヶ月毎点検間隔(0)
            .PictPath = EquipInfo.機器画像パス
            .AdditionalInfo = EquipInfo.汎用項目
        End With

        Dim f As New frmCatalogCard
        Dim result As DialogResult
        With f
            .CardSource = Catalog
            Cursor.Current = Cursors.Default
            result = .ShowDialog()
        End With
        ' EdittedCardSource is read before Dispose, and the catalog number it holds becomes the
        ' equipment's カタログコード.
        If result = System.Windows.Forms.DialogResult.OK Then
            EquipInfo.カタログコード = f.EdittedCardSource.CatalogNo
            f.Dispose()
            '設備情報に設定
            ret = UpdateEquip(EquipInfo, Definitions.enm貸出記録の状態遷移.新規作成, False)
            ' UpdateEquip reports success as 0, so any other value is treated as failure.
            If ret <> 0 Then
                MessageBox.Show("機器情報の更新に失敗しました。", _
                    "更新時エラー", MessageBoxButtons.OK, _
                    MessageBoxIcon.Error)
                Return System.Windows.Forms.DialogResult.Cancel
            End If
        Else
            f.Dispose()
            Return System.Windows.Forms.DialogResult.Cancel
        End If
        MessageBox.Show("機器カタログ情報を登録しました。", "情報", _
                    MessageBoxButtons.OK, MessageBoxIcon.Information)
        Return System.Windows.Forms.DialogResult.OK

    End Function

    ''' <summary>
    ''' Opens a new catalog card preset with only the three codes; all other fields come from Init.
    ''' </summary>
    Public Function CatalogEntry_ShowDialog(ByVal MakerCode As Integer, ByVal PurchaceCode As Integer, ByVal ModelCode As String) As DialogResult
        Cursor.Current = Cursors.WaitCursor
        Dim ret As DialogResult
        With New frmCatalogCard
            Dim Catalog = New MECatalog
            With Catalog
                .Init()
                .AddNew = True
                .MakerCode = MakerCode
                .PurchaceCode = PurchaceCode
                .ModelCode = ModelCode
            End With
            .CardSource = Catalog
            Cursor.Current = Cursors.Default
            ret = .ShowDialog()
        End With
        Return ret
    End Function

    Public Sub CatalogList_Show(ByVal StartUpMakerCode As Long, ByVal StartUpCategoryCode As String, ByVal WithThumbnail As Boolean)
        Cursor.Current = Cursors.WaitCursor
        '初期検索パラメータを設定
        Dim CatalogListParams As New SchCatalogListParams
        CatalogListParams.MakerCode = StartUpMakerCode
        CatalogListParams.CategoryCode = StartUpCategoryCode
        If WithThumbnail Then
        Else
            ' The list window is opened modeless with Show, so this returns immediately.
            With New frmCatalogList3_GridView
                .SchParams = CatalogListParams
                .Show()
            End With
        End If
        Cursor.Current = Cursors.Default
    End Sub
    Public Sub CatalogList_Import()
        Dim ReadDir As String = ""
        With New OpenFileDialog
            .Title = "インポート"
            .Filter = _
                "機器カタログリスト(*.eca)|*.eca|全てのファイル(*.*)|*.*"
            .FilterIndex = 1
            .Multiselect = False
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                ReadDir = .FileName
            End If
            .Dispose()
        End With
        ' An empty path means the dialog was cancelled, and nothing is read.
        If ReadDir = "" Then Exit Sub

        Cursor.Current = Cursors.WaitCursor

        Dim ret As Integer = CatalogListCSV_Read(ReadDir)
        ' A count above 0 is reported as imported, and 0 as no data. A missing file returns -1, so
        ' the user sees the "not found" message from CatalogListCSV_Read followed by "could not
        ' import".
        Select Case ret
            Case Is > 0
                MessageBox.Show(ret.ToString & "件 のカタログリストをインポートしました。", _
                    "情報", MessageBoxButtons.OK, _
                    MessageBoxIcon.Information)
            Case 0
                MessageBox.Show("カタログ情報がありません。", _
                    "エラー", MessageBoxButtons.OK, _
                    MessageBoxIcon.Error)
            Case Else
                MessageBox.Show("インポートできませんでした。", _
                    "エラー", MessageBoxButtons.OK, _
                    MessageBoxIcon.Error)
        End Select

        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Reads the file in the system's default ANSI encoding and splits each line on commas with no
    ''' quote handling, so a field containing a comma is split in two. Each line is counted whatever
    ''' ADO.CatalogList_Import returns: three lines give 3, and an empty file gives 0.
    ''' </summary>
    Public Function CatalogListCSV_Read(ByVal ListFile As String) As Integer
        If IO.File.Exists(ListFile) = False Then
            MessageBox.Show("カタログリストが見つかりません。", _
              "エラー", MessageBoxButtons.OK, _
              MessageBoxIcon.Error)
            Return -1
        End If
        Dim RecordCount As Integer = 0
        Using sr As New System.IO.StreamReader(ListFile, System.Text.Encoding.Default)
        With sr
            Dim i As Integer
            Dim buff As String = ""
            Dim vals() As String
            buff = .ReadLine()
            While Not buff Is Nothing
                vals = Split(buff, ",")
                i = ADO.CatalogList_Import(vals)
                RecordCount += 1
                buff = .ReadLine()
            End While
            .Close()
        End With
        End Using
        Return RecordCount

    End Function

End Module
