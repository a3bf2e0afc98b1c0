<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRetirePayLiability
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents _optPayGroup_0 As System.Windows.Forms.RadioButton
    Friend WithEvents _optPayGroup_1 As System.Windows.Forms.RadioButton
    Friend WithEvents optPayGroup As Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray
    Friend WithEvents cboPayGroup As System.Windows.Forms.ComboBox
    Friend WithEvents cboDept As System.Windows.Forms.ComboBox
    Friend WithEvents txtDateFrom As System.Windows.Forms.TextBox
    Friend WithEvents txtDateTo As System.Windows.Forms.TextBox
    Friend WithEvents cmdRun As System.Windows.Forms.Button
    Friend WithEvents lblDateFrom As System.Windows.Forms.Label
    Friend WithEvents lblDateTo As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me._optPayGroup_0 = New System.Windows.Forms.RadioButton
        Me._optPayGroup_1 = New System.Windows.Forms.RadioButton
        Me.optPayGroup = New Microsoft.VisualBasic.Compatibility.VB6.RadioButtonArray(Me.components)
        Me.cboPayGroup = New System.Windows.Forms.ComboBox
        Me.cboDept = New System.Windows.Forms.ComboBox
        Me.txtDateFrom = New System.Windows.Forms.TextBox
        Me.txtDateTo = New System.Windows.Forms.TextBox
        Me.cmdRun = New System.Windows.Forms.Button
        Me.lblDateFrom = New System.Windows.Forms.Label
        Me.lblDateTo = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        '_optPayGroup_0
        '
        Me._optPayGroup_0.Checked = True
        Me._optPayGroup_0.Location = New System.Drawing.Point(16, 16)
        Me._optPayGroup_0.Name = "_optPayGroup_0"
        Me._optPayGroup_0.Size = New System.Drawing.Size(96, 21)
        Me._optPayGroup_0.TabIndex = 0
        Me._optPayGroup_0.TabStop = True
        Me._optPayGroup_0.Text = "Pay Group"
        '
        '_optPayGroup_1
        '
        Me._optPayGroup_1.Location = New System.Drawing.Point(16, 48)
        Me._optPayGroup_1.Name = "_optPayGroup_1"
        Me._optPayGroup_1.Size = New System.Drawing.Size(96, 21)
        Me._optPayGroup_1.TabIndex = 2
        Me._optPayGroup_1.Text = "Department"
        '
        'cboPayGroup
        '
        Me.cboPayGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPayGroup.Location = New System.Drawing.Point(120, 16)
        Me.cboPayGroup.Name = "cboPayGroup"
        Me.cboPayGroup.Size = New System.Drawing.Size(176, 21)
        Me.cboPayGroup.TabIndex = 1
        '
        'cboDept
        '
        Me.cboDept.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDept.Enabled = False
        Me.cboDept.Location = New System.Drawing.Point(120, 48)
        Me.cboDept.Name = "cboDept"
        Me.cboDept.Size = New System.Drawing.Size(176, 21)
        Me.cboDept.TabIndex = 3
        '
        'lblDateFrom
        '
        Me.lblDateFrom.Location = New System.Drawing.Point(16, 88)
        Me.lblDateFrom.Name = "lblDateFrom"
        Me.lblDateFrom.Size = New System.Drawing.Size(96, 20)
        Me.lblDateFrom.Text = "Date From:"
        '
        'txtDateFrom
        '
        Me.txtDateFrom.Location = New System.Drawing.Point(120, 88)
        Me.txtDateFrom.Name = "txtDateFrom"
        Me.txtDateFrom.Size = New System.Drawing.Size(96, 20)
        Me.txtDateFrom.TabIndex = 4
        '
        'lblDateTo
        '
        Me.lblDateTo.Location = New System.Drawing.Point(16, 120)
        Me.lblDateTo.Name = "lblDateTo"
        Me.lblDateTo.Size = New System.Drawing.Size(96, 20)
        Me.lblDateTo.Text = "Date To:"
        '
        'txtDateTo
        '
        Me.txtDateTo.Location = New System.Drawing.Point(120, 120)
        Me.txtDateTo.Name = "txtDateTo"
        Me.txtDateTo.Size = New System.Drawing.Size(96, 20)
        Me.txtDateTo.TabIndex = 5
        '
        'cmdRun
        '
        Me.cmdRun.Location = New System.Drawing.Point(120, 160)
        Me.cmdRun.Name = "cmdRun"
        Me.cmdRun.Size = New System.Drawing.Size(96, 32)
        Me.cmdRun.TabIndex = 6
        Me.cmdRun.Text = "Run"
        '
        'optPayGroup
        '
        Me.optPayGroup.SetIndex(Me._optPayGroup_0, CType(0, Short))
        Me.optPayGroup.SetIndex(Me._optPayGroup_1, CType(1, Short))
        '
        'frmRetirePayLiability
        '
        Me.ClientSize = New System.Drawing.Size(320, 208)
        Me.Controls.Add(Me._optPayGroup_0)
        Me.Controls.Add(Me._optPayGroup_1)
        Me.Controls.Add(Me.cboPayGroup)
        Me.Controls.Add(Me.cboDept)
        Me.Controls.Add(Me.lblDateFrom)
        Me.Controls.Add(Me.txtDateFrom)
        Me.Controls.Add(Me.lblDateTo)
        Me.Controls.Add(Me.txtDateTo)
        Me.Controls.Add(Me.cmdRun)
        Me.Name = "frmRetirePayLiability"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Retirement Pay Liability"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
