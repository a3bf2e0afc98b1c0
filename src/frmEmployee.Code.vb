' Edits one employee record through a one-row DataTable that every input control is bound to. Load
' reads that row from Employee, or, when adding, from TempEmployee after emptying it and inserting
' one blank row, then fills the lookup lists. Changing the employment state reconfigures the
' state-tax controls from that state's row in mdtStates. The home button pushes pending edits into
' the row, validates them with ValidData, saves through DBHelper, and closes; for a new employee
' it also copies TempEmployee into Employee. mblnAdd and mstrSSN must be set before the form
' loads, because Load picks the table and the row from them.
Option Compare Text
Imports System.Text.RegularExpressions

Partial Public Class frmEmployee
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by the opener before Load; True adds a new employee, False edits the row whose SSN is
    ''' mstrSSN. Read again when saving and on close.
    ''' </summary>
    Public mblnAdd As Boolean

    ''' <summary>
    ''' SELECT over TempEmployee or Employee, chosen in Load; Load adds the WHERE clause, and the
    ''' save passes this bare text to SaveDataTableToDB.
    ''' </summary>
    Private mstrQuery As String
    ''' <summary>
    ''' Holds exactly the row loaded in Load; every method reads and writes Rows(0), so the table
    ''' must not be empty once Load has run.
    ''' </summary>
    Private mdtEmployee As DataTable
    ''' <summary>
    ''' Taken from the state's CountyTax column in the state handler; when False, the save blanks
    ''' any stored EmploymentCounty.
    ''' </summary>
    Private mblnCountyTax As Boolean
    ''' <summary>
    ''' Created in the constructor; gives the payroll and tax-table connection strings and the
    ''' lookup tables.
    ''' </summary>
    Private dbh As DBHelper
    Private mstrCnnPayroll As String
    ''' <summary>
    ''' Set True by the date Validating handlers when they null a date, and set False after a
    ''' successful save.
    ''' </summary>
    Private mblnSaveData As Boolean

    Friend WithEvents txtDOB As System.Windows.Forms.TextBox
    Friend WithEvents txtSSN As System.Windows.Forms.TextBox
    Friend WithEvents txtFName As System.Windows.Forms.TextBox
    Friend WithEvents txtLname As System.Windows.Forms.TextBox
    Friend WithEvents lblDOB, lblPhone, lblZip, lblState, lblCity, lblAddress, lblSSN, lblMInit, lblFname, lblLname, lblTitle, lblUD5 As System.Windows.Forms.Label
    Friend WithEvents txtPhone, txtZipCode, txtState, txtCity, txtAddress, txtMInit As System.Windows.Forms.TextBox
    Friend WithEvents btnHome As System.Windows.Forms.Button

    ''' <summary>
    ''' Clears every error mark, then tests the pay tab and the tax tab, marking each bad field.
    ''' Returns True only when nothing is marked. If something is marked, it shows one message,
    ''' switches to the tab holding the errors and falls through to the function's default, False. A
    ''' zero or negative pay value is allowed after a Yes/No prompt: Yes returns False at once with
    ''' focus on that field, and No keeps the value and goes on checking.
    ''' </summary>
    Protected Function ValidData() As Boolean
        Dim blnSetFocus As Boolean = False
        Dim blnSetTaxTabFocus As Boolean = False

        ' Marks left from a previous failed attempt are removed first, so only the current errors
        ' show.
        ErrorProvider1.SetError(txtSSN, "")
        ErrorProvider1.SetError(txtLname, "")
        ErrorProvider1.SetError(txtFName, "")

        ErrorProvider1.SetError(txtPayHourly, "")
        ErrorProvider1.SetError(txtOTMultiplier, "")
        ErrorProvider1.SetError(txtSalaryAnnual, "")
        ErrorProvider1.SetError(cboMaritalStatus, "")
        ErrorProvider1.SetError(txtNumOfAllowances, "")
        ErrorProvider1.SetError(cboEmploymentState, "")
        ErrorProvider1.SetError(cboEmploymentCounty, "")
        ErrorProvider1.SetError(cboMaritalStatusState, "")
        ErrorProvider1.SetError(cboResidentStatusState, "")
        ErrorProvider1.SetError(txtNumofAllowancesState, "")
        ErrorProvider1.SetError(txtNumofAllowancesState1, "")
        ErrorProvider1.SetError(txtStateTaxPctFedTax, "")

        'Check SSN format
        Dim regexSSN As New Regex("^\d{3}-\d{2}-\d{4}$")
        ' Only the dashed form passes: "123-45-6789" matches, but "123456789" and "123-45-678" do
        ' not.
        If Not regexSSN.IsMatch(txtSSN.Text) Then
            ErrorProvider1.SetError(txtSSN, "Must enter a 9 digit Social Security Number")
            blnSetFocus = True
        End If
        If txtLname.Text = "" Then
            ErrorProvider1.SetError(txtLname, "Must enter a last name")
            blnSetFocus = True
        End If
        If txtFName.Text = "" Then
            ErrorProvider1.SetError(txtFName, "Must enter a first name")
            blnSetFocus = True
        End If
        ' Only the fields of the chosen pay type are checked: hourly rate and overtime multiplier,
        ' or annual salary.
        If Not chkSalary.Checked Then
            ' CDbl in the ElseIf is reached only once the text is numeric. "abc" is marked as an
            ' error, while "0" or "-5" leads to the prompt.
            If txtPayHourly.Text = "" Or Not IsNumeric(txtPayHourly.Text) Then
                ErrorProvider1.SetError(txtPayHourly, "Must enter hourly pay rate")
                blnSetFocus = True
            ElseIf CDbl(txtPayHourly.Text) <= 0 Then
                Dim intAnswer As Integer
                intAnswer = MsgBox("Hourly pay rate typically has a value greater than zero. Would you like to edit this value?", MsgBoxStyle.YesNo, "DorneVia")
                ' Repaints the form after the dialog closes.
                Me.Refresh()
                If intAnswer = MsgBoxResult.Yes Then
                    TabControl1.SelectedTab = TabControl1.TabPages(0)
                    txtPayHourly.Focus()
                    Return False
                End If
            End If
            If txtOTMultiplier.Text = "" Or Not IsNumeric(txtOTMultiplier.Text) Then
                ErrorProvider1.SetError(txtOTMultiplier, "Must enter overtime multiplier")
                blnSetFocus = True
            ElseIf CDbl(txtOTMultiplier.Text) <= 0 Then
                Dim intAnswer As Integer
                intAnswer = MsgBox("The Overtime Multiplier is currently set to zero. This value is typically 1.5. Would you like to edit this value?", MsgBoxStyle.YesNo, "DorneVia")
                Me.Refresh()

                If intAnswer = MsgBoxResult.Yes Then
                    TabControl1.SelectedTab = TabControl1.TabPages(0)
                    txtOTMultiplier.Focus()
                    Return False
                End If
            End If
        Else
            If txtSalaryAnnual.Text = "" Or Not IsNumeric(txtSalaryAnnual.Text) Then
                ErrorProvider1.SetError(txtSalaryAnnual, "Must enter annual salary")
                blnSetFocus = True
            ElseIf CDbl(txtSalaryAnnual.Text) <= 0 Then
                Dim intAnswer As Integer
                intAnswer = MsgBox("Annual Salary is typically greater than zero. Would you like to edit this value?", MsgBoxStyle.YesNo, "DorneVia")
                Me.Refresh()

                If intAnswer = MsgBoxResult.Yes Then
                    TabControl1.SelectedTab = TabControl1.TabPages(0)
                    txtSalaryAnnual.Focus()
                    Return False
                End If
            End If
        End If

        ' Tax-tab problems set a separate flag, so that tab is shown only when the first tab has
        ' no errors.
        If cboMaritalStatus.Text = "" Then
            ErrorProvider1.SetError(cboMaritalStatus, "Must select a marital status")
            blnSetTaxTabFocus = True
        End If
        If txtNumOfAllowances.Text = "" Or Not IsNumeric(txtNumOfAllowances.Text) Then
            ErrorProvider1.SetError(txtNumOfAllowances, "Must enter a number ")
            blnSetTaxTabFocus = True
        End If
        If cboEmploymentState.Text = "" Then
            ErrorProvider1.SetError(cboEmploymentState, "Must select a state")
            blnSetTaxTabFocus = True
        End If
        ' Disabled controls are skipped. The state handler enables only the fields the selected
        ' state uses, so only those fields are required.
        If cboEmploymentCounty.Enabled And cboEmploymentCounty.Text = "" Then
            ErrorProvider1.SetError(cboEmploymentCounty, "Must select a county")
            blnSetTaxTabFocus = True
        End If
        If cboMaritalStatusState.Enabled And cboMaritalStatusState.Text = "" Then
            ErrorProvider1.SetError(cboMaritalStatusState, "Must select a marital status")
            blnSetTaxTabFocus = True
        End If
        If cboResidentStatusState.Enabled And cboResidentStatusState.Text = "" Then
            ErrorProvider1.SetError(cboResidentStatusState, "Must select a resident status")
            blnSetTaxTabFocus = True
        End If
        If txtNumofAllowancesState.Enabled And txtNumofAllowancesState.Text = "" Then
            ' The label holds the state's AllowancesDesc, so the message names the state's own
            ' term.
            ErrorProvider1.SetError(txtNumofAllowancesState, "Must enter " & lblNumofAllowancesState.Text)
            blnSetTaxTabFocus = True
        End If
        If txtNumofAllowancesState1.Enabled And txtNumofAllowancesState1.Text = "" Then
            ErrorProvider1.SetError(txtNumofAllowancesState1, "Must enter " & lblNumofAllowancesState1.Text)
            blnSetTaxTabFocus = True
        End If
        If txtStateTaxPctFedTax.Enabled And txtStateTaxPctFedTax.Text = "" Then
            ErrorProvider1.SetError(txtStateTaxPctFedTax, "Must enter state tax as a percent of federal tax.")
            blnSetTaxTabFocus = True
        End If
        ' Errors on the first tab take precedence when deciding which tab to show.
        If blnSetFocus Then
            TabControl1.SelectedTab = TabControl1.TabPages(0)
            MsgBox("There are input errors on this form. Please correct all marked items.", MsgBoxStyle.OkOnly, "DorneVia")
            Me.Refresh()
        ElseIf blnSetTaxTabFocus Then
            TabControl1.SelectedTab = TabControl1.TabPages(1)
            MsgBox("There are input errors on this form. Please correct all marked items.", MsgBoxStyle.OkOnly, "DorneVia")
            Me.Refresh()
        Else
            Return True
        End If

    End Function
    ''' <summary>
    ''' Returns True after a save. It returns False when ValidData fails (the default value) or when
    ''' adding an SSN that is already in Employee. The row is written to mstrQuery's table before
    ''' the duplicate check runs. For an add, that table is TempEmployee, and the check looks only
    ''' at Employee.
    ''' </summary>
    Protected Function ValidateAndSaveData() As Boolean


        If ValidData() Then

            ' When the state has no county tax, a non-blank county left over from another state is
            ' cleared before saving.
            If Not mblnCountyTax And _
               (Len(Trim(mdtEmployee.Rows(0).Item("EmploymentCounty").ToString)) > 0) Then mdtEmployee.Rows(0).Item("EmploymentCounty") = ""
            ' AcceptChanges after the write makes these values the ones a later Cancel returns to.
            dbh.SaveDataTableToDB(mdtEmployee, mstrQuery, mstrCnnPayroll)
            mdtEmployee.AcceptChanges()

            If Not mblnAdd Then
                ' An existing employee's saved values are also pushed to the matching TempWageData
                ' row.
                UpdateTempWageWithEmployeeData(CStr(mdtEmployee.Rows(0).Item("SSN")))
            End If

            If mblnAdd = True Then
                'If adding new employee, check to see that there isn't already an employee with same ssn
                If SSNExist(txtSSN.Text) Then
                    Dim msgResponse As String
                    msgResponse = "An employee with the Social Security number (" & txtSSN.Text & ") already exists in the database."
                    msgResponse = msgResponse & vbCrLf & "Please verify the Social Security number is correct."
                    MsgBox(msgResponse, MsgBoxStyle.OkOnly, "DorneVia")
                    Me.Refresh()
                    Return False
                End If
            End If

            ' Nothing is left to roll back; the ColumnChanged handler added in Load enables Cancel
            ' again on the next edit.
            btnCancel.Enabled = False
            mblnSaveData = False

            Return True
        End If

    End Function
    ''' <summary>
    ''' Runs only after a successful save. TempEmployee was emptied in Load, so it holds just this
    ''' employee's row. INSERT ... SELECT * requires TempEmployee and Employee to have the same
    ''' columns in the same order.
    ''' </summary>
    Private Sub InsertTempEmployeeIntoEmployeeTable()
        If mblnAdd = True Then
            Dim sql As String = "INSERT INTO Employee SELECT * FROM TempEmployee "
            DBHelper.DBExecuteNonQuery(sql, mstrCnnPayroll)
        End If
    End Sub
    ''' <summary>
    ''' Set by the opener before showing the form: the SSN of the employee to edit (mblnAdd False).
    ''' </summary>
    Public mstrSSN As String
    ''' <summary>
    ''' Source of the state list and of the per-state tax settings that the state handler reads from
    ''' the selected item.
    ''' </summary>
    Private mdtStates As DataTable
    ''' <summary>
    ''' Every state/county pair from CountyTaxRates; the state handler shows only the current
    ''' state's counties through a DataView.
    ''' </summary>
    Private mdtCounties As New DataTable

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' The payroll connection string is fixed here, before Load uses it for every query.
        dbh = New DBHelper
        mstrCnnPayroll = dbh.strCnnPayroll
    End Sub

    Private Sub frmEmployee_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A blank SSN makes the WHERE SSN = ? below find the blank row inserted next.
        If mblnAdd Then
            ' A new employee is staged as a blank row of TempEmployee and copied into Employee on Close.
            mstrSSN = ""
            ' Emptying TempEmployee first leaves exactly one row, which is the one later copied
            ' into Employee.
            DBHelper.DBExecuteNonQuery("DELETE * FROM TempEmployee", mstrCnnPayroll)
            DBHelper.DBExecuteNonQuery("INSERT INTO TempEmployee (SSN) VALUES ('')", mstrCnnPayroll)
            mstrQuery = "SELECT * FROM TempEmployee"
        Else
            mstrQuery = "SELECT * FROM Employee"
        End If
        mdtEmployee = New DataTable
        ' OleDb matches ? markers by position, so the parameter name is not used; Fill opens and
        ' closes the connection itself.
        Dim cmdEmployee As New OleDb.OleDbCommand(mstrQuery & " WHERE SSN = ?", New OleDb.OleDbConnection(mstrCnnPayroll))
        cmdEmployee.Parameters.AddWithValue("SSN", mstrSSN)
        Dim daEmployee As New OleDb.OleDbDataAdapter(cmdEmployee)
        ' Later code reads Rows(0), so when editing, mstrSSN must match a row in Employee.
        daEmployee.Fill(mdtEmployee)

        ' The lists, then every control bound to its column of row 0.
        dbh.GetTable(mdtCounties, "SELECT DISTINCT StateAbbr, CountyAbbr FROM CountyTaxRates", dbh.strCnnTaxtable)
        mdtStates = dbh.GetStatesTable(dbh.strCnnTaxtable)
        SetList(cboMaritalStatus, dbh.GetMaritalStatusTable, "Status", "StatusAbbr")
        SetList(cboResidentStatusState, dbh.GetResidentStatusTable, "Status", "StatusAbbr")
        SetList(cboEmploymentState, mdtStates, "StateName", "StateAbbr")
        ' These two lists get their rows in the state handler; passing Nothing leaves them empty
        ' until then.
        SetList(cboMaritalStatusState, Nothing, "Status", "StatusAbbr")
        SetList(cboEmploymentCounty, Nothing, "CountyAbbr", "CountyAbbr")
        ' ctls and strColumns are paired by index. A control added to one array needs its column
        ' at the same position in the other.
        Dim ctls() As Control = {txtLname, txtFName, txtMInit, txtSSN, txtAddress, txtCity, txtState, txtZipCode, txtPhone, txtDOB, txtHire, txtTermination, _
            txtSalaryAnnual, txtPayHourly, txtOTMultiplier, txtUD1Input, txtUD2Input, txtUD3Input, txtUD4Input, txtUD5Input, _
            txtNumOfAllowances, txtFedIncomeTaxAdditional, txtNumofAllowancesState, txtNumofAllowancesState1, txtStateTaxPctFedTax, txtStateIncomeTaxAdditional, _
            chkSalary, chkEmpTerminated, chkFedIncomeTax, chkFedUnempTax, chkStateIncomeTax, chkStateUnempTax, chkSocialSecurityTax, chkMedicareTax, chkLocalIncomeTax, chkLocalIncomeTax2, _
            cboMaritalStatus, cboEmploymentCounty, cboMaritalStatusState, cboResidentStatusState, cboEmploymentState}
        Dim strColumns() As String = {"LName", "FName", "MInit", "SSN", "Address", "City", "State", "ZipCode", "Phone", "DateOfBirth", "HireDate", "TerminationDate", _
            "SalaryAnnual", "PayRate_Hr", "OTMultiplier", "UD1Input", "UD2Input", "UD3Input", "UD4Input", "UD5Input", _
            "NumOfAllowances", "FedIncomeTaxAdditional", "NumOfAllowancesState", "NumOfAllowancesState1", "StateTaxPctFedTax", "StateIncomeTaxAdditional", _
            "Salary", "Terminated", "CollectFedIncomeTax", "CollectFedUnempTax", "CollectStateIncomeTax", "CollectStateUnempTax", "CollectSocialSecurityTax", "CollectMedicareTax", "CollectLocalIncomeTax", "CollectLocalIncomeTax2", _
            "MaritalStatus", "EmploymentCounty", "MaritalStatusState", "ResidentStatusState", "EmploymentState"}
        ' A control binds once it is created, so the tax tab's controls are created now, not when first shown.
        TabControl1.SelectedIndex = 1
        TabControl1.SelectedIndex = 0
        ' Text boxes bind Text, check boxes bind Checked, and combo boxes bind SelectedValue to
        ' the paired column.
        For i As Integer = 0 To ctls.Length - 1
            If TypeOf ctls(i) Is TextBox Then
                ' OnPropertyChanged writes each keystroke into the row. A DBNull value shows as
                ' "". Under Option Compare Text, "*Date*" matches DateOfBirth, HireDate and
                ' TerminationDate, and those columns show in short date format ("d").
                ctls(i).DataBindings.Add("Text", mdtEmployee, strColumns(i), True, DataSourceUpdateMode.OnPropertyChanged, "", IIf(strColumns(i) Like "*Date*", "d", ""))
                ' Empty text is the null value "": an emptied amount or date is saved as no value.
                AddHandler ctls(i).DataBindings(0).Parse, Sub(o, ev) If "".Equals(ev.Value) And ev.DesiredType IsNot GetType(String) Then ev.Value = DBNull.Value
            ElseIf TypeOf ctls(i) Is CheckBox Then
                ctls(i).DataBindings.Add("Checked", mdtEmployee, strColumns(i), True, DataSourceUpdateMode.OnPropertyChanged)
            Else
                ' This binding uses the default update mode, so a combo writes only on validation;
                ' the home button forces those writes.
                ctls(i).DataBindings.Add("SelectedValue", mdtEmployee, strColumns(i))
            End If
        Next
        ' The handler exits while cboEmploymentState has no binding, so it is run once here to set
        ' up the state controls for the loaded state.
        cboEmploymentState_SelectedIndexChanged(cboEmploymentState, EventArgs.Empty)

        ' The five deduction inputs are labelled from UDPayrollDeductions; unused slots are hidden.
        Dim dtUD As New DataTable
        ' The loop reads rows 0 to 4 in ID order, so the table must hold at least five rows.
        dbh.GetTable(dtUD, "SELECT * FROM UDPayrollDeductions ORDER BY ID", mstrCnnPayroll)
        Dim lblUDs() As Label = {lblUD1, lblUD2, lblUD3, lblUD4, lblUD5}
        Dim lblSymbols() As Label = {lblUD1Symbol, lblUD2Symbol, lblUD3Symbol, lblUD4Symbol, lblUD5Symbol}
        Dim txtUDs() As TextBox = {txtUD1Input, txtUD2Input, txtUD3Input, txtUD4Input, txtUD5Input}
        For i As Integer = 0 To 4
            lblUDs(i).Text = dtUD.Rows(i)("Description").ToString
            ' A PctOfIncome value of True shows "%"; anything else shows "$".
            lblSymbols(i).Text = IIf(dtUD.Rows(i)("PctOfIncome"), "%", "$")
            ' An empty Description hides that slot's label, its symbol and its input box.
            lblUDs(i).Visible = lblUDs(i).Text <> ""
            lblSymbols(i).Visible = lblUDs(i).Visible
            txtUDs(i).Visible = lblUDs(i).Visible
        Next
        ' The whole group is hidden when the deduction count is zero.
        grpUDInputs.Visible = dbh.GetUDPayrollDeductionsCount() > 0
        ' Any column change, including every keystroke in a bound box, enables Cancel.
        AddHandler mdtEmployee.ColumnChanged, Sub() btnCancel.Enabled = True
        btnCancel.Enabled = False
    End Sub

    ''' <summary>
    ''' DisplayMember and ValueMember are set before DataSource so the new list uses them; a Nothing
    ''' source empties the list.
    ''' </summary>
    Private Sub SetList(ByVal cbo As ComboBox, ByVal dtList As Object, ByVal strDisplay As String, ByVal strValue As String)
        cbo.DisplayMember = strDisplay
        cbo.ValueMember = strValue
        cbo.DataSource = dtList
    End Sub

    ''' <summary>
    ''' The state's row in States says which state fields apply, what the allowance labels read and
    ''' whether it has county tax; the fields that don't apply are disabled.
    ''' </summary>
    Private Sub cboEmploymentState_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmploymentState.SelectedIndexChanged
        ' Selection changes fired while the lists are being filled at load happen before this
        ' combo is bound, so they are ignored.
        If cboEmploymentState.DataBindings.Count = 0 Then Exit Sub
        ' With no selection, a detached blank row is used. Every flag is DBNull, and Equals(True)
        ' on DBNull is False, while each text is "". All optional state fields are therefore
        ' disabled and the county list is empty.
        Dim drState As DataRow = mdtStates.NewRow
        If cboEmploymentState.SelectedIndex >= 0 Then drState = CType(cboEmploymentState.SelectedItem, DataRowView).Row
        With drState
            ' A state with MaritalStatusLetters uses a lettered list. The argument is True only
            ' for "A-E", compared without regard to case under Option Compare Text. Other states
            ' build the list from their individual status flags.
            If .Item("MaritalStatusLetters").ToString <> "" Then
                cboMaritalStatusState.DataSource = dbh.GetMaritalStatusStatesTable_Letters(.Item("MaritalStatusLetters") = "A-E")
            Else
                cboMaritalStatusState.DataSource = dbh.GetMaritalStatusStatesTable(.Item("ZeroExemptions").Equals(True), .Item("StatusSingle").Equals(True), .Item("StatusHeadOfHousehold").Equals(True), _
                    .Item("StatusMarried1Income").Equals(True), .Item("StatusMarried2Income").Equals(True), .Item("StatusMarriedFileSeparate").Equals(True), .Item("StatusMarriedFileJoint").Equals(True))
            End If
            ' State marital status is required only when the state's list has entries (see
            ' ValidData).
            cboMaritalStatusState.Enabled = cboMaritalStatusState.Items.Count > 0
            cboResidentStatusState.Enabled = .Item("ResidentStatus").Equals(True)
            lblNumofAllowancesState.Text = .Item("AllowancesDesc").ToString
            ' An empty AllowancesDesc disables the first state-allowances box, and the same rule
            ' applies to the second box below.
            txtNumofAllowancesState.Enabled = lblNumofAllowancesState.Text <> ""
            lblNumofAllowancesState1.Text = .Item("AllowancesDesc1").ToString
            txtNumofAllowancesState1.Enabled = lblNumofAllowancesState1.Text <> ""
            txtStateTaxPctFedTax.Enabled = .Item("StateTaxPctFedTax").Equals(True)
            mblnCountyTax = .Item("CountyTax").Equals(True)
            ' Shows only the selected state's counties, sorted by CountyAbbr; the county list
            ' becomes usable only when the state has county tax.
            cboEmploymentCounty.DataSource = New DataView(mdtCounties, "StateAbbr = '" & .Item("StateAbbr").ToString & "'", "CountyAbbr", DataViewRowState.CurrentRows)
            cboEmploymentCounty.Enabled = mblnCountyTax
        End With
        ' The new lists show the employee's saved values where they hold them.
        cboMaritalStatusState.DataBindings(0).ReadValue()
        cboEmploymentCounty.DataBindings(0).ReadValue()
    End Sub

    ''' <summary>
    ''' Returns True when any Employee row has this SSN; it opens and closes its own connection.
    ''' </summary>
    Private Function SSNExist(ByVal strSSN As String) As Boolean
        Dim cnnPayroll As New OleDb.OleDbConnection(mstrCnnPayroll)
        Dim cmdSSN As New OleDb.OleDbCommand("SELECT SSN FROM Employee WHERE SSN = ?", cnnPayroll)
        cmdSSN.Parameters.AddWithValue("SSN", strSSN)
        cnnPayroll.Open()
        Dim drSSN As OleDb.OleDbDataReader = cmdSSN.ExecuteReader
        SSNExist = drSSN.Read
        drSSN.Close()
        cnnPayroll.Close()
    End Function

    ''' <summary>
    ''' The employee's row in TempWageData, if a payroll is in progress, takes the saved employee data.
    ''' </summary>
    Private Sub UpdateTempWageWithEmployeeData(ByVal strSSN As String)
        ' Passes row 0 with SSN as the matching column and blnWriteNulls True.
        dbh.UpdateDB_WithDataRow(mdtEmployee.Rows(0), "TempWageData", "SSN", blnWriteNulls:=True)
    End Sub

    ''' <summary>
    ''' Runs for both the home button and the menu item. Saving happens only here, and the form
    ''' closes only when the save succeeds.
    ''' </summary>
    Private Sub btnHome_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHome.Click, mnuBacktoMain.Click
        ' The lists write what they show, as leaving them does.
        For Each cbo As ComboBox In {cboMaritalStatus, cboEmploymentState, cboEmploymentCounty, cboMaritalStatusState, cboResidentStatusState}
            ' The combo bindings update only on validation, so their shown values are written into
            ' the row before checking.
            cbo.DataBindings(0).WriteValue()
        Next
        ' Commits any pending edit on the row so ValidData and the save see it.
        Me.BindingContext(mdtEmployee).EndCurrentEdit()
        If ValidateAndSaveData() Then
            InsertTempEmployeeIntoEmployeeTable()
            Close()
        End If
    End Sub

    ''' <summary>
    ''' CancelCurrentEdit drops the pending edit, and RejectChanges returns the row to its last
    ''' accepted values, from load or the last save. Refresh pushes those values back into the bound
    ''' controls.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' The row and the bound controls go back to the saved values.
        Me.BindingContext(mdtEmployee).CancelCurrentEdit()
        mdtEmployee.RejectChanges()
        CType(Me.BindingContext(mdtEmployee), CurrencyManager).Refresh()
        btnCancel.Enabled = False
    End Sub

    ''' <summary>
    ''' Closes without saving. For an add, Employee is left unchanged, and the staging row stays in
    ''' TempEmployee until the next add empties it.
    ''' </summary>
    Private Sub btnCancelNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelNew.Click
        Close()
    End Sub

    ''' <summary>
    ''' An amount that is not a number is shown as 0, so that its column can take it.
    ''' </summary>
    Private Sub txtAmount_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFedIncomeTaxAdditional.Leave, txtOTMultiplier.Leave, txtPayHourly.Leave, _
        txtSalaryAnnual.Leave, txtStateIncomeTaxAdditional.Leave, txtUD1Input.Leave, txtUD2Input.Leave, txtUD3Input.Leave, txtUD4Input.Leave, txtUD5Input.Leave
        ' sender is late-bound. "abc" becomes "0", and " 12.5" is kept. Blank text stays blank,
        ' and the Parse handler stores it as DBNull.
        If Trim(sender.Text) <> "" And Not IsNumeric(sender.Text) Then sender.Text = "0"
    End Sub
    ''' <summary>
    ''' Enter (character 13) moves focus to the next control in tab order, and setting Handled
    ''' suppresses the key. The same pattern repeats in the handlers below.
    ''' </summary>
    Private Sub txtLname_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLname.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtFname_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFName.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub

    Private Sub txtMInit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMInit.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub

    Private Sub txtSSN_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSSN.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub

    Private Sub txtAddress_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAddress.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub

    Private Sub txtCity_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCity.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub

    Private Sub txtState_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtState.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub

    Private Sub txtZipcode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtZipCode.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub

    Private Sub txtPhone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPhone.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub

    Private Sub txtDOB_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDOB.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtHire_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHire.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub chkEmpTerminated_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chkEmpTerminated.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtTermination_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTermination.KeyPress
        ' Enter skips to whichever pay field is in use: annual salary when it is enabled,
        ' otherwise the hourly rate.
        If Asc(e.KeyChar) = 13 Then
            If txtSalaryAnnual.Enabled Then
                txtSalaryAnnual.Focus()
            Else
                txtPayHourly.Focus()
            End If

            e.Handled = True
        End If
    End Sub
    Private Sub txtSalaryAnnual_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSalaryAnnual.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtPayHourly_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPayHourly.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Enter moves to the first deduction box when that box is shown; otherwise it jumps to the tax
    ''' tab.
    ''' </summary>
    Private Sub txtOTMultiplier_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOTMultiplier.KeyPress
        If Asc(e.KeyChar) = 13 Then
            If txtUD1Input.Visible Then
                ProcessTabKey(True)
            Else
                TabControl1.SelectedTab = TabControl1.TabPages(1)
            End If

            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Each deduction box passes Enter on to the next box only while that box is visible. After the
    ''' last visible box, focus goes to the tax tab.
    ''' </summary>
    Private Sub txtUD1Input_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUD1Input.KeyPress
        If Asc(e.KeyChar) = 13 Then
            If txtUD2Input.Visible Then
                ProcessTabKey(True)
            Else
                TabControl1.SelectedTab = TabControl1.TabPages(1)
            End If

            e.Handled = True
        End If
    End Sub

    Private Sub txtUD2Input_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUD2Input.KeyPress
        If Asc(e.KeyChar) = 13 Then
            If txtUD3Input.Visible Then
                ProcessTabKey(True)
            Else
                TabControl1.SelectedTab = TabControl1.TabPages(1)
            End If

            e.Handled = True
        End If
    End Sub
    Private Sub txtUD3Input_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUD3Input.KeyPress
        If Asc(e.KeyChar) = 13 Then
            If txtUD4Input.Visible Then
                ProcessTabKey(True)
            Else
                TabControl1.SelectedTab = TabControl1.TabPages(1)
            End If

            e.Handled = True
        End If
    End Sub
    Private Sub txtUD4Input_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUD4Input.KeyPress
        If Asc(e.KeyChar) = 13 Then
            If txtUD5Input.Visible Then
                ProcessTabKey(True)
            Else
                TabControl1.SelectedTab = TabControl1.TabPages(1)
            End If

            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' The fifth deduction box is the last one on the first tab, so Enter always opens the tax tab.
    ''' </summary>
    Private Sub txtUD5Input_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUD5Input.KeyPress
        If Asc(e.KeyChar) = 13 Then
            TabControl1.SelectedTab = TabControl1.TabPages(1)
            e.Handled = True
        End If
    End Sub
    Private Sub cboMaritalStatus_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboMaritalStatus.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtNumOfAllowances_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumOfAllowances.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtFedIncomeTaxAdditional_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFedIncomeTaxAdditional.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub cboEmploymentState_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboEmploymentState.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub cboEmploymentCounty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboEmploymentCounty.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub cboResidentStatusState_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboResidentStatusState.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub cboMaritalStatusState_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboMaritalStatusState.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ProcessTabKey(True)
            e.Handled = True
        End If

    End Sub
    Private Sub txtNumofAllowancesState_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumofAllowancesState.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtNumofAllowancesState1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumofAllowancesState1.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtStateTaxPctFedTax_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStateTaxPctFedTax.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    Private Sub txtStateIncomeTaxAdditional_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStateIncomeTaxAdditional.KeyPress
        If Asc(e.KeyChar) = 13 Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Clicking a numeric box selects its text, so typing replaces the old value. The handlers
    ''' below do the same for the other numeric boxes.
    ''' </summary>
    Private Sub txtSalaryAnnual_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSalaryAnnual.Click
        txtSalaryAnnual.SelectAll()
    End Sub
    Private Sub txtPayHourly_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPayHourly.Click
        txtPayHourly.SelectAll()
    End Sub

    Private Sub txtOTMultiplier_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOTMultiplier.Click
        txtOTMultiplier.SelectAll()
    End Sub
    Private Sub txtUD1Input_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUD1Input.Click
        txtUD1Input.SelectAll()
    End Sub
    Private Sub txtUD2Input_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUD2Input.Click
        txtUD2Input.SelectAll()
    End Sub
    Private Sub txtUD3Input_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUD3Input.Click
        txtUD3Input.SelectAll()
    End Sub
    Private Sub txtUD4Input_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUD4Input.Click
        txtUD4Input.SelectAll()
    End Sub
    Private Sub txtUD5Input_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUD5Input.Click
        txtUD5Input.SelectAll()
    End Sub

    Private Sub txtNumOfAllowances_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumOfAllowances.Click
        txtNumOfAllowances.SelectAll()
    End Sub
    Private Sub txtNumofAllowancesState_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumofAllowancesState.Click
        txtNumofAllowancesState.SelectAll()
    End Sub
    Private Sub txtNumofAllowancesState1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumofAllowancesState1.Click
        txtNumofAllowancesState1.SelectAll()
    End Sub
    Private Sub txtFedIncomeTaxAdditional_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFedIncomeTaxAdditional.Click
        txtFedIncomeTaxAdditional.SelectAll()
    End Sub
    Private Sub txtStateIncomeTaxAdditional_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStateIncomeTaxAdditional.Click
        txtStateIncomeTaxAdditional.SelectAll()
    End Sub

    ''' <summary>
    ''' Text that is not a date, such as "abc" or blank, stores DBNull in the column. Focus may
    ''' still leave the box, because the event is not cancelled. The hire and termination handlers
    ''' below follow the same rule.
    ''' </summary>
    Private Sub txtDOB_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtDOB.Validating
        If Not IsDate(txtDOB.Text) Then
            mdtEmployee.Rows(0).Item("DateOfBirth") = System.DBNull.Value
            mblnSaveData = True
        End If

    End Sub
    Private Sub txtHire_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtHire.Validating
        If Not IsDate(txtHire.Text) Then
            mdtEmployee.Rows(0).Item("HireDate") = System.DBNull.Value
            mblnSaveData = True
        End If

    End Sub
    Private Sub txtTermination_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTermination.Validating
        If Not IsDate(txtTermination.Text) Then
            mdtEmployee.Rows(0).Item("TerminationDate") = System.DBNull.Value
            mblnSaveData = True
        End If
    End Sub
End Class
