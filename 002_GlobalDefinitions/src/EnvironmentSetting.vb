Imports System.ComponentModel
Imports AldaDex.Common.Base

''' <summary>
''' Every property is a plain get/set pair over one private field, with no validation or change
''' notification, so whatever the global holders contain is passed through unchanged.
''' </summary>
Public Class EnvironmentSetting

  ''' <summary>
  ''' Members take default numbering, Manual = 0 and Automatic = 1; Init stores 1 in _SortType.
  ''' </summary>
  Enum SortedBy
    Manual
    Automatic
  End Enum

  Private _Server_MEDB As String
  Private _DataBase_MEDB As String
  Private _UID_MEDB As String
  Private _PWD_MEDB As String

  Private _Server_SPDDB As String
  Private _DataBase_SPDDB As String
  Private _UID_SPDDB As String
  Private _PWD_SPDDB As String

  Private _SharedDir As String

  Private _EquipPictDir As String
  Private _DefaultPict As String
  Private _AttachedFileDir As String
  Private _CheckListDir As String

  Private _Collaborate As Boolean
  Private _CollaborationDir As String
  Private _Collaborate_DailyCheck As Boolean
  Private _Collaborate_PeriodicCheck As Boolean

  Private _BeforeLimit As String

  Private _MEPostCode As String

  Private _ReportFotter As String
  ''' <summary>
  ''' The receipt, label and start-up fields hold enum values, but their properties read and write
  ''' Integer. The saved file therefore holds numbers, and any integer is accepted on Set without a
  ''' range check.
  ''' </summary>
  Private _RentReciept As 貸出伝票
  Private _CheckLabel As 定期点検済ラベル
  ''' <summary>
  ''' These initializers give the two label fields a value before Init or Data_Load runs.
  ''' </summary>
  Private _DailyCheckLabel As 日常点検済ラベル = 日常点検済ラベル.出力する
  Private _AbandonedLabel As 廃棄済ラベル = 廃棄済ラベル.出力する

  Private _StartUpWindow As スタートアップウィンドウ
  Private _ImportSheet As String

  Private _AuthorizationMode As AuthoMode
  Private _AuthorizationMode_SPD As AuthoMode

  Private _EncryptedLoginBarcode As Boolean

  ''' <summary>
  ''' Starts at -1 until Init sets 0 or Data_Load copies POSTInfo.FacirityCode.
  ''' </summary>
  Private _FacirityCode As Integer = -1
  Private _SupportURL As String
  Private _SortType As Integer
  Private _UseFacility As Boolean

  '------------------------------------------------------------------------------
  ' データのロード処理
  ' 引　数：なし
  '
  Public Sub Data_Load()

    ' Fills every field from the global holders without calling Init first, so nothing is reset
    ' beyond what is copied.
    _Server_MEDB = DBInfo.Server
    _DataBase_MEDB = DBInfo.DataBase
    ' The settings file keeps the login encrypted, as Data_Update writes it.
    _UID_MEDB = LegacyDecrypter.Encrypt(DBInfo.UID)
    _PWD_MEDB = LegacyDecrypter.Encrypt(DBInfo.PWD)
    _AuthorizationMode = DBInfo.AuthorizationMode

    ' The SPD login is taken as DBInfo holds it, with no Encrypt call, unlike the main login
    ' above; after a load the two pairs are therefore in different forms.
    _Server_SPDDB = DBInfo.SPDServer
    _DataBase_SPDDB = DBInfo.SPDDataBase
    _UID_SPDDB = DBInfo.SPDUID
    _PWD_SPDDB = DBInfo.SPDPWD
    _AuthorizationMode_SPD = DBInfo.SPDAuthorizationMode

    _SharedDir = PATHInfo.SharedFolder

    _EquipPictDir = PATHInfo.EquipPict
    _DefaultPict = PATHInfo.DefaultPict
    _AttachedFileDir = PATHInfo.AttachedFileDir
    _CheckListDir = PATHInfo.CheckListDir

    _Collaborate = COLLABOInfo.Collaborate
    _CollaborationDir = COLLABOInfo.CollaborationDir
    _Collaborate_DailyCheck = COLLABOInfo.Collaborate_DailyCheck
    _Collaborate_PeriodicCheck = COLLABOInfo.Collaborate_PeriodicCheck

    _BeforeLimit = ALERTInfo.BeforeLimit

    _FacirityCode = POSTInfo.FacirityCode
    _UseFacility = POSTInfo.UseFacility
    _SortType = POSTInfo.SortType
    _MEPostCode = POSTInfo.DefaultManagementPostCode

    _ReportFotter = REPORTInfo.FooterText
    _RentReciept = REPORTInfo.RentReciept
    _CheckLabel = REPORTInfo.CheckLabel
    _DailyCheckLabel = REPORTInfo.DailyCheckLabel
    _AbandonedLabel = REPORTInfo.AbandonedLabel

    _StartUpWindow = STARTUPInfo.StartUpWindow

    _ImportSheet = IMPORTInfo.ImportSheetName

    _EncryptedLoginBarcode = LOGINInfo.EncryptedLoginBarcode

    _SupportURL = SUPPORTInfo.SupportURL

  End Sub

  '------------------------------------------------------------------------------
  ' データのアップデート処理
  ' 引　数：新規追加か？
  '
  Public Sub Data_Update(Optional ByVal IsAddNew As Boolean = False)

    ' The snapshot is a fresh object, not Me. Init gives it known values, then each property is
    ' overwritten from the global holders, so the saved file reflects the globals at this moment.
    Dim SettingInfo As New EnvironmentSetting
    Dim ret As Integer

    With SettingInfo
      .Init()
      .Server = DBInfo.Server
      .DataBase = DBInfo.DataBase
      ' Unlike Data_Load, both logins, main and SPD, pass through LegacyDecrypter.Encrypt before
      ' being stored.
      .UID = LegacyDecrypter.Encrypt(DBInfo.UID)
      .PWD = LegacyDecrypter.Encrypt(DBInfo.PWD)
      .AuthorizationMode = DBInfo.AuthorizationMode
      .Server_SPD = DBInfo.SPDServer
      .DataBase_SPD = DBInfo.SPDDataBase
      .UID_SPD = LegacyDecrypter.Encrypt(DBInfo.SPDUID)
      .PWD_SPD = LegacyDecrypter.Encrypt(DBInfo.SPDPWD)
      .AuthorizationMode_SPD = DBInfo.SPDAuthorizationMode
      ' SharedDir and the folders under it are copied independently rather than rebuilt from
      ' SharedDir, so the file keeps whatever PATHInfo holds for each.
      .SharedDir = PATHInfo.SharedFolder

      .EquipPictDir = PATHInfo.EquipPict
      .DefaultPict = PATHInfo.DefaultPict
      .AttachedFileDir = PATHInfo.AttachedFileDir
      .CheckListDir = PATHInfo.CheckListDir

      .Collaborate = COLLABOInfo.Collaborate
      .CollaborationDir = COLLABOInfo.CollaborationDir
      .Collaborate_DailyCheck = COLLABOInfo.Collaborate_DailyCheck
      .Collaborate_PeriodicCheck = COLLABOInfo.Collaborate_PeriodicCheck

      .BeforeLimit = ALERTInfo.BeforeLimit

      .FacirityCode = POSTInfo.FacirityCode
      .UseFacility = POSTInfo.UseFacility
      .SortType = POSTInfo.SortType
      .MEPostCode = POSTInfo.DefaultManagementPostCode

      .ReportFotter = REPORTInfo.FooterText
      .RentReciept = REPORTInfo.RentReciept
      .CheckLabel = REPORTInfo.CheckLabel
      .DailyCheckLabel = REPORTInfo.DailyCheckLabel
      .AbandonedLabel = REPORTInfo.AbandonedLabel

      .StartUpWindow = STARTUPInfo.StartUpWindow

      .ImportSheet = IMPORTInfo.ImportSheetName

      .EncryptedLoginBarcode = LOGINInfo.EncryptedLoginBarcode

      .SupportURL = SUPPORTInfo.SupportURL

    End With

    ' XML.Serialize reports success as 0. Any other value is a failure, which is announced only
    ' when IsAddNew is True and otherwise passes silently.
    ret = XML.Serialize(SettingInfo)

    If IsAddNew Then
      If ret <> 0 Then MessageBox.Show("初期設定ファイルを保存できませんでした。", _
                                      "エラー", _
                                      MessageBoxButtons.OK, MessageBoxIcon.Error)
    End If

  End Sub

  <Category("データベース設定"),
  Description("データベースサーバー名")>
  Public Property Server() As String
    Get
      Return _Server_MEDB
    End Get
    Set(ByVal value As String)
      _Server_MEDB = value
    End Set
  End Property

  <Category("データベース設定"),
  Description("使用データベース名")>
  Public Property DataBase() As String
    Get
      Return _DataBase_MEDB
    End Get
    Set(ByVal value As String)
      _DataBase_MEDB = value
    End Set
  End Property

  <Category("データベース設定"),
  Description("ユーザーID")>
  Public Property UID() As String
    Get
      Return _UID_MEDB
    End Get
    Set(ByVal value As String)
      _UID_MEDB = value
    End Set
  End Property

  <Category("データベース設定"),
  Description("パスワード")>
  Public Property PWD() As String
    Get
      Return _PWD_MEDB
    End Get
    Set(ByVal value As String)
      _PWD_MEDB = value
    End Set
  End Property

  ''' <summary>
  ''' The Integer property over an AuthoMode field stores the mode as a number. A value set here is
  ''' converted to the enum without checking that it is a defined member.
  ''' </summary>
  <Category("データベース設定"),
  Description("データベースの認証モード")>
  Public Property AuthorizationMode() As Integer
    Get
      Return _AuthorizationMode
    End Get
    Set(ByVal value As Integer)
      _AuthorizationMode = value
    End Set
  End Property

  <Category("データベース設定(SPD)"),
  Description("データベースサーバー名(SPD)")>
  Public Property Server_SPD() As String
    Get
      Return _Server_SPDDB
    End Get
    Set(ByVal value As String)
      _Server_SPDDB = value
    End Set
  End Property

  <Category("データベース設定(SPD)"),
  Description("使用データベース名(SPD)")>
  Public Property DataBase_SPD() As String
    Get
      Return _DataBase_SPDDB
    End Get
    Set(ByVal value As String)
      _DataBase_SPDDB = value
    End Set
  End Property

  <Category("データベース設定(SPD)"),
  Description("ユーザーID(SPD)")>
  Public Property UID_SPD() As String
    Get
      Return _UID_SPDDB
    End Get
    Set(ByVal value As String)
      _UID_SPDDB = value
    End Set
  End Property

  <Category("データベース設定(SPD)"),
  Description("パスワード(SPD)")>
  Public Property PWD_SPD() As String
    Get
      Return _PWD_SPDDB
    End Get
    Set(ByVal value As String)
      _PWD_SPDDB = value
    End Set
  End Property

  <Category("データベース設定(SPD)"),
  Description("データベースの認証モード(SPD)")>
  Public Property AuthorizationMode_SPD() As Integer
    Get
      Return _AuthorizationMode_SPD
    End Get
    Set(ByVal value As Integer)
      _AuthorizationMode_SPD = value
    End Set
  End Property

  <Category("パス設定"),
  Description("MEister用共有フォルダ")>
  Public Property SharedDir() As String
    Get
      Return _SharedDir
    End Get
    Set(ByVal value As String)
      _SharedDir = value
    End Set
  End Property

  <Category("パス設定"),
  Description("機器画像保存ディレクトリ")>
  Public Property EquipPictDir() As String
    Get
      Return _EquipPictDir
    End Get
    Set(ByVal value As String)
      _EquipPictDir = value
    End Set
  End Property

  <Category("パス設定"),
  Description("未登録機器画像の代替画像")>
  Public Property DefaultPict() As String
    Get
      Return _DefaultPict
    End Get
    Set(ByVal value As String)
      _DefaultPict = value
    End Set
  End Property

  <Category("パス設定"),
  Description("添付文書等保存ディレクトリ")>
  Public Property AttachedFileDir() As String
    Get
      Return _AttachedFileDir
    End Get
    Set(ByVal value As String)
      _AttachedFileDir = value
    End Set
  End Property

  <Category("パス設定"),
  Description("定期点検記録簿保存ディレクトリ")>
  Public Property CheckListDir() As String
    Get
      Return _CheckListDir
    End Get
    Set(ByVal value As String)
      _CheckListDir = value
    End Set
  End Property

  <Category("他システム連携"),
  Description("他システム連携をする／しない")>
  Public Property Collaborate() As Boolean
    Get
      Return _Collaborate
    End Get
    Set(ByVal value As Boolean)
      _Collaborate = value
    End Set
  End Property

  <Category("他システム連携"),
  Description("他システム連携ディレクトリ")>
  Public Property CollaborationDir() As String
    Get
      Return _CollaborationDir
    End Get
    Set(ByVal value As String)
      _CollaborationDir = value
    End Set
  End Property

  <Category("他システム連携"),
  Description("日常点検連携フラグ")>
  Public Property Collaborate_DailyCheck() As Boolean
    Get
      Return _Collaborate_DailyCheck
    End Get
    Set(ByVal value As Boolean)
      _Collaborate_DailyCheck = value
    End Set
  End Property

  <Category("他システム連携"),
  Description("定期点検連携フラグ")>
  Public Property Collaborate_PeriodicCheck() As Boolean
    Get
      Return _Collaborate_PeriodicCheck
    End Get
    Set(ByVal value As Boolean)
      _Collaborate_PeriodicCheck = value
    End Set
  End Property

  ''' <summary>
  ''' A month count kept as text: ENV sets "1", while Init leaves it empty.
  ''' </summary>
  <Category("警告設定"),
  Description("次回定期点検実施ｎヶ月前に警告を促す、係数ｎ")>
  Public Property BeforeLimit() As String
    Get
      Return _BeforeLimit
    End Get
    Set(ByVal value As String)
      _BeforeLimit = value
    End Set
  End Property

  <Category("部署設定"),
  Description("関連施設の機器の管理")>
  Public Property UseFacility() As Boolean
    Get
      Return _UseFacility
    End Get
    Set(ByVal value As Boolean)
      _UseFacility = value
    End Set
  End Property

  <Category("部署設定"),
  Description("施設コード")>
  Public Property FacirityCode() As Integer
    Get
      Return _FacirityCode
    End Get
    Set(ByVal value As Integer)
      _FacirityCode = value
    End Set
  End Property

  ''' <summary>
  ''' Held as text although ENV gives the global DefaultManagementPostCode the number 1; Init uses
  ''' "0".
  ''' </summary>
  <Category("部署設定"),
  Description("ME課部署コード")>
  Public Property MEPostCode() As String
    Get
      Return _MEPostCode
    End Get
    Set(ByVal value As String)
      _MEPostCode = value
    End Set
  End Property

  <Category("部署設定"),
  Description("ソート順の設定")>
  Public Property SortType() As Integer
    Get
      Return _SortType
    End Get
    Set(ByVal value As Integer)
      _SortType = value
    End Set
  End Property

  <Category("レポート設定"),
  Description("レポート共通フッター文字列")>
  Public Property ReportFotter() As String
    Get
      Return _ReportFotter
    End Get
    Set(ByVal value As String)
      _ReportFotter = value
    End Set
  End Property

  <Category("レポート設定"),
  Description("貸出登録時の伝票")>
  Public Property RentReciept() As Integer
    Get
      Return _RentReciept
    End Get
    Set(ByVal value As Integer)
      _RentReciept = value
    End Set
  End Property

  <Category("レポート設定"),
  Description("定期点検済ラベル")>
  Public Property CheckLabel() As Integer
    Get
      Return _CheckLabel
    End Get
    Set(ByVal value As Integer)
      _CheckLabel = value
    End Set
  End Property

  ''' <summary>
  ''' DefaultValue(1) only tells designers such as PropertyGrid what the default is, so they can
  ''' show other values in bold and offer a reset. It does not assign the field.
  ''' </summary>
  <Category("レポート設定"),
  Description("日常点検済ラベル"),
  DefaultValue(1)>
  Public Property DailyCheckLabel() As Integer
    Get
      Return _DailyCheckLabel
    End Get
    Set(ByVal value As Integer)
      _DailyCheckLabel = value
    End Set
  End Property

  <Category("レポート設定"),
  Description("廃棄済ラベル"),
  DefaultValue(1)>
  Public Property AbandonedLabel() As Integer
    Get
      Return _AbandonedLabel
    End Get
    Set(ByVal value As Integer)
      _AbandonedLabel = value
    End Set
  End Property

  <Category("スタートアップ設定"),
  Description("システム起動時に表示するウィンドウ")>
  Public Property StartUpWindow() As Integer
    Get
      Return _StartUpWindow
    End Get
    Set(ByVal value As Integer)
      _StartUpWindow = value
    End Set
  End Property

  <Category("インポート設定"),
  Description("インポートに使用するExcelファイルのシート名")>
  Public Property ImportSheet() As String
    Get
      Return _ImportSheet
    End Get
    Set(ByVal value As String)
      _ImportSheet = value
    End Set
  End Property

  <Category("その他設定"),
  Description("ログイン時に使用するバーコードを暗号化するかどうかのフラグ")>
  Public Property EncryptedLoginBarcode() As Boolean
    Get
      Return _EncryptedLoginBarcode
    End Get
    Set(ByVal value As Boolean)
      _EncryptedLoginBarcode = value
    End Set
  End Property

  ''' <summary>
  ''' Init empties this, while ENV sets a fixed address.
  ''' </summary>
  <Category("その他設定"),
  Description("サポートサイトのURL")>
  Public Property SupportURL() As String
    Get
      Return _SupportURL
    End Get
    Set(ByVal value As String)
      _SupportURL = value
    End Set
  End Property

