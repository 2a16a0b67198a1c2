Namespace Dialogs

    ''' <summary>
    ''' Lets the user pick a folder; hands on to the Windows Forms folder browser.
    ''' </summary>
    Public Class FolderBrowserDialog
        Inherits System.ComponentModel.Component

        ''' <summary>The folder preselected when the dialog opens, and the one chosen after OK.</summary>
        Public Property SelectedPath As String = ""

        Public Function ShowDialog() As DialogResult
            Using fb As New System.Windows.Forms.FolderBrowserDialog()
                fb.SelectedPath = SelectedPath
                Dim result As DialogResult = fb.ShowDialog()
                If result = DialogResult.OK Then SelectedPath = fb.SelectedPath
                Return result
            End Using
        End Function

    End Class

End Namespace
