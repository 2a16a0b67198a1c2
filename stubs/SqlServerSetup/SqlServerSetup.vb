' Stand-in for the SQL Server 2014 Express and Management Studio setup programs that 006 (frmStart)
' starts with their unattended switches; the build copies it into Install\ under the INSTALLER_*
' names. /FEATURES="SQLENGINE" sets up the SQL Server stand-in (stubs/SqlServer): the sa line of its
' logins file ($SQLSTANDIN_LOGINS, else ~/.sqlstandin/logins) gets the /SAPWD password, and the
' setup's Summary.txt is written where 006 looks for it. /FEATURES="SSMS" has nothing to install.
Imports System.IO

Module SqlServerSetup

    Function Main(ByVal args() As String) As Integer
        Dim sw As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For Each a In args
            Dim i = a.IndexOf("="c)
            If a.StartsWith("/") Then sw(If(i < 0, a.Substring(1), a.Substring(1, i - 1))) = If(i < 0, "", a.Substring(i + 1).Trim(""""c))
        Next
        If Not sw.ContainsKey("ACTION") OrElse sw("ACTION") <> "Install" Then Return 1
        If Not sw.ContainsKey("FEATURES") OrElse Not sw("FEATURES").ToUpper.Contains("SQLENGINE") Then Return 0

        Dim pwd As String = Nothing
        If Not sw.TryGetValue("SAPWD", pwd) OrElse pwd = "" Then Return 1
        Dim logins = Environment.GetEnvironmentVariable("SQLSTANDIN_LOGINS")
        If String.IsNullOrEmpty(logins) Then logins = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), ".sqlstandin", "logins")
        Directory.CreateDirectory(Path.GetDirectoryName(logins))
        Dim lines As New List(Of String)
        If File.Exists(logins) Then lines.AddRange(File.ReadAllLines(logins).Where(Function(l) Not l.StartsWith("sa" & vbTab)))
        lines.Insert(0, "sa" & vbTab & pwd)
        File.WriteAllLines(logins, lines)

        ' The same path 006 reads (under "/" where Program Files is empty).
        Dim log = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & Path.DirectorySeparatorChar, "Microsoft SQL Server\120\Setup Bootstrap\LOG", "Summary.txt")
        Directory.CreateDirectory(Path.GetDirectoryName(log))
        File.WriteAllLines(log, {"Overall summary:", "  Final result: インストールが正常に完了しました。", "  Exit code (Decimal): 0", "  Instance name: " & If(sw.ContainsKey("INSTANCENAME"), sw("INSTANCENAME"), "")})
        Return 0
    End Function

End Module
