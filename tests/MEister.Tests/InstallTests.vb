Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports AldaDex.Common.Base
Imports GlobalDefinitions
Imports Xunit

''' <summary>
''' Answers the modal windows the code under test opens, in order: a DialogResult for a message
''' box (whose text is kept in Messages), a path for a file or folder dialog, an Action for a form
''' of the program. A message box with no answer left gets its first button.
''' </summary>
Friend Class DialogAnswers
    Implements IDisposable

    ''' <summary>
    ''' Text of each message box answered, in the order they appeared.
    ''' </summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>
    ''' One answer is taken per modal form found, in the order given to the constructor.
    ''' </summary>
    Private ReadOnly _answers As New Queue(Of Object)
    ''' <summary>
    ''' Each form is answered once; Tick fires every 100 ms and would otherwise answer a form again
    ''' while it is still closing.
    ''' </summary>
    Private ReadOnly _handled As New HashSet(Of Form)
    ''' <summary>
    ''' A Windows Forms timer, so Tick runs on the UI thread within the modal dialog's message loop,
    ''' which is how it reaches dialogs that block the calling test.
    ''' </summary>
    Private WithEvents _timer As New Timer With {.Interval = 100}

    Public Sub New(ParamArray answers() As Object)
        For Each a In answers
            _answers.Enqueue(a)
        Next
        _timer.Start()
    End Sub

    ''' <summary>
    ''' Reads a non-public instance field by name, walking up base types because GetField doesn't
    ''' return private fields declared in a base class; gives Nothing if no type has it.
    ''' </summary>
    Private Shared Function Field(o As Object, name As String) As Object
        Dim t = o.GetType()
        Do Until t Is Nothing OrElse t.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic) IsNot Nothing
            t = t.BaseType
        Loop
        Return t?.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(o)
    End Function

    Private Sub Tick(sender As Object, e As EventArgs) Handles _timer.Tick
        ' The most recently opened modal, visible form not yet answered.
        Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Modal AndAlso x.Visible AndAlso Not _handled.Contains(x))
        If f Is Nothing Then Exit Sub
        _handled.Add(f)
        ' Nothing once the queue is empty, which for a message box means its first button.
        Dim answer As Object = If(_answers.Count > 0, _answers.Dequeue(), Nothing)
        ' For a form of type DialogForm, its owner field holds the file or folder dialog it shows.
        Dim owner = If(f.GetType().Name = "DialogForm", Field(f, "owner"), Nothing)
        If f.GetType().Name = "MessageBoxForm" Then
            Messages.Add(CStr(Field(f, "msgbox_text")))
            ' Setting DialogResult on a modal form closes it with that result.
            If answer Is Nothing Then CType(Field(f, "buttons"), Button())(0).PerformClick() Else f.DialogResult = CType(answer, DialogResult)
        ElseIf TypeOf owner Is FileDialog Then
            ' The path is typed into the file-name box and the open/save button pressed, as a user
            ' would.
            CType(Field(owner, "fileNameComboBox"), ComboBox).Text = CStr(answer)
            CType(Field(owner, "openSaveButton"), Button).PerformClick()
        ElseIf TypeOf owner Is FolderBrowserDialog Then
            CType(owner, FolderBrowserDialog).SelectedPath = CStr(answer)
            f.DialogResult = DialogResult.OK
        ElseIf TypeOf answer Is [Delegate] Then
            f.BeginInvoke(answer, f)   ' outside this Tick, so that the timer answers what the form opens next
        End If
    End Sub

    ''' <summary>Types text into the form's first text box and clicks its OK button.</summary>
    Public Shared Function Enter(text As String) As Action(Of Form)
        Return Sub(f)
                   ' Only the top-level controls and their direct children are searched, not
                   ' deeper ones.
                   Dim all = f.Controls.Cast(Of Control).SelectMany(Function(c) c.Controls.Cast(Of Control).Concat({c})).ToList()
                   all.OfType(Of TextBox).First().Text = text
                   ' The OK button is found by its text or by its DialogResult.
                   all.OfType(Of Button).First(Function(b) b.Text = "OK" OrElse b.DialogResult = DialogResult.OK).PerformClick()
               End Sub
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Dispose()
    End Sub
End Class

''' <summary>Calls a member of a form that the form keeps to itself (the tests go through its own code).</summary>
Friend Module Privates
    Public Function CallPrivate(o As Object, name As String, ParamArray args() As Object) As Object
        ' Looks only at the object's own type: a private method of a base class isn't found.
        Return o.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(o, args)
    End Function

    Public Function GetPrivate(o As Object, name As String) As Object
        Return o.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(o)
    End Function

    Public Sub SetPrivate(o As Object, name As String, value As Object)
        o.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(o, value)
    End Sub
