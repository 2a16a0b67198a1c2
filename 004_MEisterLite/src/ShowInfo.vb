' Entry points that open the machine card, picture viewer, free-query list and property windows.
' Each one sets the wait cursor, loads data where needed, opens its form and resets the cursor.
' The machine card and picture viewer are modal: they are disposed after closing, return the
' dialog result, and return Cancel when loading fails. The free-query and property windows are
' shown modelessly and left open.
Option Explicit On
Imports GlobalDefinitions

Module ShowInfo

    ''' <summary>
    ''' 機器カード
    ''' </summary>
    ''' <param name="EquipNo"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function EquipInfo_ByCode(ByVal EquipNo As String) As System.Windows.Forms.DialogResult
        Dim frm As frmEquipCard
        Dim machine As MEMachine

        Dim lngRet As Integer = 0
        Dim strMsg As String = ""

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        machine = New MEMachine
        ' Only -1 counts as a failed lookup; any other return value still opens the card with
        ' whatever the machine object holds.
        lngRet = ADO.GetData2Class(EquipNo, machine, Definitions.クラス名.機器情報, Nothing)
        If lngRet = -1 Then
            MessageBox.Show("機器情報の取得に失敗しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            machine = Nothing
            Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
            Return Windows.Forms.DialogResult.Cancel
        End If

        frm = New frmEquipCard
        With frm
            .AddNewFromCatalog = False
            .EquipSource = machine
            ' The cursor is reset before the modal dialog so it does not stay busy while the user
            ' works in the card.
            Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
            EquipInfo_ByCode = .ShowDialog()
        End With
        frm.Dispose()

    End Function

    ''' <summary>
    ''' 作業マニュアルビューア
    ''' </summary>
    ''' <param name="PictFullPath"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function PictureViewer_ShowDialog(ByVal PictFullPath As String) As DialogResult
        ' Returns the result of the viewer dialog.
        Dim frm As frmPictureViewer
        Dim result As DialogResult
        Dim pictureinfo As PictureInfo
        Dim lngRet As Integer

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        pictureinfo = New PictureInfo
        ' A missing file is not an error: the viewer still opens, with Nothing as its source.
        If System.IO.File.Exists(PictFullPath) Then
            ' Picture details come from the file itself through Common, not from the database; -1
            ' is the only failure value checked.
            lngRet = Common.GetData2Class(PictFullPath, pictureinfo, Definitions.クラス名.画像情報)
            If lngRet = -1 Then
                MessageBox.Show("画像情報の取得に失敗しました。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
                Return Windows.Forms.DialogResult.Cancel
            End If
        Else
            pictureinfo = Nothing
        End If

        frm = New frmPictureViewer
        With frm
            .PictureSource = pictureinfo
            result = .ShowDialog()
        End With
        frm.Dispose()

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
        Return result
    End Function

    ''' <summary>
    ''' フリークエリを開く
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub FreeQueryForm_Show()
        Dim frm As frmEquipList_FreeQuery

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        frm = New frmEquipList_FreeQuery
        frm.Show()
        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' プロパティーウィンドウを表示する
    ''' </summary>
    ''' <param name="EquipNo"></param>
    ''' <param name="EquipName"></param>
    ''' <param name="ModelName"></param>
    ''' <param name="ManagementPostName"></param>
    ''' <param name="CategoryName"></param>
    ''' <param name="MakerName"></param>
    ''' <param name="StatusName"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function Property_ShowDialog(ByVal EquipNo As String, ByVal EquipName As String, ByVal ModelName As String, ByVal ManagementPostName As String, ByVal CategoryName As String, ByVal MakerName As String, ByVal StatusName As String) As DialogResult
        Dim frm As frmPropertyWindow

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        frm = New frmPropertyWindow
        With frm
            ' Name becomes three lines (number, name, model). Address becomes a backslash path:
            ' post P, category C and maker M give \\P\C\M.
            .Name = EquipNo + vbCrLf + EquipName + vbCrLf + ModelName
            .Address = "\\" + ManagementPostName + "\" + CategoryName + "\" + MakerName
            .ObjectType = frmPropertyWindow.ContentType.File
            .StatusName = StatusName
            .ContentsSum = 0

            Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
            ' Shown modelessly and not kept on top, so the window stays open after this function
            ' returns.
            .TopMost = False
            .Show()
        End With

    End Function
End Module
