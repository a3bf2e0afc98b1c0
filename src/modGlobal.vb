Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Module modGlobal
#Region "Global constants"
#End Region

#Region "Global Variables"
    ' ********* Global Variables *********
    Public gblnDEMO As Boolean 'DEMO MODE FLAG
    Public gstrFreq As String 'frequency variable
    Public gblnSeptemberSlots As Boolean 'Date variables for September regular payslip period
    Public gstrPayPath As String
    ''' <summary>
    ''' frmRetirePayLiability copies gstrUseClientServer, gstrPayrollData and gstrAdministor into
    ''' its report connection as the server, database and password.
    ''' </summary>
    Public gstrPayrollData As String
    Public gstrAdministor As String
    Public gstrPayrollCalc As String
    Public gstrUseClientServer As String
    Public gadotemp As OleDbDataAdapter
    ''' <summary>
    ''' This command is created once when the module loads and is shared program-wide.
    ''' </summary>
    Public gcmdTemp As New OleDbCommand
#End Region

#Region "Color Constant Declarations"
    '   Color Constant Declarations
    Public Const RED As Integer = &HFF&
    ''' <summary>
    ''' Like RED, these colors use the &amp;HBBGGRR layout, with red in the low byte. That is why
    ''' BLUE is &amp;HFF0000.
    ''' </summary>
    Public Const GREEN As Integer = &HFF00
    Public Const BLUE As Integer = &HFF0000
    Public Const YELLOW As Integer = &HFFFF&
    Public Const MAGENTA As Integer = &HFF00FF
    Public Const CYAN As Integer = &HFFFF00
    Public Const BLACK As Integer = &H0&
    Public Const WHITE As Integer = &HFFFFFF
#End Region

#Region "Common Form Buttons"

#End Region

#Region "Common Windows Functions"
#End Region

#Region "Navigation Form Modules"

#End Region

#Region "Common Validation Routines"

#End Region


#Region "OTHER ECT"
#End Region
End Module
