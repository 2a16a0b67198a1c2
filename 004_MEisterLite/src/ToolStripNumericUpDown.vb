''' <summary>
''' Hosts a NumericUpDown on a ToolStrip and re-raises its ValueChanged with this item as the
''' sender.
''' </summary>
Public Class ToolStripNumericUpDown
    Inherits ToolStripControlHost

    Public Sub New()

        ' Call the ToolStripControlHost constructor, specifying the type of 
        ' control to host. 
        MyBase.New(New NumericUpDown())
    End Sub

    Public ReadOnly Property NumericUpDown() As NumericUpDown
        Get
            ' Returns the control passed to the base constructor.
            Return Control
        End Get
    End Property


    ''' <summary>
    ''' Passes straight through; a value outside Minimum to Maximum (0 to 100 unless changed) throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Public Property Value() As Decimal
        Get
            Return NumericUpDown.Value
        End Get
        Set(ByVal value As Decimal)
            NumericUpDown.Value = value
        End Set
    End Property

    ''' <summary>
    ''' Paired with OnUnsubscribeControlEvents, which removes this same handler when the control is
    ''' detached.
    ''' </summary>
    Protected Overrides Sub OnSubscribeControlEvents(ByVal control As Control)
        ' Call the OnSubscribeControlEvents method of the base class.
        MyBase.OnSubscribeControlEvents(control)

        ' Cast the control to a NumericUpDown control.
        Dim udControl As NumericUpDown = DirectCast(control, NumericUpDown)

        ' Add the event.
        AddHandler udControl.ValueChanged, AddressOf NumericUpDown_OnValueChanged
    End Sub
    Protected Overrides Sub OnUnsubscribeControlEvents(ByVal control As Control)
        ' Call the OnUnsubscribeControlEvents method of the base class.
        MyBase.OnUnsubscribeControlEvents(control)

        ' Cast the control to a NumericUpDown control.
        Dim udControl As NumericUpDown = _
            DirectCast(control, NumericUpDown)

        ' Remove the event.
        RemoveHandler udControl.ValueChanged, AddressOf NumericUpDown_OnValueChanged
    End Sub
    ' Declare the ValueChanged event.
    Public Event ValueChanged As EventHandler

    ' Raise the ValueChanged event.
    Private Sub NumericUpDown_OnValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        ' Raise the ValueChanged event.
        RaiseEvent ValueChanged(Me, e)
    End Sub

End Class
