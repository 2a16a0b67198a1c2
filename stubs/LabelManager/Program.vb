' Stand-in for LabelManager.LE.exe, the outside label printing program that 004's
' ReportPrint.Report_LabelPrint starts from its own folder. It takes the same command line (a list
' of 管理No, or one of the switches of GlobalDefinitions' LabelManager.Constants with one key, and
' SW_PREVIEW for a preview), reads the label's fields from the database MEisterLite uses (its
' registry values) and, instead of printing, writes the text of each label to a file:
' <shared folder>/<label folder>/<key>.txt (label folders as in LabelManager.Constants).
Imports System.Data.SqlClient
Imports System.IO
Imports GlobalDefinitions

Module Program
    Function Main(args As String()) As Integer
        Dim keys = args.Where(Function(a) a <> LabelManager.Constants.SW_PREVIEW).ToList()
        Dim folder = LabelManager.Constants.FOLDERNAME_EQUIPS
        Dim sql = "SELECT * FROM QM_Equips WHERE 管理コード = @Key"
        Select Case If(keys.Count > 0, keys(0), "")
            Case LabelManager.Constants.SW_DAILYCHECKLABEL
                folder = LabelManager.Constants.FOLDERNAME_DAILYCHECK : sql = "SELECT * FROM QT_DailyCheck WHERE 履歴ID = @Key"
            Case LabelManager.Constants.SW_PERIODICCHECKLABEL
                folder = LabelManager.Constants.FOLDERNAME_PERIODICCHECK : sql = "SELECT * FROM QT_PeriodicCheck WHERE 保守履歴ID = @Key"
            Case LabelManager.Constants.SW_ABANDONMENTLABEL
                folder = LabelManager.Constants.FOLDERNAME_ABANDON : sql = "SELECT * FROM QT_StatusHistory WHERE 履歴ID = @Key"
            Case LabelManager.Constants.SW_USERLABEL
                folder = LabelManager.Constants.FOLDERNAME_USERS : sql = "SELECT * FROM QM_User WHERE ログイン名 = @Key"
        End Select
        If folder <> LabelManager.Constants.FOLDERNAME_EQUIPS Then keys.RemoveAt(0)
        If keys.Count = 0 Then
            Console.Error.WriteLine("LabelManager.LE: no label given")
            Return 1
        End If

        Definitions.Definitions_Load()
        Definitions.RegInfo_Load()
        Dim dir = Path.Combine(Definitions.PATHInfo.SharedFolder, folder)
        Directory.CreateDirectory(dir)
        Using cn As New SqlConnection($"Data Source={Definitions.DBInfo.Server};Initial Catalog={Definitions.DBInfo.DataBase};User ID={Definitions.DBInfo.UID};Password={Definitions.DBInfo.PWD}")
            cn.Open()
            For Each key In keys
                Dim t As New DataTable
                Using cmd As New SqlCommand(sql, cn)
                    cmd.Parameters.AddWithValue("@Key", key)
                    t.Load(cmd.ExecuteReader())
                End Using
                If t.Rows.Count = 0 Then
                    Console.Error.WriteLine("LabelManager.LE: not found: " & key)
                    Continue For
                End If
                Dim lines = t.Columns.Cast(Of DataColumn).Where(Function(c) Convert.ToString(t.Rows(0)(c)) <> "").Select(Function(c) c.ColumnName & ": " & Convert.ToString(t.Rows(0)(c)))
                File.WriteAllLines(Path.Combine(dir, key & ".txt"), {If(args.Contains(LabelManager.Constants.SW_PREVIEW), "プレビュー", "印刷")}.Concat(lines))
            Next
        End Using
        Return 0
    End Function
End Module
