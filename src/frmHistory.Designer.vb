Imports Microsoft.VisualBasic.DateAndTime
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.text
Imports System.windows.forms
Imports System.Drawing
Partial Public Class frmHistory
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmHistory))
        Me.BntHome = New System.Windows.Forms.Button()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtPayperiodDesc = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtDateEndPeriod = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtDateStartPeriod = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtGrossIncome = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtNetIncome = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtGrossTaxableIncome = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lblHrsSick = New System.Windows.Forms.Label()
        Me.txtHrsSick = New System.Windows.Forms.TextBox()
        Me.lblHrsVacation = New System.Windows.Forms.Label()
        Me.txtHrsVacation = New System.Windows.Forms.TextBox()
        Me.lblHrsOT = New System.Windows.Forms.Label()
        Me.txtHrsOT = New System.Windows.Forms.TextBox()
        Me.lblHrsRegular = New System.Windows.Forms.Label()
        Me.txtHrsRegular = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblPaySalary = New System.Windows.Forms.Label()
        Me.txtPaySalary = New System.Windows.Forms.TextBox()
        Me.lblPaySick = New System.Windows.Forms.Label()
        Me.txtPaySick = New System.Windows.Forms.TextBox()
        Me.lblPayVacation = New System.Windows.Forms.Label()
        Me.txtPayVacation = New System.Windows.Forms.TextBox()
        Me.lblPayOvertime = New System.Windows.Forms.Label()
        Me.txtPayOT = New System.Windows.Forms.TextBox()
        Me.lblPayRegular = New System.Windows.Forms.Label()
        Me.txtPayRegular = New System.Windows.Forms.TextBox()
        Me.lblUDWage5 = New System.Windows.Forms.Label()
        Me.txtUDPay5Val = New System.Windows.Forms.TextBox()
        Me.lblUDWage4 = New System.Windows.Forms.Label()
        Me.txtUDPay4Val = New System.Windows.Forms.TextBox()
        Me.lblUDWage3 = New System.Windows.Forms.Label()
        Me.txtUDPay3Val = New System.Windows.Forms.TextBox()
        Me.lblUDWage2 = New System.Windows.Forms.Label()
        Me.txtUDPay2Val = New System.Windows.Forms.TextBox()
        Me.lblUDWage1 = New System.Windows.Forms.Label()
        Me.txtUDPay1Val = New System.Windows.Forms.TextBox()
        Me.lblLine1 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtGrossSSTaxableIncome = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtGrossFICATaxableIncome = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblLocalIncomeTax = New System.Windows.Forms.Label()
        Me.txtLocalIncomeTax = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.lblIncomeTax = New System.Windows.Forms.Label()
        Me.txtIncomeTax = New System.Windows.Forms.TextBox()
        Me.lblStateIncomeTax = New System.Windows.Forms.Label()
        Me.txtStateIncomeTax = New System.Windows.Forms.TextBox()
        Me.lblMedicareTax = New System.Windows.Forms.Label()
        Me.txtMedicareTax = New System.Windows.Forms.TextBox()
        Me.lblSStax = New System.Windows.Forms.Label()
        Me.txtSStax = New System.Windows.Forms.TextBox()
        Me.lblUD5 = New System.Windows.Forms.Label()
        Me.txtUD5Val = New System.Windows.Forms.TextBox()
        Me.lblUD4 = New System.Windows.Forms.Label()
        Me.txtUD4Val = New System.Windows.Forms.TextBox()
        Me.lblUD3 = New System.Windows.Forms.Label()
        Me.txtUD3Val = New System.Windows.Forms.TextBox()
        Me.lblUD2 = New System.Windows.Forms.Label()
        Me.txtUD2Val = New System.Windows.Forms.TextBox()
        Me.lblUD1 = New System.Windows.Forms.Label()
        Me.txtUD1Val = New System.Windows.Forms.TextBox()
        Me.lblLine2 = New System.Windows.Forms.Label()
        Me.grpRates = New System.Windows.Forms.GroupBox()
        Me.chkSalary = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtOTMultiplier = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPayHourly = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSalaryAnnual = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblSSN = New System.Windows.Forms.Label()
        Me.txtSSN = New System.Windows.Forms.TextBox()
        Me.lblMInit = New System.Windows.Forms.Label()
        Me.txtMInit = New System.Windows.Forms.TextBox()
        Me.lblFname = New System.Windows.Forms.Label()
        Me.txtFName = New System.Windows.Forms.TextBox()
        Me.lblLname = New System.Windows.Forms.Label()
        Me.txtLname = New System.Windows.Forms.TextBox()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.txtDateSubmitted = New System.Windows.Forms.TextBox()
        Me.lblSubmitDate = New System.Windows.Forms.Label()
        Me.lblDatePaid = New System.Windows.Forms.Label()
        Me.txtDatePaid = New System.Windows.Forms.TextBox()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.mnuMain = New System.Windows.Forms.MenuItem()
        Me.mnuBacktomain = New System.Windows.Forms.MenuItem()
        Me.mnuDelete = New System.Windows.Forms.MenuItem()
        Me.mnuDeleteHistory = New System.Windows.Forms.MenuItem()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblCheckNum = New System.Windows.Forms.Label()
        Me.txtCheckNumber = New System.Windows.Forms.TextBox()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnPrevious = New System.Windows.Forms.Button()
        Me.lblPage = New System.Windows.Forms.Label()
        Me.lblAllowanceFed = New System.Windows.Forms.Label()
        Me.txtnumOfAllowances = New System.Windows.Forms.TextBox()
        Me.lblState = New System.Windows.Forms.Label()
        Me.txtEmploymentState = New System.Windows.Forms.TextBox()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.grpRates.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BntHome
        '
        Me.BntHome.BackColor = System.Drawing.SystemColors.Control
        Me.BntHome.Location = New System.Drawing.Point(320, 496)
        Me.BntHome.Name = "BntHome"
        Me.BntHome.Size = New System.Drawing.Size(152, 24)
        Me.BntHome.TabIndex = 9
        Me.BntHome.Text = "Close"
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(104, 16)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(520, 24)
        Me.lblTitle.TabIndex = 16
        Me.lblTitle.Text = "Payroll History"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(16, 88)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(128, 16)
        Me.Label10.TabIndex = 122
        Me.Label10.Text = "Payroll Period:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPayperiodDesc
        '
        Me.txtPayperiodDesc.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtPayperiodDesc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPayperiodDesc.Location = New System.Drawing.Point(152, 88)
        Me.txtPayperiodDesc.Name = "txtPayperiodDesc"
        Me.txtPayperiodDesc.ReadOnly = True
        Me.txtPayperiodDesc.TabIndex = 121
        Me.txtPayperiodDesc.Text = ""
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(16, 72)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(128, 16)
        Me.Label11.TabIndex = 120
        Me.Label11.Text = "End of Pay Period:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDateEndPeriod
        '
        Me.txtDateEndPeriod.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtDateEndPeriod.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDateEndPeriod.Location = New System.Drawing.Point(152, 72)
        Me.txtDateEndPeriod.Name = "txtDateEndPeriod"
        Me.txtDateEndPeriod.ReadOnly = True
        Me.txtDateEndPeriod.TabIndex = 119
        Me.txtDateEndPeriod.Text = ""
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(16, 56)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(136, 16)
        Me.Label12.TabIndex = 118
        Me.Label12.Text = "Beginning of Pay Period:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDateStartPeriod
        '
        Me.txtDateStartPeriod.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtDateStartPeriod.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDateStartPeriod.Location = New System.Drawing.Point(152, 56)
        Me.txtDateStartPeriod.Name = "txtDateStartPeriod"
        Me.txtDateStartPeriod.ReadOnly = True
        Me.txtDateStartPeriod.TabIndex = 117
        Me.txtDateStartPeriod.Text = ""
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 232)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(144, 16)
        Me.Label7.TabIndex = 116
        Me.Label7.Text = "Gross Pay"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGrossIncome
        '
        Me.txtGrossIncome.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtGrossIncome.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGrossIncome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrossIncome.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtGrossIncome.Location = New System.Drawing.Point(160, 232)
        Me.txtGrossIncome.Name = "txtGrossIncome"
        Me.txtGrossIncome.ReadOnly = True
        Me.txtGrossIncome.Size = New System.Drawing.Size(72, 13)
        Me.txtGrossIncome.TabIndex = 115
        Me.txtGrossIncome.Text = ""
        Me.txtGrossIncome.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 232)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(144, 16)
        Me.Label8.TabIndex = 114
        Me.Label8.Text = "Net Pay"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNetIncome
        '
        Me.txtNetIncome.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtNetIncome.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNetIncome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNetIncome.Location = New System.Drawing.Point(160, 232)
        Me.txtNetIncome.Name = "txtNetIncome"
        Me.txtNetIncome.ReadOnly = True
        Me.txtNetIncome.Size = New System.Drawing.Size(72, 13)
        Me.txtNetIncome.TabIndex = 113
        Me.txtNetIncome.Text = ""
        Me.txtNetIncome.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(8, 256)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(144, 16)
        Me.Label9.TabIndex = 112
        Me.Label9.Text = "Federal  taxable wage"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGrossTaxableIncome
        '
        Me.txtGrossTaxableIncome.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtGrossTaxableIncome.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGrossTaxableIncome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrossTaxableIncome.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtGrossTaxableIncome.Location = New System.Drawing.Point(160, 256)
        Me.txtGrossTaxableIncome.Name = "txtGrossTaxableIncome"
        Me.txtGrossTaxableIncome.ReadOnly = True
        Me.txtGrossTaxableIncome.Size = New System.Drawing.Size(72, 13)
        Me.txtGrossTaxableIncome.TabIndex = 111
        Me.txtGrossTaxableIncome.Text = ""
        Me.txtGrossTaxableIncome.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.lblHrsSick)
        Me.GroupBox4.Controls.Add(Me.txtHrsSick)
        Me.GroupBox4.Controls.Add(Me.lblHrsVacation)
        Me.GroupBox4.Controls.Add(Me.txtHrsVacation)
        Me.GroupBox4.Controls.Add(Me.lblHrsOT)
        Me.GroupBox4.Controls.Add(Me.txtHrsOT)
        Me.GroupBox4.Controls.Add(Me.lblHrsRegular)
        Me.GroupBox4.Controls.Add(Me.txtHrsRegular)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(16, 224)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(240, 96)
        Me.GroupBox4.TabIndex = 106
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Hours"
        '
        'lblHrsSick
        '
        Me.lblHrsSick.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHrsSick.Location = New System.Drawing.Point(8, 72)
        Me.lblHrsSick.Name = "lblHrsSick"
        Me.lblHrsSick.Size = New System.Drawing.Size(80, 16)
        Me.lblHrsSick.TabIndex = 63
        Me.lblHrsSick.Text = "Sick"
        Me.lblHrsSick.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHrsSick
        '
        Me.txtHrsSick.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtHrsSick.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtHrsSick.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHrsSick.Location = New System.Drawing.Point(120, 72)
        Me.txtHrsSick.Name = "txtHrsSick"
        Me.txtHrsSick.ReadOnly = True
        Me.txtHrsSick.Size = New System.Drawing.Size(56, 13)
        Me.txtHrsSick.TabIndex = 62
        Me.txtHrsSick.Text = ""
        Me.txtHrsSick.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblHrsVacation
        '
        Me.lblHrsVacation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHrsVacation.Location = New System.Drawing.Point(8, 56)
        Me.lblHrsVacation.Name = "lblHrsVacation"
        Me.lblHrsVacation.Size = New System.Drawing.Size(80, 16)
        Me.lblHrsVacation.TabIndex = 61
        Me.lblHrsVacation.Text = "Vacation"
        Me.lblHrsVacation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHrsVacation
        '
        Me.txtHrsVacation.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtHrsVacation.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtHrsVacation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHrsVacation.Location = New System.Drawing.Point(120, 56)
        Me.txtHrsVacation.Name = "txtHrsVacation"
        Me.txtHrsVacation.ReadOnly = True
        Me.txtHrsVacation.Size = New System.Drawing.Size(56, 13)
        Me.txtHrsVacation.TabIndex = 60
        Me.txtHrsVacation.Text = ""
        Me.txtHrsVacation.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblHrsOT
        '
        Me.lblHrsOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHrsOT.Location = New System.Drawing.Point(8, 40)
        Me.lblHrsOT.Name = "lblHrsOT"
        Me.lblHrsOT.Size = New System.Drawing.Size(80, 16)
        Me.lblHrsOT.TabIndex = 59
        Me.lblHrsOT.Text = "Overtime"
        Me.lblHrsOT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHrsOT
        '
        Me.txtHrsOT.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtHrsOT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtHrsOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHrsOT.Location = New System.Drawing.Point(120, 40)
        Me.txtHrsOT.Name = "txtHrsOT"
        Me.txtHrsOT.ReadOnly = True
        Me.txtHrsOT.Size = New System.Drawing.Size(56, 13)
        Me.txtHrsOT.TabIndex = 58
        Me.txtHrsOT.Text = ""
        Me.txtHrsOT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblHrsRegular
        '
        Me.lblHrsRegular.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHrsRegular.Location = New System.Drawing.Point(8, 24)
        Me.lblHrsRegular.Name = "lblHrsRegular"
        Me.lblHrsRegular.Size = New System.Drawing.Size(80, 16)
        Me.lblHrsRegular.TabIndex = 57
        Me.lblHrsRegular.Text = "Regular"
        Me.lblHrsRegular.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHrsRegular
        '
        Me.txtHrsRegular.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtHrsRegular.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtHrsRegular.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHrsRegular.Location = New System.Drawing.Point(120, 24)
        Me.txtHrsRegular.Name = "txtHrsRegular"
        Me.txtHrsRegular.ReadOnly = True
        Me.txtHrsRegular.Size = New System.Drawing.Size(56, 13)
        Me.txtHrsRegular.TabIndex = 56
        Me.txtHrsRegular.Text = ""
        Me.txtHrsRegular.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.lblPaySalary)
        Me.GroupBox3.Controls.Add(Me.txtPaySalary)
        Me.GroupBox3.Controls.Add(Me.lblPaySick)
        Me.GroupBox3.Controls.Add(Me.txtPaySick)
        Me.GroupBox3.Controls.Add(Me.lblPayVacation)
        Me.GroupBox3.Controls.Add(Me.txtPayVacation)
        Me.GroupBox3.Controls.Add(Me.lblPayOvertime)
        Me.GroupBox3.Controls.Add(Me.txtPayOT)
        Me.GroupBox3.Controls.Add(Me.lblPayRegular)
        Me.GroupBox3.Controls.Add(Me.txtPayRegular)
        Me.GroupBox3.Controls.Add(Me.lblUDWage5)
        Me.GroupBox3.Controls.Add(Me.txtUDPay5Val)
        Me.GroupBox3.Controls.Add(Me.lblUDWage4)
        Me.GroupBox3.Controls.Add(Me.txtUDPay4Val)
        Me.GroupBox3.Controls.Add(Me.lblUDWage3)
        Me.GroupBox3.Controls.Add(Me.txtUDPay3Val)
        Me.GroupBox3.Controls.Add(Me.lblUDWage2)
        Me.GroupBox3.Controls.Add(Me.txtUDPay2Val)
        Me.GroupBox3.Controls.Add(Me.lblUDWage1)
        Me.GroupBox3.Controls.Add(Me.txtUDPay1Val)
        Me.GroupBox3.Controls.Add(Me.txtGrossIncome)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.lblLine1)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(264, 112)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(248, 312)
        Me.GroupBox3.TabIndex = 105
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Earnings"
        '
        'lblPaySalary
        '
        Me.lblPaySalary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaySalary.Location = New System.Drawing.Point(8, 24)
        Me.lblPaySalary.Name = "lblPaySalary"
        Me.lblPaySalary.Size = New System.Drawing.Size(144, 16)
        Me.lblPaySalary.TabIndex = 75
        Me.lblPaySalary.Text = "Salary"
        Me.lblPaySalary.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPaySalary
        '
        Me.txtPaySalary.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtPaySalary.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPaySalary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaySalary.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPaySalary.Location = New System.Drawing.Point(160, 24)
        Me.txtPaySalary.Name = "txtPaySalary"
        Me.txtPaySalary.ReadOnly = True
        Me.txtPaySalary.Size = New System.Drawing.Size(72, 13)
        Me.txtPaySalary.TabIndex = 74
        Me.txtPaySalary.Text = ""
        Me.txtPaySalary.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPaySick
        '
        Me.lblPaySick.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaySick.Location = New System.Drawing.Point(8, 88)
        Me.lblPaySick.Name = "lblPaySick"
        Me.lblPaySick.Size = New System.Drawing.Size(144, 16)
        Me.lblPaySick.TabIndex = 73
        Me.lblPaySick.Text = "Sick"
        Me.lblPaySick.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPaySick
        '
        Me.txtPaySick.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtPaySick.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPaySick.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaySick.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPaySick.Location = New System.Drawing.Point(160, 88)
        Me.txtPaySick.Name = "txtPaySick"
        Me.txtPaySick.ReadOnly = True
        Me.txtPaySick.Size = New System.Drawing.Size(72, 13)
        Me.txtPaySick.TabIndex = 72
        Me.txtPaySick.Text = ""
        Me.txtPaySick.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPayVacation
        '
        Me.lblPayVacation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPayVacation.Location = New System.Drawing.Point(8, 72)
        Me.lblPayVacation.Name = "lblPayVacation"
        Me.lblPayVacation.Size = New System.Drawing.Size(144, 16)
        Me.lblPayVacation.TabIndex = 71
        Me.lblPayVacation.Text = "Vacation"
        Me.lblPayVacation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPayVacation
        '
        Me.txtPayVacation.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtPayVacation.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPayVacation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayVacation.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPayVacation.Location = New System.Drawing.Point(160, 72)
        Me.txtPayVacation.Name = "txtPayVacation"
        Me.txtPayVacation.ReadOnly = True
        Me.txtPayVacation.Size = New System.Drawing.Size(72, 13)
        Me.txtPayVacation.TabIndex = 70
        Me.txtPayVacation.Text = ""
        Me.txtPayVacation.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPayOvertime
        '
        Me.lblPayOvertime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPayOvertime.Location = New System.Drawing.Point(8, 56)
        Me.lblPayOvertime.Name = "lblPayOvertime"
        Me.lblPayOvertime.Size = New System.Drawing.Size(144, 16)
        Me.lblPayOvertime.TabIndex = 69
        Me.lblPayOvertime.Text = "Overtime"
        Me.lblPayOvertime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPayOT
        '
        Me.txtPayOT.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtPayOT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPayOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayOT.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPayOT.Location = New System.Drawing.Point(160, 56)
        Me.txtPayOT.Name = "txtPayOT"
        Me.txtPayOT.ReadOnly = True
        Me.txtPayOT.Size = New System.Drawing.Size(72, 13)
        Me.txtPayOT.TabIndex = 68
        Me.txtPayOT.Text = ""
        Me.txtPayOT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPayRegular
        '
        Me.lblPayRegular.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPayRegular.Location = New System.Drawing.Point(8, 40)
        Me.lblPayRegular.Name = "lblPayRegular"
        Me.lblPayRegular.Size = New System.Drawing.Size(144, 16)
        Me.lblPayRegular.TabIndex = 67
        Me.lblPayRegular.Text = "Regular"
        Me.lblPayRegular.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPayRegular
        '
        Me.txtPayRegular.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtPayRegular.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPayRegular.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayRegular.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPayRegular.Location = New System.Drawing.Point(160, 40)
        Me.txtPayRegular.Name = "txtPayRegular"
        Me.txtPayRegular.ReadOnly = True
        Me.txtPayRegular.Size = New System.Drawing.Size(72, 13)
        Me.txtPayRegular.TabIndex = 66
        Me.txtPayRegular.Text = ""
        Me.txtPayRegular.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblUDWage5
        '
        Me.lblUDWage5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUDWage5.Location = New System.Drawing.Point(8, 168)
        Me.lblUDWage5.Name = "lblUDWage5"
        Me.lblUDWage5.Size = New System.Drawing.Size(144, 16)
        Me.lblUDWage5.TabIndex = 65
        Me.lblUDWage5.Text = "Desc 5"
        Me.lblUDWage5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUDPay5Val
        '
        Me.txtUDPay5Val.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtUDPay5Val.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUDPay5Val.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUDPay5Val.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUDPay5Val.Location = New System.Drawing.Point(160, 168)
        Me.txtUDPay5Val.Name = "txtUDPay5Val"
        Me.txtUDPay5Val.ReadOnly = True
        Me.txtUDPay5Val.Size = New System.Drawing.Size(72, 13)
        Me.txtUDPay5Val.TabIndex = 64
        Me.txtUDPay5Val.Text = ""
        Me.txtUDPay5Val.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblUDWage4
        '
        Me.lblUDWage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUDWage4.Location = New System.Drawing.Point(8, 152)
        Me.lblUDWage4.Name = "lblUDWage4"
        Me.lblUDWage4.Size = New System.Drawing.Size(144, 16)
        Me.lblUDWage4.TabIndex = 63
        Me.lblUDWage4.Text = "Desc 4"
        Me.lblUDWage4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUDPay4Val
        '
        Me.txtUDPay4Val.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtUDPay4Val.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUDPay4Val.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUDPay4Val.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUDPay4Val.Location = New System.Drawing.Point(160, 152)
        Me.txtUDPay4Val.Name = "txtUDPay4Val"
        Me.txtUDPay4Val.ReadOnly = True
        Me.txtUDPay4Val.Size = New System.Drawing.Size(72, 13)
        Me.txtUDPay4Val.TabIndex = 62
        Me.txtUDPay4Val.Text = ""
        Me.txtUDPay4Val.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblUDWage3
        '
        Me.lblUDWage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUDWage3.Location = New System.Drawing.Point(8, 136)
        Me.lblUDWage3.Name = "lblUDWage3"
        Me.lblUDWage3.Size = New System.Drawing.Size(144, 16)
        Me.lblUDWage3.TabIndex = 61
        Me.lblUDWage3.Text = "Desc 3"
        Me.lblUDWage3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUDPay3Val
        '
        Me.txtUDPay3Val.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtUDPay3Val.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUDPay3Val.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUDPay3Val.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUDPay3Val.Location = New System.Drawing.Point(160, 136)
        Me.txtUDPay3Val.Name = "txtUDPay3Val"
        Me.txtUDPay3Val.ReadOnly = True
        Me.txtUDPay3Val.Size = New System.Drawing.Size(72, 13)
        Me.txtUDPay3Val.TabIndex = 60
        Me.txtUDPay3Val.Text = ""
        Me.txtUDPay3Val.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblUDWage2
        '
        Me.lblUDWage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUDWage2.Location = New System.Drawing.Point(8, 120)
        Me.lblUDWage2.Name = "lblUDWage2"
        Me.lblUDWage2.Size = New System.Drawing.Size(144, 16)
        Me.lblUDWage2.TabIndex = 59
        Me.lblUDWage2.Text = "Desc 2"
        Me.lblUDWage2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUDPay2Val
        '
        Me.txtUDPay2Val.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtUDPay2Val.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUDPay2Val.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUDPay2Val.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUDPay2Val.Location = New System.Drawing.Point(160, 120)
        Me.txtUDPay2Val.Name = "txtUDPay2Val"
        Me.txtUDPay2Val.ReadOnly = True
        Me.txtUDPay2Val.Size = New System.Drawing.Size(72, 13)
        Me.txtUDPay2Val.TabIndex = 58
        Me.txtUDPay2Val.Text = ""
        Me.txtUDPay2Val.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblUDWage1
        '
        Me.lblUDWage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUDWage1.Location = New System.Drawing.Point(8, 104)
        Me.lblUDWage1.Name = "lblUDWage1"
        Me.lblUDWage1.Size = New System.Drawing.Size(144, 16)
        Me.lblUDWage1.TabIndex = 57
        Me.lblUDWage1.Text = "Desc 1"
        Me.lblUDWage1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUDPay1Val
        '
        Me.txtUDPay1Val.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtUDPay1Val.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUDPay1Val.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUDPay1Val.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUDPay1Val.Location = New System.Drawing.Point(160, 104)
        Me.txtUDPay1Val.Name = "txtUDPay1Val"
        Me.txtUDPay1Val.ReadOnly = True
        Me.txtUDPay1Val.Size = New System.Drawing.Size(72, 13)
        Me.txtUDPay1Val.TabIndex = 56
        Me.txtUDPay1Val.Text = ""
        Me.txtUDPay1Val.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblLine1
        '
        Me.lblLine1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblLine1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLine1.Location = New System.Drawing.Point(16, 224)
        Me.lblLine1.Name = "lblLine1"
        Me.lblLine1.Size = New System.Drawing.Size(216, 1)
        Me.lblLine1.TabIndex = 131
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(8, 288)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(152, 16)
        Me.Label14.TabIndex = 135
        Me.Label14.Text = "Social Security  taxable wage"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGrossSSTaxableIncome
        '
        Me.txtGrossSSTaxableIncome.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtGrossSSTaxableIncome.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGrossSSTaxableIncome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrossSSTaxableIncome.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtGrossSSTaxableIncome.Location = New System.Drawing.Point(160, 288)
        Me.txtGrossSSTaxableIncome.Name = "txtGrossSSTaxableIncome"
        Me.txtGrossSSTaxableIncome.ReadOnly = True
        Me.txtGrossSSTaxableIncome.Size = New System.Drawing.Size(72, 13)
        Me.txtGrossSSTaxableIncome.TabIndex = 134
        Me.txtGrossSSTaxableIncome.Text = ""
        Me.txtGrossSSTaxableIncome.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(8, 272)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(144, 16)
        Me.Label13.TabIndex = 133
        Me.Label13.Text = "Medicare  taxable wage"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGrossFICATaxableIncome
        '
        Me.txtGrossFICATaxableIncome.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtGrossFICATaxableIncome.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGrossFICATaxableIncome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrossFICATaxableIncome.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtGrossFICATaxableIncome.Location = New System.Drawing.Point(160, 272)
        Me.txtGrossFICATaxableIncome.Name = "txtGrossFICATaxableIncome"
        Me.txtGrossFICATaxableIncome.ReadOnly = True
        Me.txtGrossFICATaxableIncome.Size = New System.Drawing.Size(72, 13)
        Me.txtGrossFICATaxableIncome.TabIndex = 132
        Me.txtGrossFICATaxableIncome.Text = ""
        Me.txtGrossFICATaxableIncome.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.lblLocalIncomeTax)
        Me.GroupBox2.Controls.Add(Me.txtLocalIncomeTax)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.lblNote)
        Me.GroupBox2.Controls.Add(Me.lblIncomeTax)
        Me.GroupBox2.Controls.Add(Me.txtIncomeTax)
        Me.GroupBox2.Controls.Add(Me.lblStateIncomeTax)
        Me.GroupBox2.Controls.Add(Me.txtStateIncomeTax)
        Me.GroupBox2.Controls.Add(Me.lblMedicareTax)
        Me.GroupBox2.Controls.Add(Me.txtMedicareTax)
        Me.GroupBox2.Controls.Add(Me.lblSStax)
        Me.GroupBox2.Controls.Add(Me.txtSStax)
        Me.GroupBox2.Controls.Add(Me.lblUD5)
        Me.GroupBox2.Controls.Add(Me.txtUD5Val)
        Me.GroupBox2.Controls.Add(Me.lblUD4)
        Me.GroupBox2.Controls.Add(Me.txtUD4Val)
        Me.GroupBox2.Controls.Add(Me.lblUD3)
        Me.GroupBox2.Controls.Add(Me.txtUD3Val)
        Me.GroupBox2.Controls.Add(Me.lblUD2)
        Me.GroupBox2.Controls.Add(Me.txtUD2Val)
        Me.GroupBox2.Controls.Add(Me.lblUD1)
        Me.GroupBox2.Controls.Add(Me.txtUD1Val)
        Me.GroupBox2.Controls.Add(Me.txtNetIncome)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.lblLine2)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.txtGrossFICATaxableIncome)
        Me.GroupBox2.Controls.Add(Me.txtGrossTaxableIncome)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.txtGrossSSTaxableIncome)
        Me.GroupBox2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(520, 112)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(248, 312)
        Me.GroupBox2.TabIndex = 104
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Deductions"
        '
        'lblLocalIncomeTax
        '
        Me.lblLocalIncomeTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocalIncomeTax.Location = New System.Drawing.Point(8, 88)
        Me.lblLocalIncomeTax.Name = "lblLocalIncomeTax"
        Me.lblLocalIncomeTax.Size = New System.Drawing.Size(144, 16)
        Me.lblLocalIncomeTax.TabIndex = 137
        Me.lblLocalIncomeTax.Text = "Local Tax"
        Me.lblLocalIncomeTax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLocalIncomeTax
        '
        Me.txtLocalIncomeTax.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtLocalIncomeTax.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLocalIncomeTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLocalIncomeTax.Location = New System.Drawing.Point(160, 88)
        Me.txtLocalIncomeTax.Name = "txtLocalIncomeTax"
        Me.txtLocalIncomeTax.ReadOnly = True
        Me.txtLocalIncomeTax.Size = New System.Drawing.Size(72, 13)
        Me.txtLocalIncomeTax.TabIndex = 136
        Me.txtLocalIncomeTax.Text = ""
        Me.txtLocalIncomeTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 208)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(200, 16)
        Me.Label4.TabIndex = 134
        Me.Label4.Text = "^ Excluded from FICA taxable wages"
        '
        'lblNote
        '
        Me.lblNote.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lblNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNote.Location = New System.Drawing.Point(8, 192)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(200, 16)
        Me.lblNote.TabIndex = 133
        Me.lblNote.Text = "* Excluded from federal taxable wages"
        '
        'lblIncomeTax
        '
        Me.lblIncomeTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIncomeTax.Location = New System.Drawing.Point(8, 24)
        Me.lblIncomeTax.Name = "lblIncomeTax"
        Me.lblIncomeTax.Size = New System.Drawing.Size(144, 16)
        Me.lblIncomeTax.TabIndex = 83
        Me.lblIncomeTax.Text = "Income Tax"
        Me.lblIncomeTax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIncomeTax
        '
        Me.txtIncomeTax.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtIncomeTax.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIncomeTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIncomeTax.Location = New System.Drawing.Point(160, 24)
        Me.txtIncomeTax.Name = "txtIncomeTax"
        Me.txtIncomeTax.ReadOnly = True
        Me.txtIncomeTax.Size = New System.Drawing.Size(72, 13)
        Me.txtIncomeTax.TabIndex = 82
        Me.txtIncomeTax.Text = ""
        Me.txtIncomeTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblStateIncomeTax
        '
        Me.lblStateIncomeTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStateIncomeTax.Location = New System.Drawing.Point(8, 72)
        Me.lblStateIncomeTax.Name = "lblStateIncomeTax"
        Me.lblStateIncomeTax.Size = New System.Drawing.Size(144, 16)
        Me.lblStateIncomeTax.TabIndex = 81
        Me.lblStateIncomeTax.Text = "State Tax"
        Me.lblStateIncomeTax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtStateIncomeTax
        '
        Me.txtStateIncomeTax.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtStateIncomeTax.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtStateIncomeTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStateIncomeTax.Location = New System.Drawing.Point(160, 72)
        Me.txtStateIncomeTax.Name = "txtStateIncomeTax"
        Me.txtStateIncomeTax.ReadOnly = True
        Me.txtStateIncomeTax.Size = New System.Drawing.Size(72, 13)
        Me.txtStateIncomeTax.TabIndex = 80
        Me.txtStateIncomeTax.Text = ""
        Me.txtStateIncomeTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblMedicareTax
        '
        Me.lblMedicareTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMedicareTax.Location = New System.Drawing.Point(8, 56)
        Me.lblMedicareTax.Name = "lblMedicareTax"
        Me.lblMedicareTax.Size = New System.Drawing.Size(144, 16)
        Me.lblMedicareTax.TabIndex = 79
        Me.lblMedicareTax.Text = "Medicare Tax"
        Me.lblMedicareTax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMedicareTax
        '
        Me.txtMedicareTax.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtMedicareTax.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMedicareTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMedicareTax.Location = New System.Drawing.Point(160, 56)
        Me.txtMedicareTax.Name = "txtMedicareTax"
        Me.txtMedicareTax.ReadOnly = True
        Me.txtMedicareTax.Size = New System.Drawing.Size(72, 13)
        Me.txtMedicareTax.TabIndex = 78
        Me.txtMedicareTax.Text = ""
        Me.txtMedicareTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSStax
        '
        Me.lblSStax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSStax.Location = New System.Drawing.Point(8, 40)
        Me.lblSStax.Name = "lblSStax"
        Me.lblSStax.Size = New System.Drawing.Size(144, 16)
        Me.lblSStax.TabIndex = 77
        Me.lblSStax.Text = "Social Security Tax"
        Me.lblSStax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSStax
        '
        Me.txtSStax.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtSStax.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSStax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSStax.Location = New System.Drawing.Point(160, 40)
        Me.txtSStax.Name = "txtSStax"
        Me.txtSStax.ReadOnly = True
        Me.txtSStax.Size = New System.Drawing.Size(72, 13)
        Me.txtSStax.TabIndex = 76
        Me.txtSStax.Text = ""
        Me.txtSStax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblUD5
        '
        Me.lblUD5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUD5.Location = New System.Drawing.Point(8, 168)
        Me.lblUD5.Name = "lblUD5"
        Me.lblUD5.Size = New System.Drawing.Size(144, 16)
        Me.lblUD5.TabIndex = 65
        Me.lblUD5.Text = "Desc 5"
        Me.lblUD5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUD5Val
        '
        Me.txtUD5Val.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtUD5Val.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUD5Val.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUD5Val.Location = New System.Drawing.Point(160, 168)
        Me.txtUD5Val.Name = "txtUD5Val"
        Me.txtUD5Val.ReadOnly = True
        Me.txtUD5Val.Size = New System.Drawing.Size(72, 13)
        Me.txtUD5Val.TabIndex = 64
        Me.txtUD5Val.Text = ""
        Me.txtUD5Val.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblUD4
        '
        Me.lblUD4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUD4.Location = New System.Drawing.Point(8, 152)
        Me.lblUD4.Name = "lblUD4"
        Me.lblUD4.Size = New System.Drawing.Size(144, 16)
        Me.lblUD4.TabIndex = 63
        Me.lblUD4.Text = "Desc 4"
        Me.lblUD4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUD4Val
        '
        Me.txtUD4Val.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtUD4Val.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUD4Val.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUD4Val.Location = New System.Drawing.Point(160, 152)
        Me.txtUD4Val.Name = "txtUD4Val"
        Me.txtUD4Val.ReadOnly = True
        Me.txtUD4Val.Size = New System.Drawing.Size(72, 13)
        Me.txtUD4Val.TabIndex = 62
        Me.txtUD4Val.Text = ""
        Me.txtUD4Val.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblUD3
        '
        Me.lblUD3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUD3.Location = New System.Drawing.Point(8, 136)
        Me.lblUD3.Name = "lblUD3"
        Me.lblUD3.Size = New System.Drawing.Size(144, 16)
        Me.lblUD3.TabIndex = 61
        Me.lblUD3.Text = "Desc 3"
        Me.lblUD3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUD3Val
        '
        Me.txtUD3Val.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtUD3Val.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUD3Val.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUD3Val.Location = New System.Drawing.Point(160, 136)
        Me.txtUD3Val.Name = "txtUD3Val"
        Me.txtUD3Val.ReadOnly = True
        Me.txtUD3Val.Size = New System.Drawing.Size(72, 13)
        Me.txtUD3Val.TabIndex = 60
        Me.txtUD3Val.Text = ""
        Me.txtUD3Val.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblUD2
        '
        Me.lblUD2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUD2.Location = New System.Drawing.Point(8, 120)
        Me.lblUD2.Name = "lblUD2"
        Me.lblUD2.Size = New System.Drawing.Size(144, 16)
        Me.lblUD2.TabIndex = 59
        Me.lblUD2.Text = "Desc 2"
        Me.lblUD2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUD2Val
        '
        Me.txtUD2Val.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtUD2Val.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUD2Val.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUD2Val.Location = New System.Drawing.Point(160, 120)
        Me.txtUD2Val.Name = "txtUD2Val"
        Me.txtUD2Val.ReadOnly = True
        Me.txtUD2Val.Size = New System.Drawing.Size(72, 13)
        Me.txtUD2Val.TabIndex = 58
        Me.txtUD2Val.Text = ""
        Me.txtUD2Val.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblUD1
        '
        Me.lblUD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUD1.Location = New System.Drawing.Point(8, 104)
        Me.lblUD1.Name = "lblUD1"
        Me.lblUD1.Size = New System.Drawing.Size(144, 16)
        Me.lblUD1.TabIndex = 57
        Me.lblUD1.Text = "Desc 1"
        Me.lblUD1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUD1Val
        '
        Me.txtUD1Val.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtUD1Val.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUD1Val.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUD1Val.Location = New System.Drawing.Point(160, 104)
        Me.txtUD1Val.Name = "txtUD1Val"
        Me.txtUD1Val.ReadOnly = True
        Me.txtUD1Val.Size = New System.Drawing.Size(72, 13)
        Me.txtUD1Val.TabIndex = 56
        Me.txtUD1Val.Text = ""
        Me.txtUD1Val.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblLine2
        '
        Me.lblLine2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblLine2.Location = New System.Drawing.Point(8, 224)
        Me.lblLine2.Name = "lblLine2"
        Me.lblLine2.Size = New System.Drawing.Size(224, 1)
        Me.lblLine2.TabIndex = 132
        '
        'grpRates
        '
        Me.grpRates.BackColor = System.Drawing.Color.Transparent
        Me.grpRates.Controls.Add(Me.chkSalary)
        Me.grpRates.Controls.Add(Me.Label3)
        Me.grpRates.Controls.Add(Me.txtOTMultiplier)
        Me.grpRates.Controls.Add(Me.Label1)
        Me.grpRates.Controls.Add(Me.txtPayHourly)
        Me.grpRates.Controls.Add(Me.Label2)
        Me.grpRates.Controls.Add(Me.txtSalaryAnnual)
        Me.grpRates.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpRates.Location = New System.Drawing.Point(16, 320)
        Me.grpRates.Name = "grpRates"
        Me.grpRates.Size = New System.Drawing.Size(240, 104)
        Me.grpRates.TabIndex = 99
        Me.grpRates.TabStop = False
        Me.grpRates.Text = "Pay Rate"
        '
        'chkSalary
        '
        Me.chkSalary.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSalary.Enabled = False
        Me.chkSalary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSalary.Location = New System.Drawing.Point(8, 24)
        Me.chkSalary.Name = "chkSalary"
        Me.chkSalary.Size = New System.Drawing.Size(112, 16)
        Me.chkSalary.TabIndex = 86
        Me.chkSalary.Text = "Salary Employee"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 22)
        Me.Label3.TabIndex = 85
        Me.Label3.Text = "Overtime Multiplier"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOTMultiplier
        '
        Me.txtOTMultiplier.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtOTMultiplier.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOTMultiplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOTMultiplier.Location = New System.Drawing.Point(112, 80)
        Me.txtOTMultiplier.Name = "txtOTMultiplier"
        Me.txtOTMultiplier.ReadOnly = True
        Me.txtOTMultiplier.TabIndex = 84
        Me.txtOTMultiplier.Text = ""
        Me.txtOTMultiplier.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 22)
        Me.Label1.TabIndex = 83
        Me.Label1.Text = "Hourly Rate $"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPayHourly
        '
        Me.txtPayHourly.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtPayHourly.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPayHourly.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayHourly.Location = New System.Drawing.Point(112, 64)
        Me.txtPayHourly.Name = "txtPayHourly"
        Me.txtPayHourly.ReadOnly = True
        Me.txtPayHourly.TabIndex = 82
        Me.txtPayHourly.Text = ""
        Me.txtPayHourly.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.TabIndex = 81
        Me.Label2.Text = "Annual Salary $"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSalaryAnnual
        '
        Me.txtSalaryAnnual.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtSalaryAnnual.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSalaryAnnual.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalaryAnnual.Location = New System.Drawing.Point(112, 48)
        Me.txtSalaryAnnual.Name = "txtSalaryAnnual"
        Me.txtSalaryAnnual.ReadOnly = True
        Me.txtSalaryAnnual.TabIndex = 80
        Me.txtSalaryAnnual.Text = ""
        Me.txtSalaryAnnual.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.lblAllowanceFed)
        Me.GroupBox1.Controls.Add(Me.txtnumOfAllowances)
        Me.GroupBox1.Controls.Add(Me.lblSSN)
        Me.GroupBox1.Controls.Add(Me.txtSSN)
        Me.GroupBox1.Controls.Add(Me.lblMInit)
        Me.GroupBox1.Controls.Add(Me.txtMInit)
        Me.GroupBox1.Controls.Add(Me.lblFname)
        Me.GroupBox1.Controls.Add(Me.txtFName)
        Me.GroupBox1.Controls.Add(Me.lblLname)
        Me.GroupBox1.Controls.Add(Me.txtLname)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(16, 112)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(240, 112)
        Me.GroupBox1.TabIndex = 98
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Employee Information"
        '
        'lblSSN
        '
        Me.lblSSN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSSN.Location = New System.Drawing.Point(8, 72)
        Me.lblSSN.Name = "lblSSN"
        Me.lblSSN.Size = New System.Drawing.Size(100, 16)
        Me.lblSSN.TabIndex = 67
        Me.lblSSN.Text = "SSN"
        Me.lblSSN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSSN
        '
        Me.txtSSN.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtSSN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSSN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSSN.Location = New System.Drawing.Point(120, 72)
        Me.txtSSN.Name = "txtSSN"
        Me.txtSSN.ReadOnly = True
        Me.txtSSN.TabIndex = 66
        Me.txtSSN.Text = ""
        '
        'lblMInit
        '
        Me.lblMInit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMInit.Location = New System.Drawing.Point(8, 56)
        Me.lblMInit.Name = "lblMInit"
        Me.lblMInit.Size = New System.Drawing.Size(100, 16)
        Me.lblMInit.TabIndex = 65
        Me.lblMInit.Text = "Middle Init"
        Me.lblMInit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMInit
        '
        Me.txtMInit.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtMInit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMInit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMInit.Location = New System.Drawing.Point(120, 56)
        Me.txtMInit.Name = "txtMInit"
        Me.txtMInit.ReadOnly = True
        Me.txtMInit.TabIndex = 64
        Me.txtMInit.Text = ""
        '
        'lblFname
        '
        Me.lblFname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFname.Location = New System.Drawing.Point(8, 40)
        Me.lblFname.Name = "lblFname"
        Me.lblFname.Size = New System.Drawing.Size(100, 16)
        Me.lblFname.TabIndex = 63
        Me.lblFname.Text = "First Name"
        Me.lblFname.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFName
        '
        Me.txtFName.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtFName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFName.Location = New System.Drawing.Point(120, 40)
        Me.txtFName.Name = "txtFName"
        Me.txtFName.ReadOnly = True
        Me.txtFName.TabIndex = 62
        Me.txtFName.Text = ""
        '
        'lblLname
        '
        Me.lblLname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLname.Location = New System.Drawing.Point(8, 24)
        Me.lblLname.Name = "lblLname"
        Me.lblLname.Size = New System.Drawing.Size(100, 16)
        Me.lblLname.TabIndex = 61
        Me.lblLname.Text = "Last Name"
        Me.lblLname.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLname
        '
        Me.txtLname.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtLname.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLname.Location = New System.Drawing.Point(120, 24)
        Me.txtLname.Name = "txtLname"
        Me.txtLname.ReadOnly = True
        Me.txtLname.TabIndex = 60
        Me.txtLname.Text = ""
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.SystemColors.Control
        Me.btnDelete.Location = New System.Drawing.Point(272, 432)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(240, 24)
        Me.btnDelete.TabIndex = 4
        Me.btnDelete.Text = "Delete Current Record"
        '
        'txtDateSubmitted
        '
        Me.txtDateSubmitted.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtDateSubmitted.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDateSubmitted.Location = New System.Drawing.Point(352, 56)
        Me.txtDateSubmitted.Name = "txtDateSubmitted"
        Me.txtDateSubmitted.ReadOnly = True
        Me.txtDateSubmitted.Size = New System.Drawing.Size(144, 13)
        Me.txtDateSubmitted.TabIndex = 126
        Me.txtDateSubmitted.Text = ""
        '
        'lblSubmitDate
        '
        Me.lblSubmitDate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSubmitDate.Location = New System.Drawing.Point(272, 56)
        Me.lblSubmitDate.Name = "lblSubmitDate"
        Me.lblSubmitDate.Size = New System.Drawing.Size(72, 16)
        Me.lblSubmitDate.TabIndex = 127
        Me.lblSubmitDate.Text = "Submitted:"
        Me.lblSubmitDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDatePaid
        '
        Me.lblDatePaid.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDatePaid.Location = New System.Drawing.Point(272, 72)
        Me.lblDatePaid.Name = "lblDatePaid"
        Me.lblDatePaid.Size = New System.Drawing.Size(72, 16)
        Me.lblDatePaid.TabIndex = 129
        Me.lblDatePaid.Text = "Date Paid:"
        Me.lblDatePaid.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDatePaid
        '
        Me.txtDatePaid.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtDatePaid.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDatePaid.Location = New System.Drawing.Point(352, 72)
        Me.txtDatePaid.Name = "txtDatePaid"
        Me.txtDatePaid.ReadOnly = True
        Me.txtDatePaid.Size = New System.Drawing.Size(144, 13)
        Me.txtDatePaid.TabIndex = 128
        Me.txtDatePaid.Text = ""
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuMain, Me.mnuDelete})
        '
        'mnuMain
        '
        Me.mnuMain.Index = 0
        Me.mnuMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuBacktomain})
        Me.mnuMain.Text = "File"
        '
        'mnuBacktomain
        '
        Me.mnuBacktomain.Index = 0
        Me.mnuBacktomain.Text = "Close Form"
        '
        'mnuDelete
        '
        Me.mnuDelete.Index = 1
        Me.mnuDelete.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDeleteHistory})
        Me.mnuDelete.Text = "Delete"
        '
        'mnuDeleteHistory
        '
        Me.mnuDeleteHistory.Index = 0
        Me.mnuDeleteHistory.Text = "Delete History"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(600, 432)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(106, 82)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 142
        Me.PictureBox1.TabStop = False
        '
        'lblCheckNum
        '
        Me.lblCheckNum.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCheckNum.Location = New System.Drawing.Point(272, 88)
        Me.lblCheckNum.Name = "lblCheckNum"
        Me.lblCheckNum.Size = New System.Drawing.Size(88, 16)
        Me.lblCheckNum.TabIndex = 144
        Me.lblCheckNum.Text = "Check Number:"
        Me.lblCheckNum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCheckNumber
        '
        Me.txtCheckNumber.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtCheckNumber.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCheckNumber.Location = New System.Drawing.Point(368, 88)
        Me.txtCheckNumber.Name = "txtCheckNumber"
        Me.txtCheckNumber.ReadOnly = True
        Me.txtCheckNumber.Size = New System.Drawing.Size(120, 13)
        Me.txtCheckNumber.TabIndex = 143
        Me.txtCheckNumber.Text = ""
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnNext.Location = New System.Drawing.Point(432, 464)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(80, 24)
        Me.btnNext.TabIndex = 145
        Me.btnNext.Text = "Next ->"
        '
        'btnPrevious
        '
        Me.btnPrevious.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrevious.Location = New System.Drawing.Point(272, 464)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(80, 24)
        Me.btnPrevious.TabIndex = 146
        Me.btnPrevious.Text = "<- Previous"
        '
        'lblPage
        '
        Me.lblPage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPage.Location = New System.Drawing.Point(360, 464)
        Me.lblPage.Name = "lblPage"
        Me.lblPage.Size = New System.Drawing.Size(64, 24)
        Me.lblPage.TabIndex = 150
        Me.lblPage.Text = "1 of 1"
        Me.lblPage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAllowanceFed
        '
        Me.lblAllowanceFed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAllowanceFed.Location = New System.Drawing.Point(8, 88)
        Me.lblAllowanceFed.Name = "lblAllowanceFed"
        Me.lblAllowanceFed.Size = New System.Drawing.Size(100, 16)
        Me.lblAllowanceFed.TabIndex = 69
        Me.lblAllowanceFed.Text = "No. of Allowances"
        Me.lblAllowanceFed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtnumOfAllowances
        '
        Me.txtnumOfAllowances.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtnumOfAllowances.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtnumOfAllowances.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnumOfAllowances.Location = New System.Drawing.Point(120, 88)
        Me.txtnumOfAllowances.Name = "txtnumOfAllowances"
        Me.txtnumOfAllowances.ReadOnly = True
        Me.txtnumOfAllowances.TabIndex = 68
        Me.txtnumOfAllowances.Text = ""
        '
        'lblState
        '
        Me.lblState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblState.Location = New System.Drawing.Point(528, 48)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(40, 16)
        Me.lblState.TabIndex = 152
        Me.lblState.Text = "State:"
        Me.lblState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmploymentState
        '
        Me.txtEmploymentState.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtEmploymentState.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEmploymentState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmploymentState.Location = New System.Drawing.Point(568, 48)
        Me.txtEmploymentState.Name = "txtEmploymentState"
        Me.txtEmploymentState.ReadOnly = True
        Me.txtEmploymentState.Size = New System.Drawing.Size(32, 13)
        Me.txtEmploymentState.TabIndex = 151
        Me.txtEmploymentState.Text = ""
        '
        'frmHistory
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(785, 523)
        Me.Controls.Add(Me.lblState)
        Me.Controls.Add(Me.txtEmploymentState)
        Me.Controls.Add(Me.lblPage)
        Me.Controls.Add(Me.btnPrevious)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.lblCheckNum)
        Me.Controls.Add(Me.txtCheckNumber)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblDatePaid)
        Me.Controls.Add(Me.txtDatePaid)
        Me.Controls.Add(Me.lblSubmitDate)
        Me.Controls.Add(Me.txtDateSubmitted)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtPayperiodDesc)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtDateEndPeriod)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtDateStartPeriod)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.grpRates)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BntHome)
        Me.Controls.Add(Me.lblTitle)
        Me.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "frmHistory"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Payroll History"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.grpRates.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
