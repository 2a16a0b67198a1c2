' Event handlers for this part of the form fill the check start and end fields with the current
' time, recolour the three evaluation options, and print the card through ReportPrint. They also
' open files listed in the collaboration list view and switch the display mode of the
' collaboration and attachment list views. Both view-switching handlers read the target View from
' the Tag of the clicked menu item. The end-time spinners nudEndHour and nudEndMinute are written
' by two different buttons.
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports GlobalDefinitions.Definitions

Partial Public Class frmPeriodicCheckCard_A
    Inherits System.Windows.Forms.Form

    '========================================================================
    'プロパティの定義（）
    '------------------------------------------------------------------------

   '========================================================================
    '機能：終了時刻の現在時刻ボタンクリック処理（）
    '引数：sender, e：
    '戻値：なし
    Private Sub cmdSetEndTime_Click(sender As System.Object, e As System.EventArgs) _
                                    Handles cmdSetEndTime.Click

        ' Only hour and minute are set, so seconds are dropped and the end date text is left as it
        ' was. cmdGetNow_CheckEnd_Click sets the same two spinners and also fills the date.
        nudEndHour.Value = Now.Hour
        nudEndMinute.Value = Now.Minute

    End Sub
    ''' <summary>
    ''' The start date is written as text: a four-digit year, two-digit month and day, joined by
    ''' slashes.
    ''' </summary>
    Private Sub cmdGetNow_CheckStart_Click(sender As System.Object,
                                                e As System.EventArgs) _
                                                Handles cmdGetNow_CheckStart.Click

        'システム日付で現在時刻を開始時刻に設定
        txtCheckStartDateB.Text = Format(Now, "yyyy/MM/dd")
        nudStartHour.Value = Now.Hour
        nudStartMinute.Value = Now.Minute

    End Sub
    ''' <summary>
    ''' This mirrors the start handler for the completion fields, writing the same end spinners that
    ''' cmdSetEndTime_Click uses.
    ''' </summary>
    Private Sub cmdGetNow_CheckEnd_Click(sender As System.Object,
                                                e As System.EventArgs) _
                                                Handles cmdGetNow_CheckEnd.Click

        'システム日付で現在時刻を完了時刻に設定
        txtCheckEndDateB.Text = Format(Now, "yyyy/MM/dd")
        nudEndHour.Value = Now.Hour
        nudEndMinute.Value = Now.Minute

    End Sub
    ''' <summary>
    ''' One handler serves all three options and repaints all of them from their current Checked
    ''' states. A change therefore fires it for both the option being cleared and the one being set,
    ''' and both calls give the same colours.
    ''' </summary>
    Private Sub optEval_CheckedChanged(sender As System.Object, e As System.EventArgs) _
                                            Handles optOK.CheckedChanged,
                                                    optNG.CheckedChanged,
                                                    optNone.CheckedChanged

        ' The selected option is highlighted and the other two are greyed: OK is navy on light
        ' blue.
        If optOK.Checked Then
            optOK.ForeColor = Color.Navy
            optNG.ForeColor = Color.DimGray
            optNone.ForeColor = Color.DimGray
            optOK.BackColor = Color.LightBlue
            optNG.BackColor = Color.LightGray
            optNone.BackColor = Color.LightGray
        ElseIf optNG.Checked Then
            ' NG is shown red on pink.
            optOK.ForeColor = Color.DimGray
            optNG.ForeColor = Color.Red
            optNone.ForeColor = Color.DimGray
            optOK.BackColor = Color.LightGray
            optNG.BackColor = Color.Pink
            optNone.BackColor = Color.LightGray
        Else
            ' This branch also runs when no option is checked at all, so in that case the None
            ' option is the one that looks selected.
            optOK.ForeColor = Color.DimGray
            optNG.ForeColor = Color.DimGray
            optNone.ForeColor = Color.Black
            optOK.BackColor = Color.LightGray
            optNG.BackColor = Color.LightGray
            optNone.BackColor = Color.DarkGray
        End If

    End Sub

    '========================================================================
    '機能：カード印刷処理（）
    '引数：Preview：
    '戻値：なし
    Private Sub Card_Print(Preview As Boolean)

        'レポート印刷処理実行
        ReportPrint.Report_Print(enm印刷帳票._11_3_17_1_定期健診作業診断名Ａ票, Me._CardSourceValue, Preview, Me.Modal, False)

    End Sub

    Private Sub lvCollaboration_DoubleClick(sender As System.Object,
                                                e As System.EventArgs) _
                                            Handles lvCollaboration.DoubleClick

        ' Nothing happens with no selection, and only the first selected item is used.
        If lvCollaboration.SelectedItems.Count <= 0 Then Exit Sub

        ' The item's Tag is expected to hold the file path as a String. A Tag of Nothing reaches
        ' File.Exists, which returns False, so the error box is shown.
        Dim file As String = CType(lvCollaboration.SelectedItems(0).Tag, String)
        If IO.File.Exists(file) Then
            ' Starting a file path opens it with the program associated with its file type.
            Process.Start(file)
        Else
            MessageBox.Show("ファイルが見つかりません。", "エラー",
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub tsmiView_Collabo_Click(sender As System.Object,
                                                e As System.EventArgs) _
                            Handles tsmiView_LargeIcon_Collabo.Click,
                                    tsmiView_SmallIcon_Collabo.Click,
                                    tsmiView_List_Collabo.Click,
                                    tsmiView_Tiling_Collabo.Click,
                                    tsmiView_Detail_Collabo.Click

        ' Each of the five menu items must carry a View value in its Tag, because that value
        ' becomes the list view mode.
        Me.lvCollaboration.View = CType(CType(sender, ToolStripMenuItem).Tag, View)
        ' All check marks are cleared before the clicked item is checked, so exactly one view item
        ' ends up marked.
        Me.tsmiView_LargeIcon_Collabo.Checked = False
        Me.tsmiView_SmallIcon_Collabo.Checked = False
        Me.tsmiView_List_Collabo.Checked = False
        Me.tsmiView_Tiling_Collabo.Checked = False
        Me.tsmiView_Detail_Collabo.Checked = False

        CType(sender, ToolStripMenuItem).Checked = True

    End Sub

    Private Sub AttachedFiles_ViewChange(sender As System.Object,
                                                e As System.EventArgs) _
                                            Handles tsmiLargeIcon.Click,
                                                    tsmiSmallIcon.Click,
                                                    tsmiList.Click,
                                                    tsmiDetails.Click,
                                                    tsmiTile.Click

        ' Only the attachment list view's View is changed here; the check marks on these menu
        ' items are not touched.
        Dim selectedView As View = CType(CType(sender, ToolStripMenuItem).Tag, View)
        Me.lvDocuments.View = selectedView

    End Sub

End Class
