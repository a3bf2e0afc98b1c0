Partial Public Class frmQuarterlyTax
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents BntHome As System.Windows.Forms.Button
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnContinue As System.Windows.Forms.Button
    Friend WithEvents lblYear As System.Windows.Forms.Label
    Friend WithEvents lblFUTARate As System.Windows.Forms.Label
    Friend WithEvents grpStateUnemp As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtStateUnempTaxRateDesc As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtStateUnempWageLimitDesc As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboState As System.Windows.Forms.ComboBox
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents cboTaxYear As System.Windows.Forms.ComboBox
    Friend WithEvents txtFedUnempTaxRate As System.Windows.Forms.TextBox
    Friend WithEvents lblFUTADefaultRate As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lblWageLimit As System.Windows.Forms.Label
    Friend WithEvents txtStateUnempWageLimit As System.Windows.Forms.TextBox
    Friend WithEvents lbltaxRate As System.Windows.Forms.Label
    Friend WithEvents txtStateUnempTaxRate As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmQuarterlyTax))
        Me.cboTaxYear = New System.Windows.Forms.ComboBox()
        Me.btnContinue = New System.Windows.Forms.Button()
        Me.BntHome = New System.Windows.Forms.Button()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.lblYear = New System.Windows.Forms.Label()
        Me.txtFedUnempTaxRate = New System.Windows.Forms.TextBox()
        Me.lblFUTARate = New System.Windows.Forms.Label()
        Me.grpStateUnemp = New System.Windows.Forms.GroupBox()
        Me.cboState = New System.Windows.Forms.ComboBox()
        Me.lblState = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtStateUnempTaxRateDesc = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtStateUnempWageLimitDesc = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblFUTADefaultRate = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lblWageLimit = New System.Windows.Forms.Label()
        Me.txtStateUnempWageLimit = New System.Windows.Forms.TextBox()
        Me.lbltaxRate = New System.Windows.Forms.Label()
        Me.txtStateUnempTaxRate = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.grpStateUnemp.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'cboTaxYear
        '
        Me.cboTaxYear.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTaxYear.Location = New System.Drawing.Point(144, 128)
        Me.cboTaxYear.Name = "cboTaxYear"
        Me.cboTaxYear.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboTaxYear.Size = New System.Drawing.Size(96, 21)
        Me.cboTaxYear.TabIndex = 130
        '
        'btnContinue
        '
        Me.btnContinue.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnContinue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnContinue.ForeColor = System.Drawing.Color.White
        Me.btnContinue.Location = New System.Drawing.Point(224, 496)
        Me.btnContinue.Name = "btnContinue"
        Me.btnContinue.Size = New System.Drawing.Size(128, 25)
        Me.btnContinue.TabIndex = 129
        Me.btnContinue.Text = "Continue"
        '
        'BntHome
        '
        Me.BntHome.BackColor = System.Drawing.Color.RoyalBlue
        Me.BntHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BntHome.ForeColor = System.Drawing.Color.White
        Me.BntHome.Location = New System.Drawing.Point(360, 496)
        Me.BntHome.Name = "BntHome"
        Me.BntHome.Size = New System.Drawing.Size(128, 25)
        Me.BntHome.TabIndex = 128
        Me.BntHome.Text = "Close"
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Bookman Old Style", 18.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblTitle.Location = New System.Drawing.Point(16, 8)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(672, 24)
        Me.lblTitle.TabIndex = 127
        Me.lblTitle.Text = "Quarterly Report"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYear
        '
        Me.lblYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYear.Location = New System.Drawing.Point(32, 128)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.Size(104, 24)
        Me.lblYear.TabIndex = 131
        Me.lblYear.Text = "Select Tax Year"
        Me.lblYear.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFedUnempTaxRate
        '
        Me.txtFedUnempTaxRate.Location = New System.Drawing.Point(144, 32)
        Me.txtFedUnempTaxRate.Name = "txtFedUnempTaxRate"
        Me.txtFedUnempTaxRate.Size = New System.Drawing.Size(88, 20)
        Me.txtFedUnempTaxRate.TabIndex = 132
        Me.txtFedUnempTaxRate.Text = ""
        '
        'lblFUTARate
        '
        Me.lblFUTARate.Location = New System.Drawing.Point(16, 32)
        Me.lblFUTARate.Name = "lblFUTARate"
        Me.lblFUTARate.Size = New System.Drawing.Size(112, 24)
        Me.lblFUTARate.TabIndex = 133
        Me.lblFUTARate.Text = "Enter Tax Rate (%):"
        Me.lblFUTARate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grpStateUnemp
        '
        Me.grpStateUnemp.Controls.Add(Me.cboState)
        Me.grpStateUnemp.Controls.Add(Me.lblState)
        Me.grpStateUnemp.Controls.Add(Me.GroupBox2)
        Me.grpStateUnemp.Controls.Add(Me.GroupBox1)
        Me.grpStateUnemp.Controls.Add(Me.Label5)
        Me.grpStateUnemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpStateUnemp.Location = New System.Drawing.Point(360, 248)
        Me.grpStateUnemp.Name = "grpStateUnemp"
        Me.grpStateUnemp.Size = New System.Drawing.Size(344, 232)
        Me.grpStateUnemp.TabIndex = 136
        Me.grpStateUnemp.TabStop = False
        Me.grpStateUnemp.Text = "Guidance - State Unemployment Tax"
        '
        'cboState
        '
        Me.cboState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboState.Location = New System.Drawing.Point(136, 32)
        Me.cboState.Name = "cboState"
        Me.cboState.Size = New System.Drawing.Size(192, 21)
        Me.cboState.TabIndex = 67
        '
        'lblState
        '
        Me.lblState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblState.Location = New System.Drawing.Point(8, 32)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(120, 24)
        Me.lblState.TabIndex = 68
        Me.lblState.Text = "Select State"
        Me.lblState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtStateUnempTaxRateDesc)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 64)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(328, 72)
        Me.GroupBox2.TabIndex = 43
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Tax Rate guidelines for selected state"
        '
        'txtStateUnempTaxRateDesc
        '
        Me.txtStateUnempTaxRateDesc.AutoSize = False
        Me.txtStateUnempTaxRateDesc.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtStateUnempTaxRateDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStateUnempTaxRateDesc.Location = New System.Drawing.Point(8, 16)
        Me.txtStateUnempTaxRateDesc.Multiline = True
        Me.txtStateUnempTaxRateDesc.Name = "txtStateUnempTaxRateDesc"
        Me.txtStateUnempTaxRateDesc.ReadOnly = True
        Me.txtStateUnempTaxRateDesc.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtStateUnempTaxRateDesc.Size = New System.Drawing.Size(312, 48)
        Me.txtStateUnempTaxRateDesc.TabIndex = 44
        Me.txtStateUnempTaxRateDesc.Text = "txtStateUnempTaxRateDesc"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtStateUnempWageLimitDesc)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 136)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(328, 48)
        Me.GroupBox1.TabIndex = 45
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Wage Limit guidlines for selected state"
        '
        'txtStateUnempWageLimitDesc
        '
        Me.txtStateUnempWageLimitDesc.AutoSize = False
        Me.txtStateUnempWageLimitDesc.BackColor = System.Drawing.SystemColors.ControlLight
        Me.txtStateUnempWageLimitDesc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStateUnempWageLimitDesc.Location = New System.Drawing.Point(236, 16)
        Me.txtStateUnempWageLimitDesc.Multiline = True
        Me.txtStateUnempWageLimitDesc.Name = "txtStateUnempWageLimitDesc"
        Me.txtStateUnempWageLimitDesc.ReadOnly = True
        Me.txtStateUnempWageLimitDesc.Size = New System.Drawing.Size(80, 24)
        Me.txtStateUnempWageLimitDesc.TabIndex = 46
        Me.txtStateUnempWageLimitDesc.Text = "txtStateUnempWageLimit"
        Me.txtStateUnempWageLimitDesc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(16, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(208, 16)
        Me.Label2.TabIndex = 65
        Me.Label2.Text = "Unemployment Taxable  Wage Limit $:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 192)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(320, 32)
        Me.Label5.TabIndex = 66
        Me.Label5.Text = "Note: State Unemployment values are subject to update and should always be verifi" & _
        "ed."
        '
        'lblFUTADefaultRate
        '
        Me.lblFUTADefaultRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFUTADefaultRate.Location = New System.Drawing.Point(16, 24)
        Me.lblFUTADefaultRate.Name = "lblFUTADefaultRate"
        Me.lblFUTADefaultRate.Size = New System.Drawing.Size(312, 40)
        Me.lblFUTADefaultRate.TabIndex = 137
        Me.lblFUTADefaultRate.Text = "Federal Unemployment Tax Rate"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtFedUnempTaxRate)
        Me.GroupBox3.Controls.Add(Me.lblFUTARate)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(8, 160)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(344, 80)
        Me.GroupBox3.TabIndex = 138
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "User Specified - Federal Unemployment Taxes"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblWageLimit)
        Me.GroupBox4.Controls.Add(Me.txtStateUnempWageLimit)
        Me.GroupBox4.Controls.Add(Me.lbltaxRate)
        Me.GroupBox4.Controls.Add(Me.txtStateUnempTaxRate)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(360, 160)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(344, 80)
        Me.GroupBox4.TabIndex = 139
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "User Specified -  State Unemploument Taxes"
        '
        'lblWageLimit
        '
        Me.lblWageLimit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWageLimit.Location = New System.Drawing.Point(12, 48)
        Me.lblWageLimit.Name = "lblWageLimit"
        Me.lblWageLimit.Size = New System.Drawing.Size(128, 24)
        Me.lblWageLimit.TabIndex = 64
        Me.lblWageLimit.Text = "Enter Wage Limit ($):"
        Me.lblWageLimit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtStateUnempWageLimit
        '
        Me.txtStateUnempWageLimit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStateUnempWageLimit.Location = New System.Drawing.Point(156, 48)
        Me.txtStateUnempWageLimit.Name = "txtStateUnempWageLimit"
        Me.txtStateUnempWageLimit.Size = New System.Drawing.Size(88, 20)
        Me.txtStateUnempWageLimit.TabIndex = 62
        Me.txtStateUnempWageLimit.Text = ""
        '
        'lbltaxRate
        '
        Me.lbltaxRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltaxRate.Location = New System.Drawing.Point(12, 24)
        Me.lbltaxRate.Name = "lbltaxRate"
        Me.lbltaxRate.Size = New System.Drawing.Size(128, 24)
        Me.lbltaxRate.TabIndex = 63
        Me.lbltaxRate.Text = "Enter Tax Rate (%):"
        Me.lbltaxRate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtStateUnempTaxRate
        '
        Me.txtStateUnempTaxRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStateUnempTaxRate.Location = New System.Drawing.Point(156, 24)
        Me.txtStateUnempTaxRate.Name = "txtStateUnempTaxRate"
        Me.txtStateUnempTaxRate.Size = New System.Drawing.Size(88, 20)
        Me.txtStateUnempTaxRate.TabIndex = 61
        Me.txtStateUnempTaxRate.Text = ""
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.lblFUTADefaultRate)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(8, 248)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(344, 232)
        Me.GroupBox5.TabIndex = 140
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Guidance - Federal Unemployment Tax"
        '
        'lblDescription
        '
        Me.lblDescription.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblDescription.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescription.Location = New System.Drawing.Point(8, 48)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(696, 72)
        Me.lblDescription.TabIndex = 141
        Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmQuarterlyTax
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(710, 532)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.grpStateUnemp)
        Me.Controls.Add(Me.lblYear)
        Me.Controls.Add(Me.cboTaxYear)
        Me.Controls.Add(Me.btnContinue)
        Me.Controls.Add(Me.BntHome)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.GroupBox4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmQuarterlyTax"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quarterly Report"
        Me.grpStateUnemp.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
