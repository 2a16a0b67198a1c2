Imports MEisterLite.Classes
Imports System.Drawing
Imports System.Windows.Forms
Imports Configuration

Module AppDefinitions
    Public Const RELEASEDATE As String = "2020/03/24"

    Public DBVersion As String

    ''' <summary>
    ''' 前回ウィンドウサイズ記録
    ''' </summary>
    ''' <remarks></remarks>
    Public WindowSize As Size


    ''' <summary>
    ''' 前回ウィンドウ位置記録
    ''' </summary>
    ''' <remarks></remarks>
    Public WindowLocation As Point


    ''' <summary>
    ''' Stays Normal until a saved state is assigned.
    ''' </summary>
    Public WindowState As FormWindowState = FormWindowState.Normal

    ''' <summary>
    ''' As a Const, any branch on this value is fixed at compile time.
    ''' </summary>
    Public Const ISLITEEDITION As Boolean = False

    Public IsLimitationMode As Boolean = False

    Public Const APP_LABELMANG As String = "labelmang.exe"

    ''' <summary>
    ''' メニュー表示前呼び出し時
    ''' </summary>
    ''' <remarks></remarks>

    Public GfrmSplash As frmSplashScreen


    ''' <summary>
    ''' The login form is built the first time any member of this module is accessed, not when the
    ''' login screen is needed.
    ''' </summary>
    Public GfrmLogin As New frmLogin

    Public GfrmMain As frmMainMenu

    ''' <summary>
    ''' The values are set explicitly, so any code that stores or compares these integers depends on
    ''' them staying the same.
    ''' </summary>
    Public Enum Statuses
        ''' <summary>
        ''' 待機中：0
        ''' </summary>
        ''' <remarks></remarks>
        待機中 = 0

        ''' <summary>
        ''' 未点検：1
        ''' </summary>
        ''' <remarks></remarks>
        未点検 = 1

        ''' <summary>
        ''' 定期点検中：2
        ''' </summary>
        ''' <remarks></remarks>
        定期点検中 = 2

        ''' <summary>
        ''' 使用中：3
        ''' </summary>
        ''' <remarks></remarks>
        使用中 = 3

        ''' <summary>
        ''' 修理中：4
        ''' </summary>
        ''' <remarks></remarks>
        修理中 = 4

        ''' <summary>
        ''' 廃棄済：5
        ''' </summary>
        ''' <remarks></remarks>
        廃棄済 = 5
    End Enum
    ''' <summary>
    ''' テキストボックス上下（年/月/日など）操作ボタン単位行
    ''' </summary>
    ''' <remarks></remarks>
    Public Const ScrollInterval As Integer = 100

    ''' <summary>
    ''' Comboboxの全要素リロードフラグ 
    ''' </summary>
    ''' <remarks></remarks>
    Public _ComboBoxesNeedToReload As Boolean = True

    ''' <summary>初期化時の値 (未設定：-1)</summary>
    Public Enum enmPeriodicCheckCode
        定期点検間隔_初期値 = SELECTVAL_None
    End Enum
    Public Enum enmPeriodicCheckDivision
        INI = SELECTVAL_None
    End Enum
    Public Enum enmUser
        INI = SELECTVAL_None
    End Enum

    ''' <summary>M_Equipment.MakerMaintenancing (メーカー修理中フラグ)</summary>
    Public Enum enmMakerMaintenancing
        枢機能停止 = 1
    End Enum

End Module
