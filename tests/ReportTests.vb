Option Strict Off
Imports System.IO

''' <summary>
''' Printing checks (frmPrintCheck, frmPrintCheck1, frmCheckMargin, formreport "ChecksRpt") and the
''' quarterly tax report (frmQuarterlyTax, QtrTaxCalcEmployer, formreport "QuarterlyTaxRpt").
''' </summary>
Public Class ReportTests
    ' Ann works in CA, Bob in IL; both owe FUTA and SUTA, Ann also CA ETT.
    Private Const Employees As String =
        "INSERT INTO Employee (LName, FName, SSN, EmploymentState, CollectFedUnempTax, CollectStateUnempTax, CollectLocalIncomeTax2) VALUES" &
        " ('Able', 'Ann', '111-11-1111', 'CA', 1, 1, 1), ('Baker', 'Bob', '222-22-2222', 'IL', 1, 1, 1);"

    ' A weekly check: period ends and is paid on strDate.
    Private Function Check(ByVal strSSN As String, ByVal strDate As String, ByVal dblGross As Double, ByVal dblNet As Double) As String
        ' Builds a PayrollArchive row that takes its names from the Employee row with that SSN.
        ' The period starts six days before strDate. Social Security is 6.2% of gross and Medicare
        ' 1.45%, and income tax takes the rest, so 1000 gross and 700 net give 62, 14.5 and 1000 -
        ' 700 - 76.5 = 223.5.
        Return String.Format("INSERT INTO PayrollArchive (DateEndPeriod, DateStartPeriod, DateSubmitted, DatePaid, LName, FName, SSN, PayPeriodDesc, GrossIncome, GrossTaxableIncome, NetIncome, SSTax, MedicareTax, IncomeTax)" &
            " SELECT '{1} 00:00:00', date('{1}', '-6 days'), '{1} 00:00:00', '{1} 00:00:00', LName, FName, SSN, 'Weekly', {2}, {2}, {3}, {2} * 0.062, {2} * 0.0145, {2} - {3} - {2} * 0.0765 FROM Employee WHERE SSN = '{0}';",
            strSSN, strDate, dblGross, dblNet)
    End Function

    <Fact>
    Public Sub PrintChecksPrintsTheTickedCheckWithItsYearToDateTotalsShiftedByTheMargins()
        ' Ann has checks for the weeks ending 1/4 and 1/11, and Bob only for 1/11. So the 1/11
        ' period holds both of them, and Ann's year-to-date covers two checks.
        NewPayrollFileWith(Employees & Check("111-11-1111", "2019-01-04", 1000, 700) & Check("111-11-1111", "2019-01-11", 1000, 700) & Check("222-22-2222", "2019-01-11", 800, 600))
        ' The margins are saved before any printing so that the check report below uses them.
        Using frmMargin As New frmCheckMargin
            frmMargin.Show()
            frmMargin.txtTopAdjust.Text = "0.5"
            frmMargin.txtLeftAdjust.Text = "0.3"
            frmMargin.btnSave.PerformClick()
        End Using
        Using frmList As New frmPrintCheck
            frmList.Show()
            ' The period list opens on the newest end date.
            Assert.Equal("01/11/2019", frmList.cboPayrollDates.Text)
        End Using
        Using frm As New frmPrintCheck1
            frm.mstrDateEndPeriod = "01/11/2019"
            frm.Show()
            ' Item(row, column): column 1 is the tick box, row 0 is Ann and row 1 is Bob, as the
            ' dated lines checked below show.
            frm.dgEmployees.Item(0, 1) = True
            frm.txtCheckDate.Text = "1/14/2019"
            ' The date goes only onto ticked rows, so only Ann gets 1/14/2019 here.
            frm.btnCheckdate.PerformClick()
            ' Bob's check is dated earlier; printed together, each check keeps its own totals.
            frm.dgEmployees.Item(0, 1) = False
            frm.dgEmployees.Item(1, 1) = True
            frm.txtCheckDate.Text = "1/12/2019"
            frm.btnCheckdate.PerformClick()
            ' Ann is ticked again so that both checks print in one run.
            frm.dgEmployees.Item(0, 1) = True
            ' The old output is removed so that the read below sees only this run.
            File.Delete(Path.Combine(Path.GetTempPath(), "ChecksRpt.txt"))
            frm.btnChecks.PerformClick()
        End Using
        Dim strLines() As String = File.ReadAllLines(Path.Combine(Path.GetTempPath(), "ChecksRpt.txt"))
        ' The three blank lines and the three-space indent before the title come from the top and
        ' left margins saved above.
        Assert.Equal({"", "", ""}, strLines.Take(3))
        Assert.Equal("   ChecksRpt", strLines(3))
        Dim strCheck As String = strLines.Single(Function(s) s.Contains("Able"))
        Assert.StartsWith("   1/14/2019", strCheck)
        ' 700 is this check's net pay, and 1400 is Ann's year-to-date net over her two checks (700
        ' + 700).
        Assert.Contains(vbTab & "700" & vbTab, strCheck)
        Assert.Contains(vbTab & "1400" & vbTab, strCheck)
        ' Bob's line carries the date stamped in the second pass, not Ann's.
        Assert.StartsWith("   1/12/2019", strLines.Single(Function(s) s.Contains("Baker")))
    End Sub

    <Fact>
    Public Sub CheckDateNeedsATickedCheckAndTypedCheckNumbersAreKept()
        NewPayrollFileWith(Employees & Check("111-11-1111", "2019-01-11", 1000, 700) & Check("222-22-2222", "2019-01-11", 800, 600))
        Using frm As New frmPrintCheck1
            frm.mstrDateEndPeriod = "01/11/2019"
            frm.Show()
            frm.txtCheckDate.Text = "1/15/2019"
            ' OK is queued before the click because the message box waits until the answer timer
            ' closes it.
            TestFiles.Answer(MsgBoxResult.Ok)
            frm.btnCheckdate.PerformClick()
            Assert.Equal("Please check the box next to the item(s) to be updated.", TestFiles.Messages.Single())
            ' Row 1, column 7 is Bob's check number cell. It is made current before the value goes
            ' in, as it would be in a user's edit.
            frm.dgEmployees.CurrentCell = New DataGridCell(1, 7)
            frm.dgEmployees.Item(1, 7) = "1001"
            ' Home leaves the form, and the second form reloads the grid from the payroll file, so
            ' the number must have been written there.
            frm.BntHome.PerformClick()
        End Using
        Using frm As New frmPrintCheck1
            frm.mstrDateEndPeriod = "01/11/2019"
            frm.Show()
            Assert.Equal("1001", frm.dgEmployees.Item(1, 7))
            ' Column 6 comes back as a Date value, not as text.
            Assert.Equal(#1/11/2019#, frm.dgEmployees.Item(1, 6))
        End Using
    End Sub

    <Fact>
    Public Sub QuarterlyReportShowsTheQuartersWithTheRatesEnteredAndKeepsThem()
        ' Two checks fall in the first quarter and one in the second, so quarters 3 and 4 have no
        ' pay.
        NewPayrollFileWith(Employees & Check("111-11-1111", "2019-01-11", 1000, 700) & Check("222-22-2222", "2019-01-11", 800, 600) & Check("111-11-1111", "2019-04-05", 1000, 700))
        Using frm As New frmQuarterlyTax
            frm.Show()
            ' With no company state the guidance is the state that the combo shows
            Assert.Equal({"California", "7000"}, {frm.cboState.Text, frm.txtStateUnempWageLimitDesc.Text})
            frm.txtFedUnempTaxRate.Text = "0.5"
            frm.txtStateUnempTaxRate.Text = "3"
            frm.txtStateUnempWageLimit.Text = "7000"
            ' Home keeps the typed rates and hides the form, and the next form reads the rates
            ' back.
            frm.BntHome.PerformClick()
            Assert.False(frm.Visible)
        End Using
        Using frm As New frmQuarterlyTax
            frm.Show()
            Assert.Equal({"0.5", "3", "7000"}, {frm.txtFedUnempTaxRate.Text, frm.txtStateUnempTaxRate.Text, frm.txtStateUnempWageLimit.Text})
            frm.txtFedUnempTaxRate.Text = "0.6"
            frm.txtStateUnempTaxRate.Text = "3.4"
            ' Continue opens the report, and the queued Close shuts it so the test can go on.
            TestFiles.Answer("Close")
            ' The figures use the rates typed just before this, 0.6 and 3.4, not the saved ones.
            frm.btnContinue.PerformClick()
        End Using
        Dim tbl As DataTable = Table("SELECT [Quarter], EmpCount, GrossIncome, FUTATax, SUTATax, CalETTTax FROM QuarterlyTaxes WHERE [Year] = 2019 ORDER BY [Quarter]")
        ' Quarter 1 has 2 employees and 1000 + 800 = 1800 gross, so FUTA at 0.6% is 10.8 and SUTA
        ' at 3.4% is 61.2. Quarter 2 has Ann's 1000 alone, giving 6 and 34. Quarters with no pay
        ' still get rows of zeros.
        Assert.Equal({"1 2 1800 10.8 61.2 1", "2 1 1000 6 34 1", "3 0 0 0 0 0", "4 0 0 0 0 0"},
                     tbl.Rows.Cast(Of DataRow)().Select(Function(r) String.Join(" ", r.ItemArray)))
    End Sub

    ' Runs quarters 1 to intLast of 2019 and returns "FUTA SUTA CalETT" for each.
    Private Function QuarterTaxes(ByVal intLast As Integer) As String()
        Dim qtaxcalc As New QtrTaxCalcEmployer
        ' The table is emptied first so that a repeated call returns only the quarters it has just
        ' worked out.
        qtaxcalc.ClearQuarterlyTaxTable()
        For intQtr As Integer = 1 To intLast
            qtaxcalc.UpdateQuarterlyTable(intQtr, 2019)
        Next
        Return Table("SELECT FUTATax, SUTATax, CalETTTax FROM QuarterlyTaxes ORDER BY [Quarter]").Rows.Cast(Of DataRow)().Select(Function(r) String.Join(" ", r.ItemArray)).ToArray()
    End Function

    <Fact>
    Public Sub UnemploymentTaxesStopAtTheWageLimitsAcrossQuarters()
        NewPayrollFileWith(Employees & Check("111-11-1111", "2019-03-29", 5000, 3500) & Check("111-11-1111", "2019-04-05", 5000, 3500) & Check("111-11-1111", "2019-07-05", 1000, 700) &
            "INSERT INTO UserTaxRates VALUES ('FUTA', 2019, 0.6, 0), ('SUTA', 2019, 3.4, 7000);")
        ' Ann's 5000 in quarter 1 is taxed in full (30 and 170). In quarter 2 only 2000 more falls
        ' under the 7000 limit (12 and 68), and nothing is taxed by quarter 3. FUTA stops at 7000
        ' too, even though its row's limit is 0.
        Assert.Equal({"30 170 5", "12 68 2", "0 0 0"}, QuarterTaxes(3))
    End Sub

    <Fact>
    Public Sub FutaTakesTheTableRateWhenTheEnteredRateIsHigherOrMissing()
        NewPayrollFileWith(Employees & Check("222-22-2222", "2019-01-11", 1000, 700))
        ' With no entered rate, Bob's 1000 draws 60 FUTA, which is 6%. SUTA is 0 because there is
        ' no SUTA rate row.
        Assert.Equal({"60 0 0"}, QuarterTaxes(1))
        ' The entered 7 is above the table rate, so FUTA stays at 60.
        DBHelper.DBExecuteNonQuery("INSERT INTO UserTaxRates VALUES ('FUTA', 2019, 7, 0)", (New DBHelper).strCnnPayroll)
        Assert.Equal({"60 0 0"}, QuarterTaxes(1))
    End Sub

    <Fact>
    Public Sub CalETTIsOnlyForCaliforniaEmployeesWhoseFlagIsSet()
        ' Cy's state is the lowercase 'ca', and his tax flags are left unset.
        NewPayrollFileWith(Employees & "INSERT INTO Employee (LName, FName, SSN, EmploymentState) VALUES ('Cole', 'Cy', '333-33-3333', 'ca');" &
            Check("111-11-1111", "2019-01-11", 1000, 700) & Check("222-22-2222", "2019-01-11", 1000, 700) & Check("333-33-3333", "2019-01-11", 1000, 700))
        ' FUTA is 6% of only Ann's and Bob's 2000 because Cy's flag is unset, and CalETT comes
        ' from Ann alone.
        Assert.Equal({"120 0 1"}, QuarterTaxes(1))
    End Sub
End Class
