' Opens the yearly maintenance schedule form as a modeless window, showing a wait cursor while it
' is created; the next-schedule entry point does nothing.
Option Explicit On
Imports GlobalDefinitions

Module Schedule
    ''' <summary>
    ''' 年毎納期表を開く
    ''' </summary>
    Public Sub ScheduleYearly_Show()
        Dim frm As frmMaintenanceSchedule_Yearly

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

        frm = New frmMaintenanceSchedule_Yearly
        With frm
            .Show()
        End With

        Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' 次回予定表
    ''' </summary>
    Public Sub ScheduleNext_Show()

    End Sub

End Module
