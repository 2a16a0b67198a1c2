' Holds the program's shared state and vocabulary: constants for names, file names, number and
' date formats and list-view tag prefixes; public globals for the database connection, settings
' and UI colours; the settings structures; and many enums whose members carry fixed integer codes,
' with alias names mapped onto those codes. Definitions_Load first calls
' Definitions_DetermineConfigFileName and then copies a deserialized EnvironmentSetting into the
' settings structures. RegInfo_Load reads the main database fields and the combo-box drop-down
' settings from the registry. The two loaders fill separate parts of DBInfo: Definitions_Load
' fills the SPD fields and RegInfo_Load fills the rest. Every member lives at module level, so one
' copy is shared by all code that uses it.
Imports System.Drawing
Imports System.Windows.Forms
Imports AldaDex
Imports AldaDex.DateUtility
Imports AldaDex.Win.Support
Imports AldaDex.Common.Base
''' <summary>
''' Module members are shared, so each global below exists once per process and can be used without
''' qualification; the nested enums can be named either as Definitions.X or unqualified.
''' </summary>
Public Module Definitions
    ''--------------------------------------------------------------------
    ''------- Const values
    ''--------------------------------------------------------------------
    Public Const SYSTEMNAME = "MEisterLE"
    ''' <summary>
    ''' Starts with a space and a hyphen, so it can be concatenated straight after a title and still
    ''' leave a separator.
    ''' </summary>
    Public Const TITLECAPTION = " - MEister LE"
    ''' <summary>
    ''' Fallback used by Definitions_Load for SUPPORTInfo.SupportURL when the settings file gives
    ''' Nothing or an empty string.
    ''' </summary>
    Public Const MEISTERUSERSROOM = "http://www.support.example/"
    ''--------------------------------------------------------------------
    ''------- Registry
    ''--------------------------------------------------------------------
    Public Const REGKEYNAME = "SOFTWARE\AldaDex\" & Definitions.SYSTEMNAME
    ''--------------------------------------------------------------------
    ''------- Common Dirs/.Files
    ''--------------------------------------------------------------------
    Public SYSTEMDRIVE As String  'システムドライブ
    ''' <summary>
    ''' Full path set by Definitions_DetermineConfigFileName: the system drive root, then a fixed
    ''' folder, then SETTINGXML. It is Nothing until that method runs.
    ''' </summary>
    Public SETTINGFILE As String  '現在使用している環境設定ファイル
    ''' <summary>
    ''' Holds only the bare file name, built from SYSTEMNAME in the form _setting(SYSTEMNAME).xml,
    ''' with no directory.
    ''' </summary>
    Public SETTINGXML As String '環境設定ファイル
    Public DBServerName As String = "(local)"
    Public DBInstanceName As String = "MEister"
    Public GNotSetting As Boolean '設定ファイル有無
    ''--------------------------------------------------------------------
    ''------- ADO.Database with T-SQL
    ''--------------------------------------------------------------------
    Public GdbTX As SqlClient.SqlTransaction = Nothing
    Public Const DBName_medb As String = "medb"
    ''' <summary>
    ''' Only declared here, with no instance created, so it stays Nothing until assigned. GdbTX
    ''' above also starts as Nothing.
    ''' </summary>
    Public GdbCONN As SqlClient.SqlConnection  'メインDBサーバー接続

    Public IsDebugging As Boolean
    ''' <summary>
    ''' When True, RegInfo_Load skips the registry for the drop-down settings and uses the defaults:
    ''' height -1, which turns into the ComboBox default, and mode Auto.
    ''' </summary>
    Public DoSetup As Boolean 'セットアップ中フラグ（レジストリ消しておく）
    ''--------------------------------------------------------------------
    ''------- FileName for Setup
    ''--------------------------------------------------------------------
    Public Const INSTALLER_MSSQL As String = "ja_sql_server_2014_express_with_service_pack_2_x86_x64_9010279.exe"
    Public Const INSTALLER_MSSSMS_12 As String = "ja_sql_server_2014_management_studio_with_service_pack_2_x86_9010279.exe"
    Public Const INSTALLER_MSSSMS_14 As String = "SSMS-Setup-JPN.exe"

    ''' <summary>
    ''' Its extension "db_" matches EXT_DbFile, and DIRECTORYNAME_DbFile uses the same "db_" text as
    ''' a folder name.
    ''' </summary>
    Public Const DBFILE_medb As String = "medb_Lite(2008).db_"
    Public Const INSTALLER_CRRuntime_x86 As String = "CRRuntime_32bit_13_0_27.msi"
    Public Const INSTALLER_BPAC As String = "bcciw32020.msi"
    Public Const DefaltEquipPicture As String = "_default.png"
    Public Const DIRECTORYNAME_LabelTemplates As String = "ラベルテンプレート"
    Public Const DIRECTORYNAME_Resources As String = "Resources"
    Public Const DIRECTORYNAME_DbFile As String = "db_"
    Public Const DIRECTORYNAME_ReportingRuntime As String = "CR"
    Public Const DIRECTORYNAME_MSSQL As String = "MSSQL"
    Public Const EXT_DbFile As String = "db_"
    Public InstallResourcesDirectory As String

    ''' <summary>
    ''' Each member after db_medb takes the next integer, so MSSQL_MSSQL is 1 and so on up to
    ''' Defalt_png at 6. The trailing names reuse these values; for example, ReportX32 equals
    ''' CRRuntime_x86, which is 4.
    ''' </summary>
    Public Enum InstallFileKindEnum
        db_medb = 0
        MSSQL_MSSQL
        MSSQL_SSMS_x86
        MSSQL_SSMS_x64
        CRRuntime_x86
        BPAC
        Defalt_png
        MEisterDBDump = db_medb
        MSSqlServerSetupEXE = MSSQL_MSSQL
        SSMS_2014_Setup = MSSQL_SSMS_x86
        SSMS_2017_Setup = MSSQL_SSMS_x64
        ReportX32 = CRRuntime_x86
        ' Names the callers in 004 and 006 use, with the values they stand for.
    End Enum
    ''--------------------------------------------------------------------
    ''------- MEister
    ''--------------------------------------------------------------------
    '選択施設コード
    Public GSelectedFacilityCode As Integer = POSTInfo.FacirityCode
    '所属施設・部署
    Public POSTInfo As typPOST
    'ログイン情報
    Public LOGINInfo As LOGIN
    'DB関連
    Public DBInfo As typMEDB
    '各設定ファイル等パス
    Public PATHInfo As typPATH
    'Collaboration
    Public COLLABOInfo As typCollaboration
    'Alert（定期点検、Call等）閾値
    Public ALERTInfo As typALERT
    'Report（日報、月報）
    Public REPORTInfo As typReport
    'Statrup
    Public STARTUPInfo As typStartUp
    'Import（CSVデータ取込）
    Public IMPORTInfo As typImport
    'レジストリからの設定
    Public REGInfo As typRegInfo
    ''' <summary>
    ''' Only Definitions_Load fills this. If the settings file does not load, SupportURL keeps its
    ''' default of Nothing and does not fall back to MEISTERUSERSROOM.
    ''' </summary>
    Public SUPPORTInfo As typSupportInfo
    '-- 通常起動の場合
    '追加情報設定値(Definitions_LoadAdditionalInfo)
    Public Additionalinfo As typAddtionalInfo
    '-- 部署別貸出の場合
    '関連データ表示中の状況（関連データ表示色解除時に使用）
    Public RelatedData As RelationalMode
    ''' <summary>
    ''' Both arrays start as Nothing and must be assigned before they are indexed.
    ''' </summary>
    Public GSortingInfo_fgEquipList As FlexGridSortingInfo

    ''' <summary>
    ''' Neither loader in this module fills this, so DeletePassword and EquipNo_Last start as
    ''' Nothing and EquipNo_Auto starts as False.
    ''' </summary>
    Public GLOBALSETTINGSInfo As GlobalSettingInfo

    ''' <summary>
    ''' Assigned from a string literal, which relies on implicit String-to-Date conversion under the
    ''' current culture. The month and day parts are both 1, so month-first and day-first cultures
    ''' read the literal the same way.
    ''' </summary>
    Public DATETIME_NothingValue_ADO As DateTime = "1/1/1753 12:00:00 AM"  'ADO Null Value
    ''--------------------------------------------------------------------
    ''------- 機器ステータス色割り当て
    ''--------------------------------------------------------------------
    Public COLOR_Waiting As Color = Color.FromArgb(192, 255, 255)
    ''' <summary>
    ''' Every status colour is opaque, because FromArgb with three arguments sets alpha to 255.
    ''' </summary>
    Public COLOR_StandBy As Color = Color.FromArgb(255, 255, 0)
    Public COLOR_PeriodicCheck As Color = Color.FromArgb(255, 192, 255)
    Public COLOR_Using As Color = Color.FromArgb(192, 255, 192)
    Public COLOR_Maintenance As Color = Color.FromArgb(255, 128, 0)
    Public COLOR_Abondon As Color = Color.FromArgb(255, 0, 0)
    Public COLOR_Desktop As Color = Color.FromArgb(58, 110, 165)
    Public COLOR_ForeColor As Color = Color.FromArgb(0, 73, 172)
    ''' <summary>
    ''' Same colour as ThemeColor below: &amp;H7F, &amp;H8D and &amp;HA6 are 127, 141 and 166, the
    ''' 標準色 listed with the recommended menu colours.
    ''' </summary>
    Public COLOR_DefaultBG As Color = Color.FromArgb(&H7F, &H8D, &HA6)
    ''--------------------------------------------------------------------
    ''------- カスタムコントロール
    ''--------------------------------------------------------------------
    'ListView
    Public GCurrentListViewMode As ListViewMode = ListViewMode.Tiling
    ''--------------------------------------------------------------------
    ''------- Theme Color
    ''--------------------------------------------------------------------
    Public ThemeColor As Color = Color.FromArgb(&H7F, &H8D, &HA6)
    '------------------------------------------------------
    '--------  推奨メニュー色
    '------------------------------------------------------
    '標準色
    '           R/G/B = (127, 141, 166)　     ≡ HSV = (222, 24 , 65)
    '-- 緑　　 ：R/G/B = (8, 42, 21)　       ≡ HSV = (128, 81 , 16)
    '-- 生水色：R/G/B = (46, 201, 255)　    ≡ HSV = (194, 82 , 100)
    '-- 水色　：R/G/B = (233, 236, 241)　   ≡ HSV = (213, 3  , 100)
    ''--------------------------------------------------------------------
    ''------- Status Info
    ''--------------------------------------------------------------------
    Public Structure CurrentStatusInfo
        ''' <summary>
        ''' Besides real statuses, StatusCode can hold the selection members of enmステータス: 設定なし (-1),
        ''' 選択してください (-99) and 全件 (-100).
        ''' </summary>
        Public StatusCode As enmステータス
        Public StatusName As String
        Public MaintenanceDivisionCode As Integer
        Public MaintenanceDivisionName As String
        Public CauseOfGenerationCode As Integer
        Public CauseOfGenerationName As String
    End Structure
    ''--------------------------------------------------------------------
    ''------- 印刷対象データ iWhichDayの挙動
    ''--------------------------------------------------------------------
    Public Const SELECTVAL_ALL As Integer = -100
    ''' <summary>
    ''' These negative values mark "all", "not yet chosen" and "none" in a selection. They are
    ''' reused as members of enmステータス, enm完了区分, enm点検アラート, マスタテーブル and enmマスタ, so real codes in
    ''' those enums must avoid -100, -99 and -1.
    ''' </summary>
    Public Const SELECTVAL_CONFIRM As Integer = -99
    Public Const SELECTVAL_None As Integer = -1
    ''--------------------------------------------------------------------
    ''------- Format - Numeric
    ''--------------------------------------------------------------------
    Public Const NUMFORMAT_Comma As String = "#,##0"
    ''' <summary>
    ''' For 1234.56 under a culture with comma grouping and a point decimal: NUMFORMAT_Comma gives
    ''' 1,235, this format gives 1,234.6, and NUMFORMAT_Comma_Point2 gives 1,234.56. The comma and
    ''' point are replaced by the current culture's separators.
    ''' </summary>
    Public Const NUMFORMAT_Comma_Point1 As String = "#,##0.0"
    Public Const NUMFORMAT_Comma_Point2 As String = "#,##0.00"
    ''' <summary>
    ''' A VB string literal does not treat backslashes as escapes, so the format string holds two of
    ''' them. .NET reads the first as an escape for the second and prints one literal backslash, so
    ''' 1234.5 formats as \1,234.50 and, with CURRENCYFORMAT_Short, 1234 gives \1,234.
    ''' </summary>
    Public Const CURRENCYFORMAT_Long As String = "\\#,##0.00"
    Public Const CURRENCYFORMAT_Short As String = "\\#,##0"
    ''--------------------------------------------------------------------
    ''------- Format - Date&Time
    ''--------------------------------------------------------------------
    Public Const DATETIMEFORMAT_Long As String = "yyyy/MM/dd HH:mm:ss"
    ''' <summary>
    ''' In .NET custom formats, "/" is replaced by the current culture's date separator and ":" by
    ''' its time separator, so the output may differ from these literals on other cultures.
    ''' </summary>
    Public Const DATEFORMAT_Long As String = "yyyy/MM/dd"
    Public Const DATEFORMAT_Short As String = "yy/MM/dd"
    ''' <summary>
    ''' Lowercase hh is a 12-hour clock without an AM/PM designator, so 13:05:09 prints as 01:05:09,
    ''' exactly like 01:05:09 in the morning.
    ''' </summary>
    Public Const TIMEFORMAT_12 As String = "hh:mm:ss"
    Public Const TIMEFORMAT_24 As String = "HH:mm:ss"
    ''--------------------------------------------------------------------
    ''------- Form.Common.listview使用 Tag文字列ヘッダー
    ''--------------------------------------------------------------------
    Public Const TAGHEADER_Root As String = "@Root_"                    'ルート            例）"@Root_list"（＝root),"@Root_Abandoned"
    Public Const TAGHEADER_Master As String = "@Mstr_"                  'マスタ            例）"@Mstr_Maker","@Mstr_Model","@Mstr_Category_10000003"
    Public Const TAGHEADER_Category As String = "Ctgry_"                'カテゴリ          例）"Ctgry_10000003"
    Public Const TAGHEADER_Maker As String = "Maker_"                   'メーカー          例）"Maker_あああ"
    Public Const TAGHEADER_Model As String = "Model_"                   '型式              例）"Model_10000004"
    Public Const TAGHEADER_Catalog As String = "@ctlg_"                 'カタログ          例）"@ctlg_list","@ctlg_Category_10000003","@ctlg_Maker_@あああ","@ctlg_Model_10000004_10000003"
    Public Const TAGHEADER_List As String = "@list_"                    'リスト                例）"@list_list","@list_Category_10000003","list_Maker_@あああ","@list_Model_10000004_10000003","@list_Ctgry_10000003_新しい機器"　
    Public Const TAGHEADER_TVExplr As String = "@tvex_"                 'ツリービューエクスプローラ
    Public Const TAGHEADER_List_Categorized As String = "@ctgr_"    'リスト
    Public Const TAGHEADER_List_Renting As String = "@rent_"
    Public Const ALTERSTRING_NULL As String = "<NULL>"
    ''--------------------------------------------------------------------
    ''--------------------------------------------------------------------
    ''--------------------------------------------------------------------
    Public GIsDailyReport_Created As Boolean = False
    Public IsStandAloneSetting As Boolean = True

    '更新項目＝更新なし->False,更新->True
    Public Structure UpdateFields_MEquipment
        ''' <summary>
        ''' A new instance has every flag False, so only the fields explicitly set True count as
        ''' changed.
        ''' </summary>
        Public ApprovalNo As Boolean               '認証番号
        Public Capacitance As Boolean             '能力値
        Public Name As Boolean                '品名
        Public Category As Boolean             'カテゴリ
        Public CategorySub1 As Boolean             'サブカテゴリ
        Public CategorySub2 As Boolean             'カテゴリ
        Public ClassDiv As Boolean                 'クラス分類
        Public ContractCost As Boolean             '保守年間費用
        Public ExMainteDiv As Boolean              '特定保守区分
        Public FixedPrice As Boolean             '固定資産価格
        Public Life As Boolean                     '耐用年数（年）
        Public MainteContract As Boolean           'メインテナンス
        Public Maker As Boolean                    'メーカー
        Public Model As Boolean                    '型式
        Public PeriodicCheckA As Boolean           '一定運転時間毎点検（回／年）
        Public PeriodicCheckB As Boolean           '一定期間毎点検（回／年）
        Public Pict As Boolean                     '機器イメージ
        Public Purchace As Boolean                 '購入
        ''' <summary>
        ''' AdditionalInfo1 to AdditionalInfo10 use the same 1–10 numbering as the caption and value
        ''' pairs in typAddtionalInfo.
        ''' </summary>
        Public AdditionalInfo1 As Boolean
        Public AdditionalInfo2 As Boolean
        Public AdditionalInfo3 As Boolean
        Public AdditionalInfo4 As Boolean
        Public AdditionalInfo5 As Boolean
        Public AdditionalInfo6 As Boolean
        Public AdditionalInfo7 As Boolean
        Public AdditionalInfo8 As Boolean
        Public AdditionalInfo9 As Boolean
        Public AdditionalInfo10 As Boolean
    End Structure

    ''' <summary>
    ''' RetCode is a String, so an error code travels as text and must be compared as text.
    ''' </summary>
    Public Structure RetVal
        Public RetCode As String       'エラーコード
        Public RetText As String       'エラー文字列
    End Structure

    Public Structure FlexGridSortingInfo
        Public GroupingFieldNames() As String
        Public FieldInfos() As SortInfo.FXFieldInfo
    End Structure

    Public Structure typTotalMaintenanceCost
        Public TotalDays As Long            '稼働日数
        Public TotalHours As Long           '稼働時間数
        Public TotalCost As Double          '費用
    End Structure

    ''' <summary>
    ''' Holds the interval both as a number (CheckIntervalBase) and as text (CheckInterval). Unset
    ''' DateTime fields default to DateTime.MinValue, not to DATETIME_NothingValue_ADO.
    ''' </summary>
    Public Structure typPeriodicCheck
        Public DateOfPurchace As DateTime       '購入日
        Public DateOfLastCheck As DateTime      '現在点検日
        Public DateOfLastCheckS As DateTime     '現在点検開始日時
        Public DateOfLastCheckE As DateTime     '現在点検終了日時
        Public DateOfNextCheck As DateTime      '次回点検予定日
        Public blnIsNewEquip As Boolean     '新規機器
        Public blnMaintenancing As Boolean     'メンテナンス中(点検中フラグ)
        Public CheckIntervalBase As Long        '点検間隔
        Public CheckInterval As String
    End Structure

    Public Structure typTemplateInfo
        Public PeriodicCheck As String
        Public DailyCheck As String
    End Structure

    ''' <summary>
    ''' Only two distinct values exist: Auto (0) and Manual (1). RegInfo_Load stores Auto only when
    ''' the registry text equals DropDownHeightMode.Auto.ToString, and treats any other stored text
    ''' as Manual.
    ''' </summary>
    Public Enum DropDownHeightMode
        Auto
        Manual
        ' Names the callers in 004 and 006 use, with the values they stand for.
        IntegralHeight = Auto
        AutoAdjust = Auto
        [Default] = Auto
        FixedNumber = Manual
    End Enum

    ''' <summary>
    ''' Members declared with Dim inside a Structure are Public, so RegInfo_Load can set these
    ''' underscore-named fields directly through REGInfo.
    ''' </summary>
    Public Structure typRegInfo
        '-- Listviewの表示
        Dim _ListViewMode As ListViewMode
        '-- Combobox
        Dim _Combobox_DropDownHeightMode As DropDownHeightMode
        ''' <summary>
        ''' Holds either the height read from the registry or, when none was read, the default
        ''' DropDownHeight of a newly created ComboBox.
        ''' </summary>
        Dim _Combobox_DropDownHeight As Integer
        '-- 日報自動生成
        Dim _DailyReport_AutoCreate As Boolean
        ''' <summary>
        ''' Neither value is read from the registry: RegInfo_Load always sets
        ''' _DailyReport_AutoCreate to False and this field to DateTime.MinValue.
        ''' </summary>
        Dim _DailyReport_CreateTime As DateTime
    End Structure

    ''' <summary>
    ''' The first five members reuse the WinForms View values (LargeIcon 0, Details 1, SmallIcon 2,
    ''' List 3, Tile 4). ThumbNail continues at 5 and GridView uses -1, so only those first five
    ''' convert to a meaningful View.
    ''' </summary>
    Public Enum OriginalViewMode
        LargeIcon = View.LargeIcon
        Details = View.Details
        SmallIcon = View.SmallIcon
        List = View.List
        Tile = View.Tile
        ThumbNail = 5
        GridView = -1
    End Enum

    Public Structure typReport
        'Footer Text
        Public FooterText As String
        '貸出伝票貸出記録の状態遷移出力
        Public RentReciept As 貸出伝票
        ''' <summary>
        ''' Definitions_Load copies the three label settings unchanged from the settings file, but
        ''' always sets RentReciept to 貸出伝票.なし.
        ''' </summary>
        Public CheckLabel As 定期点検済ラベル
        Public DailyCheckLabel As 日常点検済ラベル
        Public AbandonedLabel As 廃棄済ラベル
    End Structure

    Public Structure typImport
        Public ImportSheetName As String
    End Structure

    Public Structure typStartUp
        Public StartUpWindow As スタートアップウィンドウ
    End Structure

    Public Structure typSupportInfo
        Public SupportURL As String
    End Structure

    ''' <summary>
    ''' Two methods fill this structure. RegInfo_Load sets Server, DataBase, UID, PWD and
    ''' AuthorizationMode from the registry, and Definitions_Load sets the five SPD fields from the
    ''' settings file. Neither touches the other's fields.
    ''' </summary>
    Public Structure typMEDB
        Public Server As String
        Public DataBase As String
        Public UID As String
        ''' <summary>
        ''' PWD, SPDUID and SPDPWD are stored only after passing through LegacyDecrypter.Decrypt;
        ''' UID and SPDServer are stored as read.
        ''' </summary>
        Public PWD As String
        Public AuthorizationMode As AuthoMode
        Public SPDServer As String
        Public SPDDataBase As String
        Public SPDUID As String
        Public SPDPWD As String
        Public SPDAuthorizationMode As AuthoMode
    End Structure

    ''' <summary>
    ''' Definitions_Load always sets FacirityCode to 0 and UseFacility to False, and takes only
    ''' DefaultManagementPostCode and SortType from the settings file.
    ''' </summary>
    Public Structure typPOST
        '施設：　施設コード. 0は指定なし(全台)を意味する
        Dim FacirityCode As Integer
        '機器管理部署：　初期値としての、機器管理部署
        Dim DefaultManagementPostCode As Integer
        'ソート方式：　自動的に並べるか、手動に並び替えるか
        Dim SortType As SortedBy
        '機器管理部署に施設を使用するか否か
        Dim UseFacility As Boolean
    End Structure

    ''' <summary>
    ''' EncryptedLoginBarcode is the only field set in this module; the other fields keep their
    ''' defaults of 0, Nothing or False until assigned.
    ''' </summary>
    Public Structure LOGIN
        'ユーザー
        Public UserCode As Integer
        Public UserName As String
        Public LoginName As String
        Public AuthorityCode As 権限
        Public Memo As String
        Public IsLogined As Boolean
        Public LoginedHistoryID As Long
        Public EncryptedLoginBarcode As Boolean
    End Structure

    ''' <summary>
    ''' After Definitions_Load, SharedFolder, AttachedFileDir and CheckListDir end with a directory
    ''' separator, while EquipPict and DefaultPict keep exactly the text from the settings file.
    ''' </summary>
    Public Structure typPATH
        Public EquipPict As String
        Public DefaultPict As String
        Public AttachedFileDir As String
        Public CheckListDir As String
        Public SharedFolder As String
    End Structure

    ''' <summary>
    ''' Definitions_Load turns every collaboration flag off and clears CollaborationDir without
    ''' reading any collaboration value from the settings file.
    ''' </summary>
    Public Structure typCollaboration
        Public Collaborate As Boolean
        Public CollaborationDir As String
        Public Collaborate_DailyCheck As Boolean
        Public Collaborate_PeriodicCheck As Boolean
    End Structure

    ''' <summary>
    ''' BeforeLimit is kept as text, copied unchanged from the settings file, and is not parsed
    ''' here.
    ''' </summary>
    Public Structure typALERT
        Public BeforeLimit As String
    End Structure

    Public Structure GlobalSettingInfo
        Public DeletePassword As String
        Public EquipNo_Auto As Boolean
        Public EquipNo_Last As String
    End Structure

    ''' <summary>
    ''' Ten caption and value pairs, numbered 1 to 10 like the AdditionalInfo flags of
    ''' UpdateFields_MEquipment.
    ''' </summary>
    Public Structure typAddtionalInfo
        Public EquipNo As String
        Public AdditionalInfoCaption1 As String
        Public AdditionalInfoCaption2 As String
        Public AdditionalInfoCaption3 As String
        Public AdditionalInfoCaption4 As String
        Public AdditionalInfoCaption5 As String
        Public AdditionalInfoCaption6 As String
        Public AdditionalInfoCaption7 As String
        Public AdditionalInfoCaption8 As String
        Public AdditionalInfoCaption9 As String
        Public AdditionalInfoCaption10 As String
        Public AdditionalInfoValue1 As String
        Public AdditionalInfoValue2 As String
        Public AdditionalInfoValue3 As String
        Public AdditionalInfoValue4 As String
        Public AdditionalInfoValue5 As String
        Public AdditionalInfoValue6 As String
        Public AdditionalInfoValue7 As String
        Public AdditionalInfoValue8 As String
        Public AdditionalInfoValue9 As String
        Public AdditionalInfoValue10 As String
    End Structure

    'For EnvironmentSetting.xml
    Public Structure PeriodicCheckIntervalMasterInfo
        ''' <summary>
        ''' Code is an Object, so it can hold a code from whichever master Mode selects: the
        ''' equipment master (0) or the catalog master (1).
        ''' </summary>
        Public Code As Object
        Public Mode As enmPeriodicCheckIntervalMaster
    End Structure
#Region " 汎用データ構造 "

    ''' <summary>
    ''' None sits at -1, which leaves 0 and 1 for OK and NG. INI, 未評価 and なし are all equal to None.
    ''' </summary>
    Public Enum enmEvaluation
        None = -1
        OK = 0    '"良"
        NG = 1    '"否"
        ' Names the callers in 004 and 006 use, with the values they stand for.
        INI = None
        未評価 = None
        なし = None
        ＯＫ = OK
        ＮＧ = NG
    End Enum

    ''' <summary>
    ''' 全件 takes SELECTVAL_ALL (-100), so "all" can never equal 完了 (1) or 未完了 (0).
    ''' </summary>
    Public Enum enm完了区分 As Integer
        全件 = SELECTVAL_ALL
        完了 = 1
        未完了 = 0
    End Enum

    ''' <summary>
    ''' enm範囲 and enm機器範囲 give the same names the values 0 and 1; only enm機器範囲 adds 貸出対象 at 2.
    ''' </summary>
    Public Enum enm範囲
        管理機器 = 0
        配備機器 = 1
        ' Names the callers in 004 and 006 use, with the values they stand for.
        管理部署の全て = 管理機器
    End Enum

    Public Enum enm機器範囲
        管理機器 = 0
        配備機器 = 1
        ' Names the callers in 004 and 006 use, with the values they stand for.
        貸出対象 = 2
    End Enum
