' 006 as a library: opens the installer's screen as 004's start does and says how it ended.
Module Program
    Sub Main()
        Select Case DBInstall.Main.StartUpForm_ShowDialog()
            Case DialogResult.OK : Console.WriteLine("medb installed; registry and settings file written")
            Case DialogResult.Retry : Console.WriteLine("installed; a restart is needed")
            Case Else : Console.WriteLine("cancelled")
        End Select
    End Sub
End Module
