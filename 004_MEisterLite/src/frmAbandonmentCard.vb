Imports GlobalDefinitions.Definitions

''' <summary>
''' 廃棄カード。新規は機器を 廃棄済 にし（廃棄理由・日時を記録）、既存の廃棄履歴は更新する。
''' 画面は日常点検カードと同じで、区分は廃棄理由になる。
''' </summary>
Public Class frmAbandonmentCard
    Inherits frmDailyCheckCard

    ''' <summary>
    ''' The daily check card layout is reused; the OK/NG evaluation controls are hidden because an
    ''' abandonment records no evaluation.
    ''' </summary>
    Public Sub New()
        Me.Text = "廃棄カード - MEister LE"
        lblDateCaption.Text = "廃棄日時"
        lblDivisionCaption.Text = "廃棄理由"
        lblUserCaption.Text = "担当者"
        lblEvaluationCaption.Visible = False
        optOK.Visible = False
        optNG.Visible = False
    End Sub

    ''' <summary>
    ''' The division combo is filled from the 廃却理由 master, and Card_Code stores the choice in
    ''' AbandonmentReasonCode.
    ''' </summary>
    Protected Overrides ReadOnly Property Card_Master As マスタテーブル
        Get
            Return マスタテーブル.廃却理由
        End Get
    End Property

    Protected Overrides Property Card_Code As Integer
        Get
            Return CardSource.AbandonmentReasonCode
        End Get
        Set(value As Integer)
            CardSource.AbandonmentReasonCode = value
        End Set
    End Property

    Protected Overrides ReadOnly Property Card_StatusAfter As enmステータス
        Get
            Return enmステータス.廃棄済
        End Get
    End Property

    Protected Overrides Function Card_Save() As Long
        With CardSource
            ' An existing record only updates its 廃棄履歴 row; a new one calls UpdateStatus to move
            ' the machine from StatusCode_Before to 廃棄済 with the reason, date and current
            ' departments, -1 and "" filling the slots this card does not set.
            If Not .IsAddNew Then Return ADO.UpdateHistory(.HistoryID, CardSource, enm履歴一覧.廃棄履歴)
            Return ADO.UpdateStatus(.EquipCode, .StatusCode_Before, enmステータス.廃棄済, .DateOfStart, -1, .AbandonmentReasonCode,
                                    .EquipInfo.管理部署コード, .EquipInfo.管理部署名, .EquipInfo.配備部署コード, .EquipInfo.配備部署名,
                                    -1, "", .UserCode, .Memo)
        End With
    End Function

    Protected Overrides Function Card_NewID() As Long
        ' The new record's ID is read back as the machine's latest 状態変更履歴 entry.
        Return ADO.GetLastHistoryID(CardSource.EquipCode, enm履歴一覧.状態変更履歴)
    End Function

    Protected Overrides Sub Card_PrintLabel()
        Dim lbl As New AbandonmentLabel
        ' Init runs before the label fields are filled.
        lbl.Init()
        With CardSource
            lbl.HistoryId = .HistoryID
            lbl.CategoryCode = .EquipInfo.カテゴリコード
            lbl.EquipNo = .EquipCode
            lbl.DateOfAbandoned = .DateOfStart
            lbl.AbandonmentReason = .AbandonmentReasonName
            lbl.OperatorName = .UserName
        End With
        ReportPrint.Report_LabelPrint(enm印刷帳票.廃棄情報ラベル, lbl, False)
    End Sub

End Class