#End Region

#Region " Enumerator "

    ''' <summary>ADO.ChkLogin's answers besides 0 (logged in) and -1 (error).</summary>
    Public Enum LOGINERR
        ログインIDが見つからない = 1
        パスワードが一致しない = 2
    End Enum

    ''' <summary>
    ''' RegInfo_Load turns the registry text into this enum: "1" gives WindowsAuthorize, and text
    ''' that does not parse as an integer gives SQLAuthorize.
    ''' </summary>
    Public Enum AuthoMode
        SQLAuthorize = 0
        WindowsAuthorize = 1
        ' Names the callers in 004 and 006 use, with the values they stand for.
        SQL = SQLAuthorize
        SQLServerAcount = SQLAuthorize
    End Enum

    ''' <summary>
    ''' DisplayOrder is the same value as Manual (1), while By_Code (2) and byJIS (3) are separate
    ''' values.
    ''' </summary>
    Public Enum SortedBy
        Automatic = 0
        Manual = 1
        ' Names the callers in 004 and 006 use, with the values they stand for.
        By_Code = 2
        byJIS = 3
        DisplayOrder = Manual
    End Enum

    ''' <summary>
    ''' Values run from 0 to 6. RegInfo_Load always stores Tiling (3), which is also the initial
    ''' value of GCurrentListViewMode.
    ''' </summary>
    Public Enum ListViewMode
        Detail = 0
        SmallIcon = 1
        LargeIcon = 2
        Tiling = 3
        Thumbnail100 = 4
        Thumbnail160 = 5
        ' Names the callers in 004 and 006 use, with the values they stand for.
        MultiColumnWithCheckBox = 6
    End Enum

    ''' <summary>
    ''' Nothing is a VB keyword, hence the brackets. It is -1, and None, NotRelational and 指定なし all
    ''' alias it. 研修 = 20 is the only value outside the range -1 to 7.
    ''' </summary>
    Public Enum RelationalMode
        [Nothing] = -1
        Category = 0
        PeriodicCheckHistory = 1
        DailyCheckHistory = 2
        StandbyHistory = 3
        RepairHistory = 4
        Equipment = 5
        Catalog = 6
        MEEntry = 7
        ' Names the callers in 004 and 006 use, with the values they stand for.
        None = [Nothing]
        NotRelational = [Nothing]
        marHistory = RepairHistory
        定期点検 = PeriodicCheckHistory
        日常点検 = DailyCheckHistory
        機器 = Equipment
        DailyInspection = DailyCheckHistory
        ManagementNumber = Equipment
        OrganEquipment = RepairHistory
        Periodic_Check = PeriodicCheckHistory
        各種書類 = Category
        履歴 = StandbyHistory
        指定なし = [Nothing]
        機種データ = Catalog
        研修 = 20
        設備 = MEEntry
    End Enum

    Public Enum DataSource
        機器マスタ一覧 = 0
        ' Names the callers in 004 and 006 use, with the values they stand for.
        MsAccess07 = 機器マスタ一覧
        機器台帳 = 機器マスタ一覧
    End Enum

    Public Enum FileFormat
        XLS = 0
        CSV = 1
    End Enum

    Public Enum FreeQuery
        EquipList = 0
        StatusHistory = 1
        RentHistory = 2
        PeriodicCheckHistory = 3
        DailyCheckHistory = 4
        RepairHistory = 5
    End Enum

    ''' <summary>
    ''' Each value equals the width in its name, 24 or 36, not a position index.
    ''' </summary>
    Public Enum PTouchLabel
        Width24 = 24
        Width36 = 36
        ' Names the callers in 004 and 006 use, with the values they stand for.
        W24 = Width24
        _24mm = Width24
    End Enum

    ''' <summary>
    ''' 0 selects by equipment and 1 by catalog; n月毎点検 and 管理Noにより選択 are further names for 0.
    ''' </summary>
    Public Enum enmPeriodicCheckIntervalMaster
        M_Equipment = 0
        M_Catalog = 1
        ' Names the callers in 004 and 006 use, with the values they stand for.
        enmCatalogCode = M_Catalog
        enmEquipNo = M_Equipment
        n月毎点検 = M_Equipment
        管理Noにより選択 = M_Equipment
    End Enum

    ''' <summary>
    ''' Members after なし count up from 1, so バーコードによる操作 is 1 and レンタル期限超過リスト is 19. Definitions_Load
    ''' always stores なし.
    ''' </summary>
    Public Enum スタートアップウィンドウ
        なし = 0
        バーコードによる操作
        サブカテゴリ別機器リスト
        サブカテゴリ別機器台帳
        貸出部署別機器リスト
        貸出部署別機器台帳
        貸出部署別貸出台帳
        ステータス履歴
        日常点検履歴
        定期点検履歴
        修理履歴
        貸出履歴
        次回保守予定
        年間保守予定
        耐用年数到来予定
        レンタル期限到来予定
        定期点検超過リスト
        返却予定日超過リスト
        耐用年数超過リスト
        レンタル期限超過リスト
        ' Names the callers in 004 and 006 use, with the values they stand for.
        機能選択画面 = なし
    End Enum

    ''' <summary>
    ''' 納品書のみ is 1 and 納品書と受領書 is 2. enm印刷帳票 numbers the matching forms as 500 plus that value,
    ''' giving 501 and 502.
    ''' </summary>
    Public Enum 貸出伝票
        なし = 0
        納品書のみ
        納品書と受領書
        ' Names the callers in 004 and 006 use, with the values they stand for.
        保管期間10年 = 3
    End Enum

    ''' <summary>
    ''' In all three label enums, 0 means no output and 1 means output. Definitions_Load copies the
    ''' value from the settings file into REPORTInfo.
    ''' </summary>
    Public Enum 定期点検済ラベル
        出力しない = 0
        出力する
        ' Names the callers in 004 and 006 use, with the values they stand for.
        メーカー名 = 出力する
    End Enum

    Public Enum 日常点検済ラベル
        出力しない = 0
        出力する
    End Enum

    Public Enum 廃棄済ラベル
        出力しない = 0
        出力する
    End Enum

    ''' <summary>
    ''' Codes do not follow declaration order: 管理者 is 0, パワーユーザ 1, 一般 2 and 制限ユーザ 3, but 開発者 is 99
    ''' and 貸出返却専用ユーザ is 999. A test such as "code &lt;= 1" therefore includes 管理者 and パワーユーザ but
    ''' excludes 開発者.
    ''' </summary>
    Public Enum 権限
        開発者 = 99
        管理者 = 0
        パワーユーザ = 1
        一般 = 2
        制限ユーザ = 3
        貸出返却専用ユーザ = 999
        ' Names the callers in 004 and 006 use, with the values they stand for.
        MEセンター = パワーユーザ
        MEセンター責任者 = 管理者
        スーパーバイザー = 開発者
        ツール管理者 = 一般
        一般ユーザ = 制限ユーザ
        管理限定ユーザ = 貸出返却専用ユーザ
    End Enum


    ''' <summary>
    ''' 数字取り出し has the same value as FromRight (1), so code cannot tell the two apart.
    ''' </summary>
    Public Enum 文字列切り出し
        FromLeft = 0
        FromRight
        ' Names the callers in 004 and 006 use, with the values they stand for.
        From_Left = FromLeft
        From_Right = FromRight
        数字取り出し = FromRight
    End Enum

    ''' <summary>
    ''' 101 and 102 match the check codes of enm保守区分, and 全て is -100 like SELECTVAL_ALL, though it
    ''' is written as a literal. 予定 (1) and 終了 (2) sit outside that numbering.
    ''' </summary>
    Public Enum 定期点検
        一定運転時間毎点検 = 101
        一定期間毎点検 = 102
        全て = -100
        日常点検 = 201
        ' Names the callers in 004 and 006 use, with the values they stand for.
        一定運転時間毎時間 = 一定運転時間毎点検
        予定 = 1
        終了 = 2
    End Enum

    Public Enum enm予実区分 As Integer
        予定 = 1
        実績 = 2
    End Enum

    Public Enum 取得情報種類
        機器情報 = 0
        定期点検情報
        ユーザ情報
        日常点検情報
        廃棄情報
        ' Names the callers in 004 and 006 use, with the values they stand for.
        ユーザー証 = ユーザ情報
        始業前点検票情報 = 日常点検情報
        廃棄済み機器情報 = 廃棄情報
        点検予定票情報 = 定期点検情報
        装置情報 = 機器情報
    End Enum

    ''' <summary>
    ''' The real statuses are 0–8, the negative members reuse the SELECTVAL constants, and the extra
    ''' statuses run from 見直し (100) to 修理待 (111). The remaining names alias existing values; for
    ''' example, 未点検 and UnUsable both equal 準備中 (1).
    ''' </summary>
    Public Enum enmステータス
        設定なし = Definitions.SELECTVAL_None
        選択してください = Definitions.SELECTVAL_CONFIRM
        全件 = Definitions.SELECTVAL_ALL
        待機中 = 0
        準備中 = 1
        定期点検中 = 2
        使用中 = 3
        修理中 = 4
        廃棄済 = 5
        貸出中 = 6
        借用中 = 7
        メーカー修理中 = 8
        ' Names the callers in 004 and 006 use, with the values they stand for.
        ステータス_保守中 = 修理中
        ステータス_点検中 = 定期点検中
        ステータス_稼働中 = 使用中
        見直し = 100
        休止 = 101
        ステータス_休止中 = 休止
        ステータス_待機中 = 待機中
        受入検査 = 102
        未点検 = 準備中
        通常運用 = 待機中
        保守中 = 修理中
        定期点検依頼中 = 103
        廃棄 = 廃棄済
        廃棄待ち = 104
        搬入設置 = 105
        棚卸不明 = 106
        ALL = 全件
        UnUsable = 準備中
        すべて = 全件
        スタンバイ = 107
        不明 = 108
        予備品 = 109
        付属品待ち = 110
        修理 = 修理中
        修理中メーカ = メーカー修理中
        修理完了_検収済 = 待機中
        修理完了_検収済み = 待機中
        修理待 = 111
        全て = 全件
        完了 = 待機中
        廃棄処分 = 廃棄済
        待機 = 待機中
        点検 = 定期点検中
        点検中 = 定期点検中
        現用 = 使用中
        稼働 = 使用中
        稼働中 = 使用中
        進行中 = 修理中
        ｳｨｰﾄﾞ倉庫 = 準備中
    End Enum

    ''' <summary>
    ''' Indices 0–4 equal the enmステータス codes of the same statuses. After them come lent and borrowed
    ''' variants, with 廃棄済 at 13 and the メーカー修理中 and 定期点検中 variants at 17–21, so no single formula
    ''' gives the index from status and loan state.
    ''' </summary>
    Public Enum enmステータスImageIndex
        待機中 = 0
        準備中 = 1
        定期点検中 = 2
        使用中 = 3
        修理中 = 4
        貸出中_待機中 = 5
        貸出中_準備中 = 6
        貸出中_使用中 = 7
        貸出中_修理中 = 8
        借用中_待機中 = 9
        借用中_準備中 = 10
        借用中_使用中 = 11
        借用中_修理中 = 12
        廃棄済 = 13
        機器分類フォルダ = 14
        メーカーフォルダ = 15
        型式フォルダ = 16
        メーカー修理中 = 17
        貸出中_メーカー修理中 = 18
        借用中_メーカー修理中 = 19
        貸出中_定期点検中 = 20
        借用中_定期点検中 = 21
    End Enum

    ''' <summary>
    ''' Laid out as alert block × 21 + loan state × 7 + status. The alert blocks are none 0,
    ''' approaching 1, due 2 and overdue 3. The loan states are standard 0, lent 1 and borrowed 2.
    ''' The statuses run from 待機中 0 to 廃棄済 6. For example, 定期点検超過_貸出中_使用中 = 3×21 + 1×7 + 3 = 73,
    ''' which is also the alias 使用中_定期点検_違反_貸出. Among the aliases, 管理 selects the borrowed block,
    ''' and the folders follow at 84–87.
    ''' </summary>
    Public Enum enmステータスImageIndexNew
        標準_待機中 = 0                                 '0
        標準_準備中 = 1                                 '50
        標準_定期点検中 = 2                             '100
        標準_使用中 = 3                                 '150
        標準_修理中 = 4                                 '200
        標準_メーカ修理中 = 5                             '250
        標準_廃棄済 = 6                                 '300
        貸出中_待機中 = 7                               '350
        貸出中_準備中 = 8                               '400
        貸出中_定期点検中 = 9                           '450
        貸出中_使用中 = 10                              '500
        貸出中_修理中 = 11                              '550
        貸出中_メーカ修理中 = 12                          '600
        貸出中_廃棄済 = 13                              '650
        借用中_待機中 = 14                              '700
        借用中_準備中 = 15                              '750
        借用中_定期点検中 = 16                          '800
        借用中_使用中 = 17                              '850
        借用中_修理中 = 18                              '900
        借用中_メーカ修理中 = 19                          '950
        借用中_廃棄済 = 20                              '1000
        定期点検接近_標準_待機中 = 21                    '1050
        定期点検接近_標準_準備中 = 22                    '1100
        定期点検接近_標準_定期点検中 = 23                '1150
        定期点検接近_標準_使用中 = 24                   '1200
        定期点検接近_標準_修理中 = 25                   '1250
        定期点検接近_標準_メーカ修理中 = 26              '1300
        定期点検接近_標準_廃棄済 = 27                  '1350
        定期点検接近_貸出中_待機中 = 28                  '1400
        定期点検接近_貸出中_準備中 = 29                  '1450
        定期点検接近_貸出中_定期点検中 = 30              '1500
        定期点検接近_貸出中_使用中 = 31                 '1550
        定期点検接近_貸出中_修理中 = 32                 '1600
        定期点検接近_貸出中_メーカ修理中 = 33            '1650
        定期点検接近_貸出中_廃棄済 = 34                '1700
        定期点検接近_借用中_待機中 = 35                  '1750
        定期点検接近_借用中_準備中 = 36                  '1800
        定期点検接近_借用中_定期点検中 = 37              '1850
        定期点検接近_借用中_使用中 = 38                 '1900
        定期点検接近_借用中_修理中 = 39                 '1950
        定期点検接近_借用中_メーカ修理中 = 40            '2000
        定期点検接近_借用中_廃棄済 = 41                '2050
        定期点検到来_標準_待機中 = 42
        定期点検到来_標準_準備中 = 43
        定期点検到来_標準_定期点検中 = 44
        定期点検到来_標準_使用中 = 45
        定期点検到来_標準_修理中 = 46
        定期点検到来_標準_メーカ修理中 = 47
        定期点検到来_標準_廃棄済 = 48
        定期点検到来_貸出中_待機中 = 49
        定期点検到来_貸出中_準備中 = 50
        定期点検到来_貸出中_定期点検中 = 51
        定期点検到来_貸出中_使用中 = 52
        定期点検到来_貸出中_修理中 = 53
        定期点検到来_貸出中_メーカ修理中 = 54
        定期点検到来_貸出中_廃棄済 = 55
        定期点検到来_借用中_待機中 = 56
        定期点検到来_借用中_準備中 = 57
        定期点検到来_借用中_定期点検中 = 58
        定期点検到来_借用中_使用中 = 59
        定期点検到来_借用中_修理中 = 60
        定期点検到来_借用中_メーカ修理中 = 61
        定期点検到来_借用中_廃棄済 = 62
        定期点検超過_標準_待機中 = 63
        定期点検超過_標準_準備中 = 64
        定期点検超過_標準_定期点検中 = 65
        定期点検超過_標準_使用中 = 66
        定期点検超過_標準_修理中 = 67
        定期点検超過_標準_メーカ修理中 = 68
        定期点検超過_標準_廃棄済 = 69
        定期点検超過_貸出中_待機中 = 70
        定期点検超過_貸出中_準備中 = 71
        定期点検超過_貸出中_定期点検中 = 72
        定期点検超過_貸出中_使用中 = 73
        定期点検超過_貸出中_修理中 = 74
        定期点検超過_貸出中_メーカ修理中 = 75
        定期点検超過_貸出中_廃棄済 = 76
        定期点検超過_借用中_待機中 = 77
        定期点検超過_借用中_準備中 = 78
        定期点検超過_借用中_定期点検中 = 79
        定期点検超過_借用中_使用中 = 80
        定期点検超過_借用中_修理中 = 81
        定期点検超過_借用中_メーカ修理中 = 82
        定期点検超過_借用中_廃棄済 = 83
        カテゴリフォルダ = 84
        メーカーフォルダ = 85
        型式フォルダ = 86
        ルートフォルダ = 87
        ' Names the callers in 004 and 006 use, with the values they stand for.
        廃棄済_定期点検_管理 = 20
        使用中_定期点検 = 3
        使用中_定期点検_注意 = 24
        使用中_定期点検_注意_管理 = 38
        使用中_定期点検_注意_貸出 = 31
        使用中_定期点検_管理 = 17
        使用中_定期点検_警告 = 45
        使用中_定期点検_警告_管理 = 59
        使用中_定期点検_警告_貸出 = 52
        使用中_定期点検_貸出 = 10
        使用中_定期点検_違反 = 66
        使用中_定期点検_違反_管理 = 80
        使用中_定期点検_違反_貸出 = 73
        修理中_定期点検 = 4
        修理中_定期点検_メーカー = 5
        修理中_定期点検_注意 = 25
        修理中_定期点検_注意_メーカー = 26
        修理中_定期点検_注意_管理 = 39
        修理中_定期点検_注意_管理_メーカー = 40
        修理中_定期点検_注意_貸出 = 32
        修理中_定期点検_注意_貸出_メーカー = 33
        修理中_定期点検_管理 = 18
        修理中_定期点検_管理_メーカー = 19
        修理中_定期点検_警告 = 46
        修理中_定期点検_警告_メーカー = 47
        修理中_定期点検_警告_管理 = 60
        修理中_定期点検_警告_管理_メーカー = 61
        修理中_定期点検_警告_貸出 = 53
        修理中_定期点検_警告_貸出_メーカー = 54
        修理中_定期点検_貸出 = 11
        修理中_定期点検_貸出_メーカー = 12
        修理中_定期点検_違反 = 67
        修理中_定期点検_違反_メーカー = 68
        修理中_定期点検_違反_管理 = 81
        修理中_定期点検_違反_管理_メーカー = 82
        修理中_定期点検_違反_貸出 = 74
        修理中_定期点検_違反_貸出_メーカー = 75
        定期点検中 = 2
        定期点検中_管理 = 16
        定期点検中_貸出 = 9
        待機中_定期点検 = 0
        待機中_定期点検_注意 = 21
        待機中_定期点検_注意_管理 = 35
        待機中_定期点検_注意_貸出 = 28
        待機中_定期点検_管理 = 14
        待機中_定期点検_警告 = 42
        待機中_定期点検_警告_管理 = 56
        待機中_定期点検_警告_貸出 = 49
        待機中_定期点検_貸出 = 7
        待機中_定期点検_違反 = 63
        待機中_定期点検_違反_管理 = 77
        待機中_定期点検_違反_貸出 = 70
        未点検_定期点検 = 1
        未点検_定期点検_注意 = 22
        未点検_定期点検_注意_管理 = 36
        未点検_定期点検_注意_貸出 = 29
        未点検_定期点検_管理 = 15
        未点検_定期点検_警告 = 43
        未点検_定期点検_警告_管理 = 57
        未点検_定期点検_警告_貸出 = 50
        未点検_定期点検_貸出 = 8
        未点検_定期点検_違反 = 64
        未点検_定期点検_違反_管理 = 78
        未点検_定期点検_違反_貸出 = 71
    End Enum

    ''' <summary>
    ''' Single member RepairRequest, with the value 0.
    ''' </summary>
    Public Enum enmMessageType
        RepairRequest
    End Enum

    ''' <summary>
    ''' 0 to 3 follow the same order as the alert blocks of enmステータスImageIndexNew, which start at 0,
    ''' 21, 42 and 63. 点検時期半ば到来 (4) has no block there.
    ''' </summary>
    Public Enum enm点検アラート As Integer
        全件 = SELECTVAL_ALL
        アラートなし = 0
        点検時期接近 = 1
        点検時期到来 = 2
        点検時期超過 = 3
        ' Names the callers in 004 and 006 use, with the values they stand for.
        なし = アラートなし
        注意 = 点検時期接近
        警告 = 点検時期到来
        違反 = 点検時期超過
        期限超過 = 点検時期超過
        本日 = 点検時期到来
        期限間近 = 点検時期接近
        まもなく点検時期到来 = 点検時期接近
        点検時期半ば到来 = 4
        INI = アラートなし
    End Enum

    Public Enum enm貸出処理
        貸出処理 = 0
        返却処理 = 1
        処理不可 = 2
    End Enum

    Public Enum enm貸保区分
        区別なし = 0
        貸出 = 1
        保守 = 2
        貸出中 = 3
        保守中 = 4
    End Enum

    ''' <summary>
    ''' Returned is 0 and lent is 1, the reverse of declaration order.
    ''' </summary>
    Public Enum enm貸出状態
        貸出中 = 1
        返却済 = 0
    End Enum

    ''' <summary>
    ''' The hundreds digit groups the kinds: 1xx for checks, 3xx for repair and 9xx for disposal.
    ''' 101 and 102 match the values in 定期点検.
    ''' </summary>
    Public Enum enm保守区分 As Integer
        一定運転時間毎点検 = 101
        一定期間毎点検 = 102
        修理 = 301
        廃棄処理 = 901
    End Enum

    Public Enum enm修理区分 As Integer
        発注修理 = 1
        自家修理 = 2
        修理不能 = 3
    End Enum

    ''' <summary>
    ''' Sub-forms use the parent list's code × 10 plus a digit; for example, 修理履歴一覧 is 103, so its
    ''' cost lists are 1031 and 1032. Several master lists are 9000 plus their マスタテーブル code, such as
    ''' 部品マスタ at 9000 + 17 = 9017.
    ''' </summary>
    Public Enum enm印刷帳票
        機器カルテ = 0
        機器バーコードラベル = 1
        カタログ機器一覧 = 10
        不動機器一覧 = 11
        管理機器一覧 = 12
        配備機器一覧 = 13
        部署別保有台数比較チャート = 14
        資産区分別保有台数比較チャート = 15
        機器管理台帳 = 16
        サブカテゴリ別機器管理台帳 = 17
        貸出部署別機器管理台帳 = 18
        貸出部署別機器貸出台帳 = 19
        機器管理台帳_個別 = 20
        ステータス履歴一覧 = 100
        準備履歴一覧 = 101
        定期点検履歴一覧 = 102
        定期点検済証 = 1021
        修理履歴一覧 = 103
        貸出履歴一覧 = 104
        機器別修理費用一覧 = 1031
        機器別修理費用一覧_明細 = 1032
        診療科別使用履歴一覧 = 105
        日常点検履歴一覧 = 106
        日常点検済証 = 1061
        廃棄済証 = 1062
        ログイン履歴一覧 = 109
        機器別貸出期間リスト_集計 = 1041
        機器別貸出期間リスト_明細 = 1042
        貸出履歴チャート_月別 = 1043
        貸出履歴チャート_日別 = 1044
        日別借用中台数チャート = 1046
        日別スケジュール_定期点検予定 = 201
        日別スケジュール_定期点検実績 = 202
        日別スケジュール_返却予定 = 203
        日別スケジュール_返却実績 = 204
        週間スケジュール_定期点検予定 = 205
        週間スケジュール_返却予定 = 206
        日報 = 207
        日報一覧 = 208
        月報 = 209
        月報一覧 = 210
        定期点検時期超過機器一覧 = 301
        返却予定日超過機器一覧 = 302
        耐用年数超過機器一覧 = 303
        耐用年数期日到来機器一覧 = 304
        レンタル期限到来予定一覧 = 305
        レンタル期限超過機器一覧 = 306
        月別ステータス履歴分析リスト = 307
        貸出伝票_納品書のみ = 501
        貸出伝票_納品書と受領書 = 502
        修理依頼伝票 = 503
        返却予定日超過機器の返却依頼書 = 504
        年間保守計画表 = 505
        日常点検カード = 550
        定期点検カード = 551
        修理カード = 552
        貸出カード = 553
        機器マスタ = 9000
        ステータスマスタ = 9001
        カテゴリマスタ = 9002
        型式マスタ = 9003
        品目分類マスタ = 9004
        クラス分類マスタ = 9005
        カタログマスタ = 9006
        特定保守区分マスタ = 9007
        資産区分マスタ = 9008
        発生原因マスタ = 9011
        対応結果マスタ = 9012
        保守マスタ = 9013
        保守区分マスタ = 9014
        準備区分マスタ = 9015
        廃棄理由マスタ = 9016
        部品マスタ = 9017
        ユーザマスタ = 9018
        ユーザラベル = 9019
        権限マスタ = 9020
        メーカマスタ = 9101
        仕入先マスタ = 9102
        部署マスタ = 9103
        エラーログ = 9999
        ' Names the callers in 004 and 006 use, with the values they stand for.
        機器ラベル = 機器バーコードラベル
        CatalogList = カタログ機器一覧
        _11_3_17_1_定期健診作業診断名Ａ票 = 定期点検カード
        利用者カード = ユーザラベル
        定期点検情報ラベル = 定期点検済証
        廃棄情報ラベル = 廃棄済証
        日常点検情報ラベル = 日常点検済証
        機器リスト_カテゴリ別 = サブカテゴリ別機器管理台帳
    End Enum

    ''' <summary>
    ''' 日報 is 0 and 月報 is 2; the value 1 is not used.
    ''' </summary>
    Public Enum enm定期報告書
        日報 = 0
        月報 = 2
    End Enum


    ''' <summary>
    ''' Each result total with an OK/NG/unrated breakdown has codes equal to its own code × 10 plus
    ''' 1, 2 or 3. For example, 定期点検実績 is 4, so its OK, NG and unrated parts are 41, 42 and 43, and
    ''' 日常点検実績 13 gives 131–133.
    ''' </summary>
    Public Enum enm日報予実 As Integer
        貸出実績 = 0
        返却予定 = 1
        返却実績 = 2
        定期点検予定 = 3
        定期点検実績 = 4
        定期点検実績_OK = 41
        定期点検実績_NG = 42
        定期点検実績_未評価 = 43
        定時点検予定 = 5
        定時点検実績 = 6
        定時点検実績_OK = 61
        定時点検実績_NG = 62
        定時点検実績_未評価 = 63
        修理実績 = 7
        メーカ修理実績 = 8
        自家修理費用_部品 = 9
        自家修理費用_その他 = 10
        メーカ見積費用 = 11
        メーカ修理費用 = 12
        日常点検実績 = 13
        日常点検実績_OK = 131
        日常点検実績_NG = 132
        日常点検実績_未評価 = 133
        新規登録機器台数 = 999
        ' Names the callers in 004 and 006 use, with the values they stand for.
        BatchProcess_CheckPeriodicB = 定期点検実績
        BatchProcess_Rent = 貸出実績
        BatchProcess_CheckDaily = 日常点検実績
        BatchProcess_CheckDailyNG = 日常点検実績_NG
        BatchProcess_CheckDailyNone = 日常点検実績_未評価
        BatchProcess_CheckDailyOK = 日常点検実績_OK
        BatchProcess_CheckPeriodicA = 定時点検実績
        BatchProcess_CheckPeriodicANG = 定時点検実績_NG
        BatchProcess_CheckPeriodicANone = 定時点検実績_未評価
        BatchProcess_CheckPeriodicAOK = 定時点検実績_OK
        BatchProcess_CheckPeriodicBNG = 定期点検実績_NG
        BatchProcess_CheckPeriodicBNone = 定期点検実績_未評価
        BatchProcess_CheckPeriodicBOK = 定期点検実績_OK
        BatchProcess_Info = 新規登録機器台数
        BatchProcess_Repair = 修理実績
        BatchProcess_RepairMaker = メーカ修理実績
        BatchProcess_RepairMakerCost = メーカ修理費用
        BatchProcess_RepairMakerEstimate = メーカ見積費用
        BatchProcess_RepairSelfCost_Other = 自家修理費用_その他
        BatchProcess_RepairSelfCost_Parts = 自家修理費用_部品
        BatchProcess_Return = 返却実績
    End Enum

    Public Enum enm部署別機器一覧取得 As Integer
        管理部署 = 0
        配備部署 = 1
    End Enum

    ''' <summary>
    ''' The combined transition 11 equals 貸出終了 (10) plus 貸出開始 (1), so each decimal digit records one
    ''' event.
    ''' </summary>
    Public Enum enm貸出記録の状態遷移
        変化なし = 0
        貸出開始 = 1
        貸出終了 = 10
        貸出終了及び貸出開始 = 11
        ' Names the callers in 004 and 006 use, with the values they stand for.
        EndAndNewStart_and_Again = 貸出終了及び貸出開始
        なし = 変化なし
        Noop = 変化なし
        Rent = 貸出開始
        [Return] = 貸出終了
        新規作成 = 変化なし
        遷移なし = 変化なし
    End Enum

    ''' <summary>
    ''' Sub-kinds use the parent code × 10 plus a digit: 貸出履歴 4 gives 41 and 42, and 定期点検履歴 5 gives
    ''' 51–53. 待機履歴 is 0, 履歴なし is -1, and alias names with no earlier match get new codes from 100
    ''' to 110.
    ''' </summary>
    Public Enum enm履歴一覧
        ステータス履歴 = 1
        準備履歴 = 2
        保守履歴 = 3
        一定期間毎点検履歴 = 31
        一定運転時間毎点検履歴 = 32
        貸出履歴 = 4
        貸出履歴_Excelからの読込 = 41
        貸出履歴_Excel読込一時テーブルから本テーブル = 42
        定期点検履歴 = 5
        定期点検履歴_Excelからの読込 = 51
        定期点検履歴_Excel読込一時テーブルから本テーブル = 52
        定期点検履歴_部品 = 53
        修理履歴 = 6
        修理履歴_部品 = 61
        日報履歴 = 7
        月報履歴 = 8
        使用履歴 = 9
        廃棄履歴 = 10
        待機履歴 = 0
        日常点検履歴 = 11


        ' Names the callers in 004 and 006 use, with the values they stand for.
        状態履歴 = ステータス履歴
        修理 = 修理履歴
        修理部品 = 修理履歴_部品
        点検 = 定期点検履歴
        PeriodicCheck = 定期点検履歴
        Rental = 貸出履歴
        Repair = 修理履歴
        定期点検 = 定期点検履歴
        点検部品 = 定期点検履歴_部品
        点検２ = 日常点検履歴
        日常点検 = 日常点検履歴
        貸出 = 貸出履歴
        Abandoned = 廃棄履歴
        Equip = 100
        ステータス = ステータス履歴
        メンテナンス履歴 = 修理履歴
        メンテナンス履歴_部品 = 修理履歴_部品
        休止履歴 = 待機履歴
        作成 = 101
        作業記録 = 102
        使用前点検 = 103
        使用後点検 = 104
        保守測定結果 = 105
        始業点検履歴 = 日常点検履歴
        定期保守履歴 = 定期点検履歴
        定期保守部品履歴 = 定期点検履歴_部品
        定期点検STemp = 定期点検履歴_Excelからの読込
        定期点検STemp2Real = 定期点検履歴_Excel読込一時テーブルから本テーブル
        故障記録 = 106
        日報 = 日報履歴
        更新履歴 = 107
        月報 = 月報履歴
        月間点検 = 月報履歴
        状態変更履歴 = ステータス履歴
        現場呼出一覧 = 108
        管理 = 109
        設置状況 = 110
        貸出TEMP = 貸出履歴_Excelからの読込
        貸出TEMP2Real = 貸出履歴_Excel読込一時テーブルから本テーブル
        履歴なし = -1
    End Enum

    ''' <summary>
    ''' 一定運転時間毎点検 (101) and 修理 (301) match enm保守区分. The 102 that enm保守区分 calls 一定期間毎点検 is named 定期点検
    ''' here, and その他点検 is 2.
    ''' </summary>
    Public Enum enm保守モード
        一定運転時間毎点検 = 101
        定期点検 = 102
        その他点検 = 2
        修理 = 301
    End Enum

    ''' <summary>
    ''' Check-related causes are 0–5, complaints 101–102, the transport accident 201 and その他 501.
    ''' </summary>
    Public Enum enm保守原因 As Integer
        一定運転時間毎点検 = 0
        定期点検 = 1
        使用前点検 = 2
        使用中点検 = 3
        終業点検 = 4
        メーカー点検 = 5
        操作者からのクレーム = 101
        患者からのクレーム = 102
        搬送中の事故 = 201
        その他 = 501
    End Enum

    ''' <summary>
    ''' The members are 0, 1 and 2 in order, so Canceled is 2, and Cancel and Excel alias existing
    ''' members.
    ''' </summary>
    Public Enum enmEntryMethod
        EquipCard
        MEisterDataImportTool
        Canceled
        ' Names the callers in 004 and 006 use, with the values they stand for.
        Cancel = Canceled
        Excel = MEisterDataImportTool
    End Enum
#Region "------------------------  マスタ関連  ------------------------"
    ''' <summary>
    ''' Members without an explicit value continue counting from the previous member, so every
    ''' explicit assignment below restarts the sequence.
    ''' </summary>
    Public Enum マスタテーブル As Integer
        全て = SELECTVAL_ALL
        未選択 = SELECTVAL_CONFIRM
        テーブル一覧 = SELECTVAL_None
        M_機器マスタ = 0
        M_ステータス
        M_カテゴリ
        M_型式
        M_品目分類マスタ
        M_クラス分類
        M_カタログマスタ
        M_特定保守区分マスタ
        M_資産区分
        M_定期点検マスタ
        ''' <summary>
        ''' The explicit 11 after M_定期点検マスタ (9) leaves 10 unused. Counting then continues up to
        ''' M_ユーザマスタ at 18.
        ''' </summary>
        M_発生原因マスタ = 11
        M_対応結果
        M_保守マスタ
        M_保守区分マスタ
        M_準備区分マスタ
        M_廃棄理由マスタ
        M_部品マスタ
        M_ユーザマスタ
        ''' <summary>
        ''' 182 is set explicitly and does not continue the count. M_権限マスタ is then set to 19, and
        ''' counting resumes up to M_サブカテゴリマスタ at 23.
        ''' </summary>
        M_ユーザマスタ2 = 182
        M_権限マスタ = 19
        M_文書一覧マスタ
        M_添付ファイルマスタ
        M_診療科マスタ
        M_サブカテゴリマスタ
        ''' <summary>
        ''' Counting restarts at 31, so the attachment masters run from 31 to 36 and M_定期点検間隔区分マスタ
        ''' becomes 37.
        ''' </summary>
        M_機器添付ファイルマスタ = 31
        M_カタログ添付ファイルマスタ
        M_カテゴリ添付ファイルマスタ
        M_日常点検添付ファイルマスタ
        M_定期点検添付ファイルマスタ
        M_修理添付ファイルマスタ
        M_定期点検間隔区分マスタ
        ''' <summary>
        ''' 26 and 27 are set explicitly below the 31–37 block. enmマスタ uses the same two codes for
        ''' 定期点検区分マスタ and 病名マスタ.
        ''' </summary>
        M_定期点検区分マスタ = 26
        M_病名マスタ = 27
        ''' <summary>
        ''' The organisation masters take 101–104 (M_メーカ, M_仕入先, M_部署, M_施設), the same codes as in
        ''' enmマスタ.
        ''' </summary>
        M_メーカ = 101
        M_仕入先
        M_部署
        M_施設
        M_修理区分 = 501
        T_修理伝票履歴テーブル = 510
        ' Names the callers in 004 and 006 use, with the values they stand for.
        テーブル管理 = 1000
        品目 = M_カテゴリ
        PartsList = M_部品マスタ
        M_Category = M_カテゴリ
        M_Maker = M_メーカ
        M_Post = M_部署
        診療科 = M_診療科マスタ
        部署マスタ = M_部署
        MEストレージデータ1 = M_機器マスタ
        M_AbondonmentReason = M_廃棄理由マスタ
        M_ArticleClass_ = M_品目分類マスタ
        M_Asset_ = M_資産区分
        M_Catalog_ = M_カタログマスタ
        M_Category_品目 = M_カテゴリ
        ''' <summary>
        ''' Alias names with no earlier counterpart take new codes from 1000 to 1025, above every
        ''' real table code. This one is 1001, just after テーブル管理 at 1000.
        ''' </summary>
        M_Category_品目Code = 1001
        M_CheckResult_点検結果 = M_対応結果
        M_ClassDiv_ = M_クラス分類
        M_Department = M_診療科マスタ
        M_Disease = M_病名マスタ
        M_Equipment = M_機器マスタ
        M_ExMainteDivCode_ = M_特定保守区分マスタ
        M_Facility = M_施設
        M_MainteDivCode_ = M_保守区分マスタ
        M_Model = M_型式
        M_Parts = M_部品マスタ
        M_PeriodicCheck = M_定期点検マスタ
        M_PeriodicCheckIntervalMemo = M_定期点検区分マスタ
        M_RepairDivision = M_修理区分
        M_StandbyDivision = M_準備区分マスタ
        M_Status_ = M_ステータス
        M_User_IDNo = M_ユーザマスタ
        M_User_ログイン名 = 1002
        M_カタログ = M_カタログマスタ
        M_スタンバイ理由 = M_準備区分マスタ
        M_テーブルリスト = 1003
        M_ユーザ = M_ユーザマスタ
        M_使用部品 = 1004
        M_区分 = 1005
        M_外注区分 = M_特定保守区分マスタ
        M_担当者 = 1006
        M_撤去理由 = M_廃棄理由マスタ
        M_整備分類 = 1007
        M_整備区分 = 1008
        M_権限 = M_権限マスタ
        M_添付ファイル = 1009
        M_添付ファイル_カタログ = 1010
        M_添付ファイル_設備 = 1011
        M_点検判定 = M_対応結果
        M_物品分類 = M_品目分類マスタ
        M_状態 = M_ステータス
        M_発生原因 = M_発生原因マスタ
        M_登録部局 = 1012
        M_設備 = 1013
        M_資産計上区分 = 1014
        M_部位 = 1015
        QM_Maker = M_メーカ
        QM_Post = M_部署
        QM_Supplier = M_仕入先
        T_VoucherHistory = T_修理伝票履歴テーブル
        marHL = M_発生原因マスタ
        marMC = M_保守区分マスタ
        marMR = M_対応結果
        くせマスタ = 1016
        カタログマスタ = M_カタログマスタ
        カテゴリマスタ = M_カテゴリ
        クラス分類マスタ = M_クラス分類
        サブカテゴリマスタ2 = M_カテゴリ
        スタンバイ区分 = M_準備区分マスタ
        バックアップデバイス = 1017
        メーカマスタ = M_メーカ
        メーカー = M_メーカ
        メーカーマスタ = M_メーカ
        モデル = M_型式
        モデルマスタ = M_型式
        ユーザ = M_ユーザマスタ
        ユーザマスタ = M_ユーザマスタ
        ユーザー = M_ユーザマスタ
        ユーザーマスタ = M_ユーザマスタ
        ユーザー権限 = M_権限マスタ
        仕入先 = M_仕入先
        仕入先マスタ = M_仕入先
        作業所マスタ = 1018
        保全交換部品マスタ = 1019
        保全区分マスタ = 1020
        保守区分 = M_保守区分マスタ
        修理区分 = M_修理区分
        傷病名 = M_病名マスタ
        処置内容 = M_保守マスタ
        外注先マスタ = 1021
        外部依頼区分 = M_特定保守区分マスタ
        大分類マスタ = M_カテゴリ
        定期点検 = M_定期点検マスタ
        定点検次回予定メモ = M_定期点検区分マスタ
        廃却理由 = M_廃棄理由マスタ
        廃却理由マスタ = M_廃棄理由マスタ
        待機理由マスタ = M_準備区分マスタ
        担当者T = M_ユーザマスタ
        故障原因マスタ = M_発生原因マスタ
        施設 = M_施設
        権限マスタ = M_権限マスタ
        機能区分 = M_資産区分
        点検結果 = M_対応結果
        物品マスタ = 1022
        物品分類 = M_品目分類マスタ
        状態 = M_ステータス
        状態マスタ = M_ステータス
        生起区分 = M_クラス分類
        発生原因 = M_発生原因マスタ
        設備マスタ = M_機器マスタ
        設備台帳マスタ = 1023
        資産区分マスタ = M_資産区分
        適用部品マスタ = 1024
        部署 = M_部署
        類設備マスタ = 1025
    End Enum

    ''' <summary>
    ''' Counting follows the same rules as マスタテーブル, but the values do not all match it: 権限マスタ is 20
    ''' here against 19 there. 添付ファイルマスタ is 21, and its sub-kinds are 21 × 10 plus 1–5, so they are
    ''' 211–215.
    ''' </summary>
    Public Enum enmマスタ As Integer
        全て = SELECTVAL_ALL
        未選択 = SELECTVAL_CONFIRM
        テーブル一覧 = SELECTVAL_None
        機器マスタ = 0
        ステータスマスタ
        カテゴリマスタ
        型式マスタ
        品目分類マスタ
        クラス分類マスタ
        カタログマスタ
        特定保守区分マスタ
        資産区分マスタ
        発生原因マスタ = 11
        対応結果マスタ
        保守マスタ
        対応区分マスタ
        日常点検区分マスタ
        廃棄理由マスタ
        部品マスタ
        ユーザマスタ
        ユーザマスタ_ユーザコードからログインID
        権限マスタ
        添付ファイルマスタ
        添付ファイルマスタ_機器カタログ = 211
        添付ファイルマスタ_機器マスタ = 212
        添付ファイルマスタ_日常点検 = 213
        添付ファイルマスタ_定期点検 = 214
        添付ファイルマスタ_修理履歴 = 215
        診療科マスタ = 22
        サブカテゴリマスタ
        カテゴリ色マスタ
        定期点検間隔マスタ
        定期点検区分マスタ
        病名マスタ
        メーカマスタ = 101
        仕入先マスタ = 102
        部署マスタ = 103
        施設マスタ = 104
        診療科関連付テーブル = 201
        日別スケージュールテーブル = 901
        保守履歴テーブル = 902
        保守使用部品テーブル = 903
        定期点検テーブル = 904
        ステータス履歴テーブル = 905
        貸出履歴テーブル = 906
        日報テーブル = 907
        月報テーブル = 908
        ログイン履歴テーブル = 910
        日常点検履歴テーブル = 909
        保守使用部品ワークテーブル = 951
        貸出履歴インポート用ワークテーブル = 952
        定期点検履歴インポート用ワークテーブル = 953
        ' Names the callers in 004 and 006 use, with the values they stand for.
        保守履歴 = 保守履歴テーブル
        ステータス履歴 = ステータス履歴テーブル
        クラス分類 = クラス分類マスタ
        資産区分 = 資産区分マスタ
        品目分類 = 品目分類マスタ
        特定保守区分 = 特定保守区分マスタ
        設備情報 = 機器マスタ
        貸出履歴 = 貸出履歴テーブル
        M_Maintenance = 保守マスタ
        保守区分 = 対応区分マスタ
        業者マスタ = 仕入先マスタ
        M_AbondonmentReason = 廃棄理由マスタ
        M_Model = 型式マスタ
        M_User_ログインＩＤ = ユーザマスタ
        S_Category = カテゴリマスタ
        SubCategory = サブカテゴリマスタ
        カタログ = カタログマスタ
        カテゴリ = カテゴリマスタ
        カテゴリー属性 = カテゴリマスタ
        メーカー = メーカマスタ
        ログイン履歴 = ログイン履歴テーブル
        修理履歴関連ファイル = 1000
        型式 = 型式マスタ
        定期点検 = 定期点検テーブル
        廃棄理由 = 廃棄理由マスタ
        役職 = 部署マスタ
        施設 = 施設マスタ
        添付ファイルリスト = 添付ファイルマスタ
        点検結果 = 1001
        点検結果マスタ = 点検結果
        点検間隔メモ = 定期点検区分マスタ
        部品 = 部品マスタ
        部署 = 診療科マスタ
        階層103 = 部署マスタ
        階層26 = 定期点検区分マスタ
        ArticleClass = 品目分類マスタ
        Asset = 資産区分マスタ
        CauseOfGeneration = 発生原因マスタ
        Department = 診療科マスタ
        DepartmentInfo = 診療科マスタ
        Disease = 病名マスタ
        ExMaintenanceDivision = 特定保守区分マスタ
        ''' <summary>
        ''' New alias codes in this enum run from 1000 to 1021. From機種マスタ is 1002 here, while
        ''' M_User_ログイン名 in マスタテーブル is also 1002, so a code must be read with its own enum.
        ''' </summary>
        From機種マスタ = 1002
        M_Asset_資産計上 = 資産区分マスタ
        M_Catalog_ = カタログマスタ
        M_Category_品目 = カテゴリマスタ
        M_Category_品目Code = 1003
        M_CheckResult = 点検結果
        M_ClassDiv = クラス分類マスタ
        M_Department = 診療科マスタ
        M_Equipment = 機器マスタ
        M_Facility = 施設マスタ
        M_MainteDiv_申請種類 = 1004
        M_MaintenanceDivision = 対応区分マスタ
        M_Parts = 部品マスタ
        M_PeriodicCheckIntervalMemo = 定期点検区分マスタ
        M_PeriodicCheckInterval_メモID定型 = 定期点検間隔マスタ
        待機区分 = 1005
        M_Standby_待機 = 待機区分
        M_Status = ステータスマスタ
        M_User_ログイン名 = 1006
        ''' <summary>
        ''' The same alias name can mean different tables in the two master enums: 部署 is 診療科マスタ (22)
        ''' here but M_部署 (103) in マスタテーブル.
        ''' </summary>
        M_部署 = 部署マスタ
        M_部門 = 診療科関連付テーブル
        Main_HistoryTable = 保守履歴テーブル
        MakerInfo = メーカマスタ
        PartsInfo = 部品マスタ
        PostInfo = 部署マスタ
        QM_Maker = メーカマスタ
        S_PeriodicCheckDivision = 1007
        Sceキー = 定期点検間隔マスタ
        StandbyDivision = 待機区分
        SupplierInfo = 仕入先マスタ
        T_DailyCheck = 日常点検履歴テーブル
        T_DailyReport = 日報テーブル
        T_DailySchedule = 日別スケージュールテーブル
        T_Maintenance = 保守履歴テーブル
        T_MaintenancePart = 保守使用部品テーブル
        T_MonthlyReport = 月報テーブル
        T_PeriodicCheck = 定期点検テーブル
        T_RentHistory = 貸出履歴テーブル
        T_StatusHistory = ステータス履歴テーブル
        User = ユーザマスタ
        W_MaintenancePart = 保守使用部品ワークテーブル
        W_レンタル履歴 = 貸出履歴インポート用ワークテーブル
        W_定期点検履歴 = 定期点検履歴インポート用ワークテーブル
        enmマスタ_部署 = 部署マスタ
        m部署 = 部署マスタ
        サプライヤー = 仕入先マスタ
        ユーザ = ユーザマスタ
        ユーザー = ユーザマスタ
        ユーザーマスタ = ユーザマスタ
        不用理由 = 廃棄理由マスタ
        不用理由マスタ = 廃棄理由マスタ
        中止理由マスタ = 廃棄理由マスタ
        仕入先 = 仕入先マスタ
        使用 = 待機区分
        保守 = 保守マスタ
        保守作業 = 保守マスタ
        保守使用部品 = 保守使用部品テーブル
        保守使用部品WORK = 保守使用部品ワークテーブル
        保守点検区分マスタ = 対応区分マスタ
        保守点検結果マスタ = 1008
        保守点検項目マスタ = 1009
        保険者マスタ = 1010
        修理部品 = 1011
        傷病名 = 病名マスタ
        分類 = クラス分類マスタ
        分類マスタ = カテゴリマスタ
        判定区分 = 1012
        医療施設マスタ = 施設マスタ
        品物分類 = 品目分類マスタ
        外部保守区分 = 特定保守区分マスタ
        契約情報 = 1013
        定期点検マスタ = 1014
        定期点検履歴 = 定期点検テーブル
        定期点検添付ファイル = 添付ファイルマスタ
        定期間隔マスタ = 定期点検間隔マスタ
        待機理由 = 待機区分
        技師 = M_User_ログイン名
        日別スケジュール = 日別スケージュールテーブル
        日常点検履歴 = 日常点検履歴テーブル
        条件区分 = 1015
        根本原因区分マスタ = 1016
        機器データ = 機器マスタ
        機器状態 = ステータスマスタ
        添付ファイル一覧 = 添付ファイルマスタ
        点検区分マスタ = 定期点検区分マスタ
        点検種別マスタ = 1017
        点検部品 = 1018
        点検間隔 = 定期点検間隔マスタ
        物品分類 = 品目分類マスタ
        状態 = ステータスマスタ
        状態履歴 = ステータス履歴テーブル
        疾病 = 病名マスタ
        発生原因区分マスタ = 発生原因マスタ
        結果マスタ = 1019
        職種 = 部署マスタ
        臨時機器保守区分 = 特定保守区分マスタ
        装置区分 = 1020
        製造元マスタ = メーカマスタ
        診療科 = 診療科マスタ
        警備区分 = 資産区分マスタ
        資産 = 資産区分マスタ
        郵便番号マスタ = 1021
        階層61 = 診療科マスタ
        階層63 = 機器マスタ
    End Enum
