Partial Public Class frmHistory
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Friend WithEvents txtPayOT As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Friend makes these controls reachable from any code in the same assembly, so renaming or
    ''' removing one can break callers outside this form. WithEvents means any Handles clause on a
    ''' field attaches when the field is assigned, and moves to the new control if the field is
    ''' reassigned.
    ''' </summary>
    Friend WithEvents lblPayRegular As System.Windows.Forms.Label
    ''' <summary>
    ''' Each field here starts as Nothing and stays so until a control is assigned to it, so reading
    ''' a property through a field that was never assigned raises a NullReferenceException.
    ''' </summary>
    Friend WithEvents txtPayRegular As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The wage label and text box fields come in pairs numbered 1 to 5, so code that walks them by
    ''' number needs a label and a text box added or removed together to keep the pairs matched.
    ''' </summary>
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
    ''' Declaring a GroupBox field places no control inside it; which controls it holds depends on
    ''' its Controls collection, not on the order of these fields.
    ''' </summary>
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
    ''' This second set of pairs numbered 1 to 5 is separate from the wage pairs above, so changing
    ''' one set's count does not carry over to the other.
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
    Friend WithEvents grpRates As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextBox.Text is always a String, so a rate or multiplier typed here must be converted
    ''' wherever it is read, and a conversion such as CDbl throws an InvalidCastException on an
    ''' empty box.
    ''' </summary>
    Friend WithEvents txtOTMultiplier As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPayHourly As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSalaryAnnual As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblSSN As System.Windows.Forms.Label
    Friend WithEvents txtSSN As System.Windows.Forms.TextBox
    Friend WithEvents lblMInit As System.Windows.Forms.Label
    Friend WithEvents txtMInit As System.Windows.Forms.TextBox
    Friend WithEvents lblFname As System.Windows.Forms.Label
    Friend WithEvents txtFName As System.Windows.Forms.TextBox
    Friend WithEvents lblLname As System.Windows.Forms.Label
    Friend WithEvents txtLname As System.Windows.Forms.TextBox
    Friend WithEvents txtDateSubmitted As System.Windows.Forms.TextBox
    Friend WithEvents lblSubmitDate As System.Windows.Forms.Label
    Friend WithEvents lblLine1 As System.Windows.Forms.Label
    Friend WithEvents lblLine2 As System.Windows.Forms.Label
    ''' <summary>
    ''' MainMenu and MenuItem are the older Windows Forms menu types. They attach through the form's
    ''' Menu property rather than through Controls, so swapping them for a MenuStrip changes how the
    ''' menu is wired, not just its look.
    ''' </summary>
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuMain As System.Windows.Forms.MenuItem
    Friend WithEvents mnuBacktomain As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A CheckBox exposes Checked as a Boolean and raises CheckedChanged whenever the value flips,
    ''' whether the user clicks it or code sets Checked, so a handler on it also runs during updates
    ''' made from code.
    ''' </summary>
    Friend WithEvents chkSalary As System.Windows.Forms.CheckBox
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtGrossFICATaxableIncome As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtGrossSSTaxableIncome As System.Windows.Forms.TextBox
    Friend WithEvents lblDatePaid As System.Windows.Forms.Label
    Friend WithEvents txtDatePaid As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Button and MenuItem both raise Click, so one handler can list btnDelete.Click together with
    ''' a menu item's Click in a single Handles clause.
    ''' </summary>
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents mnuDelete As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDeleteHistory As System.Windows.Forms.MenuItem
    Friend WithEvents lblLocalIncomeTax As System.Windows.Forms.Label
    Friend WithEvents txtLocalIncomeTax As System.Windows.Forms.TextBox
    Friend WithEvents lblCheckNum As System.Windows.Forms.Label
    Friend WithEvents txtCheckNumber As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Setting Enabled to False on a Button stops Click from being raised, whether by mouse or
    ''' keyboard.
    ''' </summary>
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents lblPage As System.Windows.Forms.Label
    Friend WithEvents lblAllowanceFed As System.Windows.Forms.Label
    Friend WithEvents BntHome As System.Windows.Forms.Button
    ''' <summary>
    ''' When several names come before one As clause, every name takes that type, so GroupBox3 and
    ''' GroupBox4 are both GroupBox fields and both carry WithEvents.
    ''' </summary>
    Friend WithEvents GroupBox3, GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7, Label8, Label9, Label10, Label11, Label12, lblTitle As System.Windows.Forms.Label
    ''' <summary>
    ''' Removing a name from one of these shared lines deletes only that field, and the rest keep
    ''' the same type and modifiers.
    ''' </summary>
    Friend WithEvents lblHrsOT, lblHrsRegular, lblHrsSick, lblHrsVacation, lblPayOvertime, lblPaySalary, lblPaySick, lblPayVacation As System.Windows.Forms.Label
    ''' <summary>
    ''' Each name here is its own TextBox field holding its own reference, and sharing a line gives
    ''' them no shared state or value.
    ''' </summary>
    Friend WithEvents txtDateEndPeriod, txtDateStartPeriod, txtPayperiodDesc, txtGrossIncome, txtGrossTaxableIncome, txtNetIncome As System.Windows.Forms.TextBox
    Friend WithEvents txtHrsOT, txtHrsRegular, txtHrsSick, txtHrsVacation, txtPaySalary, txtPaySick, txtPayVacation As System.Windows.Forms.TextBox
#End Region
End Class
