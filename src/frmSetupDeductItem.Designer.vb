<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetupDeductItem
#Region "Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSetupDeductItem))
        Me.BntCompany = New System.Windows.Forms.Button
        Me.lblTitle = New System.Windows.Forms.Label
        Me.btnEdit5 = New System.Windows.Forms.Button
        Me.btnEdit4 = New System.Windows.Forms.Button
        Me.btnEdit3 = New System.Windows.Forms.Button
        Me.btnEdit2 = New System.Windows.Forms.Button
        Me.btnEdit1 = New System.Windows.Forms.Button
        Me.lblNote = New System.Windows.Forms.Label
        Me.txtDesc5 = New System.Windows.Forms.TextBox
        Me.txtDesc4 = New System.Windows.Forms.TextBox
        Me.txtDesc3 = New System.Windows.Forms.TextBox
        Me.txtDesc2 = New System.Windows.Forms.TextBox
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtDesc1 = New System.Windows.Forms.TextBox
        Me.txtLimit1 = New System.Windows.Forms.TextBox
        Me.txtLimit5 = New System.Windows.Forms.TextBox
        Me.txtLimit4 = New System.Windows.Forms.TextBox
        Me.txtLimit3 = New System.Windows.Forms.TextBox
        Me.txtLimit2 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.chkTaxable1 = New System.Windows.Forms.CheckBox
        Me.chkTaxable2 = New System.Windows.Forms.CheckBox
        Me.chkTaxable4 = New System.Windows.Forms.CheckBox
        Me.chkTaxable3 = New System.Windows.Forms.CheckBox
        Me.chkPctIncome4 = New System.Windows.Forms.CheckBox
        Me.chkPctIncome3 = New System.Windows.Forms.CheckBox
        Me.chkPctIncome2 = New System.Windows.Forms.CheckBox
        Me.chkPctIncome1 = New System.Windows.Forms.CheckBox
        Me.chkTaxable5 = New System.Windows.Forms.CheckBox
        Me.chkPctIncome5 = New System.Windows.Forms.CheckBox
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider
        Me.lblDescriptions = New System.Windows.Forms.Label
        Me.btnDesc5 = New System.Windows.Forms.Button
        Me.btnDesc4 = New System.Windows.Forms.Button
        Me.btnDesc3 = New System.Windows.Forms.Button
        Me.btnDesc2 = New System.Windows.Forms.Button
        Me.btnDesc1 = New System.Windows.Forms.Button
        Me.lstDesc = New System.Windows.Forms.ListBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.chkSSTaxable5 = New System.Windows.Forms.CheckBox
        Me.chkSSTaxable4 = New System.Windows.Forms.CheckBox
        Me.chkSSTaxable3 = New System.Windows.Forms.CheckBox
        Me.chkSSTaxable2 = New System.Windows.Forms.CheckBox
        Me.chkSSTaxable1 = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblGuidance = New System.Windows.Forms.Label
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BntCompany
        '
        Me.BntCompany.BackColor = System.Drawing.SystemColors.Control
        Me.BntCompany.Location = New System.Drawing.Point(224, 424)
        Me.BntCompany.Name = "BntCompany"
        Me.BntCompany.Size = New System.Drawing.Size(152, 24)
        Me.BntCompany.TabIndex = 19
        Me.BntCompany.Text = "Close"
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(56, 8)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(576, 24)
        Me.lblTitle.TabIndex = 18
        Me.lblTitle.Text = "Payroll Deducton Setup"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnEdit5
        '
        Me.btnEdit5.BackColor = System.Drawing.SystemColors.Control
        Me.btnEdit5.Location = New System.Drawing.Point(712, 336)
        Me.btnEdit5.Name = "btnEdit5"
        Me.btnEdit5.Size = New System.Drawing.Size(58, 24)
        Me.btnEdit5.TabIndex = 99
        Me.btnEdit5.Text = "Edit"
        '
        'btnEdit4
        '
        Me.btnEdit4.BackColor = System.Drawing.SystemColors.Control
        Me.btnEdit4.Location = New System.Drawing.Point(712, 312)
        Me.btnEdit4.Name = "btnEdit4"
        Me.btnEdit4.Size = New System.Drawing.Size(58, 24)
        Me.btnEdit4.TabIndex = 98
        Me.btnEdit4.Text = "Edit"
        '
        'btnEdit3
        '
        Me.btnEdit3.BackColor = System.Drawing.SystemColors.Control
        Me.btnEdit3.Location = New System.Drawing.Point(712, 288)
        Me.btnEdit3.Name = "btnEdit3"
        Me.btnEdit3.Size = New System.Drawing.Size(58, 24)
        Me.btnEdit3.TabIndex = 97
        Me.btnEdit3.Text = "Edit"
        '
        'btnEdit2
        '
        Me.btnEdit2.BackColor = System.Drawing.SystemColors.Control
        Me.btnEdit2.Location = New System.Drawing.Point(712, 264)
        Me.btnEdit2.Name = "btnEdit2"
        Me.btnEdit2.Size = New System.Drawing.Size(58, 24)
        Me.btnEdit2.TabIndex = 96
        Me.btnEdit2.Text = "Edit"
        '
        'btnEdit1
        '
        Me.btnEdit1.BackColor = System.Drawing.SystemColors.Control
        Me.btnEdit1.Location = New System.Drawing.Point(712, 240)
        Me.btnEdit1.Name = "btnEdit1"
        Me.btnEdit1.Size = New System.Drawing.Size(58, 24)
        Me.btnEdit1.TabIndex = 95
        Me.btnEdit1.Text = "Edit"
        '
        'lblNote
        '
        Me.lblNote.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNote.Location = New System.Drawing.Point(16, 456)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(752, 64)
        Me.lblNote.TabIndex = 94
        Me.lblNote.Text = "Notes"
        Me.lblNote.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'txtDesc5
        '
        Me.txtDesc5.Location = New System.Drawing.Point(208, 336)
        Me.txtDesc5.MaxLength = 20
        Me.txtDesc5.Name = "txtDesc5"
        Me.txtDesc5.Size = New System.Drawing.Size(168, 20)
        Me.txtDesc5.TabIndex = 91
        Me.txtDesc5.Text = ""
        '
        'txtDesc4
        '
        Me.txtDesc4.Location = New System.Drawing.Point(208, 312)
        Me.txtDesc4.MaxLength = 20
        Me.txtDesc4.Name = "txtDesc4"
        Me.txtDesc4.Size = New System.Drawing.Size(168, 20)
        Me.txtDesc4.TabIndex = 89
        Me.txtDesc4.Text = ""
        '
        'txtDesc3
        '
        Me.txtDesc3.Location = New System.Drawing.Point(208, 288)
        Me.txtDesc3.MaxLength = 20
        Me.txtDesc3.Name = "txtDesc3"
        Me.txtDesc3.Size = New System.Drawing.Size(168, 20)
        Me.txtDesc3.TabIndex = 87
        Me.txtDesc3.Text = ""
        '
        'txtDesc2
        '
        Me.txtDesc2.Location = New System.Drawing.Point(208, 264)
        Me.txtDesc2.MaxLength = 20
        Me.txtDesc2.Name = "txtDesc2"
        Me.txtDesc2.Size = New System.Drawing.Size(168, 20)
        Me.txtDesc2.TabIndex = 85
        Me.txtDesc2.Text = ""
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Location = New System.Drawing.Point(304, 392)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(96, 24)
        Me.btnCancel.TabIndex = 82
        Me.btnCancel.Text = "Cancel"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Location = New System.Drawing.Point(200, 392)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(96, 24)
        Me.btnSave.TabIndex = 81
        Me.btnSave.Text = "Save"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(208, 216)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(128, 16)
        Me.Label8.TabIndex = 80
        Me.Label8.Text = "Add or type description"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(216, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(168, 20)
        Me.Label5.TabIndex = 78
        Me.Label5.Text = "State Tax"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(216, 96)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(168, 20)
        Me.Label6.TabIndex = 77
        Me.Label6.Text = "Medicare"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(216, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(168, 20)
        Me.Label4.TabIndex = 76
        Me.Label4.Text = "Social Security Tax"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(216, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(168, 20)
        Me.Label3.TabIndex = 75
        Me.Label3.Text = "Income Tax"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(160, 160)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(288, 21)
        Me.Label2.TabIndex = 74
        Me.Label2.Text = "Custom Deduction Descriptions"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(168, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(288, 24)
        Me.Label1.TabIndex = 73
        Me.Label1.Text = "Standard Deductions Descriptions"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtDesc1
        '
        Me.txtDesc1.Location = New System.Drawing.Point(208, 240)
        Me.txtDesc1.MaxLength = 20
        Me.txtDesc1.Name = "txtDesc1"
        Me.txtDesc1.Size = New System.Drawing.Size(168, 20)
        Me.txtDesc1.TabIndex = 100
        Me.txtDesc1.Text = ""
        '
        'txtLimit1
        '
        Me.txtLimit1.Location = New System.Drawing.Point(384, 240)
        Me.txtLimit1.Name = "txtLimit1"
        Me.txtLimit1.Size = New System.Drawing.Size(88, 20)
        Me.txtLimit1.TabIndex = 106
        Me.txtLimit1.Text = ""
        '
        'txtLimit5
        '
        Me.txtLimit5.Location = New System.Drawing.Point(384, 336)
        Me.txtLimit5.Name = "txtLimit5"
        Me.txtLimit5.Size = New System.Drawing.Size(88, 20)
        Me.txtLimit5.TabIndex = 105
        Me.txtLimit5.Text = ""
        '
        'txtLimit4
        '
        Me.txtLimit4.Location = New System.Drawing.Point(384, 312)
        Me.txtLimit4.Name = "txtLimit4"
        Me.txtLimit4.Size = New System.Drawing.Size(88, 20)
        Me.txtLimit4.TabIndex = 104
        Me.txtLimit4.Text = ""
        '
        'txtLimit3
        '
        Me.txtLimit3.Location = New System.Drawing.Point(384, 288)
        Me.txtLimit3.Name = "txtLimit3"
        Me.txtLimit3.Size = New System.Drawing.Size(88, 20)
        Me.txtLimit3.TabIndex = 103
        Me.txtLimit3.Text = ""
        '
        'txtLimit2
        '
        Me.txtLimit2.Location = New System.Drawing.Point(384, 264)
        Me.txtLimit2.Name = "txtLimit2"
        Me.txtLimit2.Size = New System.Drawing.Size(88, 20)
        Me.txtLimit2.TabIndex = 102
        Me.txtLimit2.Text = ""
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(384, 216)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 16)
        Me.Label11.TabIndex = 101
        Me.Label11.Text = "Annual Limit $"
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(472, 176)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(72, 56)
        Me.Label12.TabIndex = 107
        Me.Label12.Text = "Check items to be include in income tax wages."
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(640, 176)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(64, 56)
        Me.Label13.TabIndex = 108
        Me.Label13.Text = "Check if deductions are by percent."
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'chkTaxable1
        '
        Me.chkTaxable1.Location = New System.Drawing.Point(504, 240)
        Me.chkTaxable1.Name = "chkTaxable1"
        Me.chkTaxable1.Size = New System.Drawing.Size(24, 16)
        Me.chkTaxable1.TabIndex = 109
        '
        'chkTaxable2
        '
        Me.chkTaxable2.Location = New System.Drawing.Point(504, 264)
        Me.chkTaxable2.Name = "chkTaxable2"
        Me.chkTaxable2.Size = New System.Drawing.Size(24, 16)
        Me.chkTaxable2.TabIndex = 110
        '
        'chkTaxable4
        '
        Me.chkTaxable4.Location = New System.Drawing.Point(504, 312)
        Me.chkTaxable4.Name = "chkTaxable4"
        Me.chkTaxable4.Size = New System.Drawing.Size(24, 16)
        Me.chkTaxable4.TabIndex = 112
        '
        'chkTaxable3
        '
        Me.chkTaxable3.Location = New System.Drawing.Point(504, 288)
        Me.chkTaxable3.Name = "chkTaxable3"
        Me.chkTaxable3.Size = New System.Drawing.Size(24, 16)
        Me.chkTaxable3.TabIndex = 111
        '
        'chkPctIncome4
        '
        Me.chkPctIncome4.Location = New System.Drawing.Point(664, 312)
        Me.chkPctIncome4.Name = "chkPctIncome4"
        Me.chkPctIncome4.Size = New System.Drawing.Size(24, 16)
        Me.chkPctIncome4.TabIndex = 116
        '
        'chkPctIncome3
        '
        Me.chkPctIncome3.Location = New System.Drawing.Point(664, 288)
        Me.chkPctIncome3.Name = "chkPctIncome3"
        Me.chkPctIncome3.Size = New System.Drawing.Size(24, 16)
        Me.chkPctIncome3.TabIndex = 115
        '
        'chkPctIncome2
        '
        Me.chkPctIncome2.Location = New System.Drawing.Point(664, 264)
        Me.chkPctIncome2.Name = "chkPctIncome2"
        Me.chkPctIncome2.Size = New System.Drawing.Size(24, 16)
        Me.chkPctIncome2.TabIndex = 114
        '
        'chkPctIncome1
        '
        Me.chkPctIncome1.Location = New System.Drawing.Point(664, 240)
        Me.chkPctIncome1.Name = "chkPctIncome1"
        Me.chkPctIncome1.Size = New System.Drawing.Size(24, 16)
        Me.chkPctIncome1.TabIndex = 113
        '
        'chkTaxable5
        '
        Me.chkTaxable5.Location = New System.Drawing.Point(504, 336)
        Me.chkTaxable5.Name = "chkTaxable5"
        Me.chkTaxable5.Size = New System.Drawing.Size(24, 16)
        Me.chkTaxable5.TabIndex = 117
        '
        'chkPctIncome5
        '
        Me.chkPctIncome5.Location = New System.Drawing.Point(664, 336)
        Me.chkPctIncome5.Name = "chkPctIncome5"
        Me.chkPctIncome5.Size = New System.Drawing.Size(16, 16)
        Me.chkPctIncome5.TabIndex = 118
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        Me.ErrorProvider1.DataMember = ""
        '
        'lblDescriptions
        '
        Me.lblDescriptions.Location = New System.Drawing.Point(24, 216)
        Me.lblDescriptions.Name = "lblDescriptions"
        Me.lblDescriptions.Size = New System.Drawing.Size(72, 16)
        Me.lblDescriptions.TabIndex = 125
        Me.lblDescriptions.Text = "Descriptions"
        Me.lblDescriptions.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnDesc5
        '
        Me.btnDesc5.BackColor = System.Drawing.SystemColors.Control
        Me.btnDesc5.Location = New System.Drawing.Point(120, 336)
        Me.btnDesc5.Name = "btnDesc5"
        Me.btnDesc5.Size = New System.Drawing.Size(80, 24)
        Me.btnDesc5.TabIndex = 124
        Me.btnDesc5.Text = "-> Add ->"
        '
        'btnDesc4
        '
        Me.btnDesc4.BackColor = System.Drawing.SystemColors.Control
        Me.btnDesc4.Location = New System.Drawing.Point(120, 312)
        Me.btnDesc4.Name = "btnDesc4"
        Me.btnDesc4.Size = New System.Drawing.Size(80, 24)
        Me.btnDesc4.TabIndex = 123
        Me.btnDesc4.Text = "-> Add ->"
        '
        'btnDesc3
        '
        Me.btnDesc3.BackColor = System.Drawing.SystemColors.Control
        Me.btnDesc3.Location = New System.Drawing.Point(120, 288)
        Me.btnDesc3.Name = "btnDesc3"
        Me.btnDesc3.Size = New System.Drawing.Size(80, 24)
        Me.btnDesc3.TabIndex = 122
        Me.btnDesc3.Text = "-> Add ->"
        '
        'btnDesc2
        '
        Me.btnDesc2.BackColor = System.Drawing.SystemColors.Control
        Me.btnDesc2.Location = New System.Drawing.Point(120, 264)
        Me.btnDesc2.Name = "btnDesc2"
        Me.btnDesc2.Size = New System.Drawing.Size(80, 24)
        Me.btnDesc2.TabIndex = 121
        Me.btnDesc2.Text = "-> Add ->"
        '
        'btnDesc1
        '
        Me.btnDesc1.BackColor = System.Drawing.SystemColors.Control
        Me.btnDesc1.Location = New System.Drawing.Point(120, 240)
        Me.btnDesc1.Name = "btnDesc1"
        Me.btnDesc1.Size = New System.Drawing.Size(80, 24)
        Me.btnDesc1.TabIndex = 120
        Me.btnDesc1.Text = "-> Add  ->"
        '
        'lstDesc
        '
        Me.lstDesc.Items.AddRange(New Object() {"Bonus", "Travel", "Reinbuesment", "Tuition"})
        Me.lstDesc.Location = New System.Drawing.Point(16, 240)
        Me.lstDesc.Name = "lstDesc"
        Me.lstDesc.Size = New System.Drawing.Size(96, 121)
        Me.lstDesc.TabIndex = 119
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(392, 360)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 24)
        Me.Label7.TabIndex = 126
        Me.Label7.Text = "Enter 0 for No Annual Limit"
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(536, 56)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(106, 82)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 141
        Me.PictureBox1.TabStop = False
        '
        'chkSSTaxable5
        '
        Me.chkSSTaxable5.Location = New System.Drawing.Point(584, 336)
        Me.chkSSTaxable5.Name = "chkSSTaxable5"
        Me.chkSSTaxable5.Size = New System.Drawing.Size(24, 16)
        Me.chkSSTaxable5.TabIndex = 147
        '
        'chkSSTaxable4
        '
        Me.chkSSTaxable4.Location = New System.Drawing.Point(584, 312)
        Me.chkSSTaxable4.Name = "chkSSTaxable4"
        Me.chkSSTaxable4.Size = New System.Drawing.Size(24, 16)
        Me.chkSSTaxable4.TabIndex = 146
        '
        'chkSSTaxable3
        '
        Me.chkSSTaxable3.Location = New System.Drawing.Point(584, 288)
        Me.chkSSTaxable3.Name = "chkSSTaxable3"
        Me.chkSSTaxable3.Size = New System.Drawing.Size(24, 16)
        Me.chkSSTaxable3.TabIndex = 145
        '
        'chkSSTaxable2
        '
        Me.chkSSTaxable2.Location = New System.Drawing.Point(584, 264)
        Me.chkSSTaxable2.Name = "chkSSTaxable2"
        Me.chkSSTaxable2.Size = New System.Drawing.Size(24, 16)
        Me.chkSSTaxable2.TabIndex = 144
        '
        'chkSSTaxable1
        '
        Me.chkSSTaxable1.Location = New System.Drawing.Point(584, 240)
        Me.chkSSTaxable1.Name = "chkSSTaxable1"
        Me.chkSSTaxable1.Size = New System.Drawing.Size(24, 16)
        Me.chkSSTaxable1.TabIndex = 143
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(552, 176)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 56)
        Me.Label9.TabIndex = 142
        Me.Label9.Text = "Check items to be included in FICA wages."
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(216, 128)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(168, 20)
        Me.Label10.TabIndex = 148
        Me.Label10.Text = "Local Tax"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblGuidance)
        Me.Panel1.Controls.Add(Me.LinkLabel1)
        Me.Panel1.Location = New System.Drawing.Point(480, 368)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(288, 80)
        Me.Panel1.TabIndex = 149
        '
        'lblGuidance
        '
        Me.lblGuidance.Location = New System.Drawing.Point(16, 8)
        Me.lblGuidance.Name = "lblGuidance"
        Me.lblGuidance.Size = New System.Drawing.Size(264, 40)
        Me.lblGuidance.TabIndex = 30
        Me.lblGuidance.Text = "For guidance on this topic, see IRS Publication 15 - (Circular E) Employer's tax " & _
        "Guide - Section 15"
        Me.lblGuidance.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(24, 48)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(248, 24)
        Me.LinkLabel1.TabIndex = 23
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "http://www.irs.gov/formspubs/index.html"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmSetupDeductItem
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(785, 544)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.chkSSTaxable5)
        Me.Controls.Add(Me.chkSSTaxable4)
        Me.Controls.Add(Me.chkSSTaxable3)
        Me.Controls.Add(Me.chkSSTaxable2)
        Me.Controls.Add(Me.chkSSTaxable1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblDescriptions)
        Me.Controls.Add(Me.btnDesc5)
        Me.Controls.Add(Me.btnDesc4)
        Me.Controls.Add(Me.btnDesc3)
        Me.Controls.Add(Me.btnDesc2)
        Me.Controls.Add(Me.btnDesc1)
        Me.Controls.Add(Me.lstDesc)
        Me.Controls.Add(Me.chkPctIncome5)
        Me.Controls.Add(Me.chkPctIncome4)
        Me.Controls.Add(Me.chkPctIncome3)
        Me.Controls.Add(Me.chkPctIncome2)
        Me.Controls.Add(Me.chkPctIncome1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtLimit1)
        Me.Controls.Add(Me.txtLimit5)
        Me.Controls.Add(Me.txtLimit4)
        Me.Controls.Add(Me.txtLimit3)
        Me.Controls.Add(Me.txtLimit2)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtDesc1)
        Me.Controls.Add(Me.btnEdit5)
        Me.Controls.Add(Me.btnEdit4)
        Me.Controls.Add(Me.btnEdit3)
        Me.Controls.Add(Me.btnEdit2)
        Me.Controls.Add(Me.btnEdit1)
        Me.Controls.Add(Me.lblNote)
        Me.Controls.Add(Me.txtDesc5)
        Me.Controls.Add(Me.txtDesc4)
        Me.Controls.Add(Me.txtDesc3)
        Me.Controls.Add(Me.txtDesc2)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BntCompany)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.chkTaxable1)
        Me.Controls.Add(Me.chkTaxable5)
        Me.Controls.Add(Me.chkTaxable2)
        Me.Controls.Add(Me.chkTaxable4)
        Me.Controls.Add(Me.chkTaxable3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSetupDeductItem"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Payroll Deduction Setup"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkTaxable1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblGuidance As System.Windows.Forms.Label
    Friend WithEvents chkSSTaxable1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSSTaxable2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSSTaxable3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSSTaxable4 As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkSSTaxable5 As System.Windows.Forms.CheckBox
    Friend WithEvents lstDesc As System.Windows.Forms.ListBox
    Friend WithEvents btnDesc1 As System.Windows.Forms.Button
    Friend WithEvents btnDesc2 As System.Windows.Forms.Button
    Friend WithEvents btnDesc3 As System.Windows.Forms.Button
    Friend WithEvents btnDesc4 As System.Windows.Forms.Button
    Friend WithEvents btnDesc5 As System.Windows.Forms.Button
    Friend WithEvents lblDescriptions As System.Windows.Forms.Label
    Friend WithEvents chkPctIncome5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkTaxable5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPctIncome1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkPctIncome2 As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkPctIncome3 As System.Windows.Forms.CheckBox
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents chkPctIncome4 As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents chkTaxable3 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents BntCompany As System.Windows.Forms.Button
    Friend WithEvents btnEdit5 As System.Windows.Forms.Button
    Friend WithEvents btnEdit4 As System.Windows.Forms.Button
    Friend WithEvents btnEdit3 As System.Windows.Forms.Button
    Friend WithEvents btnEdit2 As System.Windows.Forms.Button
    Friend WithEvents btnEdit1 As System.Windows.Forms.Button
    Friend WithEvents txtDesc5 As System.Windows.Forms.TextBox
    Friend WithEvents chkTaxable4 As System.Windows.Forms.CheckBox
    Friend WithEvents txtDesc4 As System.Windows.Forms.TextBox
    Friend WithEvents txtDesc3 As System.Windows.Forms.TextBox
    Friend WithEvents txtDesc2 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtDesc1 As System.Windows.Forms.TextBox
    Friend WithEvents txtLimit1 As System.Windows.Forms.TextBox
    Friend WithEvents txtLimit5 As System.Windows.Forms.TextBox
    Friend WithEvents txtLimit4 As System.Windows.Forms.TextBox
    Friend WithEvents chkTaxable2 As System.Windows.Forms.CheckBox
    Friend WithEvents txtLimit3 As System.Windows.Forms.TextBox
    Friend WithEvents txtLimit2 As System.Windows.Forms.TextBox
#End Region

End Class
