Imports System.Data.SqlClient
Imports System.IO
Imports MEister.UpdateCheckListsLE
Imports Xunit

''' <summary>001 MEisterUpdateCheckListsLE: renaming the check-list files and their rows through F_Start.</summary>
Public Class UpdateCheckListsTests

    ''' <summary>
    ''' Both the Sql helper and the form's text boxes point at this same local instance and
    ''' database, so rows inserted by a test are the rows the form reads and renames.
    ''' </summary>
    Private Const Medb As String = "Data Source=(local)\MEister;Initial Catalog=medb;User ID=sa;Password=YOUR_SA_PASSWORD"

    Private Shared Function Sql(text As String, ParamArray values() As Object) As Object
        Using cn As New SqlConnection(Medb), cmd As New SqlCommand(text, cn)
            For i = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Private Shared Function StartForm(checkListDir As String, password As String) As F_Start
        Dim frm As New F_Start
        ' Controls.Find searches nested containers, and indexing (0) throws if no control has that
        ' name, so these strings must match the form's control names exactly, including
        ' txtDB_UsreID as spelled.
        frm.Controls.Find("txtCheckListDir", True)(0).Text = checkListDir
        frm.Controls.Find("txtDB_Server", True)(0).Text = "(local)\MEister"
        frm.Controls.Find("txtDB_UsreID", True)(0).Text = "sa"
        frm.Controls.Find("txtDB_Password", True)(0).Text = password
        frm.Controls.Find("txtDB_Database", True)(0).Text = "medb"
        Return frm
    End Function

    <Fact>
    Public Sub Go_RenamesTheCheckListRowsAndFiles()
        Dim dir = Path.Combine(Path.GetTempPath(), "meister-checklists")
        ' Deleting and recreating the folder gives every run the same starting tree; the sub
        ' folder checks that renaming reaches nested files.
        If Directory.Exists(dir) Then Directory.Delete(dir, True)
        Directory.CreateDirectory(Path.Combine(dir, "sub"))
        File.WriteAllText(Path.Combine(dir, "[日常点検 A].xlsx"), "")
        File.WriteAllText(Path.Combine(dir, "sub", "[定期点検 B].xls"), "")
        ' This name has only a closing bracket, and the test expects it to stay unchanged.
        File.WriteAllText(Path.Combine(dir, "memo].txt"), "")
        ' The next free ID is MAX+1, or 1 on an empty table. For example, a maximum of 7 gives
        ' rows 8 and 9.
        Dim id = CInt(Sql("SELECT COALESCE(MAX(FileID), 0) FROM M_AttachedFileList")) + 1
        Sql("INSERT INTO M_AttachedFileList (FileID, FileName, FileFullName) VALUES (@p0, @p1, @p2)", id, "[日常点検 A].xlsx", "CheckLists\[日常点検 A].xlsx")
        ' This row lives under AttachedFiles rather than CheckLists, so it is expected to keep its
        ' brackets.
        Sql("INSERT INTO M_AttachedFileList (FileID, FileName, FileFullName) VALUES (@p0, @p1, @p2)", id + 1, "[日常点検 C].xlsx", "AttachedFiles\[日常点検 C].xlsx")

        Using frm = StartForm(dir, "YOUR_SA_PASSWORD"), answers As New DialogAnswers(DialogResult.OK)
            CallPrivate(frm, "btnGo_Click", frm, EventArgs.Empty)
            Assert.Equal({"この内容で更新します。よろしいですか？", "処理が完了しました。"}, answers.Messages)
        End Using

        ' Traced rename: "[日常点検 A].xlsx" loses its leading bracket, and the space and closing
        ' bracket each become "_". The folder prefix is kept.
        Assert.Equal("CheckLists\日常点検_A_.xlsx", Sql("SELECT FileFullName FROM M_AttachedFileList WHERE FileID = @p0", id))
        Assert.Equal("日常点検_A_.xlsx", Sql("SELECT FileName FROM M_AttachedFileList WHERE FileID = @p0", id))
        Assert.Equal("AttachedFiles\[日常点検 C].xlsx", Sql("SELECT FileFullName FROM M_AttachedFileList WHERE FileID = @p0", id + 1))
        Assert.True(File.Exists(Path.Combine(dir, "日常点検_A_.xlsx")))
        Assert.True(File.Exists(Path.Combine(dir, "sub", "定期点検_B_.xls")))
        Assert.True(File.Exists(Path.Combine(dir, "memo].txt")))
        ' Only the two inserted rows are removed, and this runs only when every assertion above
        ' passes.
        Sql("DELETE FROM M_AttachedFileList WHERE FileID IN (@p0, @p1)", id, id + 1)
    End Sub

    <Fact>
    Public Sub Go_KeepsAFileWhoseNewNameIsTaken()
        Dim dir = Path.Combine(Path.GetTempPath(), "meister-checklists-taken")
        If Directory.Exists(dir) Then Directory.Delete(dir, True)
        Directory.CreateDirectory(dir)
        File.WriteAllText(Path.Combine(dir, "[日常点検 A].xlsx"), "old")
        ' The rename target already exists, so both files must keep their contents while the run
        ' still reports completion.
        File.WriteAllText(Path.Combine(dir, "日常点検_A_.xlsx"), "new")

        Using frm = StartForm(dir, "YOUR_SA_PASSWORD"), answers As New DialogAnswers(DialogResult.OK)
            CallPrivate(frm, "btnGo_Click", frm, EventArgs.Empty)
            Assert.Equal({"この内容で更新します。よろしいですか？", "処理が完了しました。"}, answers.Messages)
        End Using

        Assert.Equal("old", File.ReadAllText(Path.Combine(dir, "[日常点検 A].xlsx")))
        Assert.Equal("new", File.ReadAllText(Path.Combine(dir, "日常点検_A_.xlsx")))
    End Sub

    <Fact>
    Public Sub Confirm_ReportsAFailedLogin()
        Using frm = StartForm("", "wrong"), answers As New DialogAnswers()
            CallPrivate(frm, "btnDB_Confirm_Click", frm, EventArgs.Empty)
            ' A wrong password must produce exactly one message carrying this prefix.
            Assert.StartsWith("Database connection failed: ", answers.Messages.Single())
        End Using
    End Sub

    <Fact>
    Public Sub Go_RefusesAnEmptyFolder()
        Using frm = StartForm("  ", "YOUR_SA_PASSWORD"), answers As New DialogAnswers()
            CallPrivate(frm, "btnGo_Click", frm, EventArgs.Empty)
            ' A whitespace-only folder counts as empty and is refused before the confirmation
            ' prompt, so this is the only message.
            Assert.Equal({"Please specify the Check List directory."}, answers.Messages)
        End Using
    End Sub

End Class
