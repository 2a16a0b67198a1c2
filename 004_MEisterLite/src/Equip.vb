' Opens equipment forms and handles equipment deletion and existence checks, leaving database work
' to ADO. MEEntry_Show builds a new-record MEMachine when none is given and passes it to the
' equipment card, shown either as a modal dialog or as a non-modal window at the top-left corner.
' Equip_Delete chains a confirmation, a password prompt and the ADO delete, and stops at the first
' refusal.
Imports System.Windows.Forms
Imports MEisterLite.Classes
Module Equip
    Public Function MEEntry_Show(params As MEMachine, modal As Boolean) As DialogResult
        Cursor.Current = Cursors.WaitCursor

        Dim frmEquipCard As New frmEquipCard
        ' Nothing means a new entry: a blank record is built with default codes, its status set to
        ' waiting starting now, and the registrant taken from the current login.
        If IsNothing(params) Then
            params = New MEMachine
            With params
                .Init()

                .IsAddNew = True

                .クラス分類コード = 0
                .クラス分類名 = ""
                .特定保守管理区分コード = 0
                .特定保守管理区分名 = ""
                .カテゴリコード = (-99).ToString
                .サブカテゴリコード1 = (-99).ToString
                .サブカテゴリコード2 = (-99).ToString
                .ステータス = GlobalDefinitions.Definitions.enmステータス.待機中
                .ステータス開始日 = Now
                .登録者ユーザコード = GlobalDefinitions.Definitions.LOGINInfo.UserCode
                .登録ユーザ名 = GlobalDefinitions.Definitions.LOGINInfo.UserName
                .登録ログイン名 = GlobalDefinitions.Definitions.LOGINInfo.LoginName

                .クラス分類コード = 0
                .クラス分類名 = ""
                .特定保守管理区分コード = 0
                .特定保守管理区分名 = ""
                .カテゴリコード = (-99).ToString
                .サブカテゴリコード1 = (-99).ToString
                .サブカテゴリコード2 = (-99).ToString
            End With
        End If
        With frmEquipCard
            .EquipSource = params
            ' A positive catalog code marks the record as created from a catalog; zero or negative
            ' codes, including those of a fresh blank record, do not.
            If params.カタログコード > 0 Then
                .AddNewFromCatalog = True
            Else
                .AddNewFromCatalog = False
            End If
            .txtEquipName.Select()
            .Focus()

            .Visible = False
            ' Only the modal path disposes the form and sets the result. In the non-modal path the
            ' function result is never assigned, so callers get DialogResult.None and the open
            ' form manages its own lifetime.
            If modal Then
                .StartPosition = FormStartPosition.CenterScreen
                MEEntry_Show = .ShowDialog()
                .Dispose()
            Else
                .StartPosition = FormStartPosition.Manual
                .Location = New Point(0, 0)
                .Show()
            End If

        End With


        Cursor.Current = Cursors.Default

    End Function

    Public Function Equip_Delete(ByVal EquipNo As String) As DialogResult

        Equip_Delete = MessageBox.Show("管理No：" & EquipNo & vbCrLf & vbCrLf &
                                       "この機器を削除しますか？" & vbCrLf &
                                       "（※履歴データも削除されます。）" & vbCrLf &
                                       "（※元には戻すことはできません。）", "確認", MessageBoxButtons.YesNo,
                                       MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2)
        ' Any answer other than Yes returns Cancel before the password prompt is shown.
        If Equip_Delete <> DialogResult.Yes Then
            Return DialogResult.Cancel
        End If

        Dim rtnBool As Boolean = Common.EnterPassword("データ操作用パスワードを入力してください。", Nothing, False, False)

        If rtnBool = False Then
            Return DialogResult.Cancel
        End If

        Dim ret As Integer = ADO.Equip_Delete(EquipNo)

        ' ADO.Equip_Delete signals failure with -1, which maps to No; any other value counts as
        ' success and returns OK, so callers can tell a refusal (Cancel) from a failure (No).
        If ret <> -1 Then
            MessageBox.Show("削除しました。", "情報", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Equip_Delete = DialogResult.OK
        Else
            MessageBox.Show("削除できませんでした。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Equip_Delete = DialogResult.No
        End If

    End Function


    Public Sub EquipListBySubcategory_GridView_Show(StartUpEquipRange As GlobalDefinitions.Definitions.enm範囲, StartUpPostCode As Integer, StartUpCategoryCode As String, StartUpAssetCode As Integer, Optional StatusCode As GlobalDefinitions.Definitions.enmステータス = GlobalDefinitions.Definitions.enmステータス.全て)

        Cursor.Current = Cursors.WaitCursor

        Dim frmEquipList_Categorized_GridView As New frmEquipList_Categorized_GridViewXX
        With frmEquipList_Categorized_GridView
            .StartUpEquipRange = StartUpEquipRange
            .StartUpPostCode = StartUpPostCode
            .StartUpStatusCode = StatusCode
            .StartUpCategoryCode = StartUpCategoryCode
            .StartUpAssetCode = StartUpAssetCode

            .Show()
        End With
        Cursor.Current = Cursors.Default

    End Sub

    Public Function IsExist(ByVal EquipNo As String) As Boolean
        If ADO.IsExistCode_Equipment(EquipNo) Then
            Return True
        End If
        Return False
    End Function

End Module
