' Builds the catalog entry form by running designer setup, then UiUtil.InitializeForm, then
' ComboBoxes_Load, and releases designer components on disposal.
Partial Public Class frmCatalogEntry
    Inherits System.Windows.Forms.Form

    Private BlinkControlsIndex As Integer = -1
    Private _IsComboBoxes_Loaded As Boolean = False
    Private _IsExist_ListItem As Boolean = False
    Private _IntervalIndex As Integer = 0

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' Runs after InitializeComponent so the designer-created controls already exist when the
        ' form is passed on.
        Call MEisterLite.Classes.UiUtil.InitializeForm(Me)

        Call ComboBoxes_Load()

    End Sub
#End Region

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal, not from a finalizer.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
