Option Strict Off

''' <summary>
''' Employee setup (frmEmployee), the SSN change (frmSSNReplace) and the main window's employee list.
''' </summary>
Public Class EmployeeTests
    ''' <summary>
    ''' Used for its strCnnPayroll connection string in the setup SQL, and as the instance whose
    ''' UpdateDB_WithDataTable is tested.
    ''' </summary>
    Private dbh As New DBHelper

    ' A new employee's form, filled in validly (hourly, Texas) but for the SSN given
    Private Function NewEmployee(ByVal strSSN As String) As frmEmployee
        ' The add tests set mblnAdd = True, while the edit tests set mstrSSN instead. The fields
        ' are filled after Show, so they replace whatever the form loads as it opens.
        Dim frm As New frmEmployee With {.mblnAdd = True}
        frm.Show()
        frm.txtLname.Text = "Smith"
        frm.txtFName.Text = "Anna"
        frm.txtSSN.Text = strSSN
        frm.txtPayHourly.Text = "20"
        frm.txtOTMultiplier.Text = "1.5"
        ' Both combos are set by SelectedValue, the stored code, not by the shown text. A code
        ' such as "IN" is displayed as "Indiana".
        frm.cboMaritalStatus.SelectedValue = "S"
        frm.cboEmploymentState.SelectedValue = "TX"
        Return frm
    End Function

    <Fact>
    Public Sub AddRefusesAnSSNWithoutDashesAndCloseSavesTheEmployee()
        ' Each test starts from a fresh payroll file, so Rows(0) of Employee below can only be the
        ' employee this test saves.
        TestFiles.NewPayrollFile()
        Dim frm As frmEmployee = NewEmployee("123456789")
        ' The answer is given before the click, because the refused save raises its message while
        ' the click runs.
        TestFiles.Answer(MsgBoxResult.Ok)
        frm.btnHome.PerformClick()
        ' A nine-digit SSN without dashes is refused. The error is set on txtSSN and the form
        ' stays visible.
        Assert.Equal("Must enter a 9 digit Social Security Number", frm.ErrorProvider1.GetError(frm.txtSSN))
        Assert.True(frm.Visible)
        frm.txtSSN.Text = "123-45-6789"
        frm.btnHome.PerformClick()
        ' A valid save hides the form. PayRate_Hr goes through ToString so that the stored number
        ' compares with the text "20".
        Assert.False(frm.Visible)
        Dim dt As DataTable = Table("SELECT * FROM Employee")
        Assert.Equal({"Smith", "123-45-6789", "20", "S", "TX"}, {dt.Rows(0)("LName"), dt.Rows(0)("SSN"), dt.Rows(0)("PayRate_Hr").ToString, dt.Rows(0)("MaritalStatus"), dt.Rows(0)("EmploymentState")})
    End Sub

    <Fact>
    Public Sub AnEmptyFormMarksTheNamesSSNPayAndTaxFields()
        TestFiles.NewPayrollFile()
        Dim frm As New frmEmployee With {.mblnAdd = True}
        frm.Show()
        TestFiles.Answer(MsgBoxResult.Ok)
        frm.btnHome.PerformClick()
        ' Each of these seven required controls must carry some error text. The exact wording is
        ' checked only for the SSN.
        For Each ctl As Control In {frm.txtSSN, frm.txtLname, frm.txtFName, frm.txtPayHourly, frm.txtOTMultiplier, frm.cboMaritalStatus, frm.cboEmploymentState}
            Assert.NotEqual("", frm.ErrorProvider1.GetError(ctl))
        Next
        Assert.Equal("There are input errors on this form. Please correct all marked items.", TestFiles.Messages.Last())
        ' A salaried employee is asked for the salary instead of the rate
        frm.chkSalary.Checked = True
        frm.btnHome.PerformClick()
        Assert.Equal({"Must enter annual salary", ""}, {frm.ErrorProvider1.GetError(frm.txtSalaryAnnual), frm.ErrorProvider1.GetError(frm.txtPayHourly)})
        ' No Employee row is written while errors remain.
        Assert.Equal(0, Table("SELECT * FROM Employee").Rows.Count)
        frm.Close()
    End Sub

    <Fact>
    Public Sub AddingASecondEmployeeWithTheSameSSNIsRefused()
        TestFiles.NewPayrollFile()
        ' The first employee is saved at once. The second reuses the SSN with the name Jones, so
        ' the single surviving row's LName shows which save was kept.
        NewEmployee("123-45-6789").btnHome.PerformClick()
        Dim frm As frmEmployee = NewEmployee("123-45-6789")
        frm.txtLname.Text = "Jones"
        TestFiles.Answer(MsgBoxResult.Ok)
        frm.btnHome.PerformClick()
        Assert.StartsWith("An employee with the Social Security number (123-45-6789) already exists", TestFiles.Messages.Last())
        Assert.True(frm.Visible)
        Assert.Equal("Smith", Table("SELECT * FROM Employee").Rows.Cast(Of DataRow).Single()("LName"))
        frm.Close()
    End Sub

    <Fact>
    Public Sub EachStateEnablesOnlyTheFieldsItAsksFor()
        TestFiles.NewPayrollFile()
        Dim frm As frmEmployee = NewEmployee("123-45-6789")
        ' CA enables the state marital status and the second allowance box. IN enables the county
        ' list with its three entries. TX disables all of them.
        frm.cboEmploymentState.SelectedValue = "CA"
        Assert.Equal({True, False, True, False, False}, {frm.cboMaritalStatusState.Enabled, frm.cboEmploymentCounty.Enabled, frm.txtNumofAllowancesState1.Enabled, frm.cboResidentStatusState.Enabled, frm.txtStateTaxPctFedTax.Enabled})
        ' CA's marital status list holds exactly S and M, in that order.
        Assert.Equal({"S", "M"}, CType(frm.cboMaritalStatusState.DataSource, DataTable).Rows.Cast(Of DataRow).Select(Function(dr) dr("StatusAbbr")))
        Assert.Equal("Regular Withholding Allowances", frm.lblNumofAllowancesState.Text)
        frm.cboEmploymentState.SelectedValue = "IN"
        Assert.Equal({False, True, 3}, {frm.cboMaritalStatusState.Enabled, frm.cboEmploymentCounty.Enabled, frm.cboEmploymentCounty.Items.Count})
        Assert.Equal("Personal Exemptions", frm.lblNumofAllowancesState.Text)
        frm.cboEmploymentState.SelectedValue = "TX"
        Assert.Equal({False, False, False}, {frm.cboMaritalStatusState.Enabled, frm.cboEmploymentCounty.Enabled, frm.txtNumofAllowancesState.Enabled})
        ' A state without county tax does not keep a county
        frm.cboEmploymentState.SelectedValue = "IN"
        frm.cboEmploymentCounty.SelectedValue = "MARION"
        ' WriteValue pushes the county into the bound data right away. The test thus proves that
        ' switching to TX clears a county already held, not just one shown in the box.
        frm.cboEmploymentCounty.DataBindings(0).WriteValue()
        frm.cboEmploymentState.SelectedValue = "TX"
        frm.btnHome.PerformClick()
        Assert.Equal("", Table("SELECT EmploymentCounty FROM Employee").Rows(0)(0).ToString)
    End Sub

    <Fact>
    Public Sub EditKeepsTheChangesPassesThemToTempWageDataAndCancelEditRestores()
        TestFiles.NewPayrollFile()
        ' Deduction 1 is renamed and made a percentage before the form opens, so its label reads
        ' "401(k)" and its symbol "%".
        DBHelper.DBExecuteNonQuery("UPDATE UDPayrollDeductions SET Description = '401(k)', PctOfIncome = True WHERE ID = 1", dbh.strCnnPayroll)
        NewEmployee("123-45-6789").btnHome.PerformClick()
        ' A TempWageData row for the same SSN lets the test check that the save carries the edited
        ' fields into it.
        DBHelper.DBExecuteNonQuery("INSERT INTO TempWageData (SSN, LName) VALUES ('123-45-6789', 'Smith')", dbh.strCnnPayroll)
        Dim frm As New frmEmployee With {.mstrSSN = "123-45-6789"}
        frm.Show()
        Assert.Equal({"401(k)", "%", "Smith"}, {frm.lblUD1.Text, frm.lblUD1Symbol.Text, frm.txtLname.Text})
        frm.chkSalary.Checked = True
        frm.txtSalaryAnnual.Text = "52000"
        frm.txtUD1Input.Text = "5"
        frm.txtFedIncomeTaxAdditional.Text = "10"
        frm.cboEmploymentState.SelectedValue = "IN"
        frm.cboEmploymentCounty.SelectedValue = "MARION"
        frm.txtNumofAllowancesState.Text = "1"
        frm.txtNumofAllowancesState1.Text = "2"
        frm.btnHome.PerformClick()
        Assert.False(frm.Visible)
        ' Values come back in the SELECT list's order, each through ToString. The Salary flag
        ' reads "True".
        Assert.Equal({"True", "52000", "5", "IN", "MARION"}, Table("SELECT Salary, SalaryAnnual, UD1Input, EmploymentState, EmploymentCounty FROM TempWageData").Rows(0).ItemArray.Select(Function(o) o.ToString))

        ' A new form reloads from the database, so the values checked next prove they were stored,
        ' not merely left on the old form.
        frm = New frmEmployee With {.mstrSSN = "123-45-6789"}
        frm.Show()
        Assert.Equal({"52000", "5", "10", "Indiana", "MARION", "1", "2"}, {frm.txtSalaryAnnual.Text, frm.txtUD1Input.Text, frm.txtFedIncomeTaxAdditional.Text, frm.cboEmploymentState.Text, frm.cboEmploymentCounty.Text, frm.txtNumofAllowancesState.Text, frm.txtNumofAllowancesState1.Text})
        frm.txtFedIncomeTaxAdditional.Text = "99"
        frm.cboEmploymentState.SelectedValue = "CA"
        ' Cancel restores the loaded values, including Indiana and the county box it enables. A
        ' second Cancel after one more edit restores again and leaves btnCancel disabled.
        frm.btnCancel.PerformClick()
        Assert.Equal({"10", "Indiana", "True"}, {frm.txtFedIncomeTaxAdditional.Text, frm.cboEmploymentState.Text, frm.cboEmploymentCounty.Enabled.ToString})
        frm.txtFedIncomeTaxAdditional.Text = "77"
        frm.btnCancel.PerformClick()
        Assert.Equal({"10", "False"}, {frm.txtFedIncomeTaxAdditional.Text, frm.btnCancel.Enabled.ToString})
        ' An emptied amount is saved as no amount
        frm.txtUD1Input.Text = ""
        frm.txtFedIncomeTaxAdditional.Text = ""
        frm.btnHome.PerformClick()
        ' The emptied UD1Input comes back as no value, but the emptied additional federal tax
        ' comes back as 0, in both tables. The unconditioned join yields one row because each
        ' table holds one.
        Assert.Equal({"", "0", "", "0"}, Table("SELECT e.UD1Input, e.FedIncomeTaxAdditional, t.UD1Input, t.FedIncomeTaxAdditional FROM Employee e, TempWageData t").Rows(0).ItemArray.Select(Function(o) o.ToString))
    End Sub

    <Fact>
    Public Sub UpdateFromATableWritesEachRowToItsOwnEmployee()
        TestFiles.NewPayrollFile()
        DBHelper.DBExecuteNonQuery("INSERT INTO Employee (SSN, LName) VALUES ('111-11-1111', 'Adams'), ('222-22-2222', 'Baker')", dbh.strCnnPayroll)
        Dim dt As DataTable = Table("SELECT SSN, City FROM Employee ORDER BY SSN")
        dt.Rows(0)("City") = "Fresno"
        dt.Rows(1)("City") = "Austin"
        ' SSN is passed as the key column, so each row's City must land on its own employee:
        ' Fresno on 111-11-1111 and Austin on 222-22-2222.
        dbh.UpdateDB_WithDataTable(dt, "Employee", "SSN")
        Assert.Equal({"Fresno", "Austin"}, Table("SELECT City FROM Employee ORDER BY SSN").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
    End Sub

    <Fact>
    Public Sub ChangeSSNMovesEmployeeHistoryAndPayrollAndRefusesAUsedSSN()
        TestFiles.NewPayrollFile()
        DBHelper.DBExecuteNonQuery("INSERT INTO Employee (SSN, LName) VALUES ('111-11-1111', 'Adams'), ('222-22-2222', 'Baker')", dbh.strCnnPayroll)
        ' 333-33-3333 exists only in PayrollArchive, so a new SSN must be refused when it appears
        ' in past payroll too, not only when a current employee has it.
        DBHelper.DBExecuteNonQuery("INSERT INTO PayrollArchive (SSN, LName) VALUES ('111-11-1111', 'Adams'), ('333-33-3333', 'Gone')", dbh.strCnnPayroll)
        DBHelper.DBExecuteNonQuery("INSERT INTO TempWageData (SSN, LName) VALUES ('111-11-1111', 'Adams')", dbh.strCnnPayroll)
        Dim frm As New frmSSNReplace With {.strSSN = "111-11-1111"}
        frm.Show()
        ' Four answers are given, one for each Replace click below that may raise a message.
        TestFiles.Answer(MsgBoxResult.Ok, MsgBoxResult.Ok, MsgBoxResult.Ok, MsgBoxResult.Ok)
        ' The third value has a trailing space and must still be refused as the used 222-22-2222.
        For Each strUsed As String In {"222-22-2222", "333-33-3333", "222-22-2222 "}
            frm.txtSSNRename.Text = strUsed
            frm.btnReplace.PerformClick()
            Assert.Contains("The new SSN can not be used.", TestFiles.Messages.Last())
        Next
        ' Unlike the add form, this screen accepts the digits without dashes. It stores them as
        ' 444-44-4444 in all three tables.
        frm.txtSSNRename.Text = "444444444"
        frm.btnReplace.PerformClick()
        Assert.False(frm.Visible)
        For Each strTable As String In {"Employee", "PayrollArchive", "TempWageData"}
            Assert.Equal("444-44-4444", Table("SELECT SSN FROM " & strTable & " WHERE LName = 'Adams'").Rows(0)(0))
        Next
    End Sub

    <Fact>
    Public Sub MainWindowListsTheEmployeesAndRefreshesWhenAScreenCloses()
        TestFiles.NewPayrollFile()
        DBHelper.DBExecuteNonQuery("INSERT INTO Employee (SSN, LName, FName) VALUES ('222-22-2222', 'Baker', 'Bob'), ('111-11-1111', 'Adams', 'Ann')", dbh.strCnnPayroll)
        Dim frm As New frmMain
        ' The grid is found by type, and dg(row, column) reads a cell. Row 0 is Adams although
        ' Baker was inserted first, so the list comes out sorted.
        Dim dg As DataGrid = frm.Controls.OfType(Of DataGrid).Single()
        Assert.Equal({"Adams", "Ann", "111-11-1111"}, {dg(0, 0), dg(0, 1), dg(0, 2)})
        DBHelper.DBExecuteNonQuery("INSERT INTO Employee (SSN, LName, FName) VALUES ('333-33-3333', 'Cole', 'Cy')", dbh.strCnnPayroll)
        ' "Cancel" is supplied for the Add Employee screen, so Cole can only appear through the
        ' refresh, not through a save.
        TestFiles.Answer("Cancel")
        frm.Show()
        frm.Controls.OfType(Of FlowLayoutPanel).Single().Controls.OfType(Of Button).Single(Function(b) b.Text = "Add Employee").PerformClick()
        ' Cole was inserted after frmMain read its list. Cole can sit in row 2 only if the list
        ' was read again once the Add Employee screen closed.
        Assert.Equal("Cole", dg(2, 0))
        frm.Close()
    End Sub
End Class
