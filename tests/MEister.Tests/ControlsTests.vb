Imports System.IO
Imports System.Reflection
Imports AldaDex.Win.Controls
Imports AldaDex.Win.Controls.Dialogs
Imports C1.Win.C1FlexGrid
Imports Xunit

''' <summary>003 AldaDexWinControls: the grouping grid, the date dialogs and the input controls, shown under Xvfb.</summary>
Public Class ControlsTests

    Private Shared Function Equipment() As DataTable
        Dim dt As New DataTable()
        dt.Columns.Add("部署")
        dt.Columns.Add("区分")
        dt.Columns.Add("機器名称")
        dt.Columns.Add("価格", GetType(Integer))
        dt.Rows.Add("手術室", "A", "輸液ポンプ", 300)
        dt.Rows.Add("ICU", "B", "人工呼吸器", 900)
        dt.Rows.Add("手術室", "B", "電気メス", 500)
        dt.Rows.Add("ICU", "B", "除細動器", 700)
        dt.Rows.Add("手術室", "A", "シリンジポンプ", 100)
        Return dt
    End Function

    ''' <summary>Shows the controls on a form, runs the action, then closes the form.</summary>
    Private Shared Sub OnForm(action As Action, ParamArray controls As Control())
        ' The form is placed at the screen origin so that RedPixels can copy the control's area
        ' from the screen. DoEvents after Show lets handles and layout settle before the action
        ' runs. Disposing the form at the end of the Using block also disposes the controls that
        ' were added to it.
        Using f As New Form() With {.Size = New Size(640, 400), .StartPosition = FormStartPosition.Manual, .Location = New Point(0, 0)}
            f.Controls.AddRange(controls)
            f.Show()
            Application.DoEvents()
            action()
        End Using
    End Sub

    ''' <summary>
    ''' Each call binds the DefaultView of a fresh Equipment table, so grouping and sorting in one
    ''' test never reach another test.
    ''' </summary>
    Private Shared Function GroupGrid() As FlexGroupGrid
        Dim g As New FlexGroupGrid() With {.Dock = DockStyle.Fill}
        g.Grid.DataSource = Equipment().DefaultView
        Return g
    End Function

    ''' <summary>The node rows in order: "caption=count".</summary>
    Private Shared Function Nodes(fg As C1FlexGrid) As String()
        ' Rows are scanned from the first non-fixed row. For each node row the caption is read
        ' from the tree column and the count from column 0. For example, the ICU group gives "部署:
        ' ICU=2".
        Return Enumerable.Range(fg.Rows.Fixed, fg.Rows.Count - fg.Rows.Fixed).Where(Function(r) fg.Rows(r).IsNode) _
            .Select(Function(r) String.Format("{0}={1}", fg(r, fg.Tree.Column), fg(r, 0))).ToArray()
    End Function

    <Fact>
    Public Sub FlexGroupGrid_Groups_SortsHidesAndCountsByTheColumn()
        Dim g As FlexGroupGrid = GroupGrid()
        OnForm(Sub()
                   Dim fg As C1FlexGrid = g.Grid
                   ' an unknown name is skipped
                   g.Groups = "存在しない, 部署"
                   ' Groups reads back only the name that matched a column.
                   Assert.Equal("部署", g.Groups)
                   ' The grouped column is moved to the first scrollable position and hidden, so
                   ' the tree column shifts one place to the right.
                   Assert.Equal(fg.Cols.Fixed, fg.Cols("部署").Index)
                   Assert.False(fg.Cols("部署").Visible)
                   Assert.Equal(fg.Cols.Fixed + 1, fg.Tree.Column)
                   ' Groups come out sorted, ICU before 手術室. The counts 2 and 3 are the row totals
                   ' from Equipment.
                   Assert.Equal({"部署: ICU=2", "部署: 手術室=3"}, Nodes(fg))
                   ' The row right after the first node row is data under the ICU node, and the
                   ' last row belongs to the last group.
                   Assert.Equal("ICU", fg(fg.Rows.Fixed + 1, "部署"))
                   Assert.Equal("手術室", fg(fg.Rows.Count - 1, "部署"))

                   ' ResetGroup removes every node row and shows the grouped column again.
                   g.ResetGroup()
                   Assert.Equal("", g.Groups)
                   Assert.Empty(Nodes(fg))
                   Assert.True(fg.Cols("部署").Visible)
               End Sub, g)
    End Sub

    <Fact>
    Public Sub FlexGroupGrid_TwoLevels_NestAndTheMenuCollapsesAndExpandsThem()
        Dim g As FlexGroupGrid = GroupGrid()
        OnForm(Sub()
                   Dim fg As C1FlexGrid = g.Grid
                   g.Groups = "部署, 区分"
                   Assert.Equal("部署, 区分", g.Groups)
                   ' Inside ICU both rows are B, so there is only one inner node. Inside 手術室 the
                   ' rows split into A=2 and B=1, which gives five nodes in all.
                   Assert.Equal({"部署: ICU=2", "区分: B=2", "部署: 手術室=3", "区分: A=2", "区分: B=1"}, Nodes(fg))
                   Dim levels = Enumerable.Range(0, fg.Rows.Count).Where(Function(r) fg.Rows(r).IsNode).Select(Function(r) fg.Rows(r).Node.Level)
                   ' Outer groups are level 0 and inner groups are level 1.
                   Assert.Equal({0, 1, 0, 1, 1}, levels)

                   ' Items are found by their Japanese text. Single throws if a text is missing or
                   ' appears more than once.
                   Dim menu = g.ContextMenuStrip.Items.OfType(Of ToolStripMenuItem)()
                   menu.Single(Function(m) m.Text = "全てのグループを折りたたむ").PerformClick()
                   Assert.All(Enumerable.Range(0, fg.Rows.Count).Where(Function(r) fg.Rows(r).IsNode), Sub(r) Assert.False(fg.Rows(r).Node.Expanded))
                   menu.Single(Function(m) m.Text = "全てのグループを展開").PerformClick()
                   Assert.All(Enumerable.Range(0, fg.Rows.Count).Where(Function(r) fg.Rows(r).IsNode), Sub(r) Assert.True(fg.Rows(r).Node.Expanded))
               End Sub, g)
    End Sub

    <Fact>
    Public Sub FlexGroupGrid_HeaderClick_TogglesTheSortOfThatColumn()
        Dim g As FlexGroupGrid = GroupGrid()
        OnForm(Sub()
                   Dim fg As C1FlexGrid = g.Grid
                   ' The lambda reads every scrollable price again on each call, so it reflects
                   ' the current sort.
                   Dim prices = Function() Enumerable.Range(fg.Rows.Fixed, fg.Rows.Count - fg.Rows.Fixed).Select(Function(r) CInt(fg(r, "価格"))).ToArray()
                   ' With False as its second argument, the call is treated as a header click. The
                   ' first click sorts the price column ascending, and a second click on the same
                   ' column reverses it.
                   g.FinishDragging(fg.Cols("価格"), False)
                   Assert.Equal({100, 300, 500, 700, 900}, prices())
                   g.FinishDragging(fg.Cols("価格"), False)
                   Assert.Equal({900, 700, 500, 300, 100}, prices())
               End Sub, g)
    End Sub

    <Fact>
    Public Sub FlexGroupGrid_Export_KeepsTheRowHeadersOnlyWhenTheyHoldValues()
        Dim g As FlexGroupGrid = GroupGrid()
        ' Both exports share one temp base name, and the files are deleted once the checks have
        ' run.
        Dim csv As String = Path.Combine(Path.GetTempPath(), "controls-export.csv")
        Dim xlsx As String = Path.ChangeExtension(csv, ".xlsx")
        OnForm(Sub()
                   ' Without groups the row-header column holds nothing and is left out. That
                   ' gives one header line plus five data lines in table order, six lines in all.
                   g.Export(csv, "", FileFlags.IncludeFixedCells, Nothing, False)
                   Dim lines As String() = File.ReadAllLines(csv)
                   Assert.Equal("部署,区分,機器名称,価格", lines(0))
                   Assert.Equal("手術室,A,輸液ポンプ,300", lines(1))
                   Assert.Equal(6, lines.Length)

                   g.Groups = "部署"
                   g.Export(csv, "", FileFlags.IncludeFixedCells, Nothing, False)
                   lines = File.ReadAllLines(csv)
                   ' Once grouped, the row-header column holds the counts and is written with an
                   ' empty header. The hidden 部署 column is not exported.
                   Assert.Equal(",区分,機器名称,価格", lines(0))
                   ' In a node row the count goes in the row-header cell and the caption in the
                   ' tree column (区分). The remaining cells stay empty.
                   Assert.Equal("2,部署: ICU,,", lines(1))

                   ' The xlsx export keeps the same layout. The count is stored as a number, so
                   ' NPOI reads it back as 2.0.
                   g.Export(xlsx, "", FileFlags.IncludeFixedCells, Nothing, False)
                   Using fs As New FileStream(xlsx, FileMode.Open, FileAccess.Read)
                       Dim sheet = NPOI.SS.UserModel.WorkbookFactory.Create(fs).GetSheetAt(0)
                       Assert.Equal("部署: ICU", sheet.GetRow(1).GetCell(1).StringCellValue)
                       Assert.Equal(2.0, sheet.GetRow(1).GetCell(0).NumericCellValue)
                   End Using
               End Sub, g)
        File.Delete(csv)
        File.Delete(xlsx)
    End Sub

    <Fact>
    Public Sub DummyFlexGrid_FontIsTheOneTheGridShows()
        Dim dg As New DummyFlexGrid()
        OnForm(Sub()
                   ' the grid has no font of its own and inherits the form's
                   Assert.Equal(dg.FindForm().Font, dg.Font)
                   ' Setting the font on the dummy grid also reaches its BaseControl, so both
                   ' report the new font.
                   Dim big As New Font(dg.Font.FontFamily, 14)
                   dg.Font = big
                   Assert.Equal(big, dg.Font)
                   Assert.Equal(big, dg.BaseControl.Font)
               End Sub, dg)
    End Sub

    ''' <summary>Shows the dialog modally; when shown it clicks the named button, or closes when none is named.</summary>
    Private Shared Function ShowAndPress(dlg As Form, button As String) As DialogResult
        ' The handler runs on Shown, once the modal loop has started. Closing with no button gives
        ' Cancel. Find searches nested containers, and indexing (0) throws if no control has that
        ' name.
        AddHandler dlg.Shown, Sub()
                                  If button Is Nothing Then
                                      dlg.Close()
                                  Else
                                      DirectCast(dlg.Controls.Find(button, True)(0), Button).PerformClick()
                                  End If
                              End Sub
        Return dlg.ShowDialog()
    End Function

    <Fact>
    Public Sub DateDialogs_GiveTheirDatesAndOkOnlyThroughTheOkButton()
        ' Pressing OK returns OK and gives back the date that was passed in.
        Using dlg As New DateSelectDialog(#3/15/2024#, "点検日")
            Assert.Equal(DialogResult.OK, ShowAndPress(dlg, "btnOk"))
            Assert.Equal(#3/15/2024#, dlg.SelectedDate)
        End Using
        Using dlg As New DateSelectDialog(#3/15/2024#)
            ' Closing the dialog without a button yields Cancel.
            Assert.Equal(DialogResult.Cancel, ShowAndPress(dlg, Nothing))
        End Using
        Using dlg As New DateScopeSelectDialog(#4/1/2024#, #3/31/2025#)
            Assert.Equal(DialogResult.OK, ShowAndPress(dlg, "btnOk"))
            Assert.Equal(#4/1/2024#, dlg.SelectedDateFrom)
            Assert.Equal(#3/31/2025#, dlg.SelectedDateTo)
        End Using
        Using dlg As New DateScopeSelectDialog()
            Assert.Equal(DialogResult.Cancel, ShowAndPress(dlg, "btnCancel"))
        End Using
    End Sub

    <Fact>
    Public Sub MultiColumnComboBox_LooksUpByValueAndCompletesTheNames()
        Dim dt As New DataTable()
        dt.Columns.Add("コード", GetType(Integer))
        dt.Columns.Add("名称")
        dt.Rows.Add(10, "輸液ポンプ")
        dt.Rows.Add(20, "人工呼吸器")
        ' a row without a name
        dt.Rows.Add(30, DBNull.Value)
        Dim cbo As New MultiColumnComboBox()
        OnForm(Sub()
                   ' The display member is 名称 and the value member is コード. After the call the
                   ' control is editable and autocompletes the names.
                   cbo.SetDataSource(dt, "3;10", "名称", "コード")
                   Assert.Equal(ComboBoxStyle.DropDown, cbo.DropDownStyle)
                   Assert.True(cbo.AutoCompleteCustomSource.Contains("人工呼吸器"))
                   ' Setting the value 20 selects the row whose text is 人工呼吸器.
                   cbo.SelectedValue = 20
                   Assert.Equal("人工呼吸器", cbo.Text)
                   ' Assert.Throws checks the exact type, so the call must throw Exception itself
                   ' and not a subclass.
                   Assert.Throws(Of Exception)(Sub() cbo.SetDataSource(New List(Of String)))
               End Sub, cbo)
    End Sub

    <Fact>
    Public Sub PasswordTextBox_PreviewShowsThePlainTextOnlyWhilePressed()
        Using plain As New PasswordTextBox()
            ' without AllowShowPlaneText the icon cannot be pressed
            Assert.False(plain.Controls.OfType(Of PictureBox)().Single().Enabled)
            ' CharacterCasing round-trips even on a control that is not on a form.
            plain.CharacterCasing = CharacterCasing.Upper
            Assert.Equal(CharacterCasing.Upper, plain.CharacterCasing)
        End Using
        ' The icon is enabled only when AllowShowPlaneText is True.
        Dim pwd As New PasswordTextBox() With {.PasswordChar = "*"c, .AllowShowPlaneText = True}
        OnForm(Sub()
                   pwd.Text = "secret"
                   Dim pb As PictureBox = pwd.Controls.OfType(Of PictureBox)().Single()
                   Assert.NotNull(pb.Image)
                   Dim mouse As New MouseEventArgs(MouseButtons.Left, 1, 2, 2, 0)
                   ' OnMouseDown is protected, so it is called through reflection to simulate a
                   ' press without real mouse input. While the icon is pressed, PasswordChar is
                   ' ChrW(0) and the plain text is shown.
                   GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(pb, {mouse})
                   Assert.Equal(ChrW(0), pwd.TextBox.PasswordChar)
                   ' Releasing the icon restores the masking character and leaves the text
                   ' unchanged.
                   GetType(Control).GetMethod("OnMouseUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(pb, {mouse})
                   Assert.Equal("*"c, pwd.TextBox.PasswordChar)
                   Assert.Equal("secret", pwd.Text)
                   ' Turning the option off hides the icon altogether.
                   pwd.AllowShowPlaneText = False
                   Assert.False(pb.Visible)
                   ' BackColor is passed on to the inner TextBox.
                   pwd.BackColor = Color.LightYellow
                   Assert.Equal(Color.LightYellow, pwd.TextBox.BackColor)
               End Sub, pwd)
    End Sub

    <Fact>
    Public Sub YesNoBox_SplitsItsCaptionsAndClearsBothButtons()
        Dim yn As New YesNoBox()
        ' Counts CheckedValueChanged events so the test can check that each state change raises
        ' exactly one.
        Dim changes As Integer = 0
        AddHandler yn.CheckedValueChanged, Sub() changes += 1
        OnForm(Sub()
                   ' Text is split at the first "|" only, so any later "|" stays inside the No
                   ' caption.
                   yn.Text = "使用する|使用しない|余り"
                   Assert.Equal("使用する", yn.CaptionOfYES)
                   Assert.Equal("使用しない|余り", yn.CaptionOfNO)
                   ' focus may already have checked Yes
                   changes = 0
                   yn.CheckedValue = YesNoBox.CheckedValueEnum.No
                   ' ValueText is the caption of the checked button.
                   Assert.Equal("使用しない|余り", yn.ValueText)
                   Assert.Equal(1, changes)
                   ' Reset clears the selection and raises one more change event, which brings the
                   ' count from 1 to 2.
                   yn.Reset()
                   Assert.Equal(YesNoBox.CheckedValueEnum.NotChecked, yn.CheckedValue)
                   Assert.Equal("", yn.ValueText)
                   Assert.Equal(2, changes)
               End Sub, yn)
    End Sub

    <Fact>
    Public Sub ExpandableGroupBox_CollapsesBeforeItHasAParentAndExpandsToItsHeight()
        Using box As New ExpandableGroupBox() With {.Height = 200}
            ' Collapsing works without a parent and sets Height to CollapsedHeight. Expand then
            ' restores the 200 set before the collapse, and a repeated Collapse does not change
            ' that.
            box.IsExpanded = False
            Assert.Equal(box.CollapsedHeight, box.Height)
            box.Collapse()
            box.Expand()
            Assert.Equal(200, box.Height)
        End Using
    End Sub

    ''' <summary>Red pixels on screen inside the control.</summary>
    Private Shared Function RedPixels(ctl As Control) As Integer
        ' Invalidate and Update force a paint. The loop then pumps messages for about 200 ms so
        ' that focus changes and repaints land before the screen is copied.
        ctl.Invalidate()
        ctl.Update()
        For i As Integer = 1 To 10
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Next
        ' The client area is converted to screen coordinates because CopyFromScreen reads what is
        ' actually on the display.
        Dim rc As Rectangle = ctl.RectangleToScreen(ctl.ClientRectangle)
        Using bmp As New Bitmap(rc.Width, rc.Height)
            Using gr As Graphics = Graphics.FromImage(bmp)
                gr.CopyFromScreen(rc.Location, Point.Empty, rc.Size)
            End Using
            Dim n As Integer = 0
            For x As Integer = 0 To bmp.Width - 1
                For y As Integer = 0 To bmp.Height - 1
                    Dim c As Color = bmp.GetPixel(x, y)
                    ' Only strongly red pixels are counted, so the red hint is found while black
                    ' text and grey borders are not. For example, (200, 40, 40) counts and (128,
                    ' 128, 128) does not.
                    If c.R > 180 AndAlso c.G < 90 AndAlso c.B < 90 Then n += 1
                Next
            Next
            Return n
        End Using
    End Function

    <Fact>
    Public Sub WaterMarkedTextBox_ShowsTheHintOnlyWhenEmptyAndUnfocused()
        ' The hint is red so that RedPixels can detect it, and the second button gives the focus
        ' somewhere else to go.
        Dim wm As New WaterMarkedTextBox() With {.WaterMarkText = "■■■■", .WaterMarkColor = Color.Red, .Width = 200, .Location = New Point(10, 10)}
        Dim other As New Button() With {.Location = New Point(10, 60)}
        OnForm(Sub()
                   other.Focus()
                   Assert.True(RedPixels(wm) > 0)
                   wm.Text = "入力済み"
                   Assert.Equal(0, RedPixels(wm))
                   wm.Text = ""
                   wm.Focus()
                   ' The box is empty but focused, so no hint is drawn.
                   Assert.Equal(0, RedPixels(wm))
               End Sub, wm, other)
    End Sub

End Class
