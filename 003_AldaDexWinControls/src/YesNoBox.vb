Imports System.ComponentModel

''' <summary>
''' ラジオボタンをYes/Noで表示するコントロールです。
''' </summary>
Public Class YesNoBox
    ''' <summary>
    ''' クリックされたオプションボタンを表す列挙型です。
    ''' </summary>
    Public Enum CheckedOption As Integer
        ''' <summary>
        ''' YESオプションボタンを表します。
        ''' </summary>
        YES = 0
        ''' <summary>
        ''' NOオプションボタンを表します。
        ''' </summary>
        NO = 1
        ''' <summary>
        ''' オプションボタンが選択されていないことを表します。
        ''' </summary>
        None
    End Enum

    ''' <summary>
    ''' YesNoBoxコントロールでチェックされている値を表します。
    ''' </summary>
    Public Enum CheckedValueEnum As Integer
        ''' <summary>
        ''' チェックがついていない状態を表します。
        ''' </summary>
        NotChecked = 0
        ''' <summary>
        ''' YESのチェック状態を表します。
        ''' </summary>
        Yes = 1
        ''' <summary>
        ''' Noのチェック状態を表します。
        ''' </summary>
        No = 2
    End Enum

    ''' <summary>
    ''' （内部利用）
    ''' クリックされたオプションボタンを表します。
    ''' </summary>
    Private _CurrentCheckedOption As CheckedOption

#Region "Confirmed -------- プロパティー宣言 --------"

    ''' <summary>
    ''' 現在選択されている値
    ''' </summary>
    <Description("現在選択されている値。")> _
    Public Property CheckedValue() As CheckedValueEnum
        Get
            ' A checked hidden optDummy counts as NotChecked, the same as no button being checked.
            If optYes.Checked Then
                Return CheckedValueEnum.Yes
            ElseIf optNo.Checked Then
                Return CheckedValueEnum.No
            Else
                Return CheckedValueEnum.NotChecked
            End If
        End Get
        Set(ByVal value As CheckedValueEnum)
            ' Any value other than Yes or No clears both visible buttons by checking the hidden
            ' optDummy.
            If value = CheckedValueEnum.Yes Then
                optYes.Checked = True
                optNo.Checked = False
                optDummy.Checked = False
            ElseIf value = CheckedValueEnum.No Then
                optYes.Checked = False
                optNo.Checked = True
                optDummy.Checked = False
            Else
                optYes.Checked = False
                optNo.Checked = False
                optDummy.Checked = True
            End If
        End Set
    End Property

    ''' <summary>
    ''' 選択によって設定されたテキストを取得します。
    ''' </summary>
    <Description("選択された項目のテキスト。")> _
    Public ReadOnly Property ValueText() As String
        Get
            If optYes.Checked Then
                Return optYes.Text
            ElseIf optNo.Checked Then
                Return optNo.Text
            Else
                Return String.Empty
            End If
        End Get
    End Property


    ''' <summary>
    ''' YES/NO ラジオボタンのキャプションを区切るための文字
    ''' </summary>
    ''' <remarks>デフォルト値は「|」</remarks>
    <Description("YES ラジオボタン と NO ラジオボタン のキャプションを区切るための文字。")> _
    Public Property TextDelimiterChar() As Char

    ''' <summary>
    ''' YESラジオボタンに表示されるテキスト
    ''' </summary>
    <Description("YES ラジオボタンに表示するテキスト。")> _
    Public Property CaptionOfYES() As String
        Get
            Return optYes.Text
        End Get
        Set(ByVal value As String)
            ' The caption is set directly so that a delimiter in it is kept, and the size is adjusted.
            optYes.Text = value
            AdjustSize()
        End Set
    End Property

    ''' <summary>
    ''' ｎｏラジオボタンに表示されるテキスト
    ''' </summary>
    <Description("NO ラジオボタンに表示するテキスト。")> _
    Public Property CaptionOfNO() As String
        Get
            Return optNo.Text
        End Get
        Set(ByVal value As String)
            optNo.Text = value
            AdjustSize()
        End Set
    End Property

    ''' <summary>
    ''' 内部ラジオボタンのテキスト結合値（Yes文字列＋Delimiter文字＋No文字列）を表します。2つの文字列は、デリミタ文字が式の左から右へ数えて最初に見つかった地点で分割されます。
    ''' </summary>
    <Description("このコントロールに関連付けられたテキスト。")> _
    <DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)> _
    Public Overrides Property Text() As String
        Get
            Return String.Concat(optYes.Text, _TextDelimiterChar.ToString, optNo.Text)
        End Get
        Set(ByVal value As String)
            ' Without a delimiter, the whole value becomes the Yes caption and the No caption is
            ' cleared.
            If value.IndexOf(_TextDelimiterChar) >= 0 Then
                ' The value is split at the first delimiter, so "A|B|C" sets Yes to "A" and No to "B|C".
                optYes.Text = value.Substring(0, value.IndexOf(_TextDelimiterChar))
                optNo.Text = value.Substring(value.IndexOf(_TextDelimiterChar) + 1)
            Else
                optYes.Text = value
                optNo.Text = String.Empty
            End If
            'テキストの設定に応じてコントロールサイズを自動調整（Visual Studioデザイナーの通常処理をオーバーライド）
            AdjustSize()
        End Set
    End Property

