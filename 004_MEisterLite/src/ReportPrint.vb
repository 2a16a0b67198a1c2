Option Strict Off
Option Explicit On
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports C1.Win.C1FlexGrid
Imports System.Windows.Forms
Partial Module ReportPrint
    Public Const PR_FITTOWIDTH As Integer = 1 'Ajustamos la hoja a Ancho-Alto
    Public Const PR_FITTOSIZE As Integer = 2 'Ajustamos la hoja al tamaño especificado
    ''' <summary>
    ''' Starts as Nothing and is shared by all callers, so it must be assigned before use.
    ''' </summary>
    Public gPrintDialog As PrintDialog

    ''' <summary>
    ''' Both flags start False and are shared across every print.
    ''' </summary>
    Public gContinuousPrintStart As Boolean = False
    Public gPrintDialog_Shown As Boolean = False

End Module
