Option Strict Off

''' <summary>
''' Pay and withholding (PayrollCalcs, StateTaxCalcs) for a weekly payroll, on a payroll file and the
''' shipped 2019 tax tables. The expected figures are the published tables worked by hand.
''' </summary>
Public Class PayrollCalcsTests
    Private dbh As New DBHelper
    ' The program's OleDb classes (System.Data has its own of the same names)
    Private mcnnPayroll, mcnnTaxTables As Object

    Private Function OleDbObject(ByVal strClass As String, ByVal ParamArray args() As Object) As Object
        Return Activator.CreateInstance(GetType(DBHelper).Assembly.GetType("System.Data.OleDb." & strClass), args)
    End Function

    Private Sub NewFile()
        TestFiles.NewPayrollFile()
        mcnnPayroll = OleDbObject("OleDbConnection", dbh.strCnnPayroll)
        mcnnTaxTables = OleDbObject("OleDbConnection", dbh.strCnnTaxtable)
        mcnnPayroll.Open()
        mcnnTaxTables.Open()
    End Sub

    Private Sub Exec(ByVal strSQL As String, ByVal ParamArray values() As Object)
        Dim cmd As Object = OleDbObject("OleDbCommand", strSQL, mcnnPayroll)
        For Each value As Object In values
            cmd.Parameters.AddWithValue("", value)
        Next
        cmd.ExecuteNonQuery()
    End Sub

    ' The employee's TempWageData row for a period ending 6/7/2019 with every tax collected and the
    ' columns given, inserted as payroll input does, and its PayrollCalcs
    Private Function Calcs(ByVal strColumns As String, ByVal ParamArray values() As Object) As PayrollCalcs
        Exec("DELETE * FROM TempWageData")
        Exec("INSERT INTO TempWageData (SSN, DateEndPeriod, PayPeriodDesc, CollectFedIncomeTax, CollectSocialSecurityTax, CollectMedicareTax, CollectStateIncomeTax, CollectLocalIncomeTax" & strColumns & ") VALUES ('111-22-3333', '2019-06-07 00:00:00', 'Weekly', True, True, True, True, True" & Replace(Space(values.Length), " ", ", ?") & ")", values)
        Dim dt As New DataTable
        dbh.GetTable(dt, "SELECT * FROM TempWageData", dbh.strCnnPayroll)
        Return New PayrollCalcs(mcnnPayroll, mcnnTaxTables, dt.Rows(0))
    End Function

    <Fact>
    Public Sub WeeklyEmployeeWithTwoAllowancesGetsThePublishedFiguresAndAnUnknownStateNone()
        NewFile()
        Dim pc As PayrollCalcs = Calcs(", Salary, SalaryAnnual, MaritalStatus, NumOfAllowances, EmploymentState, MaritalStatusState, NumOfAllowancesState", True, 52000, "S", 2, "CA", "S", 2)
        Dim sngGross As Single = pc.CalcPaySalary()
        Assert.Equal(1000.0F, sngGross)
        ' Pub. 15 weekly, single: 1,000 - 2 x 80.80 = 838.40; 87.34 + 22% of (838.40 - 832) = 88.75
        Assert.Equal(88.75F, pc.CalcFedIncometax(sngGross, 2019))
        Assert.Equal(62.0F, pc.CalcSSTax(sngGross, 2019))
        Assert.Equal(14.5F, pc.CalcMedicareTax(sngGross, 2019))
        ' California method B, single: 1,000 - 87 standard deduction = 913; 33.44 + 8.8% of
        ' (913 - 880) = 36.34; less 2 x 2.35 allowance credit = 31.64. SDI 1% = 10.00
        Dim sngState, sngLocal As Single
        pc.CalcStateIncomeTax(sngGross, 88.75, 62, 14.5, 2019, sngState, sngLocal)
        Assert.Equal({31.64F, 10.0F}, {sngState, sngLocal})

        Dim blnValid As Boolean = True
        Dim st As New StateTaxCalcs(mcnnPayroll, mcnnTaxTables)
        st.StateWithHoldings("ZZ", "", "S", "R", 2, 0, 1000, 88.75, 62, 14.5, 0, 2019, sngState, sngLocal, 0, 0, 0, blnValid)
        Assert.False(blnValid)
        Assert.Equal({0F, 0F}, {sngState, sngLocal})
    End Sub

    <Fact>
    Public Sub HourlyAndSalariedPayWithOvertime()
        NewFile()
        ' 40 h x 20.00, overtime 1.5 x 4 h x 20.00, sick 8 h, vacation 2 h
        Dim pc As PayrollCalcs = Calcs(", Payrate_Hr, OTMultiplier, HrsRegular, HrsOT, HrsSick, HrsVacation", 20, 1.5, 40, 4, 8, 2)
        Assert.Equal({0F, 800.0F, 120.0F, 160.0F, 40.0F}, {pc.CalcPaySalary(), pc.CalcPayRegular(), pc.CalcPayOT(), pc.CalcPaySick(), pc.CalcPayVacation()})
        ' Salaried: 52,000 a year is 1,000.00 a week; hours are not paid again, overtime is
        pc = Calcs(", Salary, SalaryAnnual, Payrate_Hr, OTMultiplier, HrsRegular, HrsOT, HrsSick", True, 52000, 20, 1.5, 40, 4, 8)
        Assert.Equal({1000.0F, 0F, 120.0F, 0F}, {pc.CalcPaySalary(), pc.CalcPayRegular(), pc.CalcPayOT(), pc.CalcPaySick()})
    End Sub

    <Fact>
    Public Sub DeductionPercentOfGrossStopsAtItsAnnualLimit()
        NewFile()
        ' Item 1: 5% of gross, at most 500 a year, 450 taken already; item 2: a flat amount
        Exec("UPDATE UDPayrollDeductions SET PctOfIncome = True, AnnualLimit = 500 WHERE ID = 1")
        Exec("INSERT INTO PayrollArchive (SSN, DateEndPeriod, UD1Val) VALUES ('111-22-3333', '2019-05-31 00:00:00', 450)")
        Dim pc As PayrollCalcs = Calcs(", UD1Input, UD2Input", 5, 25)
        Assert.Equal(50.0F, pc.CalcDeduction(1, 2000, #6/7/2019#))
        Assert.Equal(100.0F, pc.CalcDeduction(1, 2000, #1/3/2020#))
        Assert.Equal(25.0F, pc.CalcDeduction(2, 2000, #6/7/2019#))
    End Sub

    <Fact>
    Public Sub SocialSecurityStopsAtTheWageBase()
        NewFile()
        ' 132,500 of the 132,900 base paid already, with 8,215.00 withheld
        Exec("INSERT INTO PayrollArchive (SSN, DateEndPeriod, GrossSSTaxableIncome, SSTax) VALUES ('111-22-3333', '2019-05-31 00:00:00', 132500, 8215)")
        Dim pc As PayrollCalcs = Calcs("")
        Assert.Equal(400.0F, pc.CalcGrossSSTaxable(1000, 0, 0, 0, 0, 0, #6/7/2019#))
        ' 132,900 x 6.2% = 8,239.80 for the year, less 8,215.00
        Assert.Equal(24.8F, pc.CalcSSTax(1000, 2019))
    End Sub

    <Fact>
    Public Sub FederalTaxUsesMarriedBracketsAllowancesAndTheAdditionalAmount()
        NewFile()
        Dim pc As PayrollCalcs = Calcs(", MaritalStatus, NumOfAllowances, FedIncomeTaxAdditional", "M", 3, 25)
        ' Weekly, married: 1,500 - 3 x 80.80 = 1,257.60; 37.30 + 12% of (1,257.60 - 600) = 116.21; + 25.00
        Assert.Equal(141.21F, pc.CalcFedIncometax(1500, 2019))
        ' Allowances above the wages leave only the additional amount
        Assert.Equal(25.0F, pc.CalcFedIncometax(200, 2019))
    End Sub

    <Fact>
    Public Sub FlatRateCountyNoTaxStatesAndStateTaxAsPercentOfFederal()
        NewFile()
        Dim st As New StateTaxCalcs(mcnnPayroll, mcnnTaxTables)
        Dim sngState, sngLocal As Single
        Dim blnValid As Boolean
        ' Illinois: 4.95% of (1,000 - 43.75 basic - 19.23 additional allowance) = 46.38
        st.StateWithHoldings("IL", "", "", "R", 1, 1, 1000, 88.75, 62, 14.5, 0, 2019, sngState, sngLocal, 0, 0, 0, blnValid)
        Assert.Equal({46.38, 0}, {Math.Round(sngState, 2), Math.Round(sngLocal, 2)})
        ' Indiana, Marion County: 1,000 - 2 x 19.23 personal - 28.85 dependent = 932.69;
        ' state 3.23% = 30.13, county 2.02% = 18.84
        st.StateWithHoldings("IN", "MARION", "", "R", 2, 1, 1000, 88.75, 62, 14.5, 0, 2019, sngState, sngLocal, 0, 0, 0, blnValid)
        Assert.Equal({30.13, 18.84}, {Math.Round(sngState, 2), Math.Round(sngLocal, 2)})
        ' Texas is carried and has no income tax
        st.StateWithHoldings("TX", "", "", "R", 2, 0, 1000, 88.75, 62, 14.5, 0, 2019, sngState, sngLocal, 0, 0, 0, blnValid)
        Assert.True(blnValid)
        Assert.Equal({0F, 0F}, {sngState, sngLocal})
        ' An employee whose state tax is 20% of the federal tax
        st.StateWithHoldings("IL", "", "", "R", 1, 1, 1000, 88.75, 62, 14.5, 20, 2019, sngState, sngLocal, 0, 0, 0, blnValid)
        Assert.Equal(17.75, Math.Round(sngState, 2))
    End Sub

    <Fact>
    Public Sub CaliforniaLowIncomeExemptionMarriedTableAndSdiWageLimit()
        NewFile()
        Dim st As New StateTaxCalcs(mcnnPayroll, mcnnTaxTables)
        Dim sngState, sngLocal As Single
        Dim blnValid As Boolean
        ' 250.00 is under the 280 low income exemption; SDI 1%
        st.StateWithHoldings("CA", "", "S", "R", 1, 0, 250, 0, 0, 0, 0, 2019, sngState, sngLocal, 0, 0, 0, blnValid)
        Assert.Equal({0, 2.5}, {Math.Round(sngState, 2), Math.Round(sngLocal, 2)})
        ' Married: 2,000 - 19 estimated deduction - 175 standard deduction = 1,806; 66.87 + 8.8% of
        ' (1,806 - 1,760) = 70.92, less 2 x 2.35 = 66.22. SDI stops at 1% of 118,371 = 1,183.71 a
        ' year: with 1,180.00 withheld, 3.71 is left
        st.StateWithHoldings("CA", "", "M", "R", 2, 1, 2000, 0, 0, 0, 0, 2019, sngState, sngLocal, 0, 0, 1180, blnValid)
        Assert.Equal({66.22, 3.71}, {Math.Round(sngState, 2), Math.Round(sngLocal, 2)})
    End Sub
End Class
