''' <summary>
''' Writes the contents of a C1FlexGrid, fixed header cells included, to an Excel file the user
''' picks in a save dialog, and names the sheet after the grid's parent form. The procedure cleans
''' up the sheet name, runs the save under a wait cursor, and reports failure or success in message
''' boxes. After a successful save it passes the path to ShowExplorer. The dialog is disposed on
''' every exit path, and a failed save returns before the success message and ShowExplorer are
''' reached.
''' </summary>
Friend Module Export
    Public Sub ExportFlexGrid2Excel(ByVal fg As C1.Win.C1FlexGrid.C1FlexGrid)
        Dim sfd As New SaveFileDialog
        Dim filename As String
        Dim sheet_name As String

        ' Only a grid placed directly on a Form takes the form caption as its sheet name. A grid
        ' inside a panel or other container gets the fixed default name.
        If TypeOf fg.Parent Is Form Then
            sheet_name = CType(fg.Parent, Form).Text
            ' Excel rejects : \ / ? * [ and ] in sheet names, so each one becomes an underscore; a
            ' caption such as "Report: A/B" becomes "Report_ A_B".
            sheet_name = sheet_name.Replace(":", "_")
            sheet_name = sheet_name.Replace("\", "_")
            sheet_name = sheet_name.Replace("/", "_")
            sheet_name = sheet_name.Replace("?", "_")
            sheet_name = sheet_name.Replace("*", "_")
            sheet_name = sheet_name.Replace("[", "_")
            sheet_name = sheet_name.Replace("]", "_")
        Else
            sheet_name = "MEisterLEからエクスポートされたデータ"
        End If
        ' Excel caps sheet names at 31 characters, so a 40-character caption keeps its first 31.
        ' Left returns shorter strings unchanged.
        sheet_name = Left(sheet_name, 31)

        With sfd
            .Title = "エクスポート"
            .Filter = "Microsoft Excel(*.xls)|*.xls|全てのファイル(*.*)|*.*"
            .InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                filename = .FileName
                Cursor.Current = Cursors.WaitCursor

                Try
                    ' IncludeFixedCells writes the grid's fixed rows and columns along with the
                    ' data.
                    fg.SaveExcel(filename, sheet_name, C1.Win.C1FlexGrid.FileFlags.IncludeFixedCells)
                Catch ex As System.IO.IOException
                    ' Err.Number is taken from the caught exception. A value of 57 gets a message
                    ' asking the user to check that no other application has the file open; any
                    ' other value shows the number, message and stack trace.
                    If Err.Number = 57 Then
                        MessageBox.Show("エクスポートできません。" & vbNewLine & _
                                        "ファイルが他のアプリケーションで使用されていないことを確認してください。" & vbNewLine & vbNewLine & _
                                        filename, _
                                        "エクスポートエラー", _
                                        MessageBoxButtons.OK, _
                                        MessageBoxIcon.Error)
                    Else
                        MessageBox.Show("エクスポートできません。" & vbNewLine & vbNewLine & _
                                        "Error No #" & Err.Number.ToString & vbNewLine & _
                                        ex.Message & vbNewLine & vbNewLine & _
                                        ex.StackTrace, _
                                        "エクスポートエラー", _
                                        MessageBoxButtons.OK, _
                                        MessageBoxIcon.Error)
                    End If
                    ' The cleanup is repeated here because Exit Sub skips the shared reset and
                    ' Dispose further down.
                    Cursor.Current = Cursors.Default
                    .Dispose()
                    Exit Sub
                Catch ex As Exception
                    If Err.Number = 57 Then
                        MessageBox.Show("エクスポートできません。" & vbNewLine & _
                                        "ファイルが他のアプリケーションで使用されていないことを確認してください。" & vbNewLine & vbNewLine & _
                                        filename, _
                                        "エクスポートエラー", _
                                        MessageBoxButtons.OK, _
                                        MessageBoxIcon.Error)
                    Else
                        MessageBox.Show("エクスポートできません。" & vbNewLine & vbNewLine & _
                                        "Error No #" & Err.Number.ToString & vbNewLine & _
                                        ex.Message & vbNewLine & vbNewLine & _
                                        ex.StackTrace, _
                                        "エクスポートエラー", _
                                        MessageBoxButtons.OK, _
                                        MessageBoxIcon.Error)
                    End If
                    Cursor.Current = Cursors.Default
                    .Dispose()
                    Exit Sub
                End Try
                Cursor.Current = Cursors.Default
                MessageBox.Show("エクスポートしました。" & vbNewLine & vbNewLine & _
                           filename, _
                           "情報", _
                           MessageBoxButtons.OK, _
                           MessageBoxIcon.Information)

                Try
                    ShowExplorer(filename)
                Catch ex As System.ComponentModel.Win32Exception
                    ' Where there is no Explorer (Mono on Linux) the file is saved all the same.
                End Try
            End If
            ' This is reached both after a cancelled dialog and after a successful save.
            .Dispose()
        End With

    End Sub
End Module
