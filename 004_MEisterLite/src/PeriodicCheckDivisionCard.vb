' Describes one inspection-division card: an ID, a division name, memo text and a colour kept as
' three separate integer channels. DisplayColor builds a Color from the current channel values
' each time it is read. Init resets the ID to -1, the texts to empty and the colour to black (0,
' 0, 0).
Imports System.Drawing

Public Class PeriodicCheckDivisionCard

    Public Property MemoID() As Integer
        Get
            Return _MemoID
        End Get
        Set(ByVal value As Integer)
            _MemoID = value
        End Set
    End Property
    Private _MemoID As Integer

    Public Property MemoDivision() As String
        Get
            Return _MemoDivision
        End Get
        Set(ByVal value As String)
            _MemoDivision = value
        End Set
    End Property
    Private _MemoDivision As String

    Public Property Memo() As String
        Get
            Return _Memo
        End Get
        Set(ByVal value As String)
            _Memo = value
        End Set
    End Property
    Private _Memo As String

    Public Property Color_R() As Integer
        Get
            Return _Color_R
        End Get
        Set(ByVal value As Integer)
            _Color_R = value
        End Set
    End Property
    Private _Color_R As Integer = 0

    Public Property Color_G() As Integer
        Get
            Return _Color_G
        End Get
        Set(ByVal value As Integer)
            _Color_G = value
        End Set
    End Property
    Private _Color_G As Integer = 0

    Public Property Color_B() As Integer
        Get
            Return _Color_B
        End Get
        Set(ByVal value As Integer)
            _Color_B = value
        End Set
    End Property
    Private _Color_B As Integer = 0


    ''' <summary>
    ''' Color.FromArgb with three arguments gives alpha 255. It throws ArgumentException when any
    ''' channel is outside 0–255. The setters above do not clamp, so a value such as 300 is accepted
    ''' and fails only when DisplayColor is read.
    ''' </summary>
    Public ReadOnly Property DisplayColor() As Color
        Get
            Return Color.FromArgb(_Color_R, _Color_G, _Color_B)
        End Get
    End Property


    Public IsAddNew As Boolean = False

    Public Sub Init()
        IsAddNew = False
        MemoID = -1
        MemoDivision = ""
        Memo = ""
        Color_R = 0
        Color_G = 0
        Color_B = 0
    End Sub
End Class