#End Region
#Region "------------------------  ビュー表  ------------------------"
    ''' <summary>
    ''' QM_カタログ (6) has the same value as カタログマスタ in both master enums.
    ''' </summary>
    Public Enum enmビュー表
        QM_機器 = 0
        QM_カタログ = 6
        ' Names the callers in 004 and 006 use, with the values they stand for.
        V_カタログ = QM_カタログ
        機器カタログ = QM_カタログ
    End Enum
#End Region
#Region "------------------------  ラベル種類  ------------------------"
    ''' <summary>
    ''' The values run from 0 to 7: MEMachine is 0, followed by 24/36 pairs for the periodic check,
    ''' user, daily check and abandonment labels.
    ''' </summary>
    Public Enum ラベル種類
        MEMachine
        PeriodicCheckLabel24
        PeriodicCheckLabel36
        UserLabel
        DailyCheckLabel24
        DailyCheckLabel36
        AbandonmentLabel24
        AbandonmentLabel36
    End Enum
#End Region
    ''' <summary>
    ''' The trailing comments show the counted values. 期間指定_機器別貸出期間集計_明細 is set to 34, and the next
    ''' member restarts at 31, so 31–33 come after it in the source. 修理状況一覧_メーカ別 counts on to 41.
    ''' </summary>
    Public Enum enmStoredProcWithParams
        機器検索一覧 = 0
        カタログ検索一覧          '1
        ステータス履歴検索一覧    '2
        保守履歴検索一覧          '3
        保守使用部品検索一覧      '4
        機器別保守費用検索一覧    '5
        貸出履歴検索一覧          '6
        返却予定日アラート検索一覧      '7
        定期点検スケジュール検索一覧      '8
        返却予定スケジュール検索一覧       '9
        準備履歴検索一覧          '10
        機器検索一覧_耐用年数超過        '11
        不動機器一覧          '12
        部署別管理台数          '13
        カテゴリ別管理台数          '14
        資産区分別管理台数          '15
        機器検索一覧_定期点検時期超過        '16
        機器検索一覧_返却予定日超過        '17
        機器検索一覧_親管理No検索        '18
        機器検索一覧_グループ化機器        '19
        日別定期点検予定        '20
        日別定期点検実績        '21
        日別返却予定        '22
        日別返却実績        '23
        週間定期点検予定        '24
        週間定期点検実績        '25
        日報検索一覧        '26
        月報検索一覧        '27
        機器検索一覧_カタログ登録機器        '28
        機器検索一覧_管理台帳        '29
        期間指定_機器別貸出期間集計        '30
        期間指定_機器別貸出期間集計_明細 = 34
        一定運転時間毎点検履歴検索一覧 = 31
        一定期間毎点検履歴検索一覧        '32
        定期点検履歴検索一覧        '33
        定期点検使用部品検索一覧 = 35
        修理状況一覧_仕入先別 = 40
        修理状況一覧_メーカ別       '41
        添付ファイル一覧 = 50
        添付ファイル一覧2 = 51
        機器別保守費用検索一覧_明細 = 52
        機器検索一覧_貸出機器検索一覧 = 53
        機器検索一覧_部署別貸出台帳 = 54
        機器検索一覧_年間保守計画設定 = 55
        機器検索一覧_耐用年数到来予定表 = 56
        機器検索一覧_レンタル期限到来予定表 = 57
        機器検索一覧_レンタル期限超過 = 58
        診療科別使用履歴検索一覧 = 60
        貸出履歴インポート一時データ = 70
        定期点検履歴インポート一時データ = 71
        ログイン履歴一覧 = 80
        定期点検間隔 = 81
        施設別機器検索一覧 = 82  '施設別機器検索一覧_所在部署指定
        感染症患者への使用履歴 = 83
        期間指定機器別稼働率リスト = 84
        月別ステータス履歴分析リスト = 85
        XXX = -999
        ' Names the callers in 004 and 006 use, with the values they stand for.
        enmAttachedFiles1 = 1000
        ''' <summary>
        ''' This refers to enmAttachedFiles2, which is declared further down, so its value is 1004.
        ''' </summary>
        USP_GetAttachedFileList = enmAttachedFiles2
        enmMEMachine_CatalogRegist = 1001
        CorrespondedEquips_SelectByCatalog = enmMEMachine_CatalogRegist
        enmMEMachineList = 1002
        SchMEMachineList = enmMEMachineList
        enmRequiredParts = 1003
        SchRequiredPartsHistory = enmRequiredParts
        enmAttachedFiles2 = 1004
        ''' <summary>
        ''' Names with no Japanese counterpart take new codes from 1000 to 1049, kept apart from the
        ''' range of the first block, which runs from -999 and 0 to 85.
        ''' </summary>
        enmAvailabilityList = 1005
        enmBiohazardHistory = 1006
        enmCatalogList = 1007
        enmCountForEachStatus = 1008
        enmDailyPlan_PeriodicCheck = 1009
        enmDailyPlan_RentReturn = 1010
        enmDailyReport = 1011
        enmDummy = 1012
        enmEquipsCountPerAsset = 1013
        enmEquipsCountPerCategory = 1014
        enmEquipsCountPerDepartment = 1015
        enmEquipsLifeLimit1 = 1016
        enmEquipsRentalLimit1 = 1017
        enmLoginHistory = 1018
        enmMEMachineGroup = 1019
        enmMEMachineList2 = 1020
        enmMEMachineList4 = 1021
        enmMEMachineList_3 = 1022
        enmMEMachine_Arrangement = 1023
        enmMEMachine_ParentNo = 1024
        enmMaintenanceCost = 1025
        enmMaintenanceCost_Detail = 1026
        enmMaintenanceHistory = 1027
        enmMonthlyReport = 1028
        enmNotUsedEquips = 1029
        enmOverLifeMEMachine = 1030
        enmPeriodicCheckHistory = 1031
        enmPeriodicCheckInterval = 1032
        enmPeriodicCheckSchedule = 1033
        enmPeriodicOverMEMachine = 1034
        enmPeroiodicCheckHistoryWindowFromTemp = 1035
        enmRentHistory = 1036
        enmRentHistoryWindowFromTemp = 1037
        enmRentHistory_2 = 1038
        enmRentSchedule = 1039
        enmRentalLimitsOverMEMachine = 1040
        enmRepairStatusList_Dealer = 1041
        enmRequiredParts_PeriodicCheck = 1042
        enmReturnAlert_Params = 1043
        enmReturnDateOverMEMachine = 1044
        enmStandbyHistory = 1045
        enmStatusHistory = 1046
        enmSumRentTimePerEquips = 1047
        enmSumRentTimePerEquips_Detail = 1048
        enmUseHistoryByDepartment = 1049
        periodicOverEquips = enmPeriodicOverMEMachine
        returnOverEquips = enmReturnDateOverMEMachine
        spGetVME = enmMEMachine_CatalogRegist
        sp_OverLife = enmOverLifeMEMachine
        sp_PeriodicOverEquips = enmPeriodicOverMEMachine
        uspSELECTforCatalogList = enmCatalogList
        定期点検間隔_SelectByCode = enmPeriodicCheckInterval
        定期点検間隔マスタ取得1 = enmPeriodicCheckInterval
    End Enum