End Module

''' <summary>006 DBInstall: the installation through frmStart (SQL Server installer and database stand-ins).</summary>
Public Class InstallTests

    ''' <summary>
    ''' Install resources are looked for beside the test binaries.
    ''' </summary>
    Private Shared ReadOnly InstallDir As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Install")

    <Fact>
    Public Sub Install_RestoresMedb_SavesTheRegistry_AndTheLoginWorks()
        ' Answers in order: Yes to the first message box, then the name typed into the next form.
        Using frm As New DBInstall.frmStart, answers As New DialogAnswers(DialogResult.Yes, DialogAnswers.Enter("テスト病院"))
            Definitions.InstallResourcesDirectory = InstallDir
            ' The setup paths go straight into the private fields btnSubmit_Click reads.
            SetPrivate(frm, "_SetupFileFullName", GetFilePath(Definitions.InstallFileKindEnum.MSSqlServerSetupEXE))
            SetPrivate(frm, "_SetupFileFullName_SSMS", GetFilePath(Definitions.InstallFileKindEnum.SSMS_2017_Setup))
            CallPrivate(frm, "btnSubmit_Click", frm, EventArgs.Empty)

            Assert.Equal("MEister のデータベース セットアップが完了しました。", frm.Controls.Find("lblMessage3", True)(0).Text)
            ' Only the first message, the one answered Yes, may appear.
            Assert.Empty(answers.Messages.Skip(1))
        End Using
        Definitions.InstallResourcesDirectory = String.Empty

        Definitions.RegInfo_Load()
        Assert.Equal("(local)\MEister", Definitions.DBInfo.Server)
        Assert.Equal("medb", Definitions.DBInfo.DataBase)
        Using cn As New SqlConnection(String.Format("Data Source={0};Initial Catalog={1};User ID={2};Password={3}", Definitions.DBInfo.Server, Definitions.DBInfo.DataBase, Definitions.DBInfo.UID, Definitions.DBInfo.PWD))
            cn.Open()
            Assert.True(CInt(New SqlCommand("SELECT COUNT(*) FROM MM_GlobalSettings", cn).ExecuteScalar()) > 0)
        End Using
        Dim ex = Assert.Throws(Of SqlException)(
            Sub()
                ' 18456 is SQL Server's login-failed error number, so a wrong sa password must be
                ' refused.
                Using cn As New SqlConnection(String.Format("Data Source={0};Initial Catalog=medb;User ID=sa;Password=wrong-{1}", Definitions.DBInfo.Server, Definitions.DBInfo.PWD))
                    cn.Open()
                End Using
            End Sub)
        Assert.Equal(18456, ex.Number)
        ' The installation also creates the Templates folder under the check-list directory.
        Assert.True(Directory.Exists(Definitions.PATHInfo.CheckListDir & "Templates\"))
    End Sub

    <Fact>
    Public Sub Option_RefusesAWeakSaPassword()
        Using frm As New DBInstall.frmStart, answers As New DialogAnswers(
                Sub(opt As Form)
                    opt.Controls.Find("txtSQLSetupFile", True)(0).Text = Path.Combine(InstallDir, Definitions.INSTALLER_MSSQL)
                    opt.Controls.Find("txtSAPwd", True)(0).Text = "abcdef12"
                    ' OK with a weak password brings up the refusal message; Cancel then closes
                    ' the option form.
                    CType(opt.Controls.Find("btnOK", True)(0), Button).PerformClick()
                    CType(opt.Controls.Find("btnCancel", True)(0), Button).PerformClick()
                    opt.Dispose()   ' Mono's finalizer of an undisposed form fails
                End Sub)
            CallPrivate(frm, "btnOption_Click", frm, EventArgs.Empty)
            Assert.Equal({"強力なパスワードを設定する必要があります。"}, answers.Messages)
            ' _sapwd keeps its earlier value; the refused password isn't taken.
            Assert.Equal("YOUR_SA_PASSWORD", GetPrivate(frm, "_sapwd"))
        End Using
    End Sub

End Class
