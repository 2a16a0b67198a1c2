' Stand-in for MEisterDataImport.exe, the outside Excel import program that 004's
' Tools.EquipListImportExcelFile starts with the settings file path as its only argument and waits
' for. Excel workbooks can't be read here, so this plain stand-in only takes the argument, says
' that no import is done, and ends, which is what the caller waits for.
Module Program
    Function Main(args As String()) As Integer
        If args.Length < 1 OrElse Not IO.File.Exists(args(0)) Then
            Console.Error.WriteLine("MEisterDataImport: settings file not found: " & If(args.Length > 0, args(0), "(none)"))
            Return 1
        End If
        Console.WriteLine("MEisterDataImport (stand-in): settings " & args(0) & "; no Excel import is done here.")
        Return 0
    End Function
End Module
