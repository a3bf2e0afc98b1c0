' Holds the control fields of a Windows Forms payroll window as one part of a partial class, so
' they merge with the class's other declarations into a single form type. Each field is declared
' Friend WithEvents, which lets any method of the class handle that control's events through a
' Handles clause and lets other code in the same assembly reach the control directly. Reassigning
' a WithEvents field moves those handlers to the new object. The controls fall into groups of text
' boxes, most with a matching label: name and SSN, hours by category, pay by category, taxes, two
' numbered sets of UD pay values, five UD values, and gross totals.
Option Explicit On

Imports System
Imports Microsoft.VisualBasic

Partial Public Class frmPayroll
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' txtHrsRegular sits apart from its label lblHrsRegular and the other hours controls further
    ''' down; field order has no effect on on-screen layout or tab order, which come from control
    ''' properties.
    ''' </summary>
    Friend WithEvents txtHrsRegular As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The numbered GroupBox fields are plain containers, and their digits say nothing about
    ''' display order.
    ''' </summary>
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lblPaySalary As System.Windows.Forms.Label
    Friend WithEvents txtPaySalary As System.Windows.Forms.TextBox
    Friend WithEvents lblPaySick As System.Windows.Forms.Label
    Friend WithEvents txtPaySick As System.Windows.Forms.TextBox
    Friend WithEvents lblPayVacation As System.Windows.Forms.Label
    Friend WithEvents txtPayVacation As System.Windows.Forms.TextBox
    Friend WithEvents lblPayOvertime As System.Windows.Forms.Label
    Friend WithEvents txtPayOT As System.Windows.Forms.TextBox
    Friend WithEvents lblPayRegular As System.Windows.Forms.Label
    Friend WithEvents txtPayRegular As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblIncomeTax As System.Windows.Forms.Label
    Friend WithEvents txtIncomeTax As System.Windows.Forms.TextBox
    Friend WithEvents lblStateIncomeTax As System.Windows.Forms.Label
    Friend WithEvents txtStateIncomeTax As System.Windows.Forms.TextBox
    Friend WithEvents lblMedicareTax As System.Windows.Forms.Label
    Friend WithEvents txtMedicareTax As System.Windows.Forms.TextBox
    Friend WithEvents lblSStax As System.Windows.Forms.Label
    Friend WithEvents txtSStax As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The five UD value boxes pair with lblUD1 through lblUD5 by their digit, so a slot's label
    ''' and text box should keep the same number when either is renamed.
    ''' </summary>
    Friend WithEvents lblUD5 As System.Windows.Forms.Label
    Friend WithEvents txtUD5Val As System.Windows.Forms.TextBox
    Friend WithEvents lblUD4 As System.Windows.Forms.Label
    Friend WithEvents txtUD4Val As System.Windows.Forms.TextBox
    Friend WithEvents lblUD3 As System.Windows.Forms.Label
    Friend WithEvents txtUD3Val As System.Windows.Forms.TextBox
    Friend WithEvents lblUD2 As System.Windows.Forms.Label
    Friend WithEvents txtUD2Val As System.Windows.Forms.TextBox
    Friend WithEvents lblUD1 As System.Windows.Forms.Label
    Friend WithEvents txtUD1Val As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblSSN As System.Windows.Forms.Label
    Friend WithEvents txtSSN As System.Windows.Forms.TextBox
    Friend WithEvents lblMInit As System.Windows.Forms.Label
    Friend WithEvents txtMInit As System.Windows.Forms.TextBox
    Friend WithEvents lblFname As System.Windows.Forms.Label
    Friend WithEvents txtFName As System.Windows.Forms.TextBox
    Friend WithEvents lblLname As System.Windows.Forms.Label
    Friend WithEvents txtLname As System.Windows.Forms.TextBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents lblUDWage5 As System.Windows.Forms.Label
    Friend WithEvents txtUDPay5Val As System.Windows.Forms.TextBox
    Friend WithEvents lblUDWage4 As System.Windows.Forms.Label
    Friend WithEvents txtUDPay4Val As System.Windows.Forms.TextBox
    Friend WithEvents lblUDWage3 As System.Windows.Forms.Label
    Friend WithEvents txtUDPay3Val As System.Windows.Forms.TextBox
    Friend WithEvents lblUDWage2 As System.Windows.Forms.Label
    Friend WithEvents txtUDPay2Val As System.Windows.Forms.TextBox
    Friend WithEvents lblUDWage1 As System.Windows.Forms.Label
    Friend WithEvents txtUDPay1Val As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The A-suffixed text boxes make a second set beside txtUDPay1Val through txtUDPay5Val, each
    ''' matched to the lblUDWage label with the same digit and A suffix.
    ''' </summary>
    Friend WithEvents txtUDPay5ValA As System.Windows.Forms.TextBox
    Friend WithEvents txtUDPay4ValA As System.Windows.Forms.TextBox
    Friend WithEvents txtUDPay3ValA As System.Windows.Forms.TextBox
    Friend WithEvents txtUDPay2ValA As System.Windows.Forms.TextBox
    Friend WithEvents txtUDPay1ValA As System.Windows.Forms.TextBox
    Friend WithEvents lblUDWage5A As System.Windows.Forms.Label
    Friend WithEvents lblUDWage4A As System.Windows.Forms.Label
    Friend WithEvents lblUDWage3A As System.Windows.Forms.Label
    Friend WithEvents lblUDWage2A As System.Windows.Forms.Label
    Friend WithEvents lblUDWage1A As System.Windows.Forms.Label
    ''' <summary>
    ''' ErrorProvider1 shows an icon and message beside any control passed to its SetError method,
    ''' and clears it when that method is given an empty message.
    ''' </summary>
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents grpControls As System.Windows.Forms.GroupBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    ''' <summary>
    ''' Label7, Label8 and Label9 have no name tying them to a value box, unlike the lbl-prefixed
    ''' labels.
    ''' </summary>
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' txtGrossIncome and txtGrossTaxableIncome are the only totals fields, and neither has an
    ''' lbl-prefixed partner label.
    ''' </summary>
    Friend WithEvents txtGrossIncome As System.Windows.Forms.TextBox
    Friend WithEvents txtGrossTaxableIncome As System.Windows.Forms.TextBox
    Friend WithEvents lblHrsRegular As System.Windows.Forms.Label
    Friend WithEvents lblHrsOT As System.Windows.Forms.Label
    Friend WithEvents txtHrsOT As System.Windows.Forms.TextBox
    Friend WithEvents lblHrsSick As System.Windows.Forms.Label
    Friend WithEvents txtHrsSick As System.Windows.Forms.TextBox
    Friend WithEvents lblHrsVacation As System.Windows.Forms.Label
    Friend WithEvents txtHrsVacation As System.Windows.Forms.TextBox
End Class
