' Keeps a list of Windows Forms forms on top of CollectionBase.
Option Explicit On 
Option Strict On

Imports System.Collections
Imports System.Windows.Forms

Public Class FormsCollection
    Inherits CollectionBase

    ''' <summary>
    ''' Returns the same form it was given.
    ''' </summary>
    Public Function Add(ByVal FormObject As Form) As form
        Me.List.Add(FormObject)
        Return FormObject
    End Function

    Public Sub Remove(ByVal FormObject As Form)

        Me.List.Remove(FormObject)
    End Sub
End Class
