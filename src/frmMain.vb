Option Strict Off
Option Explicit On
''' <summary>
''' The main window: the File menu and a button for each of the program's screens.
''' </summary>
Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared by the File menu handlers.
    ''' </summary>
    Private fh As New FileHelper
    Private WithEvents mnuMain As New MenuStrip
    Private WithEvents pnlButtons As New FlowLayoutPanel
    Private WithEvents dgEmployees As New DataGrid
    ''' <summary>
    ''' The start date defaults to six days before today and the end date to now, so the range is
    ''' seven days including today; for example, run on a Friday it is the Saturday before through
    ''' that Friday.
    ''' </summary>
    Private dtpDateStartPeriod As New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Width = 100, .Value = Today.AddDays(-6)}
    Private dtpDateEndPeriod As New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Width = 100}

    Public Sub New()
        MyBase.New()
        Dim mnuFile As New ToolStripMenuItem("&File")
        ' New and Open go through handlers that save the path and refresh the screen; Backup and
        ' Import Tax Tables run with no refresh, and Import Payroll Setup reloads the employee
        ' list afterward.
        mnuFile.DropDownItems.Add("&New Payroll File", Nothing, AddressOf mnuNew_Click)
        mnuFile.DropDownItems.Add("&Open Payroll File", Nothing, AddressOf mnuOpen_Click)
        mnuFile.DropDownItems.Add("&Backup Payroll File", Nothing, Sub() fh.CreateBackupPayrollFile())
        mnuFile.DropDownItems.Add("Import &Tax Tables", Nothing, Sub() fh.ImportTaxtableFile())
        mnuFile.DropDownItems.Add("Import Payroll &Setup", Nothing, Sub()
                                                                  fh.ImportUserInfo()
                                                                  LoadEmployees()
                                                              End Sub)
        mnuFile.DropDownItems.Add("E&xit", Nothing, Sub() Me.Close())
        mnuMain.Items.Add(mnuFile)
        ' AutoSize lets the panel grow taller when the buttons wrap.
        pnlButtons.Dock = DockStyle.Top
        pnlButtons.AutoSize = True
        ' Each click builds a new instance through Activator.CreateInstance, so every form type
        ' given here needs a public constructor with no parameters.
        AddButton("Deduction Setup", GetType(frmSetupDeductItem))
        AddButton("Wage Setup", GetType(frmSetupWageItem))
        AddButton("Withholding Table Revisions", GetType(frmTaxRevisions))
        AddButton("Print Checks", GetType(frmPrintCheck))
        AddButton("Quarterly Report", GetType(frmQuarterlyTax))
        AddButton("Retirement Liability", GetType(frmRetirePayLiability))
        AddButton("Payroll History", GetType(frmHistory))
        Dim btnAddEmployee As New Button With {.Text = "Add Employee", .AutoSize = True}
        ' mblnAdd opens the employee form for a new employee, and ShowEmployeeScreen refreshes the
        ' list once it closes.
        AddHandler btnAddEmployee.Click, Sub() ShowEmployeeScreen(New frmEmployee With {.mblnAdd = True})
        pnlButtons.Controls.Add(btnAddEmployee)
        ' Payroll input starts a payroll for the period picked here when none is in progress.
        Dim btnPayrollInput As New Button With {.Text = "Payroll Input", .AutoSize = True}
        AddHandler btnPayrollInput.Click, Sub()
                                              ' .Date drops the time part; the end picker
                                              ' otherwise carries the current time of day.
                                              Using frm As New frmPayroll With {.mdtDateStartPeriod = dtpDateStartPeriod.Value.Date, .mdtDateEndPeriod = dtpDateEndPeriod.Value.Date}
                                                  frm.ShowDialog(Me)
                                              End Using
                                          End Sub
        Dim btnSubmitPayroll As New Button With {.Text = "Submit Payroll", .AutoSize = True}
        ' The message shows only when SubmitPayroll returns True; a False result shows nothing
        ' here.
        AddHandler btnSubmitPayroll.Click, Sub() If (New DBHelper).SubmitPayroll() Then MsgBox("The payroll has been submitted.", vbOKOnly, "DorneVia")
        ' The top margin of 8 lines the label text up with the date pickers beside it.
        pnlButtons.Controls.AddRange({New Label With {.Text = "Pay period", .AutoSize = True, .Margin = New Padding(3, 8, 0, 0)}, dtpDateStartPeriod,
                                      New Label With {.Text = "to", .AutoSize = True, .Margin = New Padding(0, 8, 0, 0)}, dtpDateEndPeriod, btnPayrollInput, btnSubmitPayroll})
        ' The employee list: a row's buttons open its setup and its SSN change.
        Dim tsEmployees As New DataGridTableStyle With {.MappingName = "Employee"}
        ' These styles take effect only because the table built in LoadEmployees is also named
        ' "Employee", the style's MappingName.
        tsEmployees.GridColumnStyles.Add(New DataGridTextBoxColumn With {.MappingName = "LName", .HeaderText = "Last Name"})
        tsEmployees.GridColumnStyles.Add(New DataGridTextBoxColumn With {.MappingName = "FName", .HeaderText = "First Name"})
        tsEmployees.GridColumnStyles.Add(New DataGridTextBoxColumn With {.MappingName = "SSN", .HeaderText = "SSN"})
        ' The button columns map to the constant 'Edit' and 'Change SSN' columns the query adds,
        ' which give each row its captions.
        Dim colEdit As New DataGridButtonColumn With {.MappingName = "EditEmployee"}
        Dim colChangeSSN As New DataGridButtonColumn With {.MappingName = "ChangeSSN"}
        ' Cell column 2 is SSN, the third mapped column, so Edit on a row opens that employee by
        ' SSN.
        AddHandler colEdit.Click, Sub(sender, e) ShowEmployeeScreen(New frmEmployee With {.mstrSSN = dgEmployees(e.Row, 2)})
        AddHandler colChangeSSN.Click, Sub(sender, e) ShowEmployeeScreen(New frmSSNReplace With {.strSSN = dgEmployees(e.Row, 2)})
        tsEmployees.GridColumnStyles.AddRange({colEdit, colChangeSSN})
        dgEmployees.TableStyles.Add(tsEmployees)
        ' Together with AllowNew = False in LoadEmployees, the grid shows the data only, with no
        ' editing and no new-row line.
        dgEmployees.ReadOnly = True
        dgEmployees.Dock = DockStyle.Fill
        ' Docking is laid out in reverse order of adding, so the menu and the button panel take
        ' the top first and the Fill grid gets the space left.
        Me.Controls.Add(dgEmployees)
        Me.Controls.Add(pnlButtons)
        Me.Controls.Add(mnuMain)
        Me.MainMenuStrip = mnuMain
        Me.ClientSize = New Size(640, 420)
        Me.StartPosition = FormStartPosition.CenterScreen
        ' The title and the employee list are ready before the form is first shown.
        ShowPayrollFile()
    End Sub

    ''' <summary>
    ''' Adds a button that opens a new instance of the given form as a dialog.
    ''' </summary>
    Private Sub AddButton(ByVal strText As String, ByVal typForm As Type)
        Dim btn As New Button
        btn.Text = strText
        btn.AutoSize = True
        ' The lambda captures typForm, so each button creates its own form type.
        AddHandler btn.Click, Sub()
                                  Using frm As Form = CType(Activator.CreateInstance(typForm), Form)
                                      frm.ShowDialog(Me)
                                  End Using
                              End Sub
        pnlButtons.Controls.Add(btn)
    End Sub

    Private Sub ShowPayrollFile()
        Me.Text = "DorneVia - " & strPath
        LoadEmployees()
    End Sub

    Private Sub LoadEmployees()
        Dim dbh As New DBHelper
        ' The name must match the table style's MappingName.
        Dim dtEmployees As New DataTable("Employee")
        dbh.GetTable(dtEmployees, "SELECT LName, FName, SSN, 'Edit' AS EditEmployee, 'Change SSN' AS ChangeSSN FROM Employee ORDER BY LName, FName", dbh.strCnnPayroll)
        dtEmployees.DefaultView.AllowNew = False
        dgEmployees.DataSource = dtEmployees
    End Sub

    ''' <summary>
    ''' Opens an employee screen, then shows the list again with what it changed.
    ''' </summary>
    Private Sub ShowEmployeeScreen(ByVal frm As Form)
        ' The form passed in is disposed after its dialog closes, and the list reloads however the
        ' dialog was closed.
        Using frm
            frm.ShowDialog(Me)
        End Using
        LoadEmployees()
    End Sub

    Private Sub mnuNew_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' The path is saved and the screen refreshed only when the helper returns True, using
        ' strPath as it stands after the call.
        If fh.CreateNewPayrollFile() Then
            fh.WritePayrollDBPathToXMLFile(strPath)
            ShowPayrollFile()
        End If
    End Sub

    Private Sub mnuOpen_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Same flow as New: save the path and redraw only on True.
        If fh.SelectPayrollFileToOpen() Then
            fh.WritePayrollDBPathToXMLFile(strPath)
            ShowPayrollFile()
        End If
    End Sub
End Class
