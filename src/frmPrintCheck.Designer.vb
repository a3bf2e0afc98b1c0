Partial Class frmPrintCheck
#Region "Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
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
    Friend WithEvents BntHome As System.Windows.Forms.Button
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnChecks As System.Windows.Forms.Button
    Friend WithEvents cboPayrollDates As System.Windows.Forms.ComboBox
    Friend WithEvents lblDate As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmPrintCheck))
        Me.BntHome = New System.Windows.Forms.Button
        Me.lblTitle = New System.Windows.Forms.Label
        Me.btnChecks = New System.Windows.Forms.Button
        Me.cboPayrollDates = New System.Windows.Forms.ComboBox
        Me.lblDate = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'BntHome
        '
        Me.BntHome.BackColor = System.Drawing.Color.RoyalBlue
        Me.BntHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BntHome.ForeColor = System.Drawing.Color.White
        Me.BntHome.Location = New System.Drawing.Point(64, 168)
        Me.BntHome.Name = "BntHome"
        Me.BntHome.Size = New System.Drawing.Size(112, 25)
        Me.BntHome.TabIndex = 17
        Me.BntHome.Text = "Close"
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Bookman Old Style", 18.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblTitle.Location = New System.Drawing.Point(24, 16)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(192, 24)
        Me.lblTitle.TabIndex = 16
        Me.lblTitle.Text = "Print Checks"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnChecks
        '
        Me.btnChecks.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnChecks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChecks.ForeColor = System.Drawing.Color.White
        Me.btnChecks.Location = New System.Drawing.Point(64, 128)
        Me.btnChecks.Name = "btnChecks"
        Me.btnChecks.Size = New System.Drawing.Size(112, 25)
        Me.btnChecks.TabIndex = 18
        Me.btnChecks.Text = "Continue"
        '
        'cboPayrollDates
        '
        Me.cboPayrollDates.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPayrollDates.Location = New System.Drawing.Point(64, 80)
        Me.cboPayrollDates.Name = "cboPayrollDates"
        Me.cboPayrollDates.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboPayrollDates.Size = New System.Drawing.Size(112, 21)
        Me.cboPayrollDates.TabIndex = 124
        '
        'lblDate
        '
        Me.lblDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.ForeColor = System.Drawing.Color.RoyalBlue
        Me.lblDate.Location = New System.Drawing.Point(56, 56)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(120, 16)
        Me.lblDate.TabIndex = 126
        Me.lblDate.Text = "Select Payroll Period"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmPrintCheck
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(238, 220)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.cboPayrollDates)
        Me.Controls.Add(Me.btnChecks)
        Me.Controls.Add(Me.BntHome)
        Me.Controls.Add(Me.lblTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrintCheck"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Print Checks"
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
