Imports GlobalDefinitions
Imports GlobalDefinitions.Definitions

''' <summary>
''' マスタの一覧 (MasterMainte.MasterMainteList_Show)。新規追加は MasterMainte.AddNew_ShowDialog、編集は各マスタの
''' カード、削除は MasterMainte.CanDelete (使用中なら拒否・確認) の後 ADO.DeleteMaster で行います。
''' </summary>
Public Class frmMasterMainte_List

    ''' <summary>
    ''' Set by the caller before showing; it decides which list loads, which card opens and what
    ''' gets deleted.
    ''' </summary>
    Public Property SelectedMaster As enmマスタ

    Public Sub New()
        InitializeComponent()
        Classes.UiUtil.InitializeForm(Me)
    End Sub

    ''' <summary>一覧の取得 (ADO.GetMaster2DataSet) でこのマスタを表す名前。</summary>
    Private Shared Function GetListMaster(master As enmマスタ) As enmマスタ
        Select Case master
            Case enmマスタ.カテゴリマスタ : Return enmマスタ.装置区分
            Case enmマスタ.クラス分類 : Return enmマスタ.判定区分
            Case enmマスタ.部署マスタ : Return enmマスタ.郵便番号マスタ
            Case enmマスタ.特定保守区分 : Return enmマスタ.保守点検区分マスタ
            Case Else : Return master
        End Select
    End Function

    Private Sub frmMasterMainte_List_Load(sender As Object, e As EventArgs) Handles Me.Load
        List_Load()
    End Sub

    Private Sub List_Load()
        Dim ds As New DataSet
        ' A negative ret means failure: the title shows 0 records and the grid keeps its previous
        ' source. Otherwise ret is the record count and the first table is bound.
        Dim ret As Long = ADO.GetMaster2DataSet(GetListMaster(SelectedMaster), ds)
        Text = "マスタの一覧 (" & Math.Max(ret, 0).ToString & "件) - MEister LE"
        If ret >= 0 Then fgList.DataSource = ds.Tables(0)
    End Sub

    Private Sub cmdAddNew_Click(sender As Object, e As EventArgs) Handles cmdAddNew.Click
        Dim ID As Object = Nothing
        ' Only an OK result reloads the list; a cancelled add leaves the grid as it is.
        If MasterMainte.AddNew_ShowDialog(SelectedMaster, ID) = DialogResult.OK Then List_Load()
    End Sub

    ''' <summary>選択行の列の値 (列番号は 0 から、または列名)。</summary>
    Private Function Cell(col As Object) As Object
        ' Integer positions count from the first non-fixed column, so with one fixed column
        ' Cell(0) reads grid column 1 and Cell(1) reads column 2; any other value is used as a
        ' column name.
        If TypeOf col Is Integer Then Return fgList(fgList.Row, fgList.Cols.Fixed + CInt(col))
        Return fgList(fgList.Row, CStr(col))
    End Function

    ''' <summary>
    ''' Also runs on double-click; a click on a fixed header row does nothing.
    ''' </summary>
    Private Sub cmdEdit_Click(sender As Object, e As EventArgs) Handles cmdEdit.Click, fgList.DoubleClick
        If fgList.Row < fgList.Rows.Fixed Then Exit Sub
        ' Memo is read only when the grid has a Memo column and passes through DBNull2ZeroStr, so
        ' database nulls do not reach the cards.
        Dim memo As String = If(fgList.Cols.Contains("Memo"), DBNull2ZeroStr(Cell("Memo")), "")
        Dim ret As DialogResult
        Select Case SelectedMaster
            Case enmマスタ.メーカマスタ
                Dim mi As New MakerInfo
                ' Maker and supplier rows are reloaded by key and copied field by field into the
                ' card, because the names differ, for example Clerk to PersonInCharge, Phone1 to
                ' PhoneNo and EMail to Mail.
                ADO.GetData2Class(Cell(0), mi, クラス名.Maker, Nothing)
                Dim c As New MakerCard
                c.Init()
                c.MakerCode = mi.Code : c.MakerName = mi.Name : c.MakerKana = mi.Kana : c.PersonInCharge = mi.Clerk
                c.ZIPCode = mi.ZipCode : c.Address = mi.Address : c.PhoneNo = mi.Phone1 : c.FAXNo = mi.FAX : c.URL = mi.URL : c.Mail = mi.EMail : c.Memo = mi.Memo
                Using f As New frmMM_Maker
                    f.CardSource = c
                    ret = f.ShowDialog()
                End Using
            Case enmマスタ.業者マスタ
                Dim si As New SupplierInfo
                ADO.GetData2Class(Cell(0), si, クラス名.Supplier, Nothing)
                Dim c As New SupplierCard
                c.Init()
                c.SupplierCode = si.Code : c.SupplierName = si.Name : c.SupplierKana = si.Kana : c.Clerk = si.Clerk
                c.ZIPCode = si.ZipCode : c.Address = si.Address : c.PhoneNo = si.Phone1 : c.FAXNo = si.FAX : c.URL = si.URL : c.Mail = si.EMail : c.Memo = si.Memo
                Using f As New F_MM_Supplier
                    f.CardSource = c
                    ret = f.ShowDialog()
                End Using
            Case enmマスタ.部署マスタ
                Dim c As New PostCard
                c.Init()
                c.PostCode = CInt(Cell(0)) : c.PostName = CStr(Cell(1)) : c.Memo = memo
                c.PhoneNo = DBNull2ZeroStr(Cell("PhoneNo")) : c.SortOrder = CInt(DBNull2ZeroInt(Cell("SortOrder")))
                ' The post card takes the currently selected facility, not a value from the grid.
                c.FacilityCode = GSelectedFacilityCode
                Using f As New frmMM_Post2
                    f.CardSource = c
                    ret = f.ShowDialog()
                End Using
            Case enmマスタ.ユーザマスタ
                Dim c As New UserCard
                ' The user card is filled directly by GetData2Class, without an Init call first.
                ADO.GetData2Class(Cell(0), c, クラス名.User, Nothing)
                Using f As New frmMM_User
                    f.CardSource = c
                    ret = f.ShowDialog()
                End Using
            Case enmマスタ.サブカテゴリマスタ
                Dim c As New CategoryCard
                c.Init()
                c.CategoryCode = CStr(Cell(0)) : c.CategoryName = DBNull2ZeroStr(Cell(1)) : c.Memo = memo : c.SortOrder = CInt(DBNull2ZeroInt(Cell("SortOrder")))
                Using f As New frmMM_Category
                    f.CardSource = c
                    ret = f.ShowDialog()
                End Using
            Case enmマスタ.型式マスタ
                Dim c As New ModelCard
                c.Init()
                c.ModelCode = CStr(Cell(0)) : c.ModelName = DBNull2ZeroStr(Cell("Model")) : c.MakerCode = DBNull2ZeroInt(Cell("MakerCode")) : c.Memo = memo
                ' A null CheckAfterReturn counts as False; AndAlso keeps CBool from running on
                ' DBNull.
                c.CheckAfterReturn = Not IsDBNull(Cell("CheckAfterReturn")) AndAlso CBool(Cell("CheckAfterReturn")) : c.CurrentNo = DBNull2ZeroInt(Cell("CurrentSeqNo"))
                c.Template_PeriodicCheck = DBNull2ZeroStr(Cell("Template_PeriodicCheck")) : c.Template_DailyCheck = DBNull2ZeroStr(Cell("Template_DailyCheck"))
                Using f As New F_MM_Model
                    f.CardSource = c
                    ret = f.ShowDialog()
                End Using
            Case enmマスタ.部品マスタ
                Dim c As New PartsInfo
                c.Init()
                c.部品コード = CLng(Cell(0)) : c.部品名 = DBNull2ZeroStr(Cell("PartsName")) : c.規格 = DBNull2ZeroStr(Cell("Spec")) : c.備考 = memo
                c.メーカコード = CInt(DBNull2ZeroInt(Cell("MakerCode"))) : c.仕入先コード = CInt(DBNull2ZeroInt(Cell("SupplierCode"))) : c.単価 = DBNull2ZeroDouble(Cell("Price"))
                Using f As New frmPartsMainte
                    f.CardSource = c
                    ' The parts form reports success as Yes; it is mapped to OK so the shared
                    ' refresh below applies.
                    If f.ShowDialog() = DialogResult.Yes Then ret = DialogResult.OK
                End Using
            Case Else
                Dim c As New CodeNameMemo
                c.Init()
                ' IsAddNew is set to False after Init, so the generic card treats the row as an
                ' edit and keeps its code locked.
                c.IsAddNew = False
                c.Code = Cell(0) : c.Name = DBNull2ZeroStr(Cell(1)) : c.Memo = memo
                Using f As New frmMasterMainte_Card
                    f.SelectedMaster = SelectedMaster
                    ' The card's captions come from the headers of the first two data columns, and
                    ' its window title is built from the second one.
                    f.CodeCaption = fgList.Cols(fgList.Cols.Fixed).Caption
                    f.NameCaption = fgList.Cols(fgList.Cols.Fixed + 1).Caption
                    f.MemoCaption = "備考"
                    f.CardSource = c
                    ret = f.ShowDialog()
                End Using
        End Select
        ' The list reloads only when a card returns OK, so a cancelled edit leaves the grid and
        ' its selected row in place.
        If ret = DialogResult.OK Then List_Load()
    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        If fgList.Row < fgList.Rows.Fixed Then Exit Sub
        ' CanDelete handles any refusal or confirmation itself; a False result ends here with
        ' nothing deleted.
        If Not MasterMainte.CanDelete(SelectedMaster, Cell(0)) Then Exit Sub
        If ADO.DeleteMaster(Cell(0), SelectedMaster) < 0 Then
            MessageBox.Show("削除できませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        ' The list is reloaded whether or not the delete succeeded.
        List_Load()
    End Sub

    Private Sub cmdRefresh_Click(sender As Object, e As EventArgs) Handles cmdRefresh.Click
        List_Load()
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Close()
    End Sub

End Class
