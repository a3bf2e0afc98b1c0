Partial Public Class frmEmployee
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmEmployee))
        Me.btnHome = New System.Windows.Forms.Button
        Me.lblTitle = New System.Windows.Forms.Label
        Me.grpEmployee = New System.Windows.Forms.GroupBox
        Me.lblDOB = New System.Windows.Forms.Label
        Me.txtDOB = New System.Windows.Forms.TextBox
        Me.lblPhone = New System.Windows.Forms.Label
        Me.txtPhone = New System.Windows.Forms.TextBox
        Me.lblZip = New System.Windows.Forms.Label
        Me.txtZipCode = New System.Windows.Forms.TextBox
        Me.lblState = New System.Windows.Forms.Label
        Me.txtState = New System.Windows.Forms.TextBox
        Me.lblCity = New System.Windows.Forms.Label
        Me.txtCity = New System.Windows.Forms.TextBox
        Me.lblAddress = New System.Windows.Forms.Label
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.lblSSN = New System.Windows.Forms.Label
        Me.txtSSN = New System.Windows.Forms.TextBox
        Me.lblMInit = New System.Windows.Forms.Label
        Me.txtMInit = New System.Windows.Forms.TextBox
        Me.lblFname = New System.Windows.Forms.Label
        Me.txtFName = New System.Windows.Forms.TextBox
        Me.lblLname = New System.Windows.Forms.Label
        Me.txtLname = New System.Windows.Forms.TextBox
        Me.grpUDInputs = New System.Windows.Forms.GroupBox
        Me.lblUD5Symbol = New System.Windows.Forms.Label
        Me.lblUD4Symbol = New System.Windows.Forms.Label
        Me.lblUD3Symbol = New System.Windows.Forms.Label
        Me.lblUD2Symbol = New System.Windows.Forms.Label
        Me.lblUD1Symbol = New System.Windows.Forms.Label
        Me.lblUD5 = New System.Windows.Forms.Label
        Me.txtUD5Input = New System.Windows.Forms.TextBox
        Me.lblUD4 = New System.Windows.Forms.Label
        Me.txtUD4Input = New System.Windows.Forms.TextBox
        Me.lblUD3 = New System.Windows.Forms.Label
        Me.txtUD3Input = New System.Windows.Forms.TextBox
        Me.lblUD2 = New System.Windows.Forms.Label
        Me.txtUD2Input = New System.Windows.Forms.TextBox
        Me.lblUD1 = New System.Windows.Forms.Label
        Me.txtUD1Input = New System.Windows.Forms.TextBox
        Me.grpEmployeeStatus = New System.Windows.Forms.GroupBox
        Me.chkEmpTerminated = New System.Windows.Forms.CheckBox
        Me.lblTermination = New System.Windows.Forms.Label
        Me.txtTermination = New System.Windows.Forms.TextBox
        Me.lblHire = New System.Windows.Forms.Label
        Me.txtHire = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.cboMaritalStatus = New System.Windows.Forms.ComboBox
        Me.lblAdditionaltax = New System.Windows.Forms.Label
        Me.txtFedIncomeTaxAdditional = New System.Windows.Forms.TextBox
        Me.lblFedAllowances = New System.Windows.Forms.Label
        Me.txtNumOfAllowances = New System.Windows.Forms.TextBox
        Me.lblMaritalStatus = New System.Windows.Forms.Label
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.cboEmploymentCounty = New System.Windows.Forms.ComboBox
        Me.lblEmpCounty = New System.Windows.Forms.Label
        Me.lblStateTaxPctFedTax = New System.Windows.Forms.Label
        Me.txtStateTaxPctFedTax = New System.Windows.Forms.TextBox
        Me.lblNumofAllowancesState = New System.Windows.Forms.Label
        Me.txtNumofAllowancesState = New System.Windows.Forms.TextBox
        Me.cboResidentStatusState = New System.Windows.Forms.ComboBox
        Me.lblResidentStatusState = New System.Windows.Forms.Label
        Me.cboEmploymentState = New System.Windows.Forms.ComboBox
        Me.lblEmpState = New System.Windows.Forms.Label
        Me.cboMaritalStatusState = New System.Windows.Forms.ComboBox
        Me.lblStateIncomeTaxAdditional = New System.Windows.Forms.Label
        Me.txtStateIncomeTaxAdditional = New System.Windows.Forms.TextBox
        Me.lblNumofAllowancesState1 = New System.Windows.Forms.Label
        Me.txtNumofAllowancesState1 = New System.Windows.Forms.TextBox
        Me.lblMaritalStatusState = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.chkLocalIncomeTax2 = New System.Windows.Forms.CheckBox
        Me.chkLocalIncomeTax = New System.Windows.Forms.CheckBox
        Me.chkMedicareTax = New System.Windows.Forms.CheckBox
        Me.chkSocialSecurityTax = New System.Windows.Forms.CheckBox
        Me.chkStateUnempTax = New System.Windows.Forms.CheckBox
        Me.chkStateIncomeTax = New System.Windows.Forms.CheckBox
        Me.chkFedUnempTax = New System.Windows.Forms.CheckBox
        Me.chkFedIncomeTax = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtOTMultiplier = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPayHourly = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtSalaryAnnual = New System.Windows.Forms.TextBox
        Me.grpRates = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.chkSalary = New System.Windows.Forms.CheckBox
        Me.grpControls = New System.Windows.Forms.GroupBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.mnuMain = New System.Windows.Forms.MenuItem
        Me.mnuBacktoMain = New System.Windows.Forms.MenuItem
        Me.mnuSetup = New System.Windows.Forms.MenuItem
        Me.mnuAddManualdata = New System.Windows.Forms.MenuItem
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.btnCancelNew = New System.Windows.Forms.Button
        Me.lblDescription = New System.Windows.Forms.Label
        Me.grpEmployee.SuspendLayout()
        Me.grpUDInputs.SuspendLayout()
        Me.grpEmployeeStatus.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.grpRates.SuspendLayout()
        Me.grpControls.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnHome
        '
        Me.btnHome.Location = New System.Drawing.Point(416, 488)
        Me.btnHome.Name = "btnHome"
        Me.btnHome.Size = New System.Drawing.Size(144, 24)
        Me.btnHome.TabIndex = 14
        Me.btnHome.Text = "Close"
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(24, 8)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(248, 24)
        Me.lblTitle.TabIndex = 14
        Me.lblTitle.Text = "Employee"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpEmployee
        '
        Me.grpEmployee.Controls.Add(Me.lblDOB)
        Me.grpEmployee.Controls.Add(Me.txtDOB)
        Me.grpEmployee.Controls.Add(Me.lblPhone)
        Me.grpEmployee.Controls.Add(Me.txtPhone)
        Me.grpEmployee.Controls.Add(Me.lblZip)
        Me.grpEmployee.Controls.Add(Me.txtZipCode)
        Me.grpEmployee.Controls.Add(Me.lblState)
        Me.grpEmployee.Controls.Add(Me.txtState)
        Me.grpEmployee.Controls.Add(Me.lblCity)
        Me.grpEmployee.Controls.Add(Me.txtCity)
        Me.grpEmployee.Controls.Add(Me.lblAddress)
        Me.grpEmployee.Controls.Add(Me.txtAddress)
        Me.grpEmployee.Controls.Add(Me.lblSSN)
        Me.grpEmployee.Controls.Add(Me.txtSSN)
        Me.grpEmployee.Controls.Add(Me.lblMInit)
        Me.grpEmployee.Controls.Add(Me.txtMInit)
        Me.grpEmployee.Controls.Add(Me.lblFname)
        Me.grpEmployee.Controls.Add(Me.txtFName)
        Me.grpEmployee.Controls.Add(Me.lblLname)
        Me.grpEmployee.Controls.Add(Me.txtLname)
        Me.grpEmployee.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpEmployee.Location = New System.Drawing.Point(8, 48)
        Me.grpEmployee.Name = "grpEmployee"
        Me.grpEmployee.Size = New System.Drawing.Size(256, 272)
        Me.grpEmployee.TabIndex = 0
        Me.grpEmployee.TabStop = False
        Me.grpEmployee.Text = "Employee Information"
        '
        'lblDOB
        '
        Me.lblDOB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDOB.Location = New System.Drawing.Point(16, 240)
        Me.lblDOB.Name = "lblDOB"
        Me.lblDOB.Size = New System.Drawing.Size(72, 24)
        Me.lblDOB.TabIndex = 79
        Me.lblDOB.Text = "Date of Birth"
        Me.lblDOB.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDOB
        '
        Me.txtDOB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDOB.Location = New System.Drawing.Point(120, 240)
        Me.txtDOB.Name = "txtDOB"
        Me.txtDOB.TabIndex = 9
        Me.txtDOB.Text = ""
        '
        'lblPhone
        '
        Me.lblPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhone.Location = New System.Drawing.Point(16, 216)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Size = New System.Drawing.Size(72, 24)
        Me.lblPhone.TabIndex = 77
        Me.lblPhone.Text = "Phone"
        Me.lblPhone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPhone
        '
        Me.txtPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone.Location = New System.Drawing.Point(120, 216)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.TabIndex = 8
        Me.txtPhone.Text = ""
        '
        'lblZip
        '
        Me.lblZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZip.Location = New System.Drawing.Point(16, 192)
        Me.lblZip.Name = "lblZip"
        Me.lblZip.Size = New System.Drawing.Size(72, 24)
        Me.lblZip.TabIndex = 75
        Me.lblZip.Text = "Zip Code"
        Me.lblZip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtZipCode
        '
        Me.txtZipCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZipCode.Location = New System.Drawing.Point(120, 192)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.TabIndex = 7
        Me.txtZipCode.Text = ""
        '
        'lblState
        '
        Me.lblState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblState.Location = New System.Drawing.Point(16, 168)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(72, 24)
        Me.lblState.TabIndex = 73
        Me.lblState.Text = "State"
        Me.lblState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtState
        '
        Me.txtState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtState.Location = New System.Drawing.Point(120, 168)
        Me.txtState.Name = "txtState"
        Me.txtState.TabIndex = 6
        Me.txtState.Text = ""
        '
        'lblCity
        '
        Me.lblCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCity.Location = New System.Drawing.Point(16, 144)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(72, 24)
        Me.lblCity.TabIndex = 71
        Me.lblCity.Text = "City"
        Me.lblCity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCity
        '
        Me.txtCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.Location = New System.Drawing.Point(120, 144)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.TabIndex = 5
        Me.txtCity.Text = ""
        '
        'lblAddress
        '
        Me.lblAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress.Location = New System.Drawing.Point(16, 120)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(72, 24)
        Me.lblAddress.TabIndex = 69
        Me.lblAddress.Text = "Address"
        Me.lblAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAddress
        '
        Me.txtAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.Location = New System.Drawing.Point(120, 120)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.TabIndex = 4
        Me.txtAddress.Text = ""
        '
        'lblSSN
        '
        Me.lblSSN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSSN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSSN.Location = New System.Drawing.Point(16, 96)
        Me.lblSSN.Name = "lblSSN"
        Me.lblSSN.Size = New System.Drawing.Size(96, 24)
        Me.lblSSN.TabIndex = 67
        Me.lblSSN.Text = "SSN"
        Me.lblSSN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSSN
        '
        Me.txtSSN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSSN.Location = New System.Drawing.Point(120, 96)
        Me.txtSSN.Name = "txtSSN"
        Me.txtSSN.TabIndex = 3
        Me.txtSSN.Text = ""
        '
        'lblMInit
        '
        Me.lblMInit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMInit.Location = New System.Drawing.Point(16, 72)
        Me.lblMInit.Name = "lblMInit"
        Me.lblMInit.Size = New System.Drawing.Size(72, 24)
        Me.lblMInit.TabIndex = 65
        Me.lblMInit.Text = "Middle Init"
        Me.lblMInit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMInit
        '
        Me.txtMInit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMInit.Location = New System.Drawing.Point(120, 72)
        Me.txtMInit.Name = "txtMInit"
        Me.txtMInit.TabIndex = 2
        Me.txtMInit.Text = ""
        '
        'lblFname
        '
        Me.lblFname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFname.Location = New System.Drawing.Point(16, 48)
        Me.lblFname.Name = "lblFname"
        Me.lblFname.Size = New System.Drawing.Size(72, 24)
        Me.lblFname.TabIndex = 63
        Me.lblFname.Text = "First Name"
        Me.lblFname.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFName
        '
        Me.txtFName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFName.Location = New System.Drawing.Point(120, 48)
        Me.txtFName.Name = "txtFName"
        Me.txtFName.TabIndex = 1
        Me.txtFName.Text = ""
        '
        'lblLname
        '
        Me.lblLname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLname.Location = New System.Drawing.Point(16, 24)
        Me.lblLname.Name = "lblLname"
        Me.lblLname.Size = New System.Drawing.Size(72, 24)
        Me.lblLname.TabIndex = 61
        Me.lblLname.Text = "Last Name"
        Me.lblLname.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLname
        '
        Me.txtLname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLname.Location = New System.Drawing.Point(120, 24)
        Me.txtLname.Name = "txtLname"
        Me.txtLname.TabIndex = 0
        Me.txtLname.Text = ""
        '
        'grpUDInputs
        '
        Me.grpUDInputs.Controls.Add(Me.lblUD5Symbol)
        Me.grpUDInputs.Controls.Add(Me.lblUD4Symbol)
        Me.grpUDInputs.Controls.Add(Me.lblUD3Symbol)
        Me.grpUDInputs.Controls.Add(Me.lblUD2Symbol)
        Me.grpUDInputs.Controls.Add(Me.lblUD1Symbol)
        Me.grpUDInputs.Controls.Add(Me.lblUD5)
        Me.grpUDInputs.Controls.Add(Me.txtUD5Input)
        Me.grpUDInputs.Controls.Add(Me.lblUD4)
        Me.grpUDInputs.Controls.Add(Me.txtUD4Input)
        Me.grpUDInputs.Controls.Add(Me.lblUD3)
        Me.grpUDInputs.Controls.Add(Me.txtUD3Input)
        Me.grpUDInputs.Controls.Add(Me.lblUD2)
        Me.grpUDInputs.Controls.Add(Me.txtUD2Input)
        Me.grpUDInputs.Controls.Add(Me.lblUD1)
        Me.grpUDInputs.Controls.Add(Me.txtUD1Input)
        Me.grpUDInputs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUDInputs.Location = New System.Drawing.Point(16, 176)
        Me.grpUDInputs.Name = "grpUDInputs"
        Me.grpUDInputs.Size = New System.Drawing.Size(248, 152)
        Me.grpUDInputs.TabIndex = 6
        Me.grpUDInputs.TabStop = False
        Me.grpUDInputs.Text = "Deductions"
        '
        'lblUD5Symbol
        '
        Me.lblUD5Symbol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUD5Symbol.Location = New System.Drawing.Point(144, 112)
        Me.lblUD5Symbol.Name = "lblUD5Symbol"
        Me.lblUD5Symbol.Size = New System.Drawing.Size(8, 16)
        Me.lblUD5Symbol.TabIndex = 70
        Me.lblUD5Symbol.Text = "$"
        Me.lblUD5Symbol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUD4Symbol
        '
        Me.lblUD4Symbol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUD4Symbol.Location = New System.Drawing.Point(144, 88)
        Me.lblUD4Symbol.Name = "lblUD4Symbol"
        Me.lblUD4Symbol.Size = New System.Drawing.Size(8, 16)
        Me.lblUD4Symbol.TabIndex = 69
        Me.lblUD4Symbol.Text = "$"
        Me.lblUD4Symbol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUD3Symbol
        '
        Me.lblUD3Symbol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUD3Symbol.Location = New System.Drawing.Point(144, 64)
        Me.lblUD3Symbol.Name = "lblUD3Symbol"
        Me.lblUD3Symbol.Size = New System.Drawing.Size(8, 16)
        Me.lblUD3Symbol.TabIndex = 68
        Me.lblUD3Symbol.Text = "$"
        Me.lblUD3Symbol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUD2Symbol
        '
        Me.lblUD2Symbol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUD2Symbol.Location = New System.Drawing.Point(144, 40)
        Me.lblUD2Symbol.Name = "lblUD2Symbol"
        Me.lblUD2Symbol.Size = New System.Drawing.Size(8, 16)
        Me.lblUD2Symbol.TabIndex = 67
        Me.lblUD2Symbol.Text = "$"
        Me.lblUD2Symbol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUD1Symbol
        '
        Me.lblUD1Symbol.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUD1Symbol.Location = New System.Drawing.Point(144, 16)
        Me.lblUD1Symbol.Name = "lblUD1Symbol"
        Me.lblUD1Symbol.Size = New System.Drawing.Size(8, 16)
        Me.lblUD1Symbol.TabIndex = 66
        Me.lblUD1Symbol.Text = "$"
        Me.lblUD1Symbol.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUD5
        '
        Me.lblUD5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUD5.Location = New System.Drawing.Point(8, 112)
        Me.lblUD5.Name = "lblUD5"
        Me.lblUD5.Size = New System.Drawing.Size(128, 24)
        Me.lblUD5.TabIndex = 65
        Me.lblUD5.Text = "Desc 5"
        Me.lblUD5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUD5Input
        '
        Me.txtUD5Input.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUD5Input.Location = New System.Drawing.Point(160, 112)
        Me.txtUD5Input.Name = "txtUD5Input"
        Me.txtUD5Input.Size = New System.Drawing.Size(72, 20)
        Me.txtUD5Input.TabIndex = 11
        Me.txtUD5Input.Text = ""
        '
        'lblUD4
        '
        Me.lblUD4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUD4.Location = New System.Drawing.Point(8, 88)
        Me.lblUD4.Name = "lblUD4"
        Me.lblUD4.Size = New System.Drawing.Size(128, 24)
        Me.lblUD4.TabIndex = 63
        Me.lblUD4.Text = "Desc 4"
        Me.lblUD4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUD4Input
        '
        Me.txtUD4Input.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUD4Input.Location = New System.Drawing.Point(160, 88)
        Me.txtUD4Input.Name = "txtUD4Input"
        Me.txtUD4Input.Size = New System.Drawing.Size(72, 20)
        Me.txtUD4Input.TabIndex = 10
        Me.txtUD4Input.Text = ""
        '
        'lblUD3
        '
        Me.lblUD3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUD3.Location = New System.Drawing.Point(8, 64)
        Me.lblUD3.Name = "lblUD3"
        Me.lblUD3.Size = New System.Drawing.Size(128, 24)
        Me.lblUD3.TabIndex = 61
        Me.lblUD3.Text = "Desc 3"
        Me.lblUD3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUD3Input
        '
        Me.txtUD3Input.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUD3Input.Location = New System.Drawing.Point(160, 64)
        Me.txtUD3Input.Name = "txtUD3Input"
        Me.txtUD3Input.Size = New System.Drawing.Size(72, 20)
        Me.txtUD3Input.TabIndex = 9
        Me.txtUD3Input.Text = ""
        '
        'lblUD2
        '
        Me.lblUD2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUD2.Location = New System.Drawing.Point(8, 40)
        Me.lblUD2.Name = "lblUD2"
        Me.lblUD2.Size = New System.Drawing.Size(128, 24)
        Me.lblUD2.TabIndex = 59
        Me.lblUD2.Text = "Desc 2"
        Me.lblUD2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUD2Input
        '
        Me.txtUD2Input.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUD2Input.Location = New System.Drawing.Point(160, 40)
        Me.txtUD2Input.Name = "txtUD2Input"
        Me.txtUD2Input.Size = New System.Drawing.Size(72, 20)
        Me.txtUD2Input.TabIndex = 8
        Me.txtUD2Input.Text = ""
        '
        'lblUD1
        '
        Me.lblUD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUD1.Location = New System.Drawing.Point(8, 16)
        Me.lblUD1.Name = "lblUD1"
        Me.lblUD1.Size = New System.Drawing.Size(128, 24)
        Me.lblUD1.TabIndex = 57
        Me.lblUD1.Text = "Desc 1"
        Me.lblUD1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUD1Input
        '
        Me.txtUD1Input.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUD1Input.Location = New System.Drawing.Point(160, 16)
        Me.txtUD1Input.Name = "txtUD1Input"
        Me.txtUD1Input.Size = New System.Drawing.Size(72, 20)
        Me.txtUD1Input.TabIndex = 7
        Me.txtUD1Input.Text = ""
        '
        'grpEmployeeStatus
        '
        Me.grpEmployeeStatus.Controls.Add(Me.chkEmpTerminated)
        Me.grpEmployeeStatus.Controls.Add(Me.lblTermination)
        Me.grpEmployeeStatus.Controls.Add(Me.txtTermination)
        Me.grpEmployeeStatus.Controls.Add(Me.lblHire)
        Me.grpEmployeeStatus.Controls.Add(Me.txtHire)
        Me.grpEmployeeStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpEmployeeStatus.Location = New System.Drawing.Point(8, 352)
        Me.grpEmployeeStatus.Name = "grpEmployeeStatus"
        Me.grpEmployeeStatus.Size = New System.Drawing.Size(256, 88)
        Me.grpEmployeeStatus.TabIndex = 2
        Me.grpEmployeeStatus.TabStop = False
        Me.grpEmployeeStatus.Text = "Employee Status"
        '
        'chkEmpTerminated
        '
        Me.chkEmpTerminated.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEmpTerminated.Location = New System.Drawing.Point(16, 40)
        Me.chkEmpTerminated.Name = "chkEmpTerminated"
        Me.chkEmpTerminated.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkEmpTerminated.Size = New System.Drawing.Size(216, 24)
        Me.chkEmpTerminated.TabIndex = 1
        Me.chkEmpTerminated.Text = "Check if employment was terminated"
        Me.chkEmpTerminated.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTermination
        '
        Me.lblTermination.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTermination.Location = New System.Drawing.Point(16, 64)
        Me.lblTermination.Name = "lblTermination"
        Me.lblTermination.Size = New System.Drawing.Size(96, 18)
        Me.lblTermination.TabIndex = 83
        Me.lblTermination.Text = "Termination Date"
        Me.lblTermination.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTermination
        '
        Me.txtTermination.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTermination.Location = New System.Drawing.Point(144, 64)
        Me.txtTermination.Name = "txtTermination"
        Me.txtTermination.Size = New System.Drawing.Size(88, 20)
        Me.txtTermination.TabIndex = 2
        Me.txtTermination.Text = ""
        '
        'lblHire
        '
        Me.lblHire.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHire.Location = New System.Drawing.Point(16, 16)
        Me.lblHire.Name = "lblHire"
        Me.lblHire.Size = New System.Drawing.Size(112, 21)
        Me.lblHire.TabIndex = 81
        Me.lblHire.Text = "Hire Date"
        Me.lblHire.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHire
        '
        Me.txtHire.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHire.Location = New System.Drawing.Point(144, 16)
        Me.txtHire.Name = "txtHire"
        Me.txtHire.Size = New System.Drawing.Size(88, 20)
        Me.txtHire.TabIndex = 0
        Me.txtHire.Text = ""
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cboMaritalStatus)
        Me.GroupBox4.Controls.Add(Me.lblAdditionaltax)
        Me.GroupBox4.Controls.Add(Me.txtFedIncomeTaxAdditional)
        Me.GroupBox4.Controls.Add(Me.lblFedAllowances)
        Me.GroupBox4.Controls.Add(Me.txtNumOfAllowances)
        Me.GroupBox4.Controls.Add(Me.lblMaritalStatus)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(272, 144)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Federal Taxes"
        '
        'cboMaritalStatus
        '
        Me.cboMaritalStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMaritalStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMaritalStatus.Location = New System.Drawing.Point(176, 16)
        Me.cboMaritalStatus.Name = "cboMaritalStatus"
        Me.cboMaritalStatus.Size = New System.Drawing.Size(80, 21)
        Me.cboMaritalStatus.TabIndex = 0
        '
        'lblAdditionaltax
        '
        Me.lblAdditionaltax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdditionaltax.Location = New System.Drawing.Point(8, 64)
        Me.lblAdditionaltax.Name = "lblAdditionaltax"
        Me.lblAdditionaltax.Size = New System.Drawing.Size(168, 24)
        Me.lblAdditionaltax.TabIndex = 61
        Me.lblAdditionaltax.Text = "Additional Tax to be Withheld $"
        Me.lblAdditionaltax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFedIncomeTaxAdditional
        '
        Me.txtFedIncomeTaxAdditional.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFedIncomeTaxAdditional.Location = New System.Drawing.Point(176, 64)
        Me.txtFedIncomeTaxAdditional.Name = "txtFedIncomeTaxAdditional"
        Me.txtFedIncomeTaxAdditional.Size = New System.Drawing.Size(72, 20)
        Me.txtFedIncomeTaxAdditional.TabIndex = 2
        Me.txtFedIncomeTaxAdditional.Text = ""
        '
        'lblFedAllowances
        '
        Me.lblFedAllowances.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFedAllowances.Location = New System.Drawing.Point(8, 40)
        Me.lblFedAllowances.Name = "lblFedAllowances"
        Me.lblFedAllowances.Size = New System.Drawing.Size(120, 24)
        Me.lblFedAllowances.TabIndex = 59
        Me.lblFedAllowances.Text = "Number of Allowances"
        Me.lblFedAllowances.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumOfAllowances
        '
        Me.txtNumOfAllowances.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumOfAllowances.Location = New System.Drawing.Point(176, 40)
        Me.txtNumOfAllowances.Name = "txtNumOfAllowances"
        Me.txtNumOfAllowances.Size = New System.Drawing.Size(72, 20)
        Me.txtNumOfAllowances.TabIndex = 1
        Me.txtNumOfAllowances.Text = ""
        '
        'lblMaritalStatus
        '
        Me.lblMaritalStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaritalStatus.Location = New System.Drawing.Point(8, 16)
        Me.lblMaritalStatus.Name = "lblMaritalStatus"
        Me.lblMaritalStatus.Size = New System.Drawing.Size(120, 24)
        Me.lblMaritalStatus.TabIndex = 57
        Me.lblMaritalStatus.Text = "Marital Status"
        Me.lblMaritalStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.cboEmploymentCounty)
        Me.GroupBox5.Controls.Add(Me.lblEmpCounty)
        Me.GroupBox5.Controls.Add(Me.lblStateTaxPctFedTax)
        Me.GroupBox5.Controls.Add(Me.txtStateTaxPctFedTax)
        Me.GroupBox5.Controls.Add(Me.lblNumofAllowancesState)
        Me.GroupBox5.Controls.Add(Me.txtNumofAllowancesState)
        Me.GroupBox5.Controls.Add(Me.cboResidentStatusState)
        Me.GroupBox5.Controls.Add(Me.lblResidentStatusState)
        Me.GroupBox5.Controls.Add(Me.cboEmploymentState)
        Me.GroupBox5.Controls.Add(Me.lblEmpState)
        Me.GroupBox5.Controls.Add(Me.cboMaritalStatusState)
        Me.GroupBox5.Controls.Add(Me.lblStateIncomeTaxAdditional)
        Me.GroupBox5.Controls.Add(Me.txtStateIncomeTaxAdditional)
        Me.GroupBox5.Controls.Add(Me.lblNumofAllowancesState1)
        Me.GroupBox5.Controls.Add(Me.txtNumofAllowancesState1)
        Me.GroupBox5.Controls.Add(Me.lblMaritalStatusState)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(8, 160)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(472, 208)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "StateTaxes"
        '
        'cboEmploymentCounty
        '
        Me.cboEmploymentCounty.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEmploymentCounty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmploymentCounty.Location = New System.Drawing.Point(288, 40)
        Me.cboEmploymentCounty.Name = "cboEmploymentCounty"
        Me.cboEmploymentCounty.Size = New System.Drawing.Size(152, 21)
        Me.cboEmploymentCounty.TabIndex = 1
        '
        'lblEmpCounty
        '
        Me.lblEmpCounty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpCounty.Location = New System.Drawing.Point(9, 40)
        Me.lblEmpCounty.Name = "lblEmpCounty"
        Me.lblEmpCounty.Size = New System.Drawing.Size(95, 23)
        Me.lblEmpCounty.TabIndex = 71
        Me.lblEmpCounty.Text = "County / City"
        Me.lblEmpCounty.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStateTaxPctFedTax
        '
        Me.lblStateTaxPctFedTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStateTaxPctFedTax.Location = New System.Drawing.Point(8, 160)
        Me.lblStateTaxPctFedTax.Name = "lblStateTaxPctFedTax"
        Me.lblStateTaxPctFedTax.Size = New System.Drawing.Size(272, 24)
        Me.lblStateTaxPctFedTax.TabIndex = 70
        Me.lblStateTaxPctFedTax.Text = "State Income Tax as a % of Federal Income Tax"
        Me.lblStateTaxPctFedTax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtStateTaxPctFedTax
        '
        Me.txtStateTaxPctFedTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStateTaxPctFedTax.Location = New System.Drawing.Point(288, 160)
        Me.txtStateTaxPctFedTax.Name = "txtStateTaxPctFedTax"
        Me.txtStateTaxPctFedTax.Size = New System.Drawing.Size(72, 20)
        Me.txtStateTaxPctFedTax.TabIndex = 6
        Me.txtStateTaxPctFedTax.Text = ""
        '
        'lblNumofAllowancesState
        '
        Me.lblNumofAllowancesState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumofAllowancesState.Location = New System.Drawing.Point(8, 112)
        Me.lblNumofAllowancesState.Name = "lblNumofAllowancesState"
        Me.lblNumofAllowancesState.Size = New System.Drawing.Size(272, 24)
        Me.lblNumofAllowancesState.TabIndex = 68
        Me.lblNumofAllowancesState.Text = "Personal Exemptions"
        Me.lblNumofAllowancesState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumofAllowancesState
        '
        Me.txtNumofAllowancesState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumofAllowancesState.Location = New System.Drawing.Point(288, 112)
        Me.txtNumofAllowancesState.Name = "txtNumofAllowancesState"
        Me.txtNumofAllowancesState.Size = New System.Drawing.Size(72, 20)
        Me.txtNumofAllowancesState.TabIndex = 4
        Me.txtNumofAllowancesState.Text = ""
        '
        'cboResidentStatusState
        '
        Me.cboResidentStatusState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboResidentStatusState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboResidentStatusState.Location = New System.Drawing.Point(288, 88)
        Me.cboResidentStatusState.Name = "cboResidentStatusState"
        Me.cboResidentStatusState.Size = New System.Drawing.Size(152, 21)
        Me.cboResidentStatusState.TabIndex = 3
        '
        'lblResidentStatusState
        '
        Me.lblResidentStatusState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResidentStatusState.Location = New System.Drawing.Point(8, 88)
        Me.lblResidentStatusState.Name = "lblResidentStatusState"
        Me.lblResidentStatusState.Size = New System.Drawing.Size(88, 27)
        Me.lblResidentStatusState.TabIndex = 65
        Me.lblResidentStatusState.Text = "Resident  Status"
        Me.lblResidentStatusState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboEmploymentState
        '
        Me.cboEmploymentState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEmploymentState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmploymentState.Location = New System.Drawing.Point(288, 16)
        Me.cboEmploymentState.Name = "cboEmploymentState"
        Me.cboEmploymentState.Size = New System.Drawing.Size(152, 21)
        Me.cboEmploymentState.TabIndex = 0
        '
        'lblEmpState
        '
        Me.lblEmpState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpState.Location = New System.Drawing.Point(9, 16)
        Me.lblEmpState.Name = "lblEmpState"
        Me.lblEmpState.Size = New System.Drawing.Size(95, 24)
        Me.lblEmpState.TabIndex = 63
        Me.lblEmpState.Text = "State"
        Me.lblEmpState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMaritalStatusState
        '
        Me.cboMaritalStatusState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMaritalStatusState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMaritalStatusState.Location = New System.Drawing.Point(288, 64)
        Me.cboMaritalStatusState.Name = "cboMaritalStatusState"
        Me.cboMaritalStatusState.Size = New System.Drawing.Size(152, 21)
        Me.cboMaritalStatusState.TabIndex = 2
        '
        'lblStateIncomeTaxAdditional
        '
        Me.lblStateIncomeTaxAdditional.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStateIncomeTaxAdditional.Location = New System.Drawing.Point(8, 184)
        Me.lblStateIncomeTaxAdditional.Name = "lblStateIncomeTaxAdditional"
        Me.lblStateIncomeTaxAdditional.Size = New System.Drawing.Size(272, 16)
        Me.lblStateIncomeTaxAdditional.TabIndex = 61
        Me.lblStateIncomeTaxAdditional.Text = "Additional Tax to be Withheld $"
        Me.lblStateIncomeTaxAdditional.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtStateIncomeTaxAdditional
        '
        Me.txtStateIncomeTaxAdditional.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStateIncomeTaxAdditional.Location = New System.Drawing.Point(288, 184)
        Me.txtStateIncomeTaxAdditional.Name = "txtStateIncomeTaxAdditional"
        Me.txtStateIncomeTaxAdditional.Size = New System.Drawing.Size(72, 20)
        Me.txtStateIncomeTaxAdditional.TabIndex = 7
        Me.txtStateIncomeTaxAdditional.Text = ""
        '
        'lblNumofAllowancesState1
        '
        Me.lblNumofAllowancesState1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumofAllowancesState1.Location = New System.Drawing.Point(8, 136)
        Me.lblNumofAllowancesState1.Name = "lblNumofAllowancesState1"
        Me.lblNumofAllowancesState1.Size = New System.Drawing.Size(272, 21)
        Me.lblNumofAllowancesState1.TabIndex = 59
        Me.lblNumofAllowancesState1.Text = "Dependent Exemptions"
        Me.lblNumofAllowancesState1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumofAllowancesState1
        '
        Me.txtNumofAllowancesState1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumofAllowancesState1.Location = New System.Drawing.Point(288, 136)
        Me.txtNumofAllowancesState1.Name = "txtNumofAllowancesState1"
        Me.txtNumofAllowancesState1.Size = New System.Drawing.Size(72, 20)
        Me.txtNumofAllowancesState1.TabIndex = 5
        Me.txtNumofAllowancesState1.Text = ""
        '
        'lblMaritalStatusState
        '
        Me.lblMaritalStatusState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaritalStatusState.Location = New System.Drawing.Point(8, 64)
        Me.lblMaritalStatusState.Name = "lblMaritalStatusState"
        Me.lblMaritalStatusState.Size = New System.Drawing.Size(88, 24)
        Me.lblMaritalStatusState.TabIndex = 57
        Me.lblMaritalStatusState.Text = "Marital Status"
        Me.lblMaritalStatusState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.chkLocalIncomeTax2)
        Me.GroupBox6.Controls.Add(Me.chkLocalIncomeTax)
        Me.GroupBox6.Controls.Add(Me.chkMedicareTax)
        Me.GroupBox6.Controls.Add(Me.chkSocialSecurityTax)
        Me.GroupBox6.Controls.Add(Me.chkStateUnempTax)
        Me.GroupBox6.Controls.Add(Me.chkStateIncomeTax)
        Me.GroupBox6.Controls.Add(Me.chkFedUnempTax)
        Me.GroupBox6.Controls.Add(Me.chkFedIncomeTax)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(288, 8)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(192, 152)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Check  All Applicable Taxes"
        '
        'chkLocalIncomeTax2
        '
        Me.chkLocalIncomeTax2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLocalIncomeTax2.Location = New System.Drawing.Point(16, 128)
        Me.chkLocalIncomeTax2.Name = "chkLocalIncomeTax2"
        Me.chkLocalIncomeTax2.Size = New System.Drawing.Size(160, 16)
        Me.chkLocalIncomeTax2.TabIndex = 74
        Me.chkLocalIncomeTax2.Text = "Local Tax 2"
        Me.chkLocalIncomeTax2.ThreeState = True
        '
        'chkLocalIncomeTax
        '
        Me.chkLocalIncomeTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLocalIncomeTax.Location = New System.Drawing.Point(16, 112)
        Me.chkLocalIncomeTax.Name = "chkLocalIncomeTax"
        Me.chkLocalIncomeTax.Size = New System.Drawing.Size(160, 16)
        Me.chkLocalIncomeTax.TabIndex = 73
        Me.chkLocalIncomeTax.Text = "Local Tax / California SDI"
        Me.chkLocalIncomeTax.ThreeState = True
        '
        'chkMedicareTax
        '
        Me.chkMedicareTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMedicareTax.Location = New System.Drawing.Point(16, 96)
        Me.chkMedicareTax.Name = "chkMedicareTax"
        Me.chkMedicareTax.Size = New System.Drawing.Size(168, 16)
        Me.chkMedicareTax.TabIndex = 5
        Me.chkMedicareTax.Text = "Medicare Tax"
        '
        'chkSocialSecurityTax
        '
        Me.chkSocialSecurityTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSocialSecurityTax.Location = New System.Drawing.Point(16, 80)
        Me.chkSocialSecurityTax.Name = "chkSocialSecurityTax"
        Me.chkSocialSecurityTax.Size = New System.Drawing.Size(168, 16)
        Me.chkSocialSecurityTax.TabIndex = 4
        Me.chkSocialSecurityTax.Text = "Social Security Tax"
        '
        'chkStateUnempTax
        '
        Me.chkStateUnempTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStateUnempTax.Location = New System.Drawing.Point(16, 64)
        Me.chkStateUnempTax.Name = "chkStateUnempTax"
        Me.chkStateUnempTax.Size = New System.Drawing.Size(168, 16)
        Me.chkStateUnempTax.TabIndex = 3
        Me.chkStateUnempTax.Text = "State Unemployment Tax"
        '
        'chkStateIncomeTax
        '
        Me.chkStateIncomeTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStateIncomeTax.Location = New System.Drawing.Point(16, 48)
        Me.chkStateIncomeTax.Name = "chkStateIncomeTax"
        Me.chkStateIncomeTax.Size = New System.Drawing.Size(168, 16)
        Me.chkStateIncomeTax.TabIndex = 2
        Me.chkStateIncomeTax.Text = "State Income Tax"
        '
        'chkFedUnempTax
        '
        Me.chkFedUnempTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFedUnempTax.Location = New System.Drawing.Point(16, 32)
        Me.chkFedUnempTax.Name = "chkFedUnempTax"
        Me.chkFedUnempTax.Size = New System.Drawing.Size(168, 16)
        Me.chkFedUnempTax.TabIndex = 1
        Me.chkFedUnempTax.Text = "Federal Unemployment Tax"
        '
        'chkFedIncomeTax
        '
        Me.chkFedIncomeTax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFedIncomeTax.Location = New System.Drawing.Point(16, 16)
        Me.chkFedIncomeTax.Name = "chkFedIncomeTax"
        Me.chkFedIncomeTax.Size = New System.Drawing.Size(168, 16)
        Me.chkFedIncomeTax.TabIndex = 0
        Me.chkFedIncomeTax.Text = "Federal Income Tax"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 24)
        Me.Label3.TabIndex = 85
        Me.Label3.Text = "Overtime Multiplier"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOTMultiplier
        '
        Me.txtOTMultiplier.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOTMultiplier.Location = New System.Drawing.Point(112, 96)
        Me.txtOTMultiplier.Name = "txtOTMultiplier"
        Me.txtOTMultiplier.TabIndex = 5
        Me.txtOTMultiplier.Text = ""
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 24)
        Me.Label1.TabIndex = 83
        Me.Label1.Text = "Hourly Rate $"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPayHourly
        '
        Me.txtPayHourly.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayHourly.Location = New System.Drawing.Point(112, 72)
        Me.txtPayHourly.Name = "txtPayHourly"
        Me.txtPayHourly.TabIndex = 4
        Me.txtPayHourly.Text = ""
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 24)
        Me.Label2.TabIndex = 81
        Me.Label2.Text = "Annual Salary $"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSalaryAnnual
        '
        Me.txtSalaryAnnual.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalaryAnnual.Location = New System.Drawing.Point(112, 48)
        Me.txtSalaryAnnual.Name = "txtSalaryAnnual"
        Me.txtSalaryAnnual.TabIndex = 3
        Me.txtSalaryAnnual.Text = ""
        '
        'grpRates
        '
        Me.grpRates.Controls.Add(Me.Label5)
        Me.grpRates.Controls.Add(Me.chkSalary)
        Me.grpRates.Controls.Add(Me.Label3)
        Me.grpRates.Controls.Add(Me.txtOTMultiplier)
        Me.grpRates.Controls.Add(Me.Label1)
        Me.grpRates.Controls.Add(Me.txtPayHourly)
        Me.grpRates.Controls.Add(Me.Label2)
        Me.grpRates.Controls.Add(Me.txtSalaryAnnual)
        Me.grpRates.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpRates.Location = New System.Drawing.Point(16, 24)
        Me.grpRates.Name = "grpRates"
        Me.grpRates.Size = New System.Drawing.Size(248, 144)
        Me.grpRates.TabIndex = 1
        Me.grpRates.TabStop = False
        Me.grpRates.Text = "Pay Rate"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(112, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(112, 16)
        Me.Label5.TabIndex = 86
        Me.Label5.Text = "Standard value = 1.5"
        '
        'chkSalary
        '
        Me.chkSalary.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSalary.Location = New System.Drawing.Point(8, 24)
        Me.chkSalary.Name = "chkSalary"
        Me.chkSalary.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkSalary.Size = New System.Drawing.Size(200, 16)
        Me.chkSalary.TabIndex = 2
        Me.chkSalary.Text = "Check if employee is paid a salary"
        Me.chkSalary.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'grpControls
        '
        Me.grpControls.Controls.Add(Me.btnCancel)
        Me.grpControls.Location = New System.Drawing.Point(8, 440)
        Me.grpControls.Name = "grpControls"
        Me.grpControls.Size = New System.Drawing.Size(256, 56)
        Me.grpControls.TabIndex = 4
        Me.grpControls.TabStop = False
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(16, 16)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(216, 24)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "Cancel Edit"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        Me.ErrorProvider1.DataMember = ""
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuMain, Me.mnuSetup})
        '
        'mnuMain
        '
        Me.mnuMain.Index = 0
        Me.mnuMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuBacktoMain})
        Me.mnuMain.Text = "File"
        '
        'mnuBacktoMain
        '
        Me.mnuBacktoMain.Index = 0
        Me.mnuBacktoMain.Text = "Close Form"
        '
        'mnuSetup
        '
        Me.mnuSetup.Index = 1
        Me.mnuSetup.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAddManualdata})
        Me.mnuSetup.Text = "Setup"
        '
        'mnuAddManualdata
        '
        Me.mnuAddManualdata.Index = 0
        Me.mnuAddManualdata.Text = "Add YTD Payroll Data"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(280, 72)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(488, 400)
        Me.TabControl1.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.grpRates)
        Me.TabPage1.Controls.Add(Me.grpUDInputs)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(480, 374)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Setup Pay"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(304, 32)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(136, 105)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 140
        Me.PictureBox1.TabStop = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(480, 374)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Setup Taxes"
        '
        'btnCancelNew
        '
        Me.btnCancelNew.Location = New System.Drawing.Point(576, 488)
        Me.btnCancelNew.Name = "btnCancelNew"
        Me.btnCancelNew.Size = New System.Drawing.Size(120, 24)
        Me.btnCancelNew.TabIndex = 58
        Me.btnCancelNew.Text = "Cancel"
        '
        'lblDescription
        '
        Me.lblDescription.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblDescription.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescription.Location = New System.Drawing.Point(280, 24)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(488, 40)
        Me.lblDescription.TabIndex = 81
        Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmEmployee
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(785, 523)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.btnCancelNew)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.grpControls)
        Me.Controls.Add(Me.grpEmployeeStatus)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.grpEmployee)
        Me.Controls.Add(Me.btnHome)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "frmEmployee"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Employee Setup"
        Me.grpEmployee.ResumeLayout(False)
        Me.grpUDInputs.ResumeLayout(False)
        Me.grpEmployeeStatus.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.grpRates.ResumeLayout(False)
        Me.grpControls.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
