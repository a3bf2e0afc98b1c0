Option Strict Off

''' <summary>
''' Payroll input (frmPayroll) on a weekly period and submitting it (DBHelper.SubmitPayroll).
''' </summary>
Public Class PayrollInputTests
    Private dbh As New DBHelper

    ' A salaried and an hourly employee (and a terminated one) and a 401(k) deduction; payroll
    ' input opened on the week ending 6/7/2019
    Private Function OpenPayroll() As frmPayroll
        TestFiles.NewPayrollFile()
        ' Marking deduction 1 as FICATaxable is what lets it cut income tax taxable pay at 459 but
        ' not the Social Security and Medicare base.
        DBHelper.DBExecuteNonQuery("UPDATE UDPayrollDeductions SET Description = '401(k)', FICATaxable = True WHERE ID = 1", dbh.strCnnPayroll)
        ' Cole is terminated, so payroll input must skip him.
        DBHelper.DBExecuteNonQuery("INSERT INTO Employee (LName, FName, SSN, Salary, SalaryAnnual, PayRate_Hr, OTMultiplier, MaritalStatus, NumOfAllowances, EmploymentState, " &
            "MaritalStatusState, NumOfAllowancesState, CollectFedIncomeTax, CollectSocialSecurityTax, CollectMedicareTax, CollectStateIncomeTax, Terminated) VALUES " &
            "('Adams', 'Ann', '111-11-1111', True, 52000, 0, 0, 'S', 1, 'CA', 'S', 1, True, True, True, True, False), " &
            "('Baker', 'Bob', '222-22-2222', False, 0, 20, 1.5, 'M', 2, 'IL', 'M', 2, True, True, True, True, False), " &
            "('Cole', 'Cy', '333-33-3333', False, 0, 20, 1.5, 'S', 0, 'IL', 'S', 0, True, True, True, True, True)", dbh.strCnnPayroll)
        ' The period is set before Show, so the form starts that week when it loads.
        Dim frm As New frmPayroll With {.mdtDateStartPeriod = #6/1/2019#, .mdtDateEndPeriod = #6/7/2019#}
        frm.Show()
        Return frm
    End Function

    ' Types into a box and leaves it
    Private Sub EnterText(ByVal txt As TextBox, ByVal strText As String)
        txt.Text = strText
        ' Assigning Text in code does not set Modified the way typing does, so it is set by hand.
        txt.Modified = True
        ' OnLeave is protected, so it is reached through reflection to raise Leave as if focus
        ' moved away.
        GetType(Control).GetMethod("OnLeave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(txt, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub StartingAPeriodMakesOneCalculatedRowPerActiveEmployee()
        Dim frm As frmPayroll = OpenPayroll()
        Dim dt As DataTable = Table("SELECT * FROM TempWageData ORDER BY LName")
        ' Cole is left out, so only the two active employees get a TempWageData row.
        Assert.Equal({"111-11-1111", "222-22-2222"}, dt.Rows.Cast(Of DataRow).Select(Function(dr) dr("SSN").ToString()))
        ' Rows are ordered by last name, so row 1 is Baker, whose row carries the period name, the
        ' deduction's description and the end date.
        Assert.Equal({"Weekly", "401(k)", "06/07/2019"}, {dt.Rows(1)("PayPeriodDesc"), dt.Rows(1)("UD1Desc"), Format(dt.Rows(1)("DateEndPeriod"), "MM/dd/yyyy")})
        ' 52,000 a year is 1,000.00 a week from the start
        Assert.Equal({"1 of 2", "Adams", "1000.00", "1000.00"}, {frm.lblPage.Text, frm.txtLname.Text, frm.txtPaySalary.Text, Format(dt.Rows(0)("GrossIncome"), "0.00")})
        frm.btnNext.PerformClick()
        Assert.Equal({"2 of 2", "Baker"}, {frm.lblPage.Text, frm.txtLname.Text})
        frm.btnPrevious.PerformClick()
        Assert.Equal({"1 of 2", "Adams"}, {frm.lblPage.Text, frm.txtLname.Text})
        frm.Close()
    End Sub

    <Fact>
    Public Sub EnteredHoursAndDeductionGiveWhatPayrollCalcsGivesAndCloseKeepsThem()
        Dim frm As frmPayroll = OpenPayroll()
        ' Moves to Baker, the hourly employee.
        frm.btnNext.PerformClick()
        EnterText(frm.txtHrsRegular, "40")
        EnterText(frm.txtHrsOT, "5")
        EnterText(frm.txtUD1Input, "30")
        ' With no errors, Home saves the entries and closes the form.
        frm.btnHome.PerformClick()
        Assert.False(frm.Visible)

        Dim dr As DataRow = Table("SELECT * FROM TempWageData WHERE SSN = '222-22-2222'").Rows(0)
        ' The connection class is taken from the program's assembly by name, because PayrollCalcs
        ' is given those objects.
        Dim cnnClass As Type = GetType(DBHelper).Assembly.GetType("System.Data.OleDb.OleDbConnection")
        Dim cnnPayroll As Object = Activator.CreateInstance(cnnClass, dbh.strCnnPayroll)
        Dim cnnTaxTables As Object = Activator.CreateInstance(cnnClass, dbh.strCnnTaxtable)
        cnnPayroll.Open()
        cnnTaxTables.Open()
        Dim pc As New PayrollCalcs(cnnPayroll, cnnTaxTables, dr)
        ' 40 h x 20.00 + 1.5 x 5 h x 20.00 = 950.00, less the 401(k) 30.00 for income tax
        Dim sngGross As Single = pc.CalcPayRegular() + pc.CalcPayOT()
        ' The 30.00 deduction comes off for income tax: 950.00 - 30.00 = 920.00.
        Dim sngTaxable As Single = pc.CalcGrossTaxable(sngGross, pc.CalcDeduction(1, sngGross, #6/7/2019#), 0, 0, 0, 0)
        Dim sngFed As Single = pc.CalcFedIncometax(sngTaxable, 2019), sngSS As Single = pc.CalcSSTax(sngGross, 2019), sngMedicare As Single = pc.CalcMedicareTax(sngGross, 2019)
        Dim sngState, sngLocal As Single
        pc.CalcStateIncomeTax(sngTaxable, sngFed, sngSS, sngMedicare, 2019, sngState, sngLocal)
        Assert.Equal({950.0F, 920.0F}, {sngGross, sngTaxable})
        Assert.True(sngState > 0)
        ' Both sides are formatted to two decimals, so Single rounding cannot fail the match. Net
        ' pay is gross less the deduction and the four taxes.
        Assert.Equal({sngGross, 30, sngTaxable, sngFed, sngSS, sngMedicare, sngState, sngGross - 30 - sngFed - sngSS - sngMedicare - sngState}.Select(Function(x) Format(x, "0.00")),
                     {dr("GrossIncome"), dr("UD1Val"), dr("GrossTaxableIncome"), dr("IncomeTax"), dr("SSTax"), dr("MedicareTax"), dr("StateIncomeTax"), dr("NetIncome")}.Select(Function(o) Format(o, "0.00")))

        ' Wage setup changed during the period: slot 1 described, slot 2 holds an amount but no description
        DBHelper.DBExecuteNonQuery("UPDATE UDPayrollWages SET Description = 'Bonus' WHERE ID = 1", dbh.strCnnPayroll)
        ' Puts an amount in wage slot 2, whose setup has no description.
        DBHelper.DBExecuteNonQuery("UPDATE TempWageData SET UDPay2Val = 30", dbh.strCnnPayroll)
        ' No period is set, so the form resumes the rows already in TempWageData.
        frm = New frmPayroll
        frm.Show()
        ' Opening the form copies the new slot 1 description into the pending row.
        Assert.Equal("Bonus", Table("SELECT UDPay1Desc FROM TempWageData WHERE SSN = '222-22-2222'").Rows(0)(0))
        frm.btnNext.PerformClick()
        ' Hours and taxes are as saved, and net pay is unchanged, so the 30 in undescribed slot 2
        ' is not paid.
        Assert.Equal({"40.00", "5.00", Format(dr("IncomeTax"), "0.00"), Format(dr("NetIncome"), "0.00")}, {frm.txtHrsRegular.Text, frm.txtHrsOT.Text, frm.txtIncomeTax.Text, frm.txtNetIncome.Text})
        frm.Close()
    End Sub

    <Fact>
    Public Sub BadHoursAreMarkedAndCloseStaysUntilCancelEditBringsBackTheSavedFigures()
        Dim frm As frmPayroll = OpenPayroll()
        frm.btnNext.PerformClick()
        EnterText(frm.txtHrsRegular, "40")
        EnterText(frm.txtHrsRegular, "")
        ' Clearing the hours box sets both the hours and the pay back to 0.00 rather than leaving
        ' them blank.
        Assert.Equal({"0.00", "0.00"}, {frm.txtHrsRegular.Text, frm.txtPayRegular.Text})
        EnterText(frm.txtHrsOT, "abc")
        Assert.NotEqual("", frm.ErrorProvider1.GetError(frm.txtHrsOT))
        frm.btnHome.PerformClick()
        ' Home stays blocked while the overtime box holds "abc".
        Assert.True(frm.Visible)
        frm.btnCancel.PerformClick()
        ' Cancel brings back the saved figures, all zero because nothing was saved for Baker.
        Assert.Equal({"0.00", "0.00", "0.00"}, {frm.txtHrsRegular.Text, frm.txtHrsOT.Text, frm.txtPayRegular.Text})
        frm.btnHome.PerformClick()
        Assert.False(frm.Visible)
    End Sub

    <Fact>
    Public Sub SubmitMovesThePeriodIntoHistoryAndTheSamePeriodAgainWarnsAndNoKeepsIt()
        ' Opening and closing the form is enough to build the calculated rows for the week.
        OpenPayroll().Close()
        Assert.True(dbh.SubmitPayroll())
        Dim dt As DataTable = Table("SELECT * FROM PayrollArchive ORDER BY LName")
        Assert.Equal({"111-11-1111", "222-22-2222"}, dt.Rows.Cast(Of DataRow).Select(Function(dr) dr("SSN").ToString()))
        ' Each archived row gets a submission time stamp.
        Assert.False(IsDBNull(dt.Rows(0)("DateSubmitted")))
        Assert.Equal(0, Table("SELECT * FROM TempWageData").Rows.Count)

        ' Opening the same week again rebuilds the TempWageData rows.
        Dim frm As New frmPayroll With {.mdtDateStartPeriod = #6/1/2019#, .mdtDateEndPeriod = #6/7/2019#}
        frm.Show()
        frm.Close()
        TestFiles.Answer(MsgBoxResult.No)
        ' After No to the duplicate-checks warning, SubmitPayroll returns False.
        Assert.False(dbh.SubmitPayroll())
        Assert.Contains("POTENTIAL DUPLICATE CHECKS", TestFiles.Messages.Last())
        ' Nothing moved: two rows in the archive and two still waiting.
        Assert.Equal({2, 2}, {Table("SELECT * FROM PayrollArchive").Rows.Count, Table("SELECT * FROM TempWageData").Rows.Count})
    End Sub
End Class