#End Region
#Region "オブジェクト"
    ''' <summary>
    ''' The counting restarts several times: 貸出履歴_貸出中クラス is 11, the run after 保守履歴クラス ends with
    ''' 仕入先マスタクラス at 18 and 添付文書マスタクラス at 19, and 待機履歴クラス is then set to 20, below 診療科マスタクラス at 21.
    ''' </summary>
    Public Enum クラス名
        機器情報クラス = 0
        カタログクラス
        保守クラス
        ステータスクラス
        日報クラス
        月報クラス
        貸出履歴クラス = 10
        貸出履歴_貸出中クラス
        保守履歴クラス = 12
        クラス分類クラス
        特定保守管理区分クラス
        定期点検履歴クラス
        定期点検新規登録クラス
        メーカマスタクラス
        仕入先マスタクラス
        添付文書マスタクラス
        診療科マスタクラス = 21
        ユーザマスタクラス
        権限マスタクラス
        待機履歴クラス = 20
        使用履歴クラス = 30
        修理依頼伝票クラス = 50
        ステータス履歴クラス = 40
        定期点検アラートクラス = 60
        画像情報クラス = 70
        日常点検履歴クラス = 80
        定期点検間隔クラス = 90
        メッセージクラス = 100
        ' Names the callers in 004 and 006 use, with the values they stand for.
        資材 = 1000
        MEMachine = 資材
        機器情報 = 資材
        定期点検履歴 = 1001
        PeriodicInterval = 1002
        カタログ = 1003
        保守履歴 = 1004
        AttachedFile = 1005
        Authority = 1006
        Classification = 1007
        DailyCheckHistory = 1008
        DailyReport = 1009
        Maker = 1010
        Message = 1011
        MonthlyReport = 1012
        Request = 1013
        SpecificMainte = 1014
        StatusHistory = 1015
        StatusHistory_Current = 1016
        Supplier = 1017
        User = 1018
        UsingHistory = 1019
        WaitingHistory = 1020
        定期点検履歴_前回定期点検日取得用 = 1021
        定期点検情報 = 1022
        装置 = 1023
        装置明細データ = 資材
        貸出情報 = 1024
        貸出情報_未返却 = 1025
        AuthorityInfo = Authority
        MainteCard = 保守履歴
        MaintenanceCard = 保守履歴
        ''' <summary>
        ''' None is not an empty value: it equals 資材, which is 1000.
        ''' </summary>
        None = 資材
        PeriodicHistory = 定期点検履歴
        PictureInfo = 1027
        ''' <summary>
        ''' StatusCard equals DailyCheckHistory (1008), not StatusHistory (1015).
        ''' </summary>
        StatusCard = DailyCheckHistory
        故障履歴 = 装置
        機器マスタ = 資材
        添付ファイル = AttachedFile
        画像情報 = PictureInfo
    End Enum
