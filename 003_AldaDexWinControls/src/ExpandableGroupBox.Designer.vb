Partial Class ExpandableGroupBox
    Inherits GroupBox

    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'ExpandButton
        '
        Me.ExpandButton = New DoubleBufferedLabel
        Me.Controls.Add(Me.ExpandButton)
        Me.ExpandButton.Text = ""
        Me.ExpandButton.Name = "ExpandButton"
        Me.ExpandButton.Cursor = Cursors.Hand
        Me.ExpandButton.AutoSize = False
        Me.ExpandButton.Size = New Size(14, 14)
        Me.ExpandButton.Image = New Bitmap(Me.ExpandButton.Size.Width, Me.ExpandButton.Size.Height)
        Me.ExpandButton.BorderStyle = Windows.Forms.BorderStyle.None
        Me.ExpandButton.BackColor = Me.BackColor
        Me.ExpandButton.Location = New Point(4, 2)
        Me.ExpandButton.Anchor = AnchorStyles.Top Or AnchorStyles.Left
        Me.ExpandButton.TextAlign = ContentAlignment.MiddleCenter

        Me._timer = New Timer()
        Me._timer.Interval = 100
        Me._timer.Enabled = True

        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents ExpandButton As DoubleBufferedLabel
    Protected WithEvents _timer As Timer

End Class
