' Lets the user rename the ten additional-information captions held in Additionalinfo. The
' constructor copies the current captions into ten text boxes, putting "追加情報N" in any box whose
' caption is blank. OK checks every box against two lists of reserved names, writes the captions
' back, then calls ADO.SetAdditionalInfoCaption and ADO.GetAdditionalInfoCaption in that order.
' The dialog result is held in a field and applied only when the form closes.
Imports GlobalDefinitions.Definitions

Public Class frmSetGeneralItemCaption
    ''' <summary>
    ''' Stays Cancel unless OK passes validation and saves, so the Cancel button and the window's
    ''' close button both report Cancel.
    ''' </summary>
    Private _dlgRet As DialogResult = DialogResult.Cancel
#Region "Constractor"
    Public Sub New()
        InitializeComponent()
        Me.Text = "汎用項目の項目名編集 - MEister LE"
        ' Called here rather than from a Load event. It must come after InitializeComponent,
        ' because the text boxes it fills are created there.
        GeneralItemCaption_Load()
    End Sub
#End Region

#Region "イベントプロシージャ"
    ''' <summary>
    ''' Each of the ten captions is handled the same way. An empty caption shows "追加情報N", where N is
    ''' its slot number; any other caption is shown unchanged.
    ''' </summary>
    Private Sub GeneralItemCaption_Load()
        With Additionalinfo
            If .AdditionalInfoCaption1 = "" Then
                txtAdditinalInfoCaption1.Text = "追加情報1"
            Else
                txtAdditinalInfoCaption1.Text = .AdditionalInfoCaption1
            End If
            If .AdditionalInfoCaption2 = "" Then
                txtAdditinalInfoCaption2.Text = "追加情報2"
            Else
                txtAdditinalInfoCaption2.Text = .AdditionalInfoCaption2
            End If
            If .AdditionalInfoCaption3 = "" Then
                txtAdditinalInfoCaption3.Text = "追加情報3"
            Else
                txtAdditinalInfoCaption3.Text = .AdditionalInfoCaption3
            End If
            If .AdditionalInfoCaption4 = "" Then
                txtAdditinalInfoCaption4.Text = "追加情報4"
            Else
                txtAdditinalInfoCaption4.Text = .AdditionalInfoCaption4
            End If
            If .AdditionalInfoCaption5 = "" Then
                txtAdditinalInfoCaption5.Text = "追加情報5"
            Else
                txtAdditinalInfoCaption5.Text = .AdditionalInfoCaption5
            End If
            If .AdditionalInfoCaption6 = "" Then
                txtAdditinalInfoCaption6.Text = "追加情報6"
            Else
                txtAdditinalInfoCaption6.Text = .AdditionalInfoCaption6
            End If
            If .AdditionalInfoCaption7 = "" Then
                txtAdditinalInfoCaption7.Text = "追加情報7"
            Else
                txtAdditinalInfoCaption7.Text = .AdditionalInfoCaption7
            End If
            If .AdditionalInfoCaption8 = "" Then
                txtAdditinalInfoCaption8.Text = "追加情報8"
            Else
                txtAdditinalInfoCaption8.Text = .AdditionalInfoCaption8
            End If
            If .AdditionalInfoCaption9 = "" Then
                txtAdditinalInfoCaption9.Text = "追加情報9"
            Else
                txtAdditinalInfoCaption9.Text = .AdditionalInfoCaption9
            End If
            If .AdditionalInfoCaption10 = "" Then
                txtAdditinalInfoCaption10.Text = "追加情報10"
            Else
                txtAdditinalInfoCaption10.Text = .AdditionalInfoCaption10
            End If
        End With
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' If validation fails, nothing is saved and the form stays open, with the offending box
        ' focused.
        If IsValid() Then
            GeneralItemCaption_Set()
            _dlgRet = DialogResult.OK
            Me.Close()
        End If
    End Sub
#End Region

