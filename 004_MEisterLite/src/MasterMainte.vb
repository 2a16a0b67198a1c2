' Creates master records through edit dialogs and decides whether a master record may be deleted.
' AddNew_ShowDialog passes twice over the same master value. The first pass builds a blank card
' object, for most masters seeding its key from ADO.GetNewKey. The second pass opens the form that
' edits that card and hands back, through the ByRef ID, the code read from the form, or -1 when
' the dialog did not end with OK. CanDelete routes the key to one CanDelete_* checker per master;
' each runs ADO.DoesExist2 against the tables that refer to the key, refuses with an error box at
' the first hit or failure, then asks Yes/No, and only on True does CanDelete demand the
' data-operation password.
Option Strict On
Option Explicit On

Imports GlobalDefinitions

Module MasterMainte
    ''' <summary>新規マスタを追加するための共通メソッド</summary>
    ''' <param name="master">対象のマスタ</param>
    ''' <param name="ID">[out] 追加レコードのＩＤ</param>
    ''' <returns>ＯＫボタンが押されたならＯＫ、キャンセルなら[Cancel]</returns>
    ''' <remarks></remarks>
    Public Function AddNew_ShowDialog(master As Definitions.enmマスタ, ByRef ID As Object,
                                      Optional ByVal MakerCode As Long = -1) As DialogResult
        ' The wait cursor covers the card setup and the key lookups below, which run before any
        ' dialog appears.
        Cursor.Current = Cursors.WaitCursor

        ' Held as Object because each master uses a different card class; the second Select Case
        ' casts it back to the class its form expects, so both Select Case blocks must list the
        ' same masters with the same card types. A master matched by neither block, and カタログマスタ,
        ' leaves card as Nothing and shows no dialog.
        Dim card As Object
        Select Case master
            Case Definitions.enmマスタ.サブカテゴリマスタ
                ' Sub-categories get no generated key: code and name start empty, and the code
                ' typed in the dialog becomes the ID afterwards.
                Dim p As New CategoryCard
                ' Each branch calls Init first and only then marks the card as new and fills its
                ' key, keeping the same order in every branch.
                p.Init()
                p.IsAddNew = True
                p.CategoryCode = ""
                p.CategoryName = ""
                card = p

            Case Definitions.enmマスタ.カテゴリマスタ
                ' The category master uses the generic code/name/memo card with an empty code, so,
                ' as with sub-categories, the user enters the key and ID is read back from the
                ' dialog's code box.
                Dim p As New CodeNameMemo
                p.Init()
                p.IsAddNew = True
                p.Code = ""

                card = p

            Case Definitions.enmマスタ.メーカマスタ
                Dim p As New MakerCard
                p.Init()
                p.IsAddNew = True
                ' The next key from ADO.GetNewKey is converted to Long and copied into ID at once;
                ' after the dialog, ID is replaced by the maker code text box, or by -1 if the
                ' dialog is not closed with OK.
                p.MakerCode = CLng(ADO.GetNewKey(master, ""))
                ID = p.MakerCode
                card = p

            Case Definitions.enmマスタ.業者マスタ
                Dim p As New SupplierCard
                p.Init()
                p.IsAddNew = True
                p.SupplierCode = CInt(ADO.GetNewKey(master, "")) ' 一旦intにコンバートしてからでないと正しくコンバートされない
                ID = p.SupplierCode
                card = p

            Case Definitions.enmマスタ.型式マスタ
                Dim p As New ModelCard
                p.Init()
                p.IsAddNew = True
                ' Model keys are held as a string on the card, while ID is later set from CLng of
                ' the dialog's code box, so on OK the caller receives a Long. MakerCode is the
                ' optional argument; when the caller omits it the card receives -1.
                p.ModelCode = CStr(ADO.GetNewKey(master, ""))
                p.MakerCode = MakerCode
                ID = p.ModelCode
                card = p

            Case Definitions.enmマスタ.部署マスタ
                Dim p As New PostCard
                p.Init()
                p.IsAddNew = True
                p.PostCode = CInt(ADO.GetNewKey(master, ""))
                ' New departments are tied to the facility currently selected in the global
                ' definitions, not to one chosen in the dialog.
                p.FacilityCode = GlobalDefinitions.Definitions.GSelectedFacilityCode
                ID = p.PostCode
                card = p

            Case Definitions.enmマスタ.ユーザマスタ
                Dim p As New UserCard
                p.Init()
                p.IsAddNew = True
                ' User keys are seeded as Integer and read back as Integer after the dialog.
                p.UserCode = CInt(ADO.GetNewKey(master, ""))
                ID = p.UserCode
                card = p

            ' The four classification masters share the code/name/memo card and differ only in the
            ' master value given to GetNewKey, so each draws its next key from its own master.
            Case Definitions.enmマスタ.品目分類, Definitions.enmマスタ.資産区分, Definitions.enmマスタ.クラス分類, Definitions.enmマスタ.特定保守区分
                Dim p As New CodeNameMemo
                p.Init()
                p.IsAddNew = True
                p.Code = ADO.GetNewKey(master, "")
                card = p

            ' No card is built for the catalog master; card stays Nothing and the matching case in
            ' the second Select Case is empty as well.
            Case Definitions.enmマスタ.カタログマスタ

        End Select

        ' Not assigned when no branch below shows a dialog, so it then keeps DialogResult.None,
        ' which the check at the end turns into ID = -1.
        Dim ord As DialogResult

        Select Case master
            Case Definitions.enmマスタ.サブカテゴリマスタ
                Dim f As New frmMM_Category
                With f
                    ' The card is attached before ShowDialog so the form opens with the seeded or
                    ' blank values.
                    .CardSource = CType(card, CategoryCard)
                    ord = .ShowDialog()
                    ' Read whichever button closed the form; a non-OK result is overwritten with
                    ' -1 at the end. The text has to be read before Dispose, while the form's
                    ' controls are still usable.
                    ID = .txtCode.Text
                    ' A form shown with ShowDialog is hidden, not disposed, when it closes, so
                    ' each branch disposes it explicitly once its values are read.
                    .Dispose()
                End With

            ' Categories reuse the generic card form with category captions; SelectedMaster tells
            ' it which master it is editing, and the ID comes back as the code box text, a String.
            Case Definitions.enmマスタ.カテゴリマスタ
                Dim f As New frmMasterMainte_Card
                With f
                    .SelectedMaster = master
                    .CodeCaption = "カテゴリコード"
                    .NameCaption = "カテゴリ名"
                    .MemoCaption = "備考"
                    .CardSource = CType(card, CodeNameMemo)
                    ord = .ShowDialog()
                    ID = .txtCode.Text
                    .Dispose()
                End With

            ' The maker form hands back its code, converted to Long to match the type seeded
            ' above.
            Case Definitions.enmマスタ.メーカマスタ
                Dim f As New frmMM_Maker
                With f
                    .CardSource = CType(card, MakerCard)
                    ord = .ShowDialog()
                    ' The conversion runs before the result is checked, so the box's text is
                    ' converted even when the dialog was cancelled; a cancel then still ends with
                    ' ID = -1.
                    ID = CLng(.txtMakerCode.Text)
                    .Dispose()
                End With

            ' Suppliers follow the maker pattern but with Integer, matching the Integer key seeded
            ' for them.
            Case Definitions.enmマスタ.業者マスタ
                Dim f As New F_MM_Supplier
                With f
                    .CardSource = CType(card, SupplierCard)
                    ord = .ShowDialog()
                    ID = CInt(.txtSupplierCode.Text)
                    .Dispose()
                End With

            Case Definitions.enmマスタ.型式マスタ
                Dim f As New F_MM_Model
                With f
                    .CardSource = CType(card, ModelCard)
                    ord = .ShowDialog()
                    ' The model key is converted to Long here although the card held it as a
                    ' string.
                    ID = CLng(.txtCode.Text)
                    .Dispose()
                End With

            Case Definitions.enmマスタ.部署マスタ
                Dim f As New frmMM_Post2
                With f
                    .CardSource = CType(card, PostCard)
                    ord = .ShowDialog()
                    ' Department codes are seeded with CInt but read back with CLng, so on OK the
                    ' caller receives a Long.
                    ID = CLng(.txtPostCode.Text)
                    .Dispose()
                End With

            Case Definitions.enmマスタ.ユーザマスタ
                Dim f As New frmMM_User
                With f
                    .CardSource = CType(card, UserCard)
                    ord = .ShowDialog()
                    ' User codes come back as Integer, the same type they were seeded with.
                    ID = CInt(.txtUserCode.Text)
                    .Dispose()
                End With

            ' One generic form serves all four classification masters; only the captions change.
            ' For 資産区分 the inner Select Case sets strcap to "資産区分", so the labels read "資産区分コード",
            ' "資産区分名" and "備考".
            Case Definitions.enmマスタ.品目分類, Definitions.enmマスタ.資産区分, Definitions.enmマスタ.クラス分類, Definitions.enmマスタ.特定保守区分
                Dim f As New frmMasterMainte_Card
                With f
                    .SelectedMaster = master
                    ' The inner Select Case lists exactly the four masters of the outer Case, so
                    ' strcap is assigned before it is used.
                    Dim strcap As String
                    Select Case master
                        Case Definitions.enmマスタ.品目分類 : strcap = "品目分類"
                        Case Definitions.enmマスタ.資産区分 : strcap = "資産区分"
                        Case Definitions.enmマスタ.クラス分類 : strcap = "クラス分類"
                        Case Definitions.enmマスタ.特定保守区分 : strcap = "特定保守区分"
                    End Select
                    .CodeCaption = strcap & "コード"
                    .NameCaption = strcap & "名"
                    .MemoCaption = "備考"
                    .CardSource = CType(card, CodeNameMemo)
                    ord = .ShowDialog()
                    ' Unlike the other branches, the code box is converted only after OK, so a
                    ' cancelled dialog never has its text converted and ID is left to the -1
                    ' below.
                    If ord = DialogResult.OK Then ID = CInt(.txtCode.Text)
                    .Dispose()
                End With

            ' Nothing is shown for the catalog master, so ord keeps DialogResult.None.
            Case Definitions.enmマスタ.カタログマスタ

        End Select

        ' Every result other than OK, including DialogResult.None for masters with no dialog, sets
        ' ID to -1. For example, a cancelled supplier dialog first sets ID to CInt of the text
        ' box, then ID becomes -1 here and the caller gets Cancel.
        If ord <> DialogResult.OK Then ID = -1

        ' The caller tells OK from other outcomes by this value; ID holds a real code only when it
        ' is OK.
        Return ord
    End Function
    ''' <summary>
    ''' マスタの項目の削除が可能かどうか調べます
    ''' １．ユーザーに「削除」の意思を二度確認する
    ''' ２．当項目を用いているレコードが残っているかどうか
    ''' </summary>
    ''' <param name="master">対象のマスタ</param>
    ''' <param name="key">対象レコードのＩＤ</param>
    ''' <returns>削除可能(つまり当項目を用いているレコードが存在しない)なら[True]</returns>
    ''' <remarks></remarks>
    Public Function CanDelete(master As Definitions.enmマスタ, key As Object) As Boolean
        'まずは存在チェックを済ませる
        Dim b As Boolean
        ' Each master is routed to its own checker with the key converted to that checker's
        ' parameter type: CStr for the two category masters, CLng for maker, model and parts, CInt
        ' for the rest. A key that cannot be converted raises an exception here rather than
        ' returning False.
        Select Case master
            Case Definitions.enmマスタ.カテゴリマスタ
                b = CanDelete_Category(CStr(key))
            Case Definitions.enmマスタ.サブカテゴリマスタ
                b = CanDelete_SubCategory(CStr(key))
            Case Definitions.enmマスタ.メーカマスタ
                b = CanDelete_Maker(CLng(key))
            Case Definitions.enmマスタ.ユーザマスタ
                b = CanDelete_User(CInt(key))
            Case Definitions.enmマスタ.業者マスタ
                b = CanDelete_Supplier(CInt(key))
            Case Definitions.enmマスタ.クラス分類
                b = CanDelete_ClassDivision(CInt(key))
            Case Definitions.enmマスタ.点検種別マスタ
                b = CanDelete_MaintenanceDivision(CInt(key))
            Case Definitions.enmマスタ.点検結果マスタ
                b = CanDelete_Maintenance(CInt(key))
            Case Definitions.enmマスタ.品目分類
                b = CanDelete_ArticleClass(CInt(key))
            Case Definitions.enmマスタ.型式マスタ
                b = CanDelete_Model(CLng(key))
            Case Definitions.enmマスタ.結果マスタ
                b = CanDelete_CheckResult(CInt(key))
            Case Definitions.enmマスタ.不用理由マスタ
                b = CanDelete_AbondonmentReason(CInt(key))
            ' The periodic check interval master and the periodic check master both go to the same
            ' checker, which looks the key up as MemoID in 定期間隔マスタ.
            Case Definitions.enmマスタ.定期点検間隔マスタ
                b = CanDelete_PeriodicCheckIntervalMemo(CInt(key))
            Case Definitions.enmマスタ.定期点検マスタ
                b = CanDelete_PeriodicCheckIntervalMemo(CInt(key))
            Case Definitions.enmマスタ.特定保守区分
                b = CanDelete_ExMaintenanceDivision(CInt(key))
            Case Definitions.enmマスタ.発生原因マスタ
                b = CanDelete_CauseOfGeneration(CInt(key))
            Case Definitions.enmマスタ.診療科マスタ
                b = CanDelete_Department(CInt(key))
            Case Definitions.enmマスタ.資産区分
                b = CanDelete_Asset(CInt(key))
            Case Definitions.enmマスタ.部品マスタ
                b = CanDelete_Parts(CLng(key))
            Case Definitions.enmマスタ.部署マスタ
                b = CanDelete_Post(CInt(key))
            Case Definitions.enmマスタ.医療施設マスタ
                b = CanDelete_Facility(CInt(key))
            Case Definitions.enmマスタ.病名マスタ
                b = CanDelete_Disease(CInt(key))
            ' Masters without a checker are refused silently: no message, no confirmation and no
            ' password prompt.
            Case Else
                Return False
        End Select

        ' False here means a checker already showed an error or the user did not answer Yes, so
        ' the password prompt is skipped.
        If b = False Then Return b
        'パスワードチェック
        If Common.EnterPassword("データ操作用パスワードを入力してください。", Nothing, False, False) = False Then Return False

        ' The password is asked only after the reference checks and the Yes answer; if
        ' EnterPassword returns False the result is False, otherwise b, which is True at this
        ' point.
        Return b
    End Function

    ''' <summary>カテゴリマスタ</summary>
    Public Function CanDelete_Category(CategoryCode As String) As Boolean
        ' DoesExist2's result is read as 1 when a row in the named table holds the key in the
        ' named column, 0 when none does, and -1 when the check failed. Any other value falls
        ' through like 0. Checks run in order and stop at the first refusal, so at most one error
        ' box appears; a category is looked up in the equipment master, then the catalog master.
        Select Case ADO.DoesExist2(Definitions.enmマスタ.機器マスタ, "CategoryCode", CategoryCode)
            ' The bracketed table name in the message tells the user where the code is still in
            ' use.
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[機器マスタ]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            ' A failed check also refuses deletion, so an error in DoesExist2 cannot lead to True
            ' from this checker.
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        Select Case ADO.DoesExist2(Definitions.enmマスタ.カタログマスタ, "CategoryCode", CategoryCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[カタログマスタ]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        ' 最後にユーザーの意思を確認
        If MessageBox.Show("[" & CategoryCode & "]" & vbCrLf & vbCrLf & "この情報を削除しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.Yes Then Return False
        ' Reached only when every reference check passed and the user answered Yes to the
        ' confirmation showing the key; No, or closing the box, returns False.
        Return True
    End Function
    ''' <summary>サブカテゴリマスタ</summary>
    Public Function CanDelete_SubCategory(CategoryCode As String) As Boolean
        ' A sub-category code can sit in either sub-category column, so it is checked against
        ' CategoryCodeSub1 and CategoryCodeSub2 in both the equipment and catalog masters, four
        ' queries in all. A code used only in CategoryCodeSub2 of a catalog record passes the
        ' first three and is stopped by the fourth.
        Select Case ADO.DoesExist2(Definitions.enmマスタ.機器マスタ, "CategoryCodeSub1", CategoryCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[機器マスタ]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        Select Case ADO.DoesExist2(Definitions.enmマスタ.機器マスタ, "CategoryCodeSub2", CategoryCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[機器マスタ]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select

        Select Case ADO.DoesExist2(Definitions.enmマスタ.カタログマスタ, "CategoryCodeSub1", CategoryCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[カタログマスタ]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        Select Case ADO.DoesExist2(Definitions.enmマスタ.カタログマスタ, "CategoryCodeSub2", CategoryCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[カタログマスタ]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select

        ' 最後にユーザーの意思を確認
        If MessageBox.Show("[" & CategoryCode & "]" & vbCrLf & vbCrLf & "この情報を削除しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.Yes Then Return False
        Return True
    End Function
    ''' <summary>メーカマスタ</summary>
    Public Function CanDelete_Maker(MakerCode As Long) As Boolean
        ' A maker is refused if the equipment, catalog, model or parts master refers to its code,
        ' checked in that order.
        Select Case ADO.DoesExist2(Definitions.enmマスタ.機器マスタ, "MakerCode", MakerCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[機器マスタ]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        Select Case ADO.DoesExist2(Definitions.enmマスタ.カタログマスタ, "MakerCode", MakerCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[カタログマスタ]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        Select Case ADO.DoesExist2(Definitions.enmマスタ.型式マスタ, "MakerCode", MakerCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[型式マスタ]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        Select Case ADO.DoesExist2(Definitions.enmマスタ.部品マスタ, "MakerCode", MakerCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[部品マスタ]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        ' 最後にユーザーの意思を確認
        If MessageBox.Show("[" & MakerCode.ToString & "]" & vbCrLf & vbCrLf & "この情報を削除しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.Yes Then Return False
        Return True
    End Function
    ''' <summary>ユーザマスタ</summary>
    Public Function CanDelete_User(UserCode As Integer) As Boolean
        ' A user is checked against eight tables; the daily and monthly report tables hold the
        ' user in ReporterCode, the others in UserCode.
        Select Case ADO.DoesExist2(Definitions.enmマスタ.機器マスタ, "UserCode", UserCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[機器マスタ]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        Select Case ADO.DoesExist2(Definitions.enmマスタ.日報テーブル, "ReporterCode", UserCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[日報テーブル]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        Select Case ADO.DoesExist2(Definitions.enmマスタ.日別スケジュール, "UserCode", UserCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[日別スケージュールテーブル]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        Select Case ADO.DoesExist2(Definitions.enmマスタ.保守履歴, "UserCode", UserCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[保守履歴テーブル]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        Select Case ADO.DoesExist2(Definitions.enmマスタ.月報テーブル, "ReporterCode", UserCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[月報テーブル]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        Select Case ADO.DoesExist2(Definitions.enmマスタ.定期点検テーブル, "UserCode", UserCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[定期点検テーブル]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        Select Case ADO.DoesExist2(Definitions.enmマスタ.貸出履歴, "UserCode", UserCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[貸出履歴テーブル]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        Select Case ADO.DoesExist2(Definitions.enmマスタ.ステータス履歴, "UserCode", UserCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[ステータス履歴テーブル]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        ' 最後にユーザーの意思を確認
        If MessageBox.Show("[" & UserCode.ToString & "]" & vbCrLf & vbCrLf & "この情報を削除しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.Yes Then Return False
        Return True
    End Function
    ''' <summary>業者マスタ</summary>
    Public Function CanDelete_Supplier(SupplierCode As Integer) As Boolean
        ' Suppliers are checked against the equipment master and then the catalog master.
        Select Case ADO.DoesExist2(Definitions.enmマスタ.機器マスタ, "SupplierCode", SupplierCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[機器マスタ]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        Select Case ADO.DoesExist2(Definitions.enmマスタ.カタログマスタ, "SupplierCode", SupplierCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[カタログマスタ]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        ' 最後にユーザーの意思を確認
        If MessageBox.Show("[" & SupplierCode.ToString & "]" & vbCrLf & vbCrLf & "この情報を削除しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.Yes Then Return False
        Return True
    End Function
    ''' <summary>クラス分類</summary>
    Public Function CanDelete_ClassDivision(ClassDivCode As Integer) As Boolean
        ' Class divisions are checked against the equipment master and then the catalog master.
        Select Case ADO.DoesExist2(Definitions.enmマスタ.機器マスタ, "ClassDivCode", ClassDivCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[機器マスタ]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        Select Case ADO.DoesExist2(Definitions.enmマスタ.カタログマスタ, "ClassDivCode", ClassDivCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[カタログマスタ]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        ' 最後にユーザーの意思を確認
        If MessageBox.Show("[" & ClassDivCode.ToString & "]" & vbCrLf & vbCrLf & "この情報を削除しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.Yes Then Return False
        Return True
    End Function
    ''' <summary>点検種別マスタ</summary>
    Public Function CanDelete_MaintenanceDivision(MainteDivCode As Integer) As Boolean
        ' Inspection types are looked up only in the cause master, which holds them in
        ' MainteDivCode.
        Select Case ADO.DoesExist2(Definitions.enmマスタ.発生原因マスタ, "MainteDivCode", MainteDivCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[発生原因マスタ]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        ' 最後にユーザーの意思を確認
        If MessageBox.Show("[" & MainteDivCode.ToString & "]" & vbCrLf & vbCrLf & "この情報を削除しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.Yes Then Return False
        Return True
    End Function
    ''' <summary>点検結果マスタ</summary>
    Public Function CanDelete_Maintenance(MaintenanceCode As Integer) As Boolean
        ' Maintenance result codes are looked up only in the maintenance history table.
        Select Case ADO.DoesExist2(Definitions.enmマスタ.保守履歴, "MaintenanceCode", MaintenanceCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[保守履歴テーブル]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        ' 最後にユーザーの意思を確認
        If MessageBox.Show("[" & MaintenanceCode.ToString & "]" & vbCrLf & vbCrLf & "この情報を削除しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.Yes Then Return False
        Return True
    End Function
    ''' <summary>品目分類</summary>
    Public Function CanDelete_ArticleClass(ArticleCode As Integer) As Boolean
        ' Article classes are looked up only in the equipment master.
        Select Case ADO.DoesExist2(Definitions.enmマスタ.機器マスタ, "ArticleCode", ArticleCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[機器マスタ]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        ' 最後にユーザーの意思を確認
        If MessageBox.Show("[" & ArticleCode.ToString & "]" & vbCrLf & vbCrLf & "この情報を削除しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.Yes Then Return False
        Return True
    End Function
    ''' <summary>型式マスタ</summary>
    Public Function CanDelete_Model(ModelCode As Long) As Boolean
        ' Models are checked against the equipment master and then the catalog master.
        Select Case ADO.DoesExist2(Definitions.enmマスタ.機器マスタ, "ModelCode", ModelCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[機器マスタ]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        Select Case ADO.DoesExist2(Definitions.enmマスタ.カタログマスタ, "ModelCode", ModelCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[カタログマスタ]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        ' 最後にユーザーの意思を確認
        If MessageBox.Show("[" & ModelCode.ToString & "]" & vbCrLf & vbCrLf & "この情報を削除しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.Yes Then Return False
        Return True
    End Function
    ''' <summary>結果マスタ</summary>
    Public Function CanDelete_CheckResult(CheckCode As Integer) As Boolean
        ' Check results are looked up in the maintenance history table by CheckCode.
        Select Case ADO.DoesExist2(Definitions.enmマスタ.保守履歴, "CheckCode", CheckCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[修理履歴テーブル]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        ' 最後にユーザーの意思を確認
        If MessageBox.Show("[" & CheckCode.ToString & "]" & vbCrLf & vbCrLf & "この情報を削除しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.Yes Then Return False
        Return True
    End Function
    ''' <summary>不用理由マスタ</summary>
    Public Function CanDelete_AbondonmentReason(AbondonmentCode As Integer) As Boolean
        ' The status history and maintenance history tables name the column differently,
        ' AbandonmentReasonCode and AbondonmentCode, so each query passes its own column name.
        Select Case ADO.DoesExist2(Definitions.enmマスタ.ステータス履歴, "AbandonmentReasonCode", AbondonmentCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[ステータス履歴テーブル]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        Select Case ADO.DoesExist2(Definitions.enmマスタ.保守履歴, "AbondonmentCode", AbondonmentCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[修理履歴テーブル]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        ' 最後にユーザーの意思を確認
        If MessageBox.Show("[" & AbondonmentCode.ToString & "]" & vbCrLf & vbCrLf & "この情報を削除しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.Yes Then Return False
        Return True
    End Function
    ''' <summary>医療施設マスタ</summary>
    Public Function CanDelete_Facility(ByVal FacilityCode As Integer) As Boolean
        ' Facilities are not looked up in any table; the only guard refuses the facility held in
        ' POSTInfo.FacirityCode, before the confirmation is shown.
        If FacilityCode = GlobalDefinitions.Definitions.POSTInfo.FacirityCode Then
            MessageBox.Show("この施設は初期設定で使用されているために削除できません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        ' 最後にユーザーの意思を確認
        If MessageBox.Show("[" & FacilityCode.ToString & "]" & vbCrLf & vbCrLf & "この情報を削除しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.Yes Then Return False
        Return True
    End Function
    ''' <summary>
    ''' Diseases are refused only when the lending history refers to them.
    ''' </summary>
    Public Function CanDelete_Disease(ByVal DiseaseCode As Integer) As Boolean
        Select Case ADO.DoesExist2(Definitions.enmマスタ.貸出履歴, "DiseaseCode", DiseaseCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[貸出履歴テーブル]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        ' 最後にユーザーの意思を確認
        If MessageBox.Show("[" & DiseaseCode.ToString & "]" & vbCrLf & vbCrLf & "この情報を削除しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.Yes Then Return False
        Return True
    End Function
    ''' <summary>定期点検間隔マスタ</summary>
    Public Function CanDelete_PeriodicCheckIntervalMemo(MemoID As Integer) As Boolean
        ' The key is looked up as MemoID in 定期間隔マスタ, and CanDelete uses this checker for two
        ' different masters.
        Select Case ADO.DoesExist2(Definitions.enmマスタ.定期間隔マスタ, "MemoID", MemoID)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[定期点検間隔マスタ]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        ' 最後にユーザーの意思を確認
        If MessageBox.Show("[" & MemoID.ToString & "]" & vbCrLf & vbCrLf & "この情報を削除しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.Yes Then Return False
        Return True
    End Function
    ''' <summary>備品/機器状態マスタ</summary>
    Public Function CanDelete_StandbyDivision(StandbyCode As Integer) As Boolean
        ' Standby codes are checked in the status history table and then in the daily inspection
        ' history table.
        Select Case ADO.DoesExist2(Definitions.enmマスタ.ステータス履歴, "StandbyCode", StandbyCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[ステータス履歴テーブル]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        Select Case ADO.DoesExist2(Definitions.enmマスタ.日常点検履歴, "StandbyCode", StandbyCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[日常点検履歴テーブル]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        ' 最後にユーザーの意思を確認
        If MessageBox.Show("[" & StandbyCode.ToString & "]" & vbCrLf & vbCrLf & "この情報を削除しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.Yes Then Return False
        Return True
    End Function
    ''' <summary>特定保守区分</summary>
    Public Function CanDelete_ExMaintenanceDivision(ExMainteDivCode As Integer) As Boolean
        ' Special maintenance divisions are checked against the equipment master and then the
        ' catalog master.
        Select Case ADO.DoesExist2(Definitions.enmマスタ.機器マスタ, "ExMainteDivCode", ExMainteDivCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[機器マスタ]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        Select Case ADO.DoesExist2(Definitions.enmマスタ.カタログマスタ, "ExMainteDivCode", ExMainteDivCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[カタログマスタ]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        ' 最後にユーザーの意思を確認
        If MessageBox.Show("[" & ExMainteDivCode.ToString & "]" & vbCrLf & vbCrLf & "この情報を削除しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.Yes Then Return False
        Return True
    End Function
    ''' <summary>発生原因マスタ</summary>
    Public Function CanDelete_CauseOfGeneration(CauseCode As Integer) As Boolean
        ' Cause codes are looked up only in the status history table.
        Select Case ADO.DoesExist2(Definitions.enmマスタ.ステータス履歴, "CauseCode", CauseCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[ステータス履歴テーブル]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        ' 最後にユーザーの意思を確認
        If MessageBox.Show("[" & CauseCode.ToString & "]" & vbCrLf & vbCrLf & "この情報を削除しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.Yes Then Return False
        Return True
    End Function
    ''' <summary>診療科マスタ</summary>
    Public Function CanDelete_Department(DepartmentCode As Integer) As Boolean
        ' Departments are checked only against the department link table.
        Select Case ADO.DoesExist2(Definitions.enmマスタ.診療科関連付テーブル, "DepartmentCode", DepartmentCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[診療科関連付テーブル]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        ' 最後にユーザーの意思を確認
        If MessageBox.Show("[" & DepartmentCode.ToString & "]" & vbCrLf & vbCrLf & "この情報を削除しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.Yes Then Return False
        Return True
    End Function
    ''' <summary>資産区分</summary>
    Public Function CanDelete_Asset(AssetCode As Integer) As Boolean
        ' Asset divisions are looked up only in the equipment master.
        Select Case ADO.DoesExist2(Definitions.enmマスタ.機器マスタ, "AssetCode", AssetCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[機器マスタ]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        ' 最後にユーザーの意思を確認
        If MessageBox.Show("[" & AssetCode.ToString & "]" & vbCrLf & vbCrLf & "この情報を削除しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.Yes Then Return False
        Return True
    End Function
    ''' <summary>部品マスタ</summary>
    Public Function CanDelete_Parts(PartsCode As Long) As Boolean
        ' Parts are checked in the maintenance parts table and then in its work table; a reference
        ' in either one refuses deletion.
        Select Case ADO.DoesExist2(Definitions.enmマスタ.保守使用部品, "PartsCode", PartsCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[保守使用部品テーブル]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        Select Case ADO.DoesExist2(Definitions.enmマスタ.保守使用部品WORK, "PartsCode", PartsCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[保守使用部品ワークテーブル]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        ' 最後にユーザーの意思を確認
        If MessageBox.Show("[" & PartsCode.ToString & "]" & vbCrLf & vbCrLf & "この情報を削除しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.Yes Then Return False
        Return True
    End Function
    ''' <summary>部署マスタ</summary>
    Public Function CanDelete_Post(PostCode As Integer) As Boolean
        ' The default management department is refused before any query runs. The ten checks after
        ' it cover three department columns of the equipment master, the user master, and the
        ' management and disposition columns of the maintenance, lending and status history
        ' tables.
        If PostCode = GlobalDefinitions.Definitions.POSTInfo.DefaultManagementPostCode Then
            MessageBox.Show("この部署は中央管理部署に設定されているために削除できません。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End If
        ' ManagementPost, DispositionPost and CurrentPost are separate columns, so a department
        ' used in any one of them on an equipment record blocks deletion.
        Select Case ADO.DoesExist2(Definitions.enmマスタ.機器マスタ, "ManagementPost", PostCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[機器マスタ]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        Select Case ADO.DoesExist2(Definitions.enmマスタ.機器マスタ, "DispositionPost", PostCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[機器マスタ]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        Select Case ADO.DoesExist2(Definitions.enmマスタ.機器マスタ, "CurrentPost", PostCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[機器マスタ]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        ' A department that still has users assigned is refused here, before any history table is
        ' checked.
        Select Case ADO.DoesExist2(Definitions.enmマスタ.ユーザマスタ, "PostCode", PostCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[ユーザマスタ]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        ' The three history tables each hold both a management and a disposition department, so
        ' each table is queried twice, once per column.
        Select Case ADO.DoesExist2(Definitions.enmマスタ.保守履歴, "ManagementPostCode", PostCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[保守履歴テーブル]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        Select Case ADO.DoesExist2(Definitions.enmマスタ.保守履歴, "DispositionPostCode", PostCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[保守履歴テーブル]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        Select Case ADO.DoesExist2(Definitions.enmマスタ.貸出履歴, "ManagementPostCode", PostCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[貸出履歴テーブル]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        Select Case ADO.DoesExist2(Definitions.enmマスタ.貸出履歴, "DispositionPostCode", PostCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[貸出履歴テーブル]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        Select Case ADO.DoesExist2(Definitions.enmマスタ.ステータス履歴, "ManagementPostCode", PostCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[ステータス履歴テーブル]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        Select Case ADO.DoesExist2(Definitions.enmマスタ.ステータス履歴, "DispositionPostCode", PostCode)
            Case 1 : MessageBox.Show("この情報を使用しているレコードが存在するために削除できません。" & vbCrLf & vbCrLf & "[ステータス履歴テーブル]", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
            Case 0
            Case -1 : MessageBox.Show("削除チェック中にエラーが発生しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error) : Return False
        End Select
        ' 最後にユーザーの意思を確認
        If MessageBox.Show("[" & PostCode.ToString & "]" & vbCrLf & vbCrLf & "この情報を削除しますか？", "確認", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> DialogResult.Yes Then Return False
        Return True
    End Function
    ''' <summary>マスタの一覧を表示します . </summary>
    Public Sub MasterMainteList_Show(master As Definitions.enmマスタ)
        ' Show returns at once without waiting for the list form to close, so the wait cursor
        ' covers only creating and displaying the form; f is not disposed in this method.
        Cursor.Current = Cursors.WaitCursor

        Dim f As New frmMasterMainte_List
        With f
            .SelectedMaster = master
            .Show()
        End With

        ' Restores the default cursor set aside at the start of this method.
        Cursor.Current = Cursors.Default
    End Sub
End Module