#End Region

    ''' <summary>
    ''' Sets SYSTEMDRIVE, SETTINGXML and SETTINGFILE. Definitions_Load calls it first, so these
    ''' globals are set before the settings file is deserialized.
    ''' </summary>
    Public Sub Definitions_DetermineConfigFileName()
        ' Appends a separator to the system folder path and keeps only its root; for example, a
        ' system folder at C:\Windows\System32 gives C:\.
        SYSTEMDRIVE = System.IO.Path.GetPathRoot(Environment.GetFolderPath(Environment.SpecialFolder.System) & IO.Path.DirectorySeparatorChar)
        SETTINGXML = "_setting(" & Definitions.SYSTEMNAME & ")" & ".xml"
        ' With the drive root C:\ this produces C:\ followed by the fixed folder name and then
        ' SETTINGXML.
        SETTINGFILE = System.IO.Path.Combine(SYSTEMDRIVE, "MEister", SETTINGXML)
    End Sub

    ''' <summary>
    ''' Copies the deserialized EnvironmentSetting into DBInfo (SPD fields only), PATHInfo,
    ''' ALERTInfo, POSTInfo, REPORTInfo, IMPORTInfo, LOGINInfo and SUPPORTInfo. Some fields in
    ''' COLLABOInfo, POSTInfo, REPORTInfo and STARTUPInfo are set to fixed values instead.
    ''' </summary>
    Sub Definitions_Load()
        Definitions_DetermineConfigFileName()
        Dim EnvironmentSetting As New EnvironmentSetting
        ' A return of 0 is treated as success. Any other value skips the whole block below and
        ' leaves every global at its previous or default value.
        Dim intRtn As Integer = XML.Deserialize(EnvironmentSetting)

        If intRtn = 0 Then
            'データベース設定の読込
            With DBInfo
                .SPDServer = EnvironmentSetting.Server_SPD
                .SPDDataBase = EnvironmentSetting.DataBase_SPD
                ' The SPD user name and password pass through LegacyDecrypter.Decrypt before they
                ' are stored; the server and database name are stored as read.
                .SPDUID = LegacyDecrypter.Decrypt(EnvironmentSetting.UID_SPD)
                .SPDPWD = LegacyDecrypter.Decrypt(EnvironmentSetting.PWD_SPD)
                .SPDAuthorizationMode = EnvironmentSetting.AuthorizationMode_SPD
            End With

            '各種パス設定の読込
            With PATHInfo
                ' SharedDir must be a non-null, non-empty string, because the check reads the
                ' character at Length - 1. For example, "X:\Shared" becomes "X:\Shared\", while
                ' "X:\Shared\" is kept unchanged.
                If EnvironmentSetting.SharedDir(EnvironmentSetting.SharedDir.Length - 1) <> System.IO.Path.DirectorySeparatorChar Then
                    .SharedFolder = (EnvironmentSetting.SharedDir) & System.IO.Path.DirectorySeparatorChar
                Else
                    .SharedFolder = (EnvironmentSetting.SharedDir)
                End If
                ' EquipPict and DefaultPict are stored without separator normalisation, unlike the
                ' three directories around them.
                .EquipPict = EnvironmentSetting.EquipPictDir
                .DefaultPict = EnvironmentSetting.DefaultPict
                ' AttachedFileDir and then CheckListDir get the same trailing-separator rule as
                ' SharedDir, with the same non-empty requirement.
                If EnvironmentSetting.AttachedFileDir(EnvironmentSetting.AttachedFileDir.Length - 1) <> System.IO.Path.DirectorySeparatorChar Then
                    .AttachedFileDir = (EnvironmentSetting.AttachedFileDir) & System.IO.Path.DirectorySeparatorChar
                Else
                    .AttachedFileDir = (EnvironmentSetting.AttachedFileDir)
                End If
                If EnvironmentSetting.CheckListDir(EnvironmentSetting.CheckListDir.Length - 1) <> System.IO.Path.DirectorySeparatorChar Then
                    .CheckListDir = (EnvironmentSetting.CheckListDir) & System.IO.Path.DirectorySeparatorChar
                Else
                    .CheckListDir = (EnvironmentSetting.CheckListDir)
                End If
            End With
            '共同作業の設定
            With COLLABOInfo
                ' Collaboration is switched off whatever the file holds; no collaboration value is
                ' read from EnvironmentSetting.
                .Collaborate = False
                .CollaborationDir = ""
                .Collaborate_DailyCheck = False
                .Collaborate_PeriodicCheck = False
            End With

            ''アラート値閾値の設定
            With ALERTInfo
                '点検アラートの閾値設定
                .BeforeLimit = EnvironmentSetting.BeforeLimit
            End With

            '所属施設・部署　機器管理部署
            With POSTInfo
                '機器管理部署
                .DefaultManagementPostCode = CInt(EnvironmentSetting.MEPostCode)
                '施設：　施設コード. 0は指定なし(全台)を意味する

                .FacirityCode = 0

                '並び順設定
                .SortType = EnvironmentSetting.SortType
                ' DefaultManagementPostCode above comes from CInt of MEPostCode, which must
                ' convert to an integer. A failure there stops the load after DBInfo, PATHInfo,
                ' COLLABOInfo and ALERTInfo have already been set.
                .UseFacility = False
            End With

            '汎用レポートの設定
            With REPORTInfo
                .FooterText = EnvironmentSetting.ReportFotter
                ' RentReciept is always なし, whatever the settings file holds.
                .RentReciept = Definitions.貸出伝票.なし
                .CheckLabel = EnvironmentSetting.CheckLabel
                .DailyCheckLabel = EnvironmentSetting.DailyCheckLabel
                .AbandonedLabel = EnvironmentSetting.AbandonedLabel
            End With

            'スタートアップの設定
            With STARTUPInfo
                ' The startup window is always なし here.
                .StartUpWindow = Definitions.スタートアップウィンドウ.なし
            End With

            With IMPORTInfo
                .ImportSheetName = EnvironmentSetting.ImportSheet
            End With
            With LOGINInfo
                ' This is the only LOGINInfo field the loader sets.
                .EncryptedLoginBarcode = EnvironmentSetting.EncryptedLoginBarcode
            End With
            With SUPPORTInfo
                ' Both Nothing and "" fall back to MEISTERUSERSROOM; any other text is used as
                ' given.
                If IsNothing(EnvironmentSetting.SupportURL) OrElse EnvironmentSetting.SupportURL = "" Then
                    .SupportURL = MEISTERUSERSROOM
                Else
                    .SupportURL = EnvironmentSetting.SupportURL
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Reads the main database settings through REG.GetRegInfo, then reads the drop-down height and
    ''' mode straight from the current user's registry key, and finally sets fixed list-view and
    ''' daily-report defaults in REGInfo.
    ''' </summary>
    Public Sub RegInfo_Load()
        '-- Database
        DBInfo.Server = REG.GetRegInfo("DBServer")
        Dim iTry As Integer
        ' The stored text is parsed as an integer. For example, "1" gives WindowsAuthorize, while
        ' an empty or non-numeric value gives SQLAuthorize.
        Dim Val As String = REG.GetRegInfo("AuthoMode").ToString
        If Integer.TryParse(Val, iTry) Then
            ' CType does not check range, so an integer such as 5 is stored as an AuthoMode value
            ' with no named member.
            DBInfo.AuthorizationMode = CType(iTry, AuthoMode)
        Else
            DBInfo.AuthorizationMode = AuthoMode.SQLAuthorize
        End If

        DBInfo.UID = REG.GetRegInfo("UID")
        ' The registry password passes through LegacyDecrypter.Decrypt, while UID and DBName are
        ' stored as read.
        DBInfo.PWD = LegacyDecrypter.Decrypt(REG.GetRegInfo("PWD"))
        DBInfo.DataBase = REG.GetRegInfo("DBName")

        ' The list-view mode is not read from the registry: it is always Tiling, and
        ' GCurrentListViewMode is reset to match.
        REGInfo._ListViewMode = ListViewMode.Tiling
        GCurrentListViewMode = REGInfo._ListViewMode

        ' The drop-down values are read directly from HKEY_CURRENT_USER under
        ' "SOFTWARE\AldaDex\MEisterLE".
        Dim key As String = REGKEYNAME
        Dim valueName As String

        Dim val2 As Integer
        valueName = "DropDownHeight"
        ' During setup the registry is not read, and -1 is used as the "nothing read" marker.
        If DoSetup Then
            val2 = -1
        Else
            Try
                Dim regkey As Microsoft.Win32.RegistryKey

                ' OpenSubKey without a writable flag opens the key read-only and returns Nothing
                ' when the key does not exist, which leads to -1.
                regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(key)
                If IsNothing(regkey) Then
                    val2 = -1
                Else
                    ' When the value is missing, RegValue stays Nothing and the height falls back
                    ' to -1.
                    Dim RegValue As String = CStr(regkey.GetValue(valueName))
                    ' The key is closed before the text is converted, so a conversion error cannot
                    ' leave it open.
                    regkey.Close()
                    If IsNothing(RegValue) Then
                        val2 = -1
                    Else
                        ' The stored text must convert with CInt; the handler below catches only
                        ' NullReferenceException.
                        val2 = CInt(RegValue)
                    End If
                End If
            Catch ex As System.NullReferenceException
                ' A null reference while reading is treated like a missing value.
                val2 = -1
            End Try
        End If

        ' -1 serves as the "not set" marker, so a height of -1 stored in the registry also gets
        ' the default. For example, a stored 200 is used as is, while -1 or no value gives the
        ' default.
        If val2 = -1 Then
            ' A new ComboBox is created only to read its default DropDownHeight.
            REGInfo._Combobox_DropDownHeight = (New ComboBox).DropDownHeight
        Else
            REGInfo._Combobox_DropDownHeight = val2
        End If

        '-- Auto or Manual
        valueName = "DropDownHeightMode"
        If DoSetup Then
            ' During setup the mode defaults to 0, which means Auto.
            val2 = 0
        Else
            Try
                Dim regkey As Microsoft.Win32.RegistryKey

                regkey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(key)
                If IsNothing(regkey) Then
                    val2 = 0
                Else
                    Dim RegValue As String = CStr(regkey.GetValue(valueName))
                    regkey.Close()
                    If IsNothing(RegValue) Then
                        val2 = 0
                    Else
                        ' Only text equal to Auto.ToString gives 0; any other stored text, such as
                        ' "Manual", gives 1.
                        If DropDownHeightMode.Auto.ToString = RegValue Then
                            val2 = 0
                        Else
                            val2 = 1
                        End If
                    End If
                End If
            Catch ex As System.NullReferenceException
                val2 = 0
            End Try
        End If
        ' The temporary 0 or 1 is converted to the enum only here, so Auto and Manual are the only
        ' results.
        If val2 = 0 Then
            REGInfo._Combobox_DropDownHeightMode = DropDownHeightMode.Auto
        Else
            REGInfo._Combobox_DropDownHeightMode = DropDownHeightMode.Manual
        End If

        ' Automatic daily-report creation is always turned off, and its time is set to
        ' DateTime.MinValue.
        REGInfo._DailyReport_AutoCreate = False
        REGInfo._DailyReport_CreateTime = DateTime.MinValue
    End Sub
End Module
