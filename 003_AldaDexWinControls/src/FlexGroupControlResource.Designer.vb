'------------------------------------------------------------------------------
' Strongly typed access to FlexGroupControlResource.resx (the images FlexGroupGrid draws and shows
' in its menu).
'------------------------------------------------------------------------------
Option Strict On
Option Explicit On

Namespace My.Resources

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Friend Class FlexGroupControlResource

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("AldaDex.Win.Controls.FlexGroupControlResource", GetType(FlexGroupControlResource).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Private Shared Function Image(name As String) As System.Drawing.Bitmap
            Return CType(ResourceManager.GetObject(name), System.Drawing.Bitmap)
        End Function

        Friend Shared ReadOnly Property InsertPoint() As System.Drawing.Bitmap
            Get
                Return Image("InsertPoint")
            End Get
        End Property
        Friend Shared ReadOnly Property SortUp() As System.Drawing.Bitmap
            Get
                Return Image("SortUp")
            End Get
        End Property
        Friend Shared ReadOnly Property SortDn() As System.Drawing.Bitmap
            Get
                Return Image("SortDn")
            End Get
        End Property
        Friend Shared ReadOnly Property Copy() As System.Drawing.Bitmap
            Get
                Return Image("Copy")
            End Get
        End Property
        Friend Shared ReadOnly Property ExportData() As System.Drawing.Bitmap
            Get
                Return Image("ExportData")
            End Get
        End Property
        Friend Shared ReadOnly Property Expand() As System.Drawing.Bitmap
            Get
                Return Image("Expand")
            End Get
        End Property
        Friend Shared ReadOnly Property Collaps() As System.Drawing.Bitmap
            Get
                Return Image("Collaps")
            End Get
        End Property
        Friend Shared ReadOnly Property StopGrouping() As System.Drawing.Bitmap
            Get
                Return Image("StopGrouping")
            End Get
        End Property
        Friend Shared ReadOnly Property GenerateTable_317() As System.Drawing.Bitmap
            Get
                Return Image("GenerateTable_317")
            End Get
        End Property
    End Class
End Namespace
