' Holds one periodic-inspection history record. It carries the history ID, equipment number,
' interval code, start and end dates, operating hours at the check, division code, maintenance
' cost, evaluation, registering user and remarks. The System.ComponentModel Category and
' Description attributes group and caption each property when the object is shown in a
' PropertyGrid. Init writes the backing fields directly. It uses the initial-value members of the
' shared enums as the reset state for the interval code, division, evaluation and user.
Imports System.ComponentModel
Imports GlobalDefinitions.Definitions

Public Class PeriodicCheckHistory_Temp

    <Category("定期点検情報"), Description("定期点検情報を一意に識別するための履歴ID")>
    Public Property 定期点検履歴ID() As Long
        Get
            Return _ID_Temp
        End Get
        Set(ByVal value As Long)
            _ID_Temp = value
        End Set
    End Property
    Private _ID_Temp As Long

    <Category("機器情報"), Description("このシステムで機器を一意に識別するための管理No")>
    Public Property 管理No() As String
        Get
            Return _EquipNo
        End Get
        Set(ByVal value As String)
            _EquipNo = value
        End Set
    End Property
    Private _EquipNo As String

    <Category("定期点検情報"), Description("一定運転時間毎点検もしくは一定期間毎点検を区別するためのコード")>
    Public Property 定期点検コード() As Integer
        Get
            Return _PeriodicCheckCode
        End Get
        Set(ByVal value As Integer)
            _PeriodicCheckCode = value
        End Set
    End Property
    Private _PeriodicCheckCode As Integer


    <Category("定期点検情報"), Description("定期点検が開始された年月日")>
    Public Property 定期点検開始日() As Date
        Get
            Return _DateOfStart
        End Get
        Set(ByVal value As Date)
            _DateOfStart = value
        End Set
    End Property
    Private _DateOfStart As Date

    <Category("定期点検情報"), Description("定期点検を終了した年月日")>
    Public Property 定期点検終了日() As Date
        Get
            Return _DateOfEnd
        End Get
        Set(ByVal value As Date)
            _DateOfEnd = value
        End Set
    End Property
    Private _DateOfEnd As Date



    <Category("定期点検情報"), Description("定期点検時の運転時間")>
    Public Property 点検時運転時間() As Long
        Get
            Return _OperationHour
        End Get
        Set(ByVal value As Long)
            _OperationHour = value
        End Set
    End Property
    Private _OperationHour As Long

    <Category("定期点検情報"), Description("院内点検やメーカ点検等を識別するためのコード")>
    Public Property 定期点検区分コード() As Integer
        Get
            Return _DivisionCode
        End Get
        Set(ByVal value As Integer)
            _DivisionCode = value
        End Set
    End Property
    Private _DivisionCode As Integer

    <Category("定期点検情報"), Description("定期点検するのにかかった保守費用")>
    Public Property 保守費用() As Double
        Get
            Return _Cost
        End Get
        Set(ByVal value As Double)
            _Cost = value
        End Set
    End Property
    Private _Cost As Double

    ''' <summary>
    ''' This property is Friend, not Public. A PropertyGrid lists only public properties, so the
    ''' evaluation is not shown there despite its attributes.
    ''' </summary>
    <Category("定期点検情報"), Description("定期点検のOKやNGの評価")>
    Friend Property 点検結果評価() As enmEvaluation
        Get
            Return _Evaluation
        End Get
        Set(ByVal value As enmEvaluation)
            _Evaluation = value
        End Set
    End Property
    Private _Evaluation As enmEvaluation

    <Category("定期点検情報"), Description("登録者ユーザコード")>
    Public Property ユーザコード() As Integer
        Get
            Return _UserCode
        End Get
        Set(ByVal value As Integer)
            _UserCode = value
        End Set
    End Property
    Private _UserCode As Integer

    <Category("定期点検情報"), Description("備考")>
    Public Property 備考() As String
        Get
            Return _Memo
        End Get
        Set(ByVal value As String)
            _Memo = value
        End Set
    End Property
    Private _Memo As String
    ''' <summary>
    ''' IsAddNew is a public field, not a property, so a PropertyGrid does not show it. Init clears
    ''' it.
    ''' </summary>
    Public IsAddNew As Boolean


    ''' <summary>
    ''' Init bypasses the setters by assigning the fields. An ID of -1 and an empty equipment number
    ''' mark an instance with no record loaded.
    ''' </summary>
    Public Sub Init()


        IsAddNew = False
        _ID_Temp = -1
        _EquipNo = ""
        ' The code fields are Integers, so the enum values are converted with CInt. _Evaluation
        ' keeps the enum type and needs no conversion.
        _PeriodicCheckCode = CInt(enmPeriodicCheckCode.定期点検間隔_初期値)
        _DateOfStart = Date.MinValue
        _DateOfEnd = Date.MinValue
        _OperationHour = 0
        _DivisionCode = CInt(enmPeriodicCheckDivision.INI)
        _Cost = 0.0
        _Evaluation = enmEvaluation.INI
        _UserCode = CInt(enmUser.INI)
        _Memo = ""

    End Sub

End Class
