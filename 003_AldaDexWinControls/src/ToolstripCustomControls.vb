''' <summary>
''' Hosts four stock Windows Forms controls (check box, date-time picker, numeric up-down, radio
''' button) on a tool strip through ToolStripControlHost, each class creating its control in the
''' constructor and passing it to the host base. Typed properties read and write the hosted control,
''' found through the base Control property. Each class attaches the control's change event in the
''' host's subscribe hook, removes it in the unsubscribe hook, and re-raises it with the tool-strip
''' item as sender. The numeric one also takes the mouse wheel itself, stepping one Increment per
''' wheel event and clamping to Minimum and Maximum.
''' </summary>
<ToolboxBitmap("D:\devuser's Documents\Documents\Visual Studio 2013\Projects\AldaDex\AldaDex.Win.Controls4\AldaDex.Win.Controls4\Resources\ToolBarCheckBox_16x_32.bmp")>
Public Class ToolStripCheckBox
	Inherits ToolStripControlHost

	''' <summary>
	''' The base constructor stores the new CheckBox as Control, which every property here casts
	''' back to CheckBox.
	''' </summary>
	Public Sub New()
		MyBase.New(New CheckBox)
	End Sub

	''' <summary>
	''' The host's Control is fixed by the constructor, so this cast always finds the CheckBox
	''' created there.
	''' </summary>
	Public ReadOnly Property CheckBox As CheckBox
		Get
			Return DirectCast(Control, CheckBox)
		End Get
	End Property

	Public Property Checked As Boolean
		Get
			Return CheckBox.Checked
		End Get
		Set(value As Boolean)
			CheckBox.Checked = value
		End Set
	End Property

	Public Property CheckBoxImage As Image
		Get
			Return CheckBox.Image
		End Get
		Set(value As Image)
			CheckBox.Image = value
		End Set
	End Property

	Public Property Appearance As Appearance
		Get
			Return CheckBox.Appearance
		End Get
		Set(value As Appearance)
			CheckBox.Appearance = value
		End Set
	End Property

	Public Property CheckBoxImageAlign As ContentAlignment
		Get
			Return CheckBox.ImageAlign
		End Get
		Set(value As ContentAlignment)
			CheckBox.ImageAlign = value
		End Set
	End Property

	Public Property CheckBoxTextImageRelation As TextImageRelation
		Get
			Return CheckBox.TextImageRelation
		End Get
		Set(value As TextImageRelation)
			CheckBox.TextImageRelation = value
		End Set
	End Property

	Public Property CheckBoxTextAlign As ContentAlignment
		Get
			Return CheckBox.TextAlign
		End Get
		Set(value As ContentAlignment)
			CheckBox.TextAlign = value
		End Set
	End Property

	Public Property CheckBoxAutoSize As Boolean
		Get
			Return CheckBox.AutoSize
		End Get
		Set(value As Boolean)
			CheckBox.AutoSize = value
		End Set
	End Property

	Public Property CheckBoxBackColor As Color
		Get
			Return CheckBox.BackColor
		End Get
		Set(value As Color)
			CheckBox.BackColor = value
		End Set
	End Property

	Public Property CheckBoxForeColor As Color
		Get
			Return CheckBox.ForeColor
		End Get
		Set(value As Color)
			CheckBox.ForeColor = value
		End Set
	End Property

	Public Property CheckBoxFont As Font
		Get
			Return CheckBox.Font
		End Get
		Set(value As Font)
			CheckBox.Font = value
		End Set
	End Property

	''' <summary>
	''' The host calls this when it takes on its control; CheckedChanged is added here and removed
	''' in the matching override below with the same handler, so the two stay paired.
	''' </summary>
	Protected Overrides Sub OnSubscribeControlEvents(control As Control)
		MyBase.OnSubscribeControlEvents(control)
		AddHandler DirectCast(control, CheckBox).CheckedChanged, AddressOf CheckBox_OnCheckedChanged
	End Sub

	Protected Overrides Sub OnUnsubscribeControlEvents(control As Control)
		MyBase.OnUnsubscribeControlEvents(control)
		RemoveHandler DirectCast(control, CheckBox).CheckedChanged, AddressOf CheckBox_OnCheckedChanged
	End Sub

	Public Event CheckedChanged As EventHandler
	''' <summary>
	''' Re-raises with Me as sender, so handlers see the tool-strip item rather than the inner
	''' CheckBox; the original EventArgs pass through unchanged.
	''' </summary>
	Private Sub CheckBox_OnCheckedChanged(sender As Object, e As EventArgs)
		RaiseEvent CheckedChanged(Me, e)
	End Sub
End Class

Public Class ToolStripDateTimePicker
	Inherits ToolStripControlHost

	Public Sub New()
		MyBase.New(New DateTimePicker)
	End Sub

	Public ReadOnly Property DateTimePicker As DateTimePicker
		Get
			Return DirectCast(Control, DateTimePicker)
		End Get
	End Property

	Public Property Value As Date
		Get
			Return DateTimePicker.Value
		End Get
		Set(value As Date)
			DateTimePicker.Value = value
		End Set
	End Property

	Public Property Format As DateTimePickerFormat
		Get
			Return DateTimePicker.Format
		End Get
		Set(value As DateTimePickerFormat)
			DateTimePicker.Format = value
		End Set
	End Property

	Public Property CustomFormat As String
		Get
			Return DateTimePicker.CustomFormat
		End Get
		Set(value As String)
			DateTimePicker.CustomFormat = value
		End Set
	End Property

	''' <summary>
	''' Same subscribe and unsubscribe pairing as the check box, here for ValueChanged.
	''' </summary>
	Protected Overrides Sub OnSubscribeControlEvents(control As Control)
		MyBase.OnSubscribeControlEvents(control)
		AddHandler DirectCast(control, DateTimePicker).ValueChanged, AddressOf DateTimePicker_OnValueChanged
	End Sub

	Protected Overrides Sub OnUnsubscribeControlEvents(control As Control)
		MyBase.OnUnsubscribeControlEvents(control)
		RemoveHandler DirectCast(control, DateTimePicker).ValueChanged, AddressOf DateTimePicker_OnValueChanged
	End Sub

	Public Event ValueChanged As EventHandler
	Private Sub DateTimePicker_OnValueChanged(sender As Object, e As EventArgs)
		RaiseEvent ValueChanged(Me, e)
	End Sub

End Class


Public Class ToolStripNumericUpDown
	Inherits ToolStripControlHost

	Public Sub New()
		MyBase.New(New NumericUpDown)
		' Wired in the constructor rather than in OnSubscribeControlEvents, so
		' OnUnsubscribeControlEvents never removes it and it stays on the control for the item's
		' lifetime.
		AddHandler NumericUpDown.MouseWheel, AddressOf MouseWheel
	End Sub

	Public ReadOnly Property NumericUpDown As NumericUpDown
		Get
			Return DirectCast(Control, NumericUpDown)
		End Get
	End Property

	Public Property Value As Decimal
		Get
			Return NumericUpDown.Value
		End Get
		Set(value As Decimal)
			NumericUpDown.Value = value
		End Set
	End Property

	Public Property Maximum As Decimal
		Get
			Return NumericUpDown.Maximum
		End Get
		Set(value As Decimal)
			NumericUpDown.Maximum = value
		End Set
	End Property

	Public Property Minimum As Decimal
		Get
			Return NumericUpDown.Minimum
		End Get
		Set(value As Decimal)
			NumericUpDown.Minimum = value
		End Set
	End Property

	Public Property Increment As Decimal
		Get
			Return NumericUpDown.Increment
		End Get
		Set(value As Decimal)
			NumericUpDown.Increment = value
		End Set
	End Property

	Public Property TextAlign As HorizontalAlignment
		Get
			Return NumericUpDown.TextAlign
		End Get
		Set(value As HorizontalAlignment)
			NumericUpDown.TextAlign = value
		End Set
	End Property

	Protected Overrides Sub OnSubscribeControlEvents(control As Control)
		MyBase.OnSubscribeControlEvents(control)
		AddHandler DirectCast(control, NumericUpDown).ValueChanged, AddressOf NumericUpDown_OnValueChanged
	End Sub

	Protected Overrides Sub OnUnsubscribeControlEvents(control As Control)
		MyBase.OnUnsubscribeControlEvents(control)
		RemoveHandler DirectCast(control, NumericUpDown).ValueChanged, AddressOf NumericUpDown_OnValueChanged
	End Sub

	Public Event ValueChanged As EventHandler
	Private Sub NumericUpDown_OnValueChanged(sender As Object, e As EventArgs)
		RaiseEvent ValueChanged(Me, e)
	End Sub

	Private Sub MouseWheel(sender As Object, e As MouseEventArgs)

		Dim h As HandledMouseEventArgs = CType(e, HandledMouseEventArgs)
		' Marking the event handled keeps the up-down control's built-in wheel scrolling from also
		' changing Value, so each wheel event moves it by exactly one step from the code below.
		If Not IsNothing(h) Then h.Handled = True

		' Only the sign of Delta counts: a Delta of 240 still moves one Increment, and 0 changes
		' nothing. Clamping keeps Value inside the range NumericUpDown accepts; e.g. Value 9,
		' Increment 2, Maximum 10 gives 11 > 10, so Value becomes 10. Each change raises
		' ValueChanged through the handler above.
		If e.Delta > 0 Then
			If Value + Increment <= Maximum Then
				Value += Increment
			Else
				Value = Maximum
			End If
		ElseIf e.Delta < 0 Then
			If Value - Increment >= Minimum Then
				Value -= Increment
			Else
				Value = Minimum
			End If
		End If

	End Sub

End Class

Public Class ToolStripRadioButton
	Inherits ToolStripControlHost

	Public Sub New()
		MyBase.New(New RadioButton)
	End Sub

	Public ReadOnly Property RadioButton As RadioButton
		Get
			Return DirectCast(Control, RadioButton)
		End Get
	End Property

	Public Property Checked As Boolean
		Get
			Return RadioButton.Checked
		End Get
		Set(value As Boolean)
			RadioButton.Checked = value
		End Set
	End Property

	Protected Overrides Sub OnSubscribeControlEvents(control As Control)
		MyBase.OnSubscribeControlEvents(control)
		AddHandler DirectCast(control, RadioButton).CheckedChanged, AddressOf RadioButton_OnCheckedChanged
	End Sub

	Protected Overrides Sub OnUnsubscribeControlEvents(control As Control)
		MyBase.OnUnsubscribeControlEvents(control)
		RemoveHandler DirectCast(control, RadioButton).CheckedChanged, AddressOf RadioButton_OnCheckedChanged
	End Sub

	Public Event CheckedChanged As EventHandler
	''' <summary>
	''' Re-raised with the item as sender, like the other hosts.
	''' </summary>
	Private Sub RadioButton_OnCheckedChanged(sender As Object, e As EventArgs)
		RaiseEvent CheckedChanged(Me, e)
	End Sub

End Class