#Region " Initialize "

  ' 環境設定初期化

  Public Sub Init()

    ' Resets every field to fixed values that differ in places from ENV's defaults. For example,
    ' the three label settings become 出力する here but 出力しない in ENV, MEPostCode is "0" against 1, and
    ' SupportURL is empty. SharedDir is the only path given a value.
    _Server_MEDB = ""
    _DataBase_MEDB = ""
    _UID_MEDB = ""
    _PWD_MEDB = ""

    _Server_SPDDB = ""
    _DataBase_SPDDB = ""
    _UID_SPDDB = ""
    _PWD_SPDDB = ""

    ' The shared folder comes from Properties.DefaultSharedDir. The picture, attachment and
    ' check-list folders stay empty instead of being derived from it, unlike in ENV.
    _SharedDir = Properties.DefaultSharedDir

    _EquipPictDir = ""
    _DefaultPict = ""
    _AttachedFileDir = ""
    _CheckListDir = ""

    _Collaborate = False
    _CollaborationDir = ""
    _Collaborate_DailyCheck = False
    _Collaborate_PeriodicCheck = False

    _BeforeLimit = ""

    _MEPostCode = "0"

    _ReportFotter = "○×病院 MEセンター"
    _RentReciept = 貸出伝票.なし
    _CheckLabel = 定期点検済ラベル.出力する
    _DailyCheckLabel = 日常点検済ラベル.出力する
    _AbandonedLabel = 廃棄済ラベル.出力する

    _StartUpWindow = スタートアップウィンドウ.なし

    _ImportSheet = "インポート用"

    ' Both databases default to SQL authentication, as ENV does for the SPD database.
    _AuthorizationMode = AuthoMode.SQLAuthorize
    _AuthorizationMode_SPD = AuthoMode.SQLAuthorize

    _EncryptedLoginBarcode = False

    _FacirityCode = 0
    _SupportURL = ""

    ' Under SortedBy's default numbering, 1 is Automatic, the same sort default ENV applies.
    _SortType = 1
    _UseFacility = False

  End Sub

#End Region

End Class
