'------------------------------------------------------------------------------
' Strongly typed access to My\Resources.resx (the images frmMenu shows).
'------------------------------------------------------------------------------
Namespace My.Resources

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("BackupUtil.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property BackupUtil48x48() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BackupUtil48x48"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property whiteborder() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("whiteborder"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
