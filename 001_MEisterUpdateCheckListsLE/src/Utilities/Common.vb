' Holds the file-name rewrite shared by the file renamer and the SQL update, plus checks for
' running programs. OptimizeText and GenerateReplaceText use the same three constant pairs in the
' same order, so renamed files and table rows end up with matching names.
Imports System.IO

Namespace Utilities
Friend Class Common

    Public Sub New()

    End Sub

    Const OLDSTRING1 As String = "[日常点検 "
    Const OLDSTRING2 As String = "[定期点検 "
    Const OLDSTRING3 As String = "]" 'あえてなんでもいいことにしている

    Const ALTSTRING1 As String = "日常点検_"
    Const ALTSTRING2 As String = "定期点検_"
    Const ALTSTRING3 As String = "_"

    ''' <summary>
    ''' Example: "[日常点検 A].xlsx" becomes "日常点検_A].xlsx" after the first Replace and "日常点検_A_.xlsx"
    ''' after the third; text with no prefix or bracket comes back unchanged.
    ''' </summary>
    Friend Shared Function OptimizeText(value As String) As String

        Dim ret As String = value
        ret = value.Replace(OLDSTRING1, ALTSTRING1).Replace(OLDSTRING2, ALTSTRING2).Replace(OLDSTRING3, ALTSTRING3)
        Return ret

    End Function

    ''' <summary>
    ''' Returns a SET assignment for one column; the innermost REPLACE runs first, so the SQL
    ''' applies the pairs in the same order as OptimizeText.
    ''' </summary>
    Friend Shared Function GenerateReplaceText(fieldName As String) As String

        Dim ret As String = String.Format("{0} = REPLACE(REPLACE(REPLACE({0}, '{1}', '{2}'), '{3}', '{4}'), '{5}', '{6}')",
                        fieldName, OLDSTRING1, ALTSTRING1,
                        OLDSTRING2, ALTSTRING2,
                        OLDSTRING3, ALTSTRING3)
        Return ret

    End Function

    Friend Shared Function IsRunningExcelApp() As Boolean
        Dim excelApp As Object = Nothing

        Try
            ' Succeeds only when an Excel instance is registered in the running-object table; its
            ' absence raises COMException, while other exception types propagate to the caller.
            excelApp = Runtime.InteropServices.Marshal.GetActiveObject("Excel.Application")
            Console.WriteLine("Excelは現在起動しています。")
            Return True
        ' Mono has no running-object table (NotImplementedException): no Excel runs there either.
        Catch ex As Exception When TypeOf ex Is Runtime.InteropServices.COMException OrElse TypeOf ex Is NotImplementedException
            Console.WriteLine("Excelは現在起動していません。")
            Return False
        Finally
            If excelApp IsNot Nothing Then
                Runtime.InteropServices.Marshal.ReleaseComObject(excelApp)
            End If
        End Try

    End Function

    Public Shared Function IsRunningApp(exeName As String) As Boolean
        ' Process names carry no extension, so "EXCEL.EXE" is reduced to "EXCEL" before lookup.
        Dim processName As String = Path.GetFileNameWithoutExtension(exeName)
        Dim processes() As Process = Process.GetProcessesByName(processName)

        If (processes.Length > 0) Then
            Console.WriteLine($"{processName}.exe は現在起動しています。")
            Return True
        Else
            Console.WriteLine($"{processName}.exe は現在起動していません。")
            Return False
        End If
    End Function

End Class
End Namespace
