' Provides WinForms helpers. InitializeForm walks a form's control tree through the recursive
' GetFlexGrid and turns on column filtering for each C1FlexGrid it finds. The version helpers turn
' Version values into short dotted strings and combine the product version with the assembly
' version.
Imports System.Windows.Forms

Namespace Classes
Public Class UiUtil

  Public Shared Sub InitializeForm(ByVal f As Form)
    Dim lst = GetFlexGrid(f)
    For Each ctrl As C1.Win.C1FlexGrid.C1FlexGrid In lst
      ctrl.AllowFiltering = True
    Next
  End Sub

  Private Shared Function GetFlexGrid(ByVal container As Control) As List(Of C1.Win.C1FlexGrid.C1FlexGrid)
    Dim lst As New List(Of C1.Win.C1FlexGrid.C1FlexGrid)

    ' The search is depth-first. A grid is collected without looking inside it, while any other
    ' control with children is searched recursively. Each visited control's name and type is
    ' written to the console.
    For Each ctrl As Control In container.Controls
      Console.WriteLine("# GetFlexGrid() ControlName: {0} [{1}]", ctrl.Name, ctrl.GetType().Name)
      If TypeOf ctrl Is C1.Win.C1FlexGrid.C1FlexGrid Then
        lst.Add(ctrl)
      ElseIf ctrl.HasChildren Then
        For Each ctrl2 As C1.Win.C1FlexGrid.C1FlexGrid In GetFlexGrid(ctrl)
          lst.Add(ctrl2)
        Next
      End If
    Next

    Return lst
  End Function

  Public Shared Function GetVersionString() As String
    ' New Version parses the ProductVersion text, so that text must be a dotted numeric string or
    ' the constructor throws.
    Dim str1 = GetVersionString(New Version(Application.ProductVersion))
    Dim str2 = GetVersionString(My.Application.Info.Version)

    Return String.Format("{0} (build: {1})", str1, str2)
  End Function

  Public Shared Function GetVersionString(ByVal v As Version) As String
    If v.Revision > 0 Then
      Return String.Format("{0}.{1}.{2}.{3}", v.Major, v.Minor, v.Build, v.Revision)
    ElseIf v.Build > 0 Then
      Return String.Format("{0}.{1}.{2}", v.Major, v.Minor, v.Build)
    Else
      Return String.Format("{0}.{1}", v.Major, v.Minor)
    End If
  End Function

End Class
End Namespace
