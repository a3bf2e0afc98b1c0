Partial Public Class frmSetupWageItem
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
    Friend WithEvents BntCompany As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtDesc5 As System.Windows.Forms.TextBox
    Friend WithEvents txtDesc4 As System.Windows.Forms.TextBox
    Friend WithEvents txtDesc3 As System.Windows.Forms.TextBox
    Friend WithEvents txtDesc2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDesc1 As System.Windows.Forms.TextBox
    Friend WithEvents btnEdit1 As System.Windows.Forms.Button
    Friend WithEvents btnEdit2 As System.Windows.Forms.Button
    Friend WithEvents btnEdit3 As System.Windows.Forms.Button
    Friend WithEvents btnEdit4 As System.Windows.Forms.Button
    Friend WithEvents btnEdit5 As System.Windows.Forms.Button
    Friend WithEvents lstDesc As System.Windows.Forms.ListBox
    Friend WithEvents btnDesc1 As System.Windows.Forms.Button
    Friend WithEvents btnDesc2 As System.Windows.Forms.Button
    Friend WithEvents btnDesc3 As System.Windows.Forms.Button
    Friend WithEvents btnDesc4 As System.Windows.Forms.Button
    Friend WithEvents btnDesc5 As System.Windows.Forms.Button
    Friend WithEvents lblDescriptions As System.Windows.Forms.Label
    Friend WithEvents LblNote As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSetupWageItem))
        Me.BntCompany = New System.Windows.Forms.Button
        Me.lblTitle = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.txtDesc5 = New System.Windows.Forms.TextBox
        Me.txtDesc4 = New System.Windows.Forms.TextBox
        Me.txtDesc3 = New System.Windows.Forms.TextBox
        Me.txtDesc2 = New System.Windows.Forms.TextBox
        Me.txtDesc1 = New System.Windows.Forms.TextBox
        Me.LblNote = New System.Windows.Forms.Label
        Me.btnEdit1 = New System.Windows.Forms.Button
        Me.btnEdit2 = New System.Windows.Forms.Button
        Me.btnEdit3 = New System.Windows.Forms.Button
        Me.btnEdit4 = New System.Windows.Forms.Button
        Me.btnEdit5 = New System.Windows.Forms.Button
        Me.lstDesc = New System.Windows.Forms.ListBox
        Me.btnDesc1 = New System.Windows.Forms.Button
        Me.btnDesc2 = New System.Windows.Forms.Button
        Me.btnDesc3 = New System.Windows.Forms.Button
        Me.btnDesc4 = New System.Windows.Forms.Button
        Me.btnDesc5 = New System.Windows.Forms.Button
        Me.lblDescriptions = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.SuspendLayout()
        '
        'BntCompany
        '
        Me.BntCompany.BackColor = System.Drawing.SystemColors.Control
        Me.BntCompany.Location = New System.Drawing.Point(248, 384)
        Me.BntCompany.Name = "BntCompany"
        Me.BntCompany.Size = New System.Drawing.Size(152, 24)
        Me.BntCompany.TabIndex = 17
        Me.BntCompany.Text = "Close"
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(24, 8)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(480, 24)
        Me.lblTitle.TabIndex = 16
        Me.lblTitle.Text = "Payroll Wage Setup"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(200, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(240, 24)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Standard Wage Descriptions"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(200, 176)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(240, 21)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Custom Wage Descriptions"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(224, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(192, 16)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Salary"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(224, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(192, 16)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Regular"
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(224, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(192, 16)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "Vacation"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(224, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(192, 16)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Overtime"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(224, 136)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(192, 16)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "Sick"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(232, 200)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(168, 16)
        Me.Label8.TabIndex = 25
        Me.Label8.Text = "Add or type a description"
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Location = New System.Drawing.Point(328, 352)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(96, 24)
        Me.btnCancel.TabIndex = 41
        Me.btnCancel.Text = "Cancel"
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.SystemColors.Control
        Me.btnSave.Location = New System.Drawing.Point(224, 352)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(96, 24)
        Me.btnSave.TabIndex = 40
        Me.btnSave.Text = "Save"
        '
        'txtDesc5
        '
        Me.txtDesc5.Location = New System.Drawing.Point(232, 320)
        Me.txtDesc5.MaxLength = 20
        Me.txtDesc5.Name = "txtDesc5"
        Me.txtDesc5.Size = New System.Drawing.Size(168, 20)
        Me.txtDesc5.TabIndex = 63
        Me.txtDesc5.Text = ""
        '
        'txtDesc4
        '
        Me.txtDesc4.Location = New System.Drawing.Point(232, 296)
        Me.txtDesc4.MaxLength = 20
        Me.txtDesc4.Name = "txtDesc4"
        Me.txtDesc4.Size = New System.Drawing.Size(168, 20)
        Me.txtDesc4.TabIndex = 61
        Me.txtDesc4.Text = ""
        '
        'txtDesc3
        '
        Me.txtDesc3.Location = New System.Drawing.Point(232, 272)
        Me.txtDesc3.MaxLength = 20
        Me.txtDesc3.Name = "txtDesc3"
        Me.txtDesc3.Size = New System.Drawing.Size(168, 20)
        Me.txtDesc3.TabIndex = 59
        Me.txtDesc3.Text = ""
        '
        'txtDesc2
        '
        Me.txtDesc2.Location = New System.Drawing.Point(232, 248)
        Me.txtDesc2.MaxLength = 20
        Me.txtDesc2.Name = "txtDesc2"
        Me.txtDesc2.Size = New System.Drawing.Size(168, 20)
        Me.txtDesc2.TabIndex = 57
        Me.txtDesc2.Text = ""
        '
        'txtDesc1
        '
        Me.txtDesc1.Location = New System.Drawing.Point(232, 224)
        Me.txtDesc1.MaxLength = 20
        Me.txtDesc1.Name = "txtDesc1"
        Me.txtDesc1.Size = New System.Drawing.Size(168, 20)
        Me.txtDesc1.TabIndex = 55
        Me.txtDesc1.Text = ""
        '
        'LblNote
        '
        Me.LblNote.BackColor = System.Drawing.Color.WhiteSmoke
        Me.LblNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LblNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblNote.Location = New System.Drawing.Point(8, 424)
        Me.LblNote.Name = "LblNote"
        Me.LblNote.Size = New System.Drawing.Size(520, 96)
        Me.LblNote.TabIndex = 66
        Me.LblNote.Text = "Notes "
        Me.LblNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnEdit1
        '
        Me.btnEdit1.BackColor = System.Drawing.SystemColors.Control
        Me.btnEdit1.Location = New System.Drawing.Point(408, 224)
        Me.btnEdit1.Name = "btnEdit1"
        Me.btnEdit1.Size = New System.Drawing.Size(72, 24)
        Me.btnEdit1.TabIndex = 67
        Me.btnEdit1.Text = "Edit"
        '
        'btnEdit2
        '
        Me.btnEdit2.BackColor = System.Drawing.SystemColors.Control
        Me.btnEdit2.Location = New System.Drawing.Point(408, 248)
        Me.btnEdit2.Name = "btnEdit2"
        Me.btnEdit2.Size = New System.Drawing.Size(72, 24)
        Me.btnEdit2.TabIndex = 68
        Me.btnEdit2.Text = "Edit"
        '
        'btnEdit3
        '
        Me.btnEdit3.BackColor = System.Drawing.SystemColors.Control
        Me.btnEdit3.Location = New System.Drawing.Point(408, 272)
        Me.btnEdit3.Name = "btnEdit3"
        Me.btnEdit3.Size = New System.Drawing.Size(72, 24)
        Me.btnEdit3.TabIndex = 69
        Me.btnEdit3.Text = "Edit"
        '
        'btnEdit4
        '
        Me.btnEdit4.BackColor = System.Drawing.SystemColors.Control
        Me.btnEdit4.Location = New System.Drawing.Point(408, 296)
        Me.btnEdit4.Name = "btnEdit4"
        Me.btnEdit4.Size = New System.Drawing.Size(72, 24)
        Me.btnEdit4.TabIndex = 70
        Me.btnEdit4.Text = "Edit"
        '
        'btnEdit5
        '
        Me.btnEdit5.BackColor = System.Drawing.SystemColors.Control
        Me.btnEdit5.Location = New System.Drawing.Point(408, 320)
        Me.btnEdit5.Name = "btnEdit5"
        Me.btnEdit5.Size = New System.Drawing.Size(72, 24)
        Me.btnEdit5.TabIndex = 71
        Me.btnEdit5.Text = "Edit"
        '
        'lstDesc
        '
        Me.lstDesc.Items.AddRange(New Object() {"Bonus", "Travel", "Reinbuesment", "Tuition"})
        Me.lstDesc.Location = New System.Drawing.Point(40, 224)
        Me.lstDesc.Name = "lstDesc"
        Me.lstDesc.Size = New System.Drawing.Size(96, 121)
        Me.lstDesc.TabIndex = 72
        '
        'btnDesc1
        '
        Me.btnDesc1.BackColor = System.Drawing.SystemColors.Control
        Me.btnDesc1.Location = New System.Drawing.Point(144, 224)
        Me.btnDesc1.Name = "btnDesc1"
        Me.btnDesc1.Size = New System.Drawing.Size(80, 24)
        Me.btnDesc1.TabIndex = 73
        Me.btnDesc1.Text = "-> Add  ->"
        '
        'btnDesc2
        '
        Me.btnDesc2.BackColor = System.Drawing.SystemColors.Control
        Me.btnDesc2.Location = New System.Drawing.Point(144, 248)
        Me.btnDesc2.Name = "btnDesc2"
        Me.btnDesc2.Size = New System.Drawing.Size(80, 24)
        Me.btnDesc2.TabIndex = 74
        Me.btnDesc2.Text = "-> Add ->"
        '
        'btnDesc3
        '
        Me.btnDesc3.BackColor = System.Drawing.SystemColors.Control
        Me.btnDesc3.Location = New System.Drawing.Point(144, 272)
        Me.btnDesc3.Name = "btnDesc3"
        Me.btnDesc3.Size = New System.Drawing.Size(80, 24)
        Me.btnDesc3.TabIndex = 75
        Me.btnDesc3.Text = "-> Add ->"
        '
        'btnDesc4
        '
        Me.btnDesc4.BackColor = System.Drawing.SystemColors.Control
        Me.btnDesc4.Location = New System.Drawing.Point(144, 296)
        Me.btnDesc4.Name = "btnDesc4"
        Me.btnDesc4.Size = New System.Drawing.Size(80, 24)
        Me.btnDesc4.TabIndex = 76
        Me.btnDesc4.Text = "-> Add ->"
        '
        'btnDesc5
        '
        Me.btnDesc5.BackColor = System.Drawing.SystemColors.Control
        Me.btnDesc5.Location = New System.Drawing.Point(144, 320)
        Me.btnDesc5.Name = "btnDesc5"
        Me.btnDesc5.Size = New System.Drawing.Size(80, 24)
        Me.btnDesc5.TabIndex = 77
        Me.btnDesc5.Text = "-> Add ->"
        '
        'lblDescriptions
        '
        Me.lblDescriptions.Location = New System.Drawing.Point(48, 200)
        Me.lblDescriptions.Name = "lblDescriptions"
        Me.lblDescriptions.Size = New System.Drawing.Size(72, 16)
        Me.lblDescriptions.TabIndex = 78
        Me.lblDescriptions.Text = "Descriptions"
        Me.lblDescriptions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(48, 64)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(106, 82)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 141
        Me.PictureBox1.TabStop = False
        '
        'frmSetupWageItem
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ClientSize = New System.Drawing.Size(542, 532)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblDescriptions)
        Me.Controls.Add(Me.btnDesc5)
        Me.Controls.Add(Me.btnDesc4)
        Me.Controls.Add(Me.btnDesc3)
        Me.Controls.Add(Me.btnDesc2)
        Me.Controls.Add(Me.btnDesc1)
        Me.Controls.Add(Me.lstDesc)
        Me.Controls.Add(Me.btnEdit5)
        Me.Controls.Add(Me.btnEdit4)
        Me.Controls.Add(Me.btnEdit3)
        Me.Controls.Add(Me.btnEdit2)
        Me.Controls.Add(Me.btnEdit1)
        Me.Controls.Add(Me.LblNote)
        Me.Controls.Add(Me.txtDesc5)
        Me.Controls.Add(Me.txtDesc4)
        Me.Controls.Add(Me.txtDesc3)
        Me.Controls.Add(Me.txtDesc2)
        Me.Controls.Add(Me.txtDesc1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BntCompany)
        Me.Controls.Add(Me.lblTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSetupWageItem"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Payroll Wage Setup"
        Me.ResumeLayout(False)

    End Sub

End Class
