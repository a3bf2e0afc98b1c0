Partial Class frmPrintCheck1
    Inherits System.Windows.Forms.Form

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

    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents BntHome As System.Windows.Forms.Button
    Friend WithEvents txtCheckDate As System.Windows.Forms.TextBox
    Friend WithEvents dtpCheckDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblPayrollPeriod As System.Windows.Forms.Label
    Friend WithEvents btnChecks As System.Windows.Forms.Button
    Friend WithEvents btnSelectAll As System.Windows.Forms.Button
    Friend WithEvents btnClearAll As System.Windows.Forms.Button
    Friend WithEvents btnViewChecks As System.Windows.Forms.Button
    Friend WithEvents btnMargin As System.Windows.Forms.Button
    Friend WithEvents btnCheckdate As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents dgEmployees As System.Windows.Forms.DataGrid
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPrintCheck1))
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.BntHome = New System.Windows.Forms.Button()
        Me.txtCheckDate = New System.Windows.Forms.TextBox()
        Me.dtpCheckDate = New System.Windows.Forms.DateTimePicker()
        Me.lblPayrollPeriod = New System.Windows.Forms.Label()
        Me.btnChecks = New System.Windows.Forms.Button()
        Me.btnSelectAll = New System.Windows.Forms.Button()
        Me.btnClearAll = New System.Windows.Forms.Button()
        Me.btnViewChecks = New System.Windows.Forms.Button()
        Me.btnMargin = New System.Windows.Forms.Button()
        Me.btnCheckdate = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.dgEmployees = New System.Windows.Forms.DataGrid()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgEmployees, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Bookman Old Style", 18.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblTitle.Location = New System.Drawing.Point(40, 16)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(656, 27)
        Me.lblTitle.TabIndex = 130
        Me.lblTitle.Text = "Print Checks"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'BntHome
        '
        Me.BntHome.BackColor = System.Drawing.Color.RoyalBlue
        Me.BntHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BntHome.ForeColor = System.Drawing.Color.White
        Me.BntHome.Location = New System.Drawing.Point(584, 408)
        Me.BntHome.Name = "BntHome"
        Me.BntHome.Size = New System.Drawing.Size(120, 24)
        Me.BntHome.TabIndex = 131
        Me.BntHome.Text = "Close"
        '
        'txtCheckDate
        '
        Me.txtCheckDate.Location = New System.Drawing.Point(8, 24)
        Me.txtCheckDate.Name = "txtCheckDate"
        Me.txtCheckDate.Size = New System.Drawing.Size(80, 20)
        Me.txtCheckDate.TabIndex = 144
        Me.txtCheckDate.Text = ""
        '
        'dtpCheckDate
        '
        Me.dtpCheckDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpCheckDate.Location = New System.Drawing.Point(88, 24)
        Me.dtpCheckDate.Name = "dtpCheckDate"
        Me.dtpCheckDate.Size = New System.Drawing.Size(24, 20)
        Me.dtpCheckDate.TabIndex = 137
        Me.dtpCheckDate.Value = New Date(2006, 12, 16, 16, 0, 23, 937)
        '
        'lblPayrollPeriod
        '
        Me.lblPayrollPeriod.BackColor = System.Drawing.Color.Transparent
        Me.lblPayrollPeriod.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPayrollPeriod.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblPayrollPeriod.Location = New System.Drawing.Point(40, 48)
        Me.lblPayrollPeriod.Name = "lblPayrollPeriod"
        Me.lblPayrollPeriod.Size = New System.Drawing.Size(656, 24)
        Me.lblPayrollPeriod.TabIndex = 139
        Me.lblPayrollPeriod.Text = "Payroll Period Ending"
        Me.lblPayrollPeriod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnChecks
        '
        Me.btnChecks.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnChecks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChecks.ForeColor = System.Drawing.Color.White
        Me.btnChecks.Location = New System.Drawing.Point(584, 344)
        Me.btnChecks.Name = "btnChecks"
        Me.btnChecks.Size = New System.Drawing.Size(120, 24)
        Me.btnChecks.TabIndex = 132
        Me.btnChecks.Text = "Print Checks"
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSelectAll.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnSelectAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSelectAll.ForeColor = System.Drawing.Color.White
        Me.btnSelectAll.Location = New System.Drawing.Point(192, 456)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(96, 24)
        Me.btnSelectAll.TabIndex = 141
        Me.btnSelectAll.Text = "Check All"
        '
        'btnClearAll
        '
        Me.btnClearAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClearAll.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnClearAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClearAll.ForeColor = System.Drawing.Color.White
        Me.btnClearAll.Location = New System.Drawing.Point(296, 456)
        Me.btnClearAll.Name = "btnClearAll"
        Me.btnClearAll.Size = New System.Drawing.Size(88, 24)
        Me.btnClearAll.TabIndex = 142
        Me.btnClearAll.Text = "Clear All"
        '
        'btnViewChecks
        '
        Me.btnViewChecks.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnViewChecks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnViewChecks.ForeColor = System.Drawing.Color.White
        Me.btnViewChecks.Location = New System.Drawing.Point(584, 312)
        Me.btnViewChecks.Name = "btnViewChecks"
        Me.btnViewChecks.Size = New System.Drawing.Size(120, 24)
        Me.btnViewChecks.TabIndex = 143
        Me.btnViewChecks.Text = "View Checks"
        '
        'btnMargin
        '
        Me.btnMargin.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnMargin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMargin.ForeColor = System.Drawing.Color.White
        Me.btnMargin.Location = New System.Drawing.Point(584, 376)
        Me.btnMargin.Name = "btnMargin"
        Me.btnMargin.Size = New System.Drawing.Size(120, 24)
        Me.btnMargin.TabIndex = 145
        Me.btnMargin.Text = "Adjust Print Margin"
        '
        'btnCheckdate
        '
        Me.btnCheckdate.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnCheckdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCheckdate.ForeColor = System.Drawing.Color.White
        Me.btnCheckdate.Location = New System.Drawing.Point(8, 56)
        Me.btnCheckdate.Name = "btnCheckdate"
        Me.btnCheckdate.Size = New System.Drawing.Size(104, 24)
        Me.btnCheckdate.TabIndex = 147
        Me.btnCheckdate.Text = "Update"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.dtpCheckDate)
        Me.GroupBox2.Controls.Add(Me.txtCheckDate)
        Me.GroupBox2.Controls.Add(Me.btnCheckdate)
        Me.GroupBox2.Location = New System.Drawing.Point(584, 216)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(120, 88)
        Me.GroupBox2.TabIndex = 152
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Edit Check Date"
        '
        'dgEmployees
        '
        Me.dgEmployees.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgEmployees.BackColor = System.Drawing.Color.WhiteSmoke
        Me.dgEmployees.BackgroundColor = System.Drawing.Color.DarkGray
        Me.dgEmployees.CaptionText = "Employees"
        Me.dgEmployees.DataMember = ""
        Me.dgEmployees.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgEmployees.Location = New System.Drawing.Point(32, 208)
        Me.dgEmployees.Name = "dgEmployees"
        Me.dgEmployees.Size = New System.Drawing.Size(520, 232)
        Me.dgEmployees.TabIndex = 153
        '
        'lblDescription
        '
        Me.lblDescription.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblDescription.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescription.Location = New System.Drawing.Point(32, 88)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(672, 112)
        Me.lblDescription.TabIndex = 154
        Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmPrintCheck1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(720, 510)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.dgEmployees)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.btnMargin)
        Me.Controls.Add(Me.btnViewChecks)
        Me.Controls.Add(Me.btnClearAll)
        Me.Controls.Add(Me.btnSelectAll)
        Me.Controls.Add(Me.lblPayrollPeriod)
        Me.Controls.Add(Me.btnChecks)
        Me.Controls.Add(Me.BntHome)
        Me.Controls.Add(Me.lblTitle)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmPrintCheck1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print Checks"
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.dgEmployees, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
