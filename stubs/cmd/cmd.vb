' Stand-in for Windows' command processor (cmd.exe /c file.bat) with the robocopy and xcopy that the
' batch files of 005 BackupUtil call. Runs the lines such a file holds: rem, @echo off, cls, echo,
' set name=value, %name% expansion, ">> file" output, exit n, robocopy /MIR and xcopy /e.
' Windows paths (backslashes) are read as paths of this machine.
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

Module Cmd

    Private ReadOnly Vars As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

    Function Main(ByVal args() As String) As Integer
        If args.Length = 0 Then Return 1
        ' The batch file follows /c, quoted twice as cmd.exe wants (/c ""path""); Mono splits
        ' that at the path's spaces, so the words are joined again.
        Dim file As String = String.Join(" ", args.Skip(1))
        Dim rc As Integer = 0
        For Each raw In IO.File.ReadAllLines(ToPath(file), Encoding.GetEncoding("SHIFT-JIS"))
            Dim line As String = Regex.Replace(raw.Trim(), "%(\w+)%", Function(m) If(Vars.ContainsKey(m.Groups(1).Value), Vars(m.Groups(1).Value), m.Value))
            Dim out As TextWriter = Console.Out
            Dim redirect = Regex.Match(line, ">>\s*(""[^""]*""|\S+)\s*$")
            If redirect.Success Then
                out = New StreamWriter(ToPath(redirect.Groups(1).Value.Trim(""""c)), True)
                line = line.Substring(0, redirect.Index).Trim()
            End If
            Dim words = Regex.Matches(line, "(""[^""]*""|\S)+").Cast(Of Match).Select(Function(m) m.Value).ToList()
            If words.Count > 0 Then
                Select Case words(0).ToLowerInvariant()
                    Case "rem", "@echo", "cls"
                    Case "echo" : out.WriteLine(line.Substring(4).Trim())
                    Case "set" : Dim i = line.IndexOf("="c) : Vars(line.Substring(4, i - 4).Trim()) = line.Substring(i + 1)
                    Case "exit" : Return If(words.Count > 1, CInt(words(1)), rc)
                    Case "robocopy" : rc = Robocopy(words.Skip(1).ToList(), out)
                    Case "xcopy" : rc = Xcopy(words.Skip(1).ToList(), out)
                    Case Else : out.WriteLine("'" & words(0) & "' is not recognized as a command.") : rc = 9009
                End Select
            End If
            If out IsNot Console.Out Then out.Close()
        Next
        Return rc
    End Function

    Private Function ToPath(ByVal s As String) As String
        Return s.Trim(""""c).Replace("\"c, Path.DirectorySeparatorChar).TrimEnd(Path.DirectorySeparatorChar)
    End Function

    ''' <summary>robocopy source target /MIR [/log:file] …: makes target a copy of source, deleting what source lacks.</summary>
    Private Function Robocopy(ByVal words As List(Of String), ByVal out As TextWriter) As Integer
        Dim paths = words.Where(Function(w) Not w.StartsWith("/")).Select(AddressOf ToPath).ToList()
        Dim log = words.FirstOrDefault(Function(w) w.StartsWith("/log:", StringComparison.OrdinalIgnoreCase))
        Dim mirror = words.Any(Function(w) w.Equals("/MIR", StringComparison.OrdinalIgnoreCase))
        If paths.Count < 2 OrElse Not Directory.Exists(paths(0)) Then Return 16
        Dim copied = CopyTree(paths(0), paths(1), mirror)
        Dim summary = String.Format("Source : {0}{3}Dest : {1}{3}Files copied : {2}", paths(0), paths(1), copied, Environment.NewLine)
        If log IsNot Nothing Then IO.File.WriteAllText(ToPath(log.Substring(5)), summary & Environment.NewLine)
        out.WriteLine(summary)
        Return If(copied > 0, 1, 0)
    End Function

    ''' <summary>xcopy source target /e …: copies source's files and folders into target, overwriting.</summary>
    Private Function Xcopy(ByVal words As List(Of String), ByVal out As TextWriter) As Integer
        Dim paths = words.Where(Function(w) Not w.StartsWith("/")).Select(AddressOf ToPath).ToList()
        If paths.Count < 2 OrElse Not Directory.Exists(paths(0)) Then Return 4
        out.WriteLine("{0} File(s) copied", CopyTree(paths(0), paths(1), False))
        Return 0
    End Function

    Private Function CopyTree(ByVal source As String, ByVal target As String, ByVal mirror As Boolean) As Integer
        Dim n As Integer = 0
        Directory.CreateDirectory(target)
        For Each f In Directory.GetFiles(source)
            Dim t = Path.Combine(target, Path.GetFileName(f))
            If IO.File.Exists(t) Then IO.File.SetAttributes(t, FileAttributes.Normal)
            IO.File.Copy(f, t, True) : n += 1
        Next
        For Each d In Directory.GetDirectories(source)
            n += CopyTree(d, Path.Combine(target, Path.GetFileName(d)), mirror)
        Next
        If mirror Then
            For Each f In Directory.GetFiles(target).Where(Function(x) Not IO.File.Exists(Path.Combine(source, Path.GetFileName(x))))
                IO.File.Delete(f)
            Next
            For Each d In Directory.GetDirectories(target).Where(Function(x) Not Directory.Exists(Path.Combine(source, Path.GetFileName(x))))
                Directory.Delete(d, True)
            Next
        End If
        Return n
    End Function

End Module
