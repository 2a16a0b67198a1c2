''' <summary>
''' Hosts a DateTimePicker on a ToolStrip and re-raises its ValueChanged with this item as the
''' sender.
''' </summary>
Public Class ToolStripDateTimePicker
    Inherits ToolStripControlHost

    Public Sub New()

        ' Call the ToolStripControlHost constructor, specifying the type of 
        ' control to host. 
        MyBase.New(New DateTimePicker())
    End Sub

    Public ReadOnly Property DateTimePicker() As DateTimePicker
        Get
            ' Returns the picker passed to the base constructor.
            Return Control
        End Get
    End Property


    ''' <summary>
    ''' Passes straight through to the picker; a value outside its MinDate to MaxDate range throws.
    ''' </summary>
    Public Property Value() As System.DateTime
        Get
            Return DateTimePicker.Value
        End Get
        Set(ByVal value As DateTime)
            DateTimePicker.Value = value
        End Set
    End Property
    Public Property Format() As DateTimePickerFormat
        Get
            Return DateTimePicker.Format
        End Get
        Set(ByVal value As System.Windows.Forms.DateTimePickerFormat)
            DateTimePicker.Format = value

        End Set
    End Property

    ''' <summary>
    ''' Takes effect only while Format is set to Custom.
    ''' </summary>
    Public Property CustomFormat() As String
        Get
            Return DateTimePicker.CustomFormat
        End Get
        Set(ByVal value As String)
            DateTimePicker.CustomFormat = value

        End Set
    End Property

    ''' <summary>
    ''' Paired with OnUnsubscribeControlEvents, which removes this same handler so the picker keeps
    ''' no reference to this item once it is detached.
    ''' </summary>
    Protected Overrides Sub OnSubscribeControlEvents(ByVal control As Control)
        ' Call the OnSubscribeControlEvents method of the base class.
        MyBase.OnSubscribeControlEvents(control)

        ' Cast the control to a DateTimePicker control.
        Dim dateTimeControl As DateTimePicker = DirectCast(control, DateTimePicker)

        ' Add the event.
        AddHandler dateTimeControl.ValueChanged, AddressOf DateTimePicker_OnValueChanged
    End Sub
    Protected Overrides Sub OnUnsubscribeControlEvents(ByVal control As Control)
        ' Call the OnUnsubscribeControlEvents method of the base class.
        MyBase.OnUnsubscribeControlEvents(control)

        ' Cast the control to a DateTimePicker control.
        Dim dateTimeControl As DateTimePicker = _
            DirectCast(control, DateTimePicker)

        ' Remove the event.
        RemoveHandler dateTimeControl.ValueChanged, AddressOf DateTimePicker_OnValueChanged
    End Sub
    ' Declare the ValueChanged event.
    Public Event ValueChanged As EventHandler

    ' Raise the ValueChanged event.
    Private Sub DateTimePicker_OnValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Raise the ValueChanged event.
        RaiseEvent ValueChanged(Me, e)
    End Sub

End Class
