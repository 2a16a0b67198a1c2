' Leave and Enter handlers that tidy what a TextBox shows. Numeric boxes are reformatted with
' thousands separators, either as whole numbers, with one or two decimals, or behind a leading
' backslash. Empty boxes get a grayed placeholder, "0" for numbers and "<NULL>" for text, and date
' boxes are rewritten as yyyy/MM/dd. Invalid input raises an error box and keeps the user in the
' box to retype. Each handler casts sender to TextBox, so attaching one to any other control
' throws InvalidCastException.
Option Explicit On 
Option Strict On

Imports GlobalDefinitions.Definitions

Friend Module TextBoxes

    Public Sub TextBoxPrice_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        'テキストボックスに入力されている文字列
        Dim thisValue As String = CType(sender, TextBox).Text
        ' Blank or placeholder text keeps its current color; any other text switches to the normal
        ' window color before it is checked.
        If thisValue = "" Or IsNothing(thisValue) Or thisValue = "<NULL>" Then
        Else
            CType(sender, TextBox).ForeColor = SystemColors.WindowText
        End If

        ' Strips the leading backslash that the format below writes, so a box left twice still
        ' parses: "\1,234" becomes "1,234", which IsNumeric accepts, and it is formatted back to
        ' "\1,234".
        If thisValue IsNot Nothing AndAlso thisValue.StartsWith("\") Then thisValue = thisValue.Substring(1)
        If IsNumeric(thisValue) Then
            ' In a Format pattern a backslash escapes the next character, so "\\" prints one
            ' literal backslash ahead of the grouped whole number: 1234.6 becomes "\1,235".
            CType(sender, TextBox).Text = Format(CDbl(thisValue), "\\#,##0")
        Else
            ' All text is selected before focus returns, so the next keystroke replaces the
            ' rejected value.
            System.Windows.Forms.MessageBox.Show("入力された値が不正です。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
            CType(sender, TextBox).SelectAll()
            CType(sender, TextBox).Focus()
        End If

    End Sub

    Public Sub TextBoxPrice_Enter(sender As Object, e As EventArgs)

    End Sub

    Public Sub TextBoxNumeric_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        'テキストボックスに入力されている文字列
        Dim thisValue As String = CType(sender, TextBox).Text
        ' Blank or placeholder input becomes a grayed "0", so the box is never empty after
        ' leaving.
        If thisValue = "" Or IsNothing(thisValue) Or thisValue = "<NULL>" Then
            CType(sender, TextBox).ForeColor = SystemColors.GrayText
            CType(sender, TextBox).Text = "0"
        Else
            CType(sender, TextBox).ForeColor = SystemColors.WindowText
            If IsNumeric(thisValue) Then
                ' Rounds to a whole number with grouping, for example 1234.6 becomes "1,235".
                CType(sender, TextBox).Text = Format(CDbl(thisValue), "#,##0")
            Else
                System.Windows.Forms.MessageBox.Show("入力された値が不正です。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CType(sender, TextBox).SelectAll()
                CType(sender, TextBox).Focus()
            End If
        End If
    End Sub

    Public Sub TextBoxNumeric_Leave_Point1(ByVal sender As Object, ByVal e As System.EventArgs)
        'テキストボックスに入力されている文字列
        Dim thisValue As String = CType(sender, TextBox).Text
        If thisValue = "" Or IsNothing(thisValue) Or thisValue = "<NULL>" Then
            CType(sender, TextBox).ForeColor = SystemColors.GrayText
            CType(sender, TextBox).Text = "0"
        Else
            CType(sender, TextBox).ForeColor = SystemColors.WindowText
            If IsNumeric(thisValue) Then
                ' One decimal place: 1234.56 becomes "1,234.6".
                CType(sender, TextBox).Text = Format(CDbl(thisValue), "#,##0.0")
            Else
                System.Windows.Forms.MessageBox.Show("入力された値が不正です。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CType(sender, TextBox).SelectAll()
                CType(sender, TextBox).Focus()
            End If
        End If
    End Sub

    Public Sub TextBoxNumeric_Leave_Point2(ByVal sender As Object, ByVal e As System.EventArgs)
        'テキストボックスに入力されている文字列
        Dim thisValue As String = CType(sender, TextBox).Text
        If thisValue = "" Or IsNothing(thisValue) Or thisValue = "<NULL>" Then
            CType(sender, TextBox).ForeColor = SystemColors.GrayText
            CType(sender, TextBox).Text = "0"
        Else
            CType(sender, TextBox).ForeColor = SystemColors.WindowText
            If IsNumeric(thisValue) Then
                ' Two decimal places: 1234.5 becomes "1,234.50".
                CType(sender, TextBox).Text = Format(CDbl(thisValue), "#,##0.00")
            Else
                System.Windows.Forms.MessageBox.Show("入力された値が不正です。", "エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
                CType(sender, TextBox).SelectAll()
                CType(sender, TextBox).Focus()
            End If
        End If
    End Sub

    Public Sub TextBoxString_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim thisValue As String = CType(sender, TextBox).Text

        ' Blank text is shown as the grayed "<NULL>" placeholder, which TextBoxString_Enter clears
        ' again when the box regains focus.
        If thisValue = "" Or IsNothing(thisValue) Or thisValue = "<NULL>" Then
            CType(sender, TextBox).ForeColor = SystemColors.GrayText
            CType(sender, TextBox).Text = "<NULL>"
        Else
            CType(sender, TextBox).ForeColor = SystemColors.WindowText
        End If


    End Sub

    Public Sub TextBoxString_Enter(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim thisValue As String = CType(sender, TextBox).Text

        ' Only the exact placeholder is cleared; real text, including a "0" left by the numeric
        ' handlers, is kept.
        If thisValue = "<NULL>" Then
            CType(sender, TextBox).Text = ""
        Else

        End If
        ' The color is reset in every case, so typed text never appears gray.
        CType(sender, TextBox).ForeColor = SystemColors.WindowText

    End Sub

    Public Sub TextBoxDatetime_Leave(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim str As String = CType(sender, TextBox).Text

        ' An empty box stays empty; only non-empty text is parsed as a date.
        If Len(str) > 0 Then
            If IsDate(str) Then
                ' Any text that IsDate accepts is rewritten as a four-digit year, month and day
                ' separated by slashes.
                str = Format(CDate(str), "yyyy/MM/dd")
            Else
                System.Windows.Forms.MessageBox.Show("入力された日付が不正です。", "入力値エラー", MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
                CType(sender, TextBox).Focus()
                CType(sender, TextBox).SelectAll()
                CType(sender, TextBox).Select()
            End If
        End If
        ' On invalid input str is unchanged, so this writes the same text back and the rejected
        ' value stays visible for correction.
        CType(sender, TextBox).Text = str
    End Sub

End Module
