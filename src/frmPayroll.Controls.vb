' Declares the payroll form's controls as fields of its partial class, so code in the form's other
' partial parts can use them by name. Each field is Friend and WithEvents. Friend lets any code in
' the same assembly read and set it. WithEvents lets methods with a Handles clause bind to the
' control's events. Option Explicit On makes the compiler reject any variable in this file that is
' used without a declaration.
Option Explicit On 

Imports DorneVia.Support
Imports ADODB
Imports System.Data.SqlClient


Partial Public Class frmPayroll
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblHrs As System.Windows.Forms.Label
    Friend WithEvents lblPay As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    ''' <summary>
    ''' The numbered labels, text boxes and symbol labels from here to grpUDInputs come in sets that
    ''' share the numbers 1 to 5, and each set holds all five numbers.
    ''' </summary>
    Friend WithEvents lblUDInput5 As System.Windows.Forms.Label
    Friend WithEvents lblUDInput3 As System.Windows.Forms.Label
    Friend WithEvents lblUDInput2 As System.Windows.Forms.Label
    Friend WithEvents lblUDInput1 As System.Windows.Forms.Label
    Friend WithEvents lblUDInput4 As System.Windows.Forms.Label
    Friend WithEvents txtUD4Input As System.Windows.Forms.TextBox
    Friend WithEvents txtUD5Input As System.Windows.Forms.TextBox
    Friend WithEvents txtUD3Input As System.Windows.Forms.TextBox
    Friend WithEvents txtUD2Input As System.Windows.Forms.TextBox
    Friend WithEvents txtUD1Input As System.Windows.Forms.TextBox
    Friend WithEvents lblLine1 As System.Windows.Forms.Label
    Friend WithEvents lblLine2 As System.Windows.Forms.Label
    Friend WithEvents txtNetIncome As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtOTMultiplier As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPayHourly As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSalaryAnnual As System.Windows.Forms.TextBox
    Friend WithEvents chkSalary As System.Windows.Forms.CheckBox
    Friend WithEvents txtPayperiodDesc As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtDateStartPeriod As System.Windows.Forms.TextBox
    Friend WithEvents txtDateEndPeriod As System.Windows.Forms.TextBox
    Friend WithEvents btnHome As System.Windows.Forms.Button
    ''' <summary>
    ''' Declaring these fields neither creates nor places the controls. Each field stays Nothing
    ''' until a control is assigned to it, and using it before then throws a NullReferenceException.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents lblUD5Symbol As System.Windows.Forms.Label
    Friend WithEvents lblUD4Symbol As System.Windows.Forms.Label
    Friend WithEvents lblUD3Symbol As System.Windows.Forms.Label
    Friend WithEvents lblUD2Symbol As System.Windows.Forms.Label
    Friend WithEvents lblUD1Symbol As System.Windows.Forms.Label
    Friend WithEvents grpUDInputs As System.Windows.Forms.GroupBox
    Friend WithEvents lblUDPay5Symbol As System.Windows.Forms.Label
    Friend WithEvents lblUDPay4Symbol As System.Windows.Forms.Label
    Friend WithEvents lblUDPay3Symbol As System.Windows.Forms.Label
    Friend WithEvents lblUDPay2Symbol As System.Windows.Forms.Label
    Friend WithEvents lblUDPay1Symbol As System.Windows.Forms.Label
    Friend WithEvents grpWages As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtGrossFICATaxableIncome As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblLocalIncomeTax As System.Windows.Forms.Label
    Friend WithEvents txtLocalIncomeTax As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' When a new control is assigned to a WithEvents field such as these buttons, its Handles
    ''' bindings are detached from the old control and attached to the new one.
    ''' </summary>
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents lblPage As System.Windows.Forms.Label
End Class