#Region "Privateメソッド"
    Private Function IsValid() As Boolean
        ' Stops at the first reserved name, so boxes after it are not checked on that click. Two
        ' boxes with the same caption both pass.
        For i As Integer = 1 To 10
            ' Finds each box by the name built from i. This works only while the boxes are direct
            ' children of the form, because Me.Controls searches only its own collection.
            Dim tb As TextBox = CType(Me.Controls(String.Format("txtAdditinalInfoCaption{0}", i)), TextBox)
            ' A blank box is checked as its default caption. For example, an empty box 3 is tested
            ' as "追加情報3", which is in neither list and so passes.
            Dim name As String = ZeroStr2DefaultStr(tb.Text, i)
            ' The match must be exact. Text such as "EquipName " with a trailing space is not in
            ' the list and is accepted.
            Select Case name
                Case "EquipCode", "EquipPict", "EquipName",
                     "MakerCode", "SupplierCode", "CategoryCode",
                     "CategoryCodeSub1", "CategoryCodeSub2", "ModelCode",
                     "SeqNo", "LotNo", "ArticleCode",
                     "ParentCode", "BihinNo", "SPD_CommodityCode",
                     "JANCode", "ApprovalNo", "CatalogCode",
                     "ManagementPost", "DispositionPost", "CurrentPost",
                     "ClassDivCode", "EXMainteDivCode", "Capacitance",
                     "DateOfPurchase", "PurchasePrice", "FixedPrice",
                     "Buyer", "RequestDocExistF", "DateOfRequest",
                     "RequestNo", "ExRequestDocExistF", "DateOfExRequest",
                     "ExRequestNo", "DateOfAbondonment", "ManifestoExistF",
                     "ManifestoNo", "MainteContract", "MoneyOfMainte",
                     "OperationTime", "TimeCode", "PeriodicCheckA",
                     "LastCheckA", "PeriodicCheckB", "LastCheckB",
                     "AssetCode", "Life", "StatusCode",
                     "MakerMaintenancing", "DateOfStatusStart", "DateOfRegistration",
                     "DateOfUpdate", "Memo", "UserCode",
                     "FacilityCode", "MaintenanceUserCode", "DateOfNextCheckB",
                     "BiohazardingF", "DateOfRentalLimit", "PatientID"
                    '利用できない項目名のときの処理
                    MessageBox.Show(String.Format("この名称は使用できません。{0}{0}{1}", vbCrLf, name), "項目名のチェック", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    ' Selects the rejected text and focuses the box, so the user can retype it at
                    ' once. For example, "EquipName" in box 5 shows the error, highlights box 5
                    ' and returns False.
                    tb.SelectAll()
                    tb.Focus()
                    Return False
                ' A second reserved list, holding Japanese names, "FileID" and Value1 to Value10.
                ' It rejects a match in the same way as the first list.
                Case "管理コード", "親管理コード", "SPD商品コード", "JANコード",
                     "医療用承認番号", "院内備品No", "機器画像パス", "機器名称",
                     "カテゴリコード", "カテゴリ名", "サブカテゴリコード1", "サブカテゴリ名1",
                     "サブカテゴリコード2", "サブカテゴリ名2", "型式コード", "型式名",
                     "型式内連番", "製造番号", "品目分類コード", "品目分類名",
                     "仕入先コード", "仕入先名", "仕入先カナ名", "メーカコード",
                     "メーカ名", "カナメーカ名", "購入価格", "定価",
                     "購入年月日", "購入者", "購入依頼書存在フラグ", "購入依頼年月日",
                     "購入依頼No", "稟議書存在フラグ", "稟議書年月日", "稟議書No",
                     "廃棄年月日", "マニフェスト存在フラグ", "マニフェストNo", "年間保守契約有無",
                     "年間保守費用", "施設コード", "施設名", "管理部署コード",
                     "管理部署名", "配備部署コード", "配備部署名", "クラス分類コード",
                     "クラス分類名", "特定保守管理区分コード", "特定保守管理区分名", "電気容量",
                     "耐用年数", "ステータスコード", "ステータス", "ステータス開始日",
                     "メーカ修理中フラグ", "運転時間", "n時間運転毎点検", "前回点検時運転時間",
                     "nヶ月毎点検", "前回点検年月日", "定期点検予定日", "使用期限",
                     "FileID", "感染症フラグ", "レンタル期限",
                     "Value1", "Value2", "Value3", "Value4", "Value5",
                     "Value6", "Value7", "Value8", "Value9", "Value10",
                     "カタログコード", "カタログ機器名称", "カタログ_型式コード", "カタログ_型式名",
                     "カタログ_仕入先コード", "カタログ_仕入先名", "カタログ_仕入先カナ名", "カタログ_メーカコード",
                     "カタログ_メーカ名", "カタログ_カナメーカ名", "資産区分コード", "資産区分名称",
                     "カタログ_機器画像パス", "登録年月日", "更新年月日", "登録ユーザコード",
                     "登録ユーザ名", "登録ログイン名", "備考", "メンテナンス担当者コード",
                     "メンテナンス担当者名"
                    '利用できない項目名のときの処理
                    MessageBox.Show(String.Format("この名称は使用できません。{0}{0}{1}", vbCrLf, name), "項目名のチェック", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    tb.SelectAll()
                    tb.Focus()
                    Return False
            End Select
        Next
        ' Reached only when all ten boxes avoid both lists.
        Return True
    End Function
    ''' <summary>
    ''' Uses the same blank-to-default mapping as IsValid, so the value saved is exactly the value
    ''' that was validated.
    ''' </summary>
    Private Sub GeneralItemCaption_Set()
        With Additionalinfo
            ' All ten fields are assigned before ADO.SetAdditionalInfoCaption runs, and
            ' GetAdditionalInfoCaption is called only after it.
            .AdditionalInfoCaption1 = ZeroStr2DefaultStr(txtAdditinalInfoCaption1.Text, 1)
            .AdditionalInfoCaption2 = ZeroStr2DefaultStr(txtAdditinalInfoCaption2.Text, 2)
            .AdditionalInfoCaption3 = ZeroStr2DefaultStr(txtAdditinalInfoCaption3.Text, 3)
            .AdditionalInfoCaption4 = ZeroStr2DefaultStr(txtAdditinalInfoCaption4.Text, 4)
            .AdditionalInfoCaption5 = ZeroStr2DefaultStr(txtAdditinalInfoCaption5.Text, 5)
            .AdditionalInfoCaption6 = ZeroStr2DefaultStr(txtAdditinalInfoCaption6.Text, 6)
            .AdditionalInfoCaption7 = ZeroStr2DefaultStr(txtAdditinalInfoCaption7.Text, 7)
            .AdditionalInfoCaption8 = ZeroStr2DefaultStr(txtAdditinalInfoCaption8.Text, 8)
            .AdditionalInfoCaption9 = ZeroStr2DefaultStr(txtAdditinalInfoCaption9.Text, 9)
            .AdditionalInfoCaption10 = ZeroStr2DefaultStr(txtAdditinalInfoCaption10.Text, 10)
        End With
        Call ADO.SetAdditionalInfoCaption()
        Call ADO.GetAdditionalInfoCaption()
    End Sub
    ''' <summary>
    ''' Replaces only zero-length text, so whitespace is kept as typed. For example, ("", 7) gives
    ''' "追加情報7" and ("Lot", 7) gives "Lot".
    ''' </summary>
    Private Function ZeroStr2DefaultStr(ByVal str As String, ByVal Index As Integer) As String
        If IsNothing(str) Or str.Length = 0 Then
            Return ("追加情報" + Index.ToString)
        Else
            Return str
        End If
    End Function
#End Region

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        ' Leaves _dlgRet at Cancel, so no caption is written.
        Me.Close()
    End Sub

    Private Sub FC_SetGeneralItemCaption_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' DialogResult is set here rather than in the button handlers, so every way of closing the
        ' form reports the stored result.
        Me.DialogResult = _dlgRet
    End Sub
End Class
