' Keeps two pieces of combo box plumbing: one bumps the SortOrder of a single post, category or
' maker row, and one fills a combo box from the equipment ledger. Master_SortOrder_Increment reads
' that row's current SortOrder over the shared GdbCONN connection, then writes it back plus one,
' filtering both statements with the same @KeyCode parameter. Load gets a DataTable from
' GetMaster_ComboBox_Datasource and binds it to either a MultiColumnComboBox or a plain ComboBox,
' using its first column for value, display and auto-complete.
Option Explicit On

Imports C1.Win.C1FlexGrid
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports MEisterLite.Sounds
Imports System.Windows.Forms
Imports GlobalDefinitions.Definitions
Imports System.Drawing.Drawing2D
Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices

Module ComboBoxes

    Public Sub Master_SortOrder_Increment(ByVal Master As マスタテーブル, ByVal KeyCode As Object)
        Dim SQLtext As String
        Dim SqlInsCmd As SqlCommand
        Dim SqlDataAdapter As SqlDataAdapter
        Dim dt As New DataTable

        Try

            ' Negative numeric keys are treated as placeholders rather than real rows, so nothing
            ' is read or updated for them.
            If IsNumeric(KeyCode) Then
                If KeyCode < 0 Then
                    Exit Sub
                End If
            End If
            ' The same placeholders are also matched by their text form.
            If CStr(KeyCode) = (-100).ToString OrElse CStr(KeyCode) = (-99).ToString OrElse CStr(KeyCode) = (-1).ToString Then Exit Sub

            ' GdbCONN is shared and is opened here if it is not already open; it is never closed
            ' in this method.
            If GdbCONN.State <> ConnectionState.Open Then GdbCONN.Open()

            Select Case Master

                Case マスタテーブル.M_Post
                    SQLtext = "SELECT SortOrder From M_Post WHERE PostCode = @KeyCode"

                Case マスタテーブル.M_Category
                    SQLtext = "SELECT SortOrder From M_Category WHERE CategoryCode = @KeyCode"

                Case マスタテーブル.M_Maker
                    SQLtext = "SELECT SortOrder From M_Maker WHERE MakerCode = @KeyCode"

            End Select

            SqlInsCmd = New SqlCommand
            With SqlInsCmd
                .CommandType = CommandType.Text
                .CommandText = SQLtext
                .Connection = GdbCONN
                ' The key is bound as text, so numeric and string codes go through the same
                ' parameter.
                .Parameters.AddWithValue("@KeyCode", KeyCode.ToString)
                .ExecuteNonQuery()
            End With


            ' The adapter wraps the same command, so Fill runs the SELECT again and loads the
            ' row's SortOrder into dt.
            SqlDataAdapter = New SqlDataAdapter(SqlInsCmd)
            With SqlDataAdapter
                .Fill(dt)
            End With

            ' The value read is the SortOrder of the row with this key only, not a maximum over
            ' the table.
            Dim MaxNum As Long
            ' A NULL SortOrder counts as 0, so the row gets 1. If the key matches no row, Rows(0)
            ' throws and the general handler logs the error.
            If Not IsDBNull(dt.Rows(0)(0)) Then
                MaxNum = CLng(dt.Rows(0)(0))
            Else
                MaxNum = 0
            End If

            SQLtext = ""
            ' The first command and adapter are released here so the variables can be reused for
            ' the UPDATE, and Finally only disposes what is still set.
            SqlDataAdapter.Dispose()
            SqlDataAdapter = Nothing
            SqlInsCmd.Dispose()
            SqlInsCmd = Nothing


            Select Case Master

                Case マスタテーブル.M_Post
                    ' Example: a stored SortOrder of 4 is written back as 5, because MaxNum + 1 is
                    ' put straight into the SQL text.
                    SQLtext = "Update M_Post Set SortOrder = " & (MaxNum + 1).ToString & " WHERE PostCode = @KeyCode"

                Case マスタテーブル.M_Category
                    SQLtext = "Update M_Category Set SortOrder = " & (MaxNum + 1).ToString & " WHERE CategoryCode = @KeyCode"

                Case マスタテーブル.M_Maker
                    SQLtext = "Update M_Maker Set SortOrder = " & (MaxNum + 1).ToString & " WHERE MakerCode = @KeyCode"

            End Select

            SqlInsCmd = New SqlCommand
            With SqlInsCmd
                .CommandType = CommandType.Text
                .CommandText = SQLtext
                .Connection = GdbCONN
                .Parameters.AddWithValue("@KeyCode", KeyCode.ToString)
                .ExecuteNonQuery()
            End With


        Catch SqlEx As SqlException
            ' Errors are logged with the key and are not rethrown, so callers never see a failure.
            If KeyCode IsNot Nothing Then
                AppendLogFile("*SqlException*" + MethodBase.GetCurrentMethod.Name & "(KeyCode = " + KeyCode.ToString + ")", Err.Number, Err.Description, SqlEx.StackTrace, True)
            Else
                AppendLogFile("*SqlException*" + MethodBase.GetCurrentMethod.Name & "(KeyCode = Nothing)", Err.Number, Err.Description, SqlEx.StackTrace, True)
            End If

        Catch ex As Exception
            If KeyCode IsNot Nothing Then
                AppendLogFile(MethodBase.GetCurrentMethod.Name & "(KeyCode = " + KeyCode.ToString + ")", Err.Number, Err.Description, ex.StackTrace, True)
            Else
                AppendLogFile(MethodBase.GetCurrentMethod.Name & "(KeyCode = Nothing)", Err.Number, Err.Description, ex.StackTrace, True)
            End If

        Finally

            If Not IsNothing(dt) Then
                dt.Dispose()
                dt = Nothing
            End If

            If Not IsNothing(SqlDataAdapter) Then
                SqlDataAdapter.Dispose()
                SqlDataAdapter = Nothing
            End If

            If Not IsNothing(SqlInsCmd) Then
                SqlInsCmd.Dispose()
                SqlInsCmd = Nothing
            End If

        End Try
    End Sub

    Public Sub Load(ByVal source As DataSource, ByVal cbo As Object)
        Dim SQLtext As String = ""
        Dim CmbType As CommandType
        Dim CmbWidth As String = ""

        ' Only the equipment ledger source sets a query; any other source leaves SQLtext empty and
        ' CmbType at its default.
        Select Case source

            Case DataSource.機器台帳

                SQLtext = "SELECT 管理コード, 機器名称, 型式名, 製造番号, ステータス FROM QM_Equips " &
                            "ORDER BY 管理コード"
                CmbWidth = "10;20"
                CmbType = CommandType.Text

            Case Else

        End Select

        Dim dt As DataTable = GetMaster_ComboBox_Datasource(SQLtext, CmbType)
        If Not IsNothing(dt) Then

            ' Auto-complete entries come from column 0 (管理コード), matching ValueMember and
            ' DisplayMember below.
            Dim AutoComp As New AutoCompleteStringCollection()

            For IDAuto As Integer = 0 To dt.Rows.Count - 1
                AutoComp.Add(CStr(dt.Rows(IDAuto).Item(0)))
            Next

            If (TypeOf cbo Is AldaDex.Win.Controls.MultiColumnComboBox) Then

                With DirectCast(cbo, AldaDex.Win.Controls.MultiColumnComboBox)

                    ' BeginUpdate and EndUpdate group all the property changes, so the control
                    ' redraws once.
                    .BeginUpdate()

                    .AutoCompleteMode = AutoCompleteMode.SuggestAppend
                    .AutoCompleteSource = AutoCompleteSource.CustomSource
                    .AutoCompleteCustomSource = AutoComp
                    .DropDownStyle = ComboBoxStyle.DropDown
                    .FieldsWidth = CmbWidth
                    .SetDataSource(dt.DefaultView)
                    .ValueMember = dt.Columns(0).ColumnName
                    .DisplayMember = dt.Columns(0).ColumnName
                    ' Clearing Text and setting SelectedIndex to -1 after binding leaves the box
                    ' with nothing selected.
                    .Text = ""
                    .SelectedIndex = -1

                    .EndUpdate()

                End With

            Else

                ' A plain ComboBox keeps whatever item the binding selects first.
                With DirectCast(cbo, ComboBox)

                    .AutoCompleteMode = AutoCompleteMode.SuggestAppend
                    .AutoCompleteSource = AutoCompleteSource.CustomSource
                    .AutoCompleteCustomSource = AutoComp
                    .DropDownStyle = ComboBoxStyle.DropDown
                    .DataSource = dt.DefaultView
                    .ValueMember = dt.Columns(0).ColumnName
                    .DisplayMember = dt.Columns(0).ColumnName

                End With

            End If

        Else
            ' When no table comes back, the binding is removed, so the box shows no stale rows.
            DirectCast(cbo, ComboBox).DataSource = Nothing
        End If

    End Sub

End Module