#End Region

    ''' <summary>
    ''' The buttons are laid out side by side using their margins. With the default margins of 3 and
    ''' AutoSize widths 46 and 42, Yes sits at (3, 3), No at x = 3 + 46 + 3 + 3 = 55, and the
    ''' control becomes (55 + 42 + 3) x (3 + 22 + 3) = 100 x 28.
    ''' </summary>
    Private Sub AdjustSize()
        optYes.Location = New Point(optYes.Margin.Left, optYes.Margin.Top)
        optNo.Location = New Point(optYes.Left + optYes.Width + optYes.Margin.Right + optNo.Margin.Left, optYes.Top)
        Me.Size = New Size(optNo.Left + optNo.Width + optNo.Margin.Right, optYes.Top + optYes.Height + optYes.Margin.Bottom)
    End Sub

    Public Sub New()
        InitializeComponent()
        '以下のコードを追加 
        optDummy = New RadioButton
        ' Radio buttons in the same container uncheck each other, so checking this hidden,
        ' off-screen button is how both Yes and No are cleared.
        optDummy.Text = String.Empty
        Me.Controls.Add(optDummy)
        optDummy.Location = New Point(-100, -100)
        optDummy.Visible = False
        AddHandler optDummy.CheckedChanged, AddressOf optDummy_CheckedChanged

        optYes.AutoSize = True
        optNo.AutoSize = True

        optYes.BackColor = Color.Transparent
        optNo.BackColor = Color.Transparent

        '区切り文字を既定値に設定
        _TextDelimiterChar = "|"c
    End Sub

    '全てのRadioボタンを未チェック状態にするためのダミー（無理矢理）
    Private optDummy As RadioButton

    Private _LastCheckedValue As CheckedValueEnum

    Private Sub RaiseIfCheckedValueChanged(ByVal changed As RadioButton)
        If changed.Checked AndAlso CheckedValue <> _LastCheckedValue Then
            _LastCheckedValue = CheckedValue
            RaiseEvent CheckedValueChanged(Me, New EventArgs)
        End If
    End Sub

    Private Sub optDummy_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        RaiseIfCheckedValueChanged(optDummy)
    End Sub


#Region "Confirmed -------- ラジオボタンの状態変化をコントロール ユーザーに通知するイベントハンドラ --------"

    ''' <summary>
    ''' CheckedValueのスタティック的なチェック値が変わったことを知らせるイベント
    ''' </summary>
    Public Shadows Event CheckedValueChanged(ByVal sender As Object, ByVal e As EventArgs)

#End Region

    Private Sub optYes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
            Handles optYes.CheckedChanged
        ' The event is raised only for the button that becomes checked, so one change raises
        ' it once, not once for each button that changes.
        RaiseIfCheckedValueChanged(optYes)
    End Sub

    ''' <summary>
    ''' optYesラジオボタンがクリックされた場合に、クリックされたオプションボタンを更新します。
    ''' </summary>
    Private Sub optYes_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles optYes.MouseDown
        ' Only MouseDown updates this.
        _CurrentCheckedOption = CheckedOption.YES
    End Sub


    Private Sub optNo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optNo.CheckedChanged
        RaiseIfCheckedValueChanged(optNo)
    End Sub

    ''' <summary>
    ''' optNoラジオボタンがクリックされた場合に、クリックされたオプションボタンを更新します。
    ''' </summary>
    Private Sub optNo_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles optNo.MouseDown
        _CurrentCheckedOption = CheckedOption.NO
    End Sub

    ''' <summary>
    ''' Clearing the value raises CheckedValueChanged only if Yes or No was checked.
    ''' </summary>
    Public Sub Reset()
        CheckedValue = CheckedValueEnum.NotChecked
    End Sub

End Class
