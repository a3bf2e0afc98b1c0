Partial Class frmPayroll
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPayroll))
        Me.btnHome = New System.Windows.Forms.Button
        Me.lblTitle = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtGrossIncome = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtGrossTaxableIncome = New System.Windows.Forms.TextBox
        Me.grpWages = New System.Windows.Forms.GroupBox
        Me.lblUDPay5Symbol = New System.Windows.Forms.Label
        Me.lblUDPay4Symbol = New System.Windows.Forms.Label
        Me.lblUDPay3Symbol = New System.Windows.Forms.Label
        Me.lblUDPay2Symbol = New System.Windows.Forms.Label
        Me.lblUDPay1Symbol = New System.Windows.Forms.Label
        Me.lblPay = New System.Windows.Forms.Label
        Me.lblHrs = New System.Windows.Forms.Label
        Me.lblUDWage5 = New System.Windows.Forms.Label
        Me.txtUDPay5Val = New System.Windows.Forms.TextBox
        Me.lblUDWage4 = New System.Windows.Forms.Label
        Me.txtUDPay4Val = New System.Windows.Forms.TextBox
        Me.lblUDWage3 = New System.Windows.Forms.Label
        Me.txtUDPay3Val = New System.Windows.Forms.TextBox
        Me.lblUDWage2 = New System.Windows.Forms.Label
        Me.txtUDPay2Val = New System.Windows.Forms.TextBox
        Me.lblUDWage1 = New System.Windows.Forms.Label
        Me.txtUDPay1Val = New System.Windows.Forms.TextBox
        Me.lblHrsSick = New System.Windows.Forms.Label
        Me.txtHrsSick = New System.Windows.Forms.TextBox
        Me.lblHrsVacation = New System.Windows.Forms.Label
        Me.txtHrsVacation = New System.Windows.Forms.TextBox
        Me.lblHrsOT = New System.Windows.Forms.Label
        Me.txtHrsOT = New System.Windows.Forms.TextBox
        Me.lblHrsRegular = New System.Windows.Forms.Label
        Me.txtHrsRegular = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lblLine1 = New System.Windows.Forms.Label
        Me.lblUDWage5A = New System.Windows.Forms.Label
        Me.txtUDPay5ValA = New System.Windows.Forms.TextBox
        Me.lblUDWage4A = New System.Windows.Forms.Label
        Me.txtUDPay4ValA = New System.Windows.Forms.TextBox
        Me.lblUDWage3A = New System.Windows.Forms.Label
        Me.txtUDPay3ValA = New System.Windows.Forms.TextBox
        Me.lblUDWage2A = New System.Windows.Forms.Label
        Me.txtUDPay2ValA = New System.Windows.Forms.TextBox
        Me.lblUDWage1A = New System.Windows.Forms.Label
        Me.txtUDPay1ValA = New System.Windows.Forms.TextBox
        Me.lblPaySalary = New System.Windows.Forms.Label
        Me.txtPaySalary = New System.Windows.Forms.TextBox
        Me.lblPaySick = New System.Windows.Forms.Label
        Me.txtPaySick = New System.Windows.Forms.TextBox
        Me.lblPayVacation = New System.Windows.Forms.Label
        Me.txtPayVacation = New System.Windows.Forms.TextBox
        Me.lblPayOvertime = New System.Windows.Forms.Label
        Me.txtPayOT = New System.Windows.Forms.TextBox
        Me.lblPayRegular = New System.Windows.Forms.Label
        Me.txtPayRegular = New System.Windows.Forms.TextBox
        Me.txtGrossFICATaxableIncome = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lblLocalIncomeTax = New System.Windows.Forms.Label
        Me.txtLocalIncomeTax = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtNetIncome = New System.Windows.Forms.TextBox
        Me.lblLine2 = New System.Windows.Forms.Label
        Me.lblIncomeTax = New System.Windows.Forms.Label
        Me.txtIncomeTax = New System.Windows.Forms.TextBox
        Me.lblStateIncomeTax = New System.Windows.Forms.Label
        Me.txtStateIncomeTax = New System.Windows.Forms.TextBox
        Me.lblMedicareTax = New System.Windows.Forms.Label
        Me.txtMedicareTax = New System.Windows.Forms.TextBox
        Me.lblSStax = New System.Windows.Forms.Label
        Me.txtSStax = New System.Windows.Forms.TextBox
        Me.lblUD5 = New System.Windows.Forms.Label
        Me.txtUD5Val = New System.Windows.Forms.TextBox
        Me.lblUD4 = New System.Windows.Forms.Label
        Me.txtUD4Val = New System.Windows.Forms.TextBox
        Me.lblUD3 = New System.Windows.Forms.Label
        Me.txtUD3Val = New System.Windows.Forms.TextBox
        Me.lblUD2 = New System.Windows.Forms.Label
        Me.txtUD2Val = New System.Windows.Forms.TextBox
        Me.lblUD1 = New System.Windows.Forms.Label
        Me.txtUD1Val = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtOTMultiplier = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPayHourly = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtSalaryAnnual = New System.Windows.Forms.TextBox
        Me.chkSalary = New System.Windows.Forms.CheckBox
        Me.lblSSN = New System.Windows.Forms.Label
        Me.txtSSN = New System.Windows.Forms.TextBox
        Me.lblMInit = New System.Windows.Forms.Label
        Me.txtMInit = New System.Windows.Forms.TextBox
        Me.lblFname = New System.Windows.Forms.Label
        Me.txtFName = New System.Windows.Forms.TextBox
        Me.lblLname = New System.Windows.Forms.Label
        Me.txtLname = New System.Windows.Forms.TextBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.txtPayperiodDesc = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtDateStartPeriod = New System.Windows.Forms.TextBox
        Me.txtDateEndPeriod = New System.Windows.Forms.TextBox
        Me.grpUDInputs = New System.Windows.Forms.GroupBox
        Me.lblUD5Symbol = New System.Windows.Forms.Label
        Me.lblUD4Symbol = New System.Windows.Forms.Label
        Me.lblUD3Symbol = New System.Windows.Forms.Label
        Me.lblUD2Symbol = New System.Windows.Forms.Label
        Me.lblUD1Symbol = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblUDInput5 = New System.Windows.Forms.Label
        Me.lblUDInput3 = New System.Windows.Forms.Label
        Me.lblUDInput2 = New System.Windows.Forms.Label
        Me.lblUDInput1 = New System.Windows.Forms.Label
        Me.lblUDInput4 = New System.Windows.Forms.Label
        Me.txtUD4Input = New System.Windows.Forms.TextBox
        Me.txtUD5Input = New System.Windows.Forms.TextBox
        Me.txtUD3Input = New System.Windows.Forms.TextBox
        Me.txtUD2Input = New System.Windows.Forms.TextBox
        Me.txtUD1Input = New System.Windows.Forms.TextBox
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.grpControls = New System.Windows.Forms.GroupBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btnPrevious = New System.Windows.Forms.Button
        Me.btnNext = New System.Windows.Forms.Button
        Me.lblPage = New System.Windows.Forms.Label
        Me.grpWages.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.grpUDInputs.SuspendLayout()
        Me.grpControls.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnHome
        '
        Me.btnHome.Location = New System.Drawing.Point(552, 488)
        Me.btnHome.Name = "btnHome"
        Me.btnHome.Size = New System.Drawing.Size(120, 24)
        Me.btnHome.TabIndex = 64
        Me.btnHome.Text = "Close"
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(256, 16)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(512, 24)
        Me.lblTitle.TabIndex = 16
        Me.lblTitle.Text = "Payroll Data Input"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 304)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(136, 16)
        Me.Label7.TabIndex = 118
        Me.Label7.Text = "Gross Pay"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGrossIncome
        '
        Me.txtGrossIncome.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGrossIncome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrossIncome.Location = New System.Drawing.Point(152, 304)
        Me.txtGrossIncome.Name = "txtGrossIncome"
        Me.txtGrossIncome.ReadOnly = True
        Me.txtGrossIncome.Size = New System.Drawing.Size(72, 13)
        Me.txtGrossIncome.TabIndex = 117
        Me.txtGrossIncome.Text = ""
        Me.txtGrossIncome.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(16, 304)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(130, 16)
        Me.Label8.TabIndex = 116
        Me.Label8.Text = "Net Pay"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(16, 328)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(136, 16)
        Me.Label9.TabIndex = 114
        Me.Label9.Text = "Federal  taxable wage"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGrossTaxableIncome
        '
        Me.txtGrossTaxableIncome.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGrossTaxableIncome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrossTaxableIncome.Location = New System.Drawing.Point(168, 328)
        Me.txtGrossTaxableIncome.Name = "txtGrossTaxableIncome"
        Me.txtGrossTaxableIncome.ReadOnly = True
        Me.txtGrossTaxableIncome.Size = New System.Drawing.Size(72, 13)
        Me.txtGrossTaxableIncome.TabIndex = 113
        Me.txtGrossTaxableIncome.Text = ""
        Me.txtGrossTaxableIncome.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'grpWages
        '
        Me.grpWages.Controls.Add(Me.lblUDPay5Symbol)
        Me.grpWages.Controls.Add(Me.lblUDPay4Symbol)
        Me.grpWages.Controls.Add(Me.lblUDPay3Symbol)
        Me.grpWages.Controls.Add(Me.lblUDPay2Symbol)
        Me.grpWages.Controls.Add(Me.lblUDPay1Symbol)
        Me.grpWages.Controls.Add(Me.lblPay)
        Me.grpWages.Controls.Add(Me.lblHrs)
        Me.grpWages.Controls.Add(Me.lblUDWage5)
        Me.grpWages.Controls.Add(Me.txtUDPay5Val)
        Me.grpWages.Controls.Add(Me.lblUDWage4)
        Me.grpWages.Controls.Add(Me.txtUDPay4Val)
        Me.grpWages.Controls.Add(Me.lblUDWage3)
        Me.grpWages.Controls.Add(Me.txtUDPay3Val)
        Me.grpWages.Controls.Add(Me.lblUDWage2)
        Me.grpWages.Controls.Add(Me.txtUDPay2Val)
        Me.grpWages.Controls.Add(Me.lblUDWage1)
        Me.grpWages.Controls.Add(Me.txtUDPay1Val)
        Me.grpWages.Controls.Add(Me.lblHrsSick)
        Me.grpWages.Controls.Add(Me.txtHrsSick)
        Me.grpWages.Controls.Add(Me.lblHrsVacation)
        Me.grpWages.Controls.Add(Me.txtHrsVacation)
        Me.grpWages.Controls.Add(Me.lblHrsOT)
        Me.grpWages.Controls.Add(Me.txtHrsOT)
        Me.grpWages.Controls.Add(Me.lblHrsRegular)
        Me.grpWages.Controls.Add(Me.txtHrsRegular)
        Me.grpWages.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpWages.Location = New System.Drawing.Point(8, 72)
        Me.grpWages.Name = "grpWages"
        Me.grpWages.Size = New System.Drawing.Size(248, 312)
        Me.grpWages.TabIndex = 40
        Me.grpWages.TabStop = False
        Me.grpWages.Text = "Wage Inputs"
        '
        'lblUDPay5Symbol
        '
        Me.lblUDPay5Symbol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUDPay5Symbol.Location = New System.Drawing.Point(136, 272)
        Me.lblUDPay5Symbol.Name = "lblUDPay5Symbol"
        Me.lblUDPay5Symbol.Size = New System.Drawing.Size(16, 16)
        Me.lblUDPay5Symbol.TabIndex = 127
        Me.lblUDPay5Symbol.Text = "$"
        Me.lblUDPay5Symbol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUDPay4Symbol
        '
        Me.lblUDPay4Symbol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUDPay4Symbol.Location = New System.Drawing.Point(136, 248)
        Me.lblUDPay4Symbol.Name = "lblUDPay4Symbol"
        Me.lblUDPay4Symbol.Size = New System.Drawing.Size(16, 16)
        Me.lblUDPay4Symbol.TabIndex = 126
        Me.lblUDPay4Symbol.Text = "$"
        Me.lblUDPay4Symbol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUDPay3Symbol
        '
        Me.lblUDPay3Symbol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUDPay3Symbol.Location = New System.Drawing.Point(136, 224)
        Me.lblUDPay3Symbol.Name = "lblUDPay3Symbol"
        Me.lblUDPay3Symbol.Size = New System.Drawing.Size(16, 16)
        Me.lblUDPay3Symbol.TabIndex = 125
        Me.lblUDPay3Symbol.Text = "$"
        Me.lblUDPay3Symbol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUDPay2Symbol
        '
        Me.lblUDPay2Symbol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUDPay2Symbol.Location = New System.Drawing.Point(136, 200)
        Me.lblUDPay2Symbol.Name = "lblUDPay2Symbol"
        Me.lblUDPay2Symbol.Size = New System.Drawing.Size(16, 16)
        Me.lblUDPay2Symbol.TabIndex = 124
        Me.lblUDPay2Symbol.Text = "$"
        Me.lblUDPay2Symbol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUDPay1Symbol
        '
        Me.lblUDPay1Symbol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUDPay1Symbol.Location = New System.Drawing.Point(136, 176)
        Me.lblUDPay1Symbol.Name = "lblUDPay1Symbol"
        Me.lblUDPay1Symbol.Size = New System.Drawing.Size(16, 16)
        Me.lblUDPay1Symbol.TabIndex = 123
        Me.lblUDPay1Symbol.Text = "$"
        Me.lblUDPay1Symbol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPay
        '
        Me.lblPay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPay.Location = New System.Drawing.Point(16, 152)
        Me.lblPay.Name = "lblPay"
        Me.lblPay.Size = New System.Drawing.Size(216, 16)
        Me.lblPay.TabIndex = 105
        Me.lblPay.Text = "Enter Pay"
        Me.lblPay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHrs
        '
        Me.lblHrs.Location = New System.Drawing.Point(16, 24)
        Me.lblHrs.Name = "lblHrs"
        Me.lblHrs.Size = New System.Drawing.Size(216, 16)
        Me.lblHrs.TabIndex = 104
        Me.lblHrs.Text = "Enter Hours"
        Me.lblHrs.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUDWage5
        '
        Me.lblUDWage5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUDWage5.Location = New System.Drawing.Point(8, 272)
        Me.lblUDWage5.Name = "lblUDWage5"
        Me.lblUDWage5.Size = New System.Drawing.Size(128, 24)
        Me.lblUDWage5.TabIndex = 103
        Me.lblUDWage5.Text = "Desc 5"
        Me.lblUDWage5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUDPay5Val
        '
        Me.txtUDPay5Val.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUDPay5Val.Location = New System.Drawing.Point(152, 272)
        Me.txtUDPay5Val.Name = "txtUDPay5Val"
        Me.txtUDPay5Val.Size = New System.Drawing.Size(77, 20)
        Me.txtUDPay5Val.TabIndex = 49
        Me.txtUDPay5Val.Text = ""
        Me.txtUDPay5Val.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblUDWage4
        '
        Me.lblUDWage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUDWage4.Location = New System.Drawing.Point(8, 248)
        Me.lblUDWage4.Name = "lblUDWage4"
        Me.lblUDWage4.Size = New System.Drawing.Size(128, 24)
        Me.lblUDWage4.TabIndex = 101
        Me.lblUDWage4.Text = "Desc 4"
        Me.lblUDWage4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUDPay4Val
        '
        Me.txtUDPay4Val.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUDPay4Val.Location = New System.Drawing.Point(152, 248)
        Me.txtUDPay4Val.Name = "txtUDPay4Val"
        Me.txtUDPay4Val.Size = New System.Drawing.Size(77, 20)
        Me.txtUDPay4Val.TabIndex = 48
        Me.txtUDPay4Val.Text = ""
        Me.txtUDPay4Val.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblUDWage3
        '
        Me.lblUDWage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUDWage3.Location = New System.Drawing.Point(8, 224)
        Me.lblUDWage3.Name = "lblUDWage3"
        Me.lblUDWage3.Size = New System.Drawing.Size(128, 24)
        Me.lblUDWage3.TabIndex = 99
        Me.lblUDWage3.Text = "Desc 3"
        Me.lblUDWage3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUDPay3Val
        '
        Me.txtUDPay3Val.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUDPay3Val.Location = New System.Drawing.Point(152, 224)
        Me.txtUDPay3Val.Name = "txtUDPay3Val"
        Me.txtUDPay3Val.Size = New System.Drawing.Size(77, 20)
        Me.txtUDPay3Val.TabIndex = 47
        Me.txtUDPay3Val.Text = ""
        Me.txtUDPay3Val.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblUDWage2
        '
        Me.lblUDWage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUDWage2.Location = New System.Drawing.Point(8, 200)
        Me.lblUDWage2.Name = "lblUDWage2"
        Me.lblUDWage2.Size = New System.Drawing.Size(128, 24)
        Me.lblUDWage2.TabIndex = 97
        Me.lblUDWage2.Text = "Desc 2"
        Me.lblUDWage2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUDPay2Val
        '
        Me.txtUDPay2Val.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUDPay2Val.Location = New System.Drawing.Point(152, 200)
        Me.txtUDPay2Val.Name = "txtUDPay2Val"
        Me.txtUDPay2Val.Size = New System.Drawing.Size(77, 20)
        Me.txtUDPay2Val.TabIndex = 46
        Me.txtUDPay2Val.Text = ""
        Me.txtUDPay2Val.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblUDWage1
        '
        Me.lblUDWage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUDWage1.Location = New System.Drawing.Point(8, 176)
        Me.lblUDWage1.Name = "lblUDWage1"
        Me.lblUDWage1.Size = New System.Drawing.Size(128, 24)
        Me.lblUDWage1.TabIndex = 95
        Me.lblUDWage1.Text = "Desc 1"
        Me.lblUDWage1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUDPay1Val
        '
        Me.txtUDPay1Val.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUDPay1Val.Location = New System.Drawing.Point(152, 176)
        Me.txtUDPay1Val.Name = "txtUDPay1Val"
        Me.txtUDPay1Val.Size = New System.Drawing.Size(77, 20)
        Me.txtUDPay1Val.TabIndex = 45
        Me.txtUDPay1Val.Text = ""
        Me.txtUDPay1Val.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblHrsSick
        '
        Me.lblHrsSick.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHrsSick.Location = New System.Drawing.Point(8, 120)
        Me.lblHrsSick.Name = "lblHrsSick"
        Me.lblHrsSick.Size = New System.Drawing.Size(80, 24)
        Me.lblHrsSick.TabIndex = 63
        Me.lblHrsSick.Text = "Sick (Hrs)"
        Me.lblHrsSick.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHrsSick
        '
        Me.txtHrsSick.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHrsSick.Location = New System.Drawing.Point(152, 120)
        Me.txtHrsSick.Name = "txtHrsSick"
        Me.txtHrsSick.Size = New System.Drawing.Size(80, 20)
        Me.txtHrsSick.TabIndex = 44
        Me.txtHrsSick.Text = ""
        Me.txtHrsSick.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblHrsVacation
        '
        Me.lblHrsVacation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHrsVacation.Location = New System.Drawing.Point(8, 96)
        Me.lblHrsVacation.Name = "lblHrsVacation"
        Me.lblHrsVacation.Size = New System.Drawing.Size(80, 24)
        Me.lblHrsVacation.TabIndex = 61
        Me.lblHrsVacation.Text = "Vacation (Hrs)"
        Me.lblHrsVacation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHrsVacation
        '
        Me.txtHrsVacation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHrsVacation.Location = New System.Drawing.Point(152, 96)
        Me.txtHrsVacation.Name = "txtHrsVacation"
        Me.txtHrsVacation.Size = New System.Drawing.Size(80, 20)
        Me.txtHrsVacation.TabIndex = 43
        Me.txtHrsVacation.Text = ""
        Me.txtHrsVacation.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblHrsOT
        '
        Me.lblHrsOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHrsOT.Location = New System.Drawing.Point(8, 72)
        Me.lblHrsOT.Name = "lblHrsOT"
        Me.lblHrsOT.Size = New System.Drawing.Size(80, 24)
        Me.lblHrsOT.TabIndex = 59
        Me.lblHrsOT.Text = "Overtime (Hrs)"
        Me.lblHrsOT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHrsOT
        '
        Me.txtHrsOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHrsOT.Location = New System.Drawing.Point(152, 72)
        Me.txtHrsOT.Name = "txtHrsOT"
        Me.txtHrsOT.Size = New System.Drawing.Size(80, 20)
        Me.txtHrsOT.TabIndex = 42
        Me.txtHrsOT.Text = ""
        Me.txtHrsOT.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblHrsRegular
        '
        Me.lblHrsRegular.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHrsRegular.Location = New System.Drawing.Point(8, 48)
        Me.lblHrsRegular.Name = "lblHrsRegular"
        Me.lblHrsRegular.Size = New System.Drawing.Size(80, 24)
        Me.lblHrsRegular.TabIndex = 57
        Me.lblHrsRegular.Text = "Regular (Hrs)"
        Me.lblHrsRegular.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHrsRegular
        '
        Me.txtHrsRegular.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHrsRegular.Location = New System.Drawing.Point(152, 48)
        Me.txtHrsRegular.Name = "txtHrsRegular"
        Me.txtHrsRegular.Size = New System.Drawing.Size(80, 20)
        Me.txtHrsRegular.TabIndex = 41
        Me.txtHrsRegular.Text = ""
        Me.txtHrsRegular.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblLine1)
        Me.GroupBox3.Controls.Add(Me.lblUDWage5A)
        Me.GroupBox3.Controls.Add(Me.txtUDPay5ValA)
        Me.GroupBox3.Controls.Add(Me.lblUDWage4A)
        Me.GroupBox3.Controls.Add(Me.txtUDPay4ValA)
        Me.GroupBox3.Controls.Add(Me.lblUDWage3A)
        Me.GroupBox3.Controls.Add(Me.txtUDPay3ValA)
        Me.GroupBox3.Controls.Add(Me.lblUDWage2A)
        Me.GroupBox3.Controls.Add(Me.txtUDPay2ValA)
        Me.GroupBox3.Controls.Add(Me.lblUDWage1A)
        Me.GroupBox3.Controls.Add(Me.txtUDPay1ValA)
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
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.txtGrossIncome)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(8, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(248, 368)
        Me.GroupBox3.TabIndex = 107
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Earnings"
        '
        'lblLine1
        '
        Me.lblLine1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblLine1.Location = New System.Drawing.Point(8, 296)
        Me.lblLine1.Name = "lblLine1"
        Me.lblLine1.Size = New System.Drawing.Size(216, 2)
        Me.lblLine1.TabIndex = 155
        '
        'lblUDWage5A
        '
        Me.lblUDWage5A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUDWage5A.Location = New System.Drawing.Point(8, 240)
        Me.lblUDWage5A.Name = "lblUDWage5A"
        Me.lblUDWage5A.Size = New System.Drawing.Size(136, 16)
        Me.lblUDWage5A.TabIndex = 154
        Me.lblUDWage5A.Text = "Desc 5"
        Me.lblUDWage5A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUDPay5ValA
        '
        Me.txtUDPay5ValA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUDPay5ValA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUDPay5ValA.Location = New System.Drawing.Point(152, 240)
        Me.txtUDPay5ValA.Name = "txtUDPay5ValA"
        Me.txtUDPay5ValA.ReadOnly = True
        Me.txtUDPay5ValA.Size = New System.Drawing.Size(72, 13)
        Me.txtUDPay5ValA.TabIndex = 153
        Me.txtUDPay5ValA.Text = ""
        Me.txtUDPay5ValA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblUDWage4A
        '
        Me.lblUDWage4A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUDWage4A.Location = New System.Drawing.Point(8, 216)
        Me.lblUDWage4A.Name = "lblUDWage4A"
        Me.lblUDWage4A.Size = New System.Drawing.Size(136, 16)
        Me.lblUDWage4A.TabIndex = 152
        Me.lblUDWage4A.Text = "Desc 4"
        Me.lblUDWage4A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUDPay4ValA
        '
        Me.txtUDPay4ValA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUDPay4ValA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUDPay4ValA.Location = New System.Drawing.Point(152, 216)
        Me.txtUDPay4ValA.Name = "txtUDPay4ValA"
        Me.txtUDPay4ValA.ReadOnly = True
        Me.txtUDPay4ValA.Size = New System.Drawing.Size(72, 13)
        Me.txtUDPay4ValA.TabIndex = 151
        Me.txtUDPay4ValA.Text = ""
        Me.txtUDPay4ValA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblUDWage3A
        '
        Me.lblUDWage3A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUDWage3A.Location = New System.Drawing.Point(8, 192)
        Me.lblUDWage3A.Name = "lblUDWage3A"
        Me.lblUDWage3A.Size = New System.Drawing.Size(136, 16)
        Me.lblUDWage3A.TabIndex = 150
        Me.lblUDWage3A.Text = "Desc 3"
        Me.lblUDWage3A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUDPay3ValA
        '
        Me.txtUDPay3ValA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUDPay3ValA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUDPay3ValA.Location = New System.Drawing.Point(152, 192)
        Me.txtUDPay3ValA.Name = "txtUDPay3ValA"
        Me.txtUDPay3ValA.ReadOnly = True
        Me.txtUDPay3ValA.Size = New System.Drawing.Size(72, 13)
        Me.txtUDPay3ValA.TabIndex = 149
        Me.txtUDPay3ValA.Text = ""
        Me.txtUDPay3ValA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblUDWage2A
        '
        Me.lblUDWage2A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUDWage2A.Location = New System.Drawing.Point(8, 168)
        Me.lblUDWage2A.Name = "lblUDWage2A"
        Me.lblUDWage2A.Size = New System.Drawing.Size(136, 16)
        Me.lblUDWage2A.TabIndex = 148
        Me.lblUDWage2A.Text = "Desc 2"
        Me.lblUDWage2A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUDPay2ValA
        '
        Me.txtUDPay2ValA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUDPay2ValA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUDPay2ValA.Location = New System.Drawing.Point(152, 168)
        Me.txtUDPay2ValA.Name = "txtUDPay2ValA"
        Me.txtUDPay2ValA.ReadOnly = True
        Me.txtUDPay2ValA.Size = New System.Drawing.Size(72, 13)
        Me.txtUDPay2ValA.TabIndex = 147
        Me.txtUDPay2ValA.Text = ""
        Me.txtUDPay2ValA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblUDWage1A
        '
        Me.lblUDWage1A.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUDWage1A.Location = New System.Drawing.Point(8, 144)
        Me.lblUDWage1A.Name = "lblUDWage1A"
        Me.lblUDWage1A.Size = New System.Drawing.Size(136, 16)
        Me.lblUDWage1A.TabIndex = 146
        Me.lblUDWage1A.Text = "Desc 1"
        Me.lblUDWage1A.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUDPay1ValA
        '
        Me.txtUDPay1ValA.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUDPay1ValA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUDPay1ValA.Location = New System.Drawing.Point(152, 144)
        Me.txtUDPay1ValA.Name = "txtUDPay1ValA"
        Me.txtUDPay1ValA.ReadOnly = True
        Me.txtUDPay1ValA.Size = New System.Drawing.Size(72, 13)
        Me.txtUDPay1ValA.TabIndex = 145
        Me.txtUDPay1ValA.Text = ""
        Me.txtUDPay1ValA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPaySalary
        '
        Me.lblPaySalary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaySalary.Location = New System.Drawing.Point(8, 24)
        Me.lblPaySalary.Name = "lblPaySalary"
        Me.lblPaySalary.Size = New System.Drawing.Size(136, 16)
        Me.lblPaySalary.TabIndex = 75
        Me.lblPaySalary.Text = "Salary"
        Me.lblPaySalary.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPaySalary
        '
        Me.txtPaySalary.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPaySalary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaySalary.Location = New System.Drawing.Point(152, 24)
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
        Me.lblPaySick.Location = New System.Drawing.Point(8, 120)
        Me.lblPaySick.Name = "lblPaySick"
        Me.lblPaySick.Size = New System.Drawing.Size(136, 16)
        Me.lblPaySick.TabIndex = 73
        Me.lblPaySick.Text = "Sick"
        Me.lblPaySick.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPaySick
        '
        Me.txtPaySick.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPaySick.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaySick.Location = New System.Drawing.Point(152, 120)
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
        Me.lblPayVacation.Location = New System.Drawing.Point(8, 96)
        Me.lblPayVacation.Name = "lblPayVacation"
        Me.lblPayVacation.Size = New System.Drawing.Size(136, 16)
        Me.lblPayVacation.TabIndex = 71
        Me.lblPayVacation.Text = "Vacation"
        Me.lblPayVacation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPayVacation
        '
        Me.txtPayVacation.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPayVacation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayVacation.Location = New System.Drawing.Point(152, 96)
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
        Me.lblPayOvertime.Location = New System.Drawing.Point(8, 72)
        Me.lblPayOvertime.Name = "lblPayOvertime"
        Me.lblPayOvertime.Size = New System.Drawing.Size(136, 16)
        Me.lblPayOvertime.TabIndex = 69
        Me.lblPayOvertime.Text = "Overtime"
        Me.lblPayOvertime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPayOT
        '
        Me.txtPayOT.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPayOT.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayOT.Location = New System.Drawing.Point(152, 72)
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
        Me.lblPayRegular.Location = New System.Drawing.Point(8, 48)
        Me.lblPayRegular.Name = "lblPayRegular"
        Me.lblPayRegular.Size = New System.Drawing.Size(136, 16)
        Me.lblPayRegular.TabIndex = 67
        Me.lblPayRegular.Text = "Regular"
        Me.lblPayRegular.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPayRegular
        '
        Me.txtPayRegular.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPayRegular.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayRegular.Location = New System.Drawing.Point(152, 48)
        Me.txtPayRegular.Name = "txtPayRegular"
        Me.txtPayRegular.ReadOnly = True
        Me.txtPayRegular.Size = New System.Drawing.Size(72, 13)
        Me.txtPayRegular.TabIndex = 66
        Me.txtPayRegular.Text = ""
        Me.txtPayRegular.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtGrossFICATaxableIncome
        '
        Me.txtGrossFICATaxableIncome.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtGrossFICATaxableIncome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrossFICATaxableIncome.Location = New System.Drawing.Point(168, 344)
        Me.txtGrossFICATaxableIncome.Name = "txtGrossFICATaxableIncome"
        Me.txtGrossFICATaxableIncome.ReadOnly = True
        Me.txtGrossFICATaxableIncome.Size = New System.Drawing.Size(72, 13)
        Me.txtGrossFICATaxableIncome.TabIndex = 156
        Me.txtGrossFICATaxableIncome.Text = ""
        Me.txtGrossFICATaxableIncome.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(16, 344)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(136, 16)
        Me.Label10.TabIndex = 157
        Me.Label10.Text = "FICA taxable wage"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblLocalIncomeTax)
        Me.GroupBox2.Controls.Add(Me.txtLocalIncomeTax)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtNetIncome)
        Me.GroupBox2.Controls.Add(Me.lblLine2)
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
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.txtGrossTaxableIncome)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.txtGrossFICATaxableIncome)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(256, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(248, 368)
        Me.GroupBox2.TabIndex = 106
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Deductions"
        '
        'lblLocalIncomeTax
        '
        Me.lblLocalIncomeTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocalIncomeTax.Location = New System.Drawing.Point(8, 120)
        Me.lblLocalIncomeTax.Name = "lblLocalIncomeTax"
        Me.lblLocalIncomeTax.Size = New System.Drawing.Size(144, 16)
        Me.lblLocalIncomeTax.TabIndex = 159
        Me.lblLocalIncomeTax.Text = "Local Tax"
        Me.lblLocalIncomeTax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLocalIncomeTax
        '
        Me.txtLocalIncomeTax.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLocalIncomeTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLocalIncomeTax.Location = New System.Drawing.Point(160, 120)
        Me.txtLocalIncomeTax.Name = "txtLocalIncomeTax"
        Me.txtLocalIncomeTax.ReadOnly = True
        Me.txtLocalIncomeTax.Size = New System.Drawing.Size(72, 13)
        Me.txtLocalIncomeTax.TabIndex = 158
        Me.txtLocalIncomeTax.Text = ""
        Me.txtLocalIncomeTax.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(16, 280)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 16)
        Me.Label6.TabIndex = 136
        Me.Label6.Text = "^ Excluded from FICA taxable wages"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 264)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(200, 16)
        Me.Label5.TabIndex = 135
        Me.Label5.Text = "* Excluded from federal taxable wages"
        '
        'txtNetIncome
        '
        Me.txtNetIncome.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNetIncome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNetIncome.Location = New System.Drawing.Point(168, 304)
        Me.txtNetIncome.Name = "txtNetIncome"
        Me.txtNetIncome.ReadOnly = True
        Me.txtNetIncome.Size = New System.Drawing.Size(72, 13)
        Me.txtNetIncome.TabIndex = 118
        Me.txtNetIncome.Text = ""
        Me.txtNetIncome.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblLine2
        '
        Me.lblLine2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblLine2.Location = New System.Drawing.Point(8, 296)
        Me.lblLine2.Name = "lblLine2"
        Me.lblLine2.Size = New System.Drawing.Size(224, 2)
        Me.lblLine2.TabIndex = 117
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
        Me.lblStateIncomeTax.Location = New System.Drawing.Point(8, 96)
        Me.lblStateIncomeTax.Name = "lblStateIncomeTax"
        Me.lblStateIncomeTax.Size = New System.Drawing.Size(144, 16)
        Me.lblStateIncomeTax.TabIndex = 81
        Me.lblStateIncomeTax.Text = "State Tax"
        Me.lblStateIncomeTax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtStateIncomeTax
        '
        Me.txtStateIncomeTax.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtStateIncomeTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStateIncomeTax.Location = New System.Drawing.Point(160, 96)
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
        Me.lblMedicareTax.Location = New System.Drawing.Point(8, 72)
        Me.lblMedicareTax.Name = "lblMedicareTax"
        Me.lblMedicareTax.Size = New System.Drawing.Size(144, 16)
        Me.lblMedicareTax.TabIndex = 79
        Me.lblMedicareTax.Text = "Medicare Tax"
        Me.lblMedicareTax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMedicareTax
        '
        Me.txtMedicareTax.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMedicareTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMedicareTax.Location = New System.Drawing.Point(160, 72)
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
        Me.lblSStax.Location = New System.Drawing.Point(8, 48)
        Me.lblSStax.Name = "lblSStax"
        Me.lblSStax.Size = New System.Drawing.Size(144, 16)
        Me.lblSStax.TabIndex = 77
        Me.lblSStax.Text = "Social Security Tax"
        Me.lblSStax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSStax
        '
        Me.txtSStax.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSStax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSStax.Location = New System.Drawing.Point(160, 48)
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
        Me.lblUD5.Location = New System.Drawing.Point(8, 240)
        Me.lblUD5.Name = "lblUD5"
        Me.lblUD5.Size = New System.Drawing.Size(144, 16)
        Me.lblUD5.TabIndex = 65
        Me.lblUD5.Text = "Desc 5"
        Me.lblUD5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUD5Val
        '
        Me.txtUD5Val.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUD5Val.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUD5Val.Location = New System.Drawing.Point(160, 240)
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
        Me.lblUD4.Location = New System.Drawing.Point(8, 216)
        Me.lblUD4.Name = "lblUD4"
        Me.lblUD4.Size = New System.Drawing.Size(144, 16)
        Me.lblUD4.TabIndex = 63
        Me.lblUD4.Text = "Desc 4"
        Me.lblUD4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUD4Val
        '
        Me.txtUD4Val.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUD4Val.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUD4Val.Location = New System.Drawing.Point(160, 216)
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
        Me.lblUD3.Location = New System.Drawing.Point(8, 192)
        Me.lblUD3.Name = "lblUD3"
        Me.lblUD3.Size = New System.Drawing.Size(144, 16)
        Me.lblUD3.TabIndex = 61
        Me.lblUD3.Text = "Desc 3"
        Me.lblUD3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUD3Val
        '
        Me.txtUD3Val.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUD3Val.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUD3Val.Location = New System.Drawing.Point(160, 192)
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
        Me.lblUD2.Location = New System.Drawing.Point(8, 168)
        Me.lblUD2.Name = "lblUD2"
        Me.lblUD2.Size = New System.Drawing.Size(144, 16)
        Me.lblUD2.TabIndex = 59
        Me.lblUD2.Text = "Desc 2"
        Me.lblUD2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUD2Val
        '
        Me.txtUD2Val.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUD2Val.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUD2Val.Location = New System.Drawing.Point(160, 168)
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
        Me.lblUD1.Location = New System.Drawing.Point(8, 144)
        Me.lblUD1.Name = "lblUD1"
        Me.lblUD1.Size = New System.Drawing.Size(144, 16)
        Me.lblUD1.TabIndex = 57
        Me.lblUD1.Text = "Desc 1"
        Me.lblUD1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUD1Val
        '
        Me.txtUD1Val.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUD1Val.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUD1Val.Location = New System.Drawing.Point(160, 144)
        Me.txtUD1Val.Name = "txtUD1Val"
        Me.txtUD1Val.ReadOnly = True
        Me.txtUD1Val.Size = New System.Drawing.Size(72, 13)
        Me.txtUD1Val.TabIndex = 56
        Me.txtUD1Val.Text = ""
        Me.txtUD1Val.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtOTMultiplier)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtPayHourly)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtSalaryAnnual)
        Me.GroupBox1.Controls.Add(Me.chkSalary)
        Me.GroupBox1.Controls.Add(Me.lblSSN)
        Me.GroupBox1.Controls.Add(Me.txtSSN)
        Me.GroupBox1.Controls.Add(Me.lblMInit)
        Me.GroupBox1.Controls.Add(Me.txtMInit)
        Me.GroupBox1.Controls.Add(Me.lblFname)
        Me.GroupBox1.Controls.Add(Me.txtFName)
        Me.GroupBox1.Controls.Add(Me.lblLname)
        Me.GroupBox1.Controls.Add(Me.txtLname)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 48)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(232, 216)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Employee Information"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 168)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 16)
        Me.Label3.TabIndex = 92
        Me.Label3.Text = "Overtime Multiplier"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOTMultiplier
        '
        Me.txtOTMultiplier.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOTMultiplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOTMultiplier.Location = New System.Drawing.Point(112, 168)
        Me.txtOTMultiplier.Name = "txtOTMultiplier"
        Me.txtOTMultiplier.ReadOnly = True
        Me.txtOTMultiplier.Size = New System.Drawing.Size(88, 13)
        Me.txtOTMultiplier.TabIndex = 91
        Me.txtOTMultiplier.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 144)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 90
        Me.Label1.Text = "Hourly Rate $"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPayHourly
        '
        Me.txtPayHourly.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPayHourly.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayHourly.Location = New System.Drawing.Point(112, 144)
        Me.txtPayHourly.Name = "txtPayHourly"
        Me.txtPayHourly.ReadOnly = True
        Me.txtPayHourly.Size = New System.Drawing.Size(88, 13)
        Me.txtPayHourly.TabIndex = 89
        Me.txtPayHourly.Text = ""
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.TabIndex = 88
        Me.Label2.Text = "Annual Salary $"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSalaryAnnual
        '
        Me.txtSalaryAnnual.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSalaryAnnual.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalaryAnnual.Location = New System.Drawing.Point(112, 120)
        Me.txtSalaryAnnual.Name = "txtSalaryAnnual"
        Me.txtSalaryAnnual.ReadOnly = True
        Me.txtSalaryAnnual.Size = New System.Drawing.Size(88, 13)
        Me.txtSalaryAnnual.TabIndex = 87
        Me.txtSalaryAnnual.Text = ""
        '
        'chkSalary
        '
        Me.chkSalary.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSalary.Enabled = False
        Me.chkSalary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSalary.Location = New System.Drawing.Point(8, 192)
        Me.chkSalary.Name = "chkSalary"
        Me.chkSalary.Size = New System.Drawing.Size(112, 16)
        Me.chkSalary.TabIndex = 86
        Me.chkSalary.Text = "Salary Employee"
        '
        'lblSSN
        '
        Me.lblSSN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSSN.Location = New System.Drawing.Point(8, 96)
        Me.lblSSN.Name = "lblSSN"
        Me.lblSSN.Size = New System.Drawing.Size(64, 16)
        Me.lblSSN.TabIndex = 67
        Me.lblSSN.Text = "SSN"
        Me.lblSSN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSSN
        '
        Me.txtSSN.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSSN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSSN.Location = New System.Drawing.Point(112, 96)
        Me.txtSSN.Name = "txtSSN"
        Me.txtSSN.ReadOnly = True
        Me.txtSSN.Size = New System.Drawing.Size(88, 13)
        Me.txtSSN.TabIndex = 66
        Me.txtSSN.Text = ""
        '
        'lblMInit
        '
        Me.lblMInit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMInit.Location = New System.Drawing.Point(8, 72)
        Me.lblMInit.Name = "lblMInit"
        Me.lblMInit.Size = New System.Drawing.Size(64, 16)
        Me.lblMInit.TabIndex = 65
        Me.lblMInit.Text = "Middle Init"
        Me.lblMInit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMInit
        '
        Me.txtMInit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMInit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMInit.Location = New System.Drawing.Point(112, 72)
        Me.txtMInit.Name = "txtMInit"
        Me.txtMInit.ReadOnly = True
        Me.txtMInit.Size = New System.Drawing.Size(88, 13)
        Me.txtMInit.TabIndex = 64
        Me.txtMInit.Text = ""
        '
        'lblFname
        '
        Me.lblFname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFname.Location = New System.Drawing.Point(8, 48)
        Me.lblFname.Name = "lblFname"
        Me.lblFname.Size = New System.Drawing.Size(64, 16)
        Me.lblFname.TabIndex = 63
        Me.lblFname.Text = "First Name"
        Me.lblFname.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFName
        '
        Me.txtFName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFName.Location = New System.Drawing.Point(112, 48)
        Me.txtFName.Name = "txtFName"
        Me.txtFName.ReadOnly = True
        Me.txtFName.Size = New System.Drawing.Size(88, 13)
        Me.txtFName.TabIndex = 62
        Me.txtFName.Text = ""
        '
        'lblLname
        '
        Me.lblLname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLname.Location = New System.Drawing.Point(8, 24)
        Me.lblLname.Name = "lblLname"
        Me.lblLname.Size = New System.Drawing.Size(64, 16)
        Me.lblLname.TabIndex = 61
        Me.lblLname.Text = "Last Name"
        Me.lblLname.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLname
        '
        Me.txtLname.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLname.Location = New System.Drawing.Point(112, 24)
        Me.txtLname.Name = "txtLname"
        Me.txtLname.ReadOnly = True
        Me.txtLname.Size = New System.Drawing.Size(88, 13)
        Me.txtLname.TabIndex = 60
        Me.txtLname.Text = ""
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(16, 24)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(192, 24)
        Me.btnCancel.TabIndex = 130
        Me.btnCancel.Text = "Cancel Edit"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txtPayperiodDesc)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.txtDateStartPeriod)
        Me.GroupBox5.Controls.Add(Me.txtDateEndPeriod)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(504, 64)
        Me.GroupBox5.TabIndex = 30
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Pay Period"
        '
        'txtPayperiodDesc
        '
        Me.txtPayperiodDesc.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPayperiodDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayperiodDesc.Location = New System.Drawing.Point(224, 24)
        Me.txtPayperiodDesc.Name = "txtPayperiodDesc"
        Me.txtPayperiodDesc.ReadOnly = True
        Me.txtPayperiodDesc.Size = New System.Drawing.Size(216, 19)
        Me.txtPayperiodDesc.TabIndex = 149
        Me.txtPayperiodDesc.Text = ""
        Me.txtPayperiodDesc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label12.Location = New System.Drawing.Point(24, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 16)
        Me.Label12.TabIndex = 145
        Me.Label12.Text = "Start of Period"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label11.Location = New System.Drawing.Point(24, 40)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 16)
        Me.Label11.TabIndex = 148
        Me.Label11.Text = "End of Period"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDateStartPeriod
        '
        Me.txtDateStartPeriod.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDateStartPeriod.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDateStartPeriod.Location = New System.Drawing.Point(112, 16)
        Me.txtDateStartPeriod.Name = "txtDateStartPeriod"
        Me.txtDateStartPeriod.ReadOnly = True
        Me.txtDateStartPeriod.Size = New System.Drawing.Size(88, 13)
        Me.txtDateStartPeriod.TabIndex = 144
        Me.txtDateStartPeriod.Text = ""
        '
        'txtDateEndPeriod
        '
        Me.txtDateEndPeriod.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDateEndPeriod.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDateEndPeriod.Location = New System.Drawing.Point(112, 40)
        Me.txtDateEndPeriod.Name = "txtDateEndPeriod"
        Me.txtDateEndPeriod.ReadOnly = True
        Me.txtDateEndPeriod.Size = New System.Drawing.Size(88, 13)
        Me.txtDateEndPeriod.TabIndex = 147
        Me.txtDateEndPeriod.Text = ""
        '
        'grpUDInputs
        '
        Me.grpUDInputs.Controls.Add(Me.lblUD5Symbol)
        Me.grpUDInputs.Controls.Add(Me.lblUD4Symbol)
        Me.grpUDInputs.Controls.Add(Me.lblUD3Symbol)
        Me.grpUDInputs.Controls.Add(Me.lblUD2Symbol)
        Me.grpUDInputs.Controls.Add(Me.lblUD1Symbol)
        Me.grpUDInputs.Controls.Add(Me.Label4)
        Me.grpUDInputs.Controls.Add(Me.lblUDInput5)
        Me.grpUDInputs.Controls.Add(Me.lblUDInput3)
        Me.grpUDInputs.Controls.Add(Me.lblUDInput2)
        Me.grpUDInputs.Controls.Add(Me.lblUDInput1)
        Me.grpUDInputs.Controls.Add(Me.lblUDInput4)
        Me.grpUDInputs.Controls.Add(Me.txtUD4Input)
        Me.grpUDInputs.Controls.Add(Me.txtUD5Input)
        Me.grpUDInputs.Controls.Add(Me.txtUD3Input)
        Me.grpUDInputs.Controls.Add(Me.txtUD2Input)
        Me.grpUDInputs.Controls.Add(Me.txtUD1Input)
        Me.grpUDInputs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUDInputs.Location = New System.Drawing.Point(256, 72)
        Me.grpUDInputs.Name = "grpUDInputs"
        Me.grpUDInputs.Size = New System.Drawing.Size(248, 168)
        Me.grpUDInputs.TabIndex = 50
        Me.grpUDInputs.TabStop = False
        Me.grpUDInputs.Text = "Deduction Inputs"
        '
        'lblUD5Symbol
        '
        Me.lblUD5Symbol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUD5Symbol.Location = New System.Drawing.Point(136, 136)
        Me.lblUD5Symbol.Name = "lblUD5Symbol"
        Me.lblUD5Symbol.Size = New System.Drawing.Size(16, 16)
        Me.lblUD5Symbol.TabIndex = 122
        Me.lblUD5Symbol.Text = "$"
        Me.lblUD5Symbol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUD4Symbol
        '
        Me.lblUD4Symbol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUD4Symbol.Location = New System.Drawing.Point(136, 112)
        Me.lblUD4Symbol.Name = "lblUD4Symbol"
        Me.lblUD4Symbol.Size = New System.Drawing.Size(16, 16)
        Me.lblUD4Symbol.TabIndex = 121
        Me.lblUD4Symbol.Text = "$"
        Me.lblUD4Symbol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUD3Symbol
        '
        Me.lblUD3Symbol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUD3Symbol.Location = New System.Drawing.Point(136, 88)
        Me.lblUD3Symbol.Name = "lblUD3Symbol"
        Me.lblUD3Symbol.Size = New System.Drawing.Size(16, 16)
        Me.lblUD3Symbol.TabIndex = 120
        Me.lblUD3Symbol.Text = "$"
        Me.lblUD3Symbol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUD2Symbol
        '
        Me.lblUD2Symbol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUD2Symbol.Location = New System.Drawing.Point(136, 64)
        Me.lblUD2Symbol.Name = "lblUD2Symbol"
        Me.lblUD2Symbol.Size = New System.Drawing.Size(16, 16)
        Me.lblUD2Symbol.TabIndex = 119
        Me.lblUD2Symbol.Text = "$"
        Me.lblUD2Symbol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUD1Symbol
        '
        Me.lblUD1Symbol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUD1Symbol.Location = New System.Drawing.Point(136, 40)
        Me.lblUD1Symbol.Name = "lblUD1Symbol"
        Me.lblUD1Symbol.Size = New System.Drawing.Size(16, 16)
        Me.lblUD1Symbol.TabIndex = 118
        Me.lblUD1Symbol.Text = "$"
        Me.lblUD1Symbol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(224, 16)
        Me.Label4.TabIndex = 117
        Me.Label4.Text = "Enter Deductions"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUDInput5
        '
        Me.lblUDInput5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUDInput5.Location = New System.Drawing.Point(8, 136)
        Me.lblUDInput5.Name = "lblUDInput5"
        Me.lblUDInput5.Size = New System.Drawing.Size(128, 24)
        Me.lblUDInput5.TabIndex = 116
        Me.lblUDInput5.Text = "Desc 5"
        Me.lblUDInput5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUDInput3
        '
        Me.lblUDInput3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUDInput3.Location = New System.Drawing.Point(8, 88)
        Me.lblUDInput3.Name = "lblUDInput3"
        Me.lblUDInput3.Size = New System.Drawing.Size(128, 24)
        Me.lblUDInput3.TabIndex = 112
        Me.lblUDInput3.Text = "Desc 3"
        Me.lblUDInput3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUDInput2
        '
        Me.lblUDInput2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUDInput2.Location = New System.Drawing.Point(8, 64)
        Me.lblUDInput2.Name = "lblUDInput2"
        Me.lblUDInput2.Size = New System.Drawing.Size(128, 24)
        Me.lblUDInput2.TabIndex = 110
        Me.lblUDInput2.Text = "Desc 2"
        Me.lblUDInput2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUDInput1
        '
        Me.lblUDInput1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUDInput1.Location = New System.Drawing.Point(8, 40)
        Me.lblUDInput1.Name = "lblUDInput1"
        Me.lblUDInput1.Size = New System.Drawing.Size(128, 24)
        Me.lblUDInput1.TabIndex = 108
        Me.lblUDInput1.Text = "Desc 1"
        Me.lblUDInput1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUDInput4
        '
        Me.lblUDInput4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUDInput4.Location = New System.Drawing.Point(8, 112)
        Me.lblUDInput4.Name = "lblUDInput4"
        Me.lblUDInput4.Size = New System.Drawing.Size(128, 24)
        Me.lblUDInput4.TabIndex = 114
        Me.lblUDInput4.Text = "Desc 4"
        Me.lblUDInput4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUD4Input
        '
        Me.txtUD4Input.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUD4Input.Location = New System.Drawing.Point(152, 112)
        Me.txtUD4Input.Name = "txtUD4Input"
        Me.txtUD4Input.Size = New System.Drawing.Size(80, 20)
        Me.txtUD4Input.TabIndex = 53
        Me.txtUD4Input.Text = ""
        Me.txtUD4Input.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtUD5Input
        '
        Me.txtUD5Input.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUD5Input.Location = New System.Drawing.Point(152, 136)
        Me.txtUD5Input.Name = "txtUD5Input"
        Me.txtUD5Input.Size = New System.Drawing.Size(80, 20)
        Me.txtUD5Input.TabIndex = 54
        Me.txtUD5Input.Text = ""
        Me.txtUD5Input.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtUD3Input
        '
        Me.txtUD3Input.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUD3Input.Location = New System.Drawing.Point(152, 88)
        Me.txtUD3Input.Name = "txtUD3Input"
        Me.txtUD3Input.Size = New System.Drawing.Size(80, 20)
        Me.txtUD3Input.TabIndex = 52
        Me.txtUD3Input.Text = ""
        Me.txtUD3Input.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtUD2Input
        '
        Me.txtUD2Input.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUD2Input.Location = New System.Drawing.Point(152, 64)
        Me.txtUD2Input.Name = "txtUD2Input"
        Me.txtUD2Input.Size = New System.Drawing.Size(80, 20)
        Me.txtUD2Input.TabIndex = 51
        Me.txtUD2Input.Text = ""
        Me.txtUD2Input.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtUD1Input
        '
        Me.txtUD1Input.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUD1Input.Location = New System.Drawing.Point(152, 40)
        Me.txtUD1Input.Name = "txtUD1Input"
        Me.txtUD1Input.Size = New System.Drawing.Size(80, 20)
        Me.txtUD1Input.TabIndex = 50
        Me.txtUD1Input.Text = ""
        Me.txtUD1Input.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        Me.ErrorProvider1.DataMember = ""
        '
        'grpControls
        '
        Me.grpControls.Controls.Add(Me.btnCancel)
        Me.grpControls.Location = New System.Drawing.Point(8, 272)
        Me.grpControls.Name = "grpControls"
        Me.grpControls.Size = New System.Drawing.Size(232, 64)
        Me.grpControls.TabIndex = 136
        Me.grpControls.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(248, 56)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(520, 416)
        Me.TabControl1.TabIndex = 20
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.grpWages)
        Me.TabPage1.Controls.Add(Me.grpUDInputs)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(512, 390)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Payroll Input"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(272, 256)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(200, 16)
        Me.Label13.TabIndex = 141
        Me.Label13.Text = "^ Excluded from FICA taxable wages"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Control
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(272, 240)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(200, 16)
        Me.Label14.TabIndex = 140
        Me.Label14.Text = "* Excluded from federal taxable wages"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(512, 390)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Payroll Calculations"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(56, 360)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(136, 105)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 139
        Me.PictureBox1.TabStop = False
        '
        'btnPrevious
        '
        Me.btnPrevious.BackColor = System.Drawing.SystemColors.Control
        Me.btnPrevious.Location = New System.Drawing.Point(288, 488)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(80, 24)
        Me.btnPrevious.TabIndex = 148
        Me.btnPrevious.Text = "<- Previous"
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.SystemColors.Control
        Me.btnNext.Location = New System.Drawing.Point(448, 488)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(80, 24)
        Me.btnNext.TabIndex = 147
        Me.btnNext.Text = "Next ->"
        '
        'lblPage
        '
        Me.lblPage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPage.Location = New System.Drawing.Point(376, 488)
        Me.lblPage.Name = "lblPage"
        Me.lblPage.Size = New System.Drawing.Size(64, 24)
        Me.lblPage.TabIndex = 149
        Me.lblPage.Text = "1 of 1"
        Me.lblPage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmPayroll
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(785, 523)
        Me.Controls.Add(Me.lblPage)
        Me.Controls.Add(Me.btnPrevious)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.grpControls)
        Me.Controls.Add(Me.btnHome)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPayroll"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Payroll Input Data"
        Me.grpWages.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.grpUDInputs.ResumeLayout(False)
        Me.grpControls.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
