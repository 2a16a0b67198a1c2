' Empty C1FlexGrid subclass that reuses its toolbox bitmap and declares a license provider.
Imports C1.Win.C1FlexGrid
Imports System.Drawing
Imports System.Windows.Forms
Imports System.ComponentModel
<Drawing.ToolboxBitmap(GetType(C1.Win.C1FlexGrid.C1FlexGrid))>
<LicenseProvider(GetType(LicenseProvider))>
Public Class FlexGrid
    Inherits C1FlexGrid
End Class
