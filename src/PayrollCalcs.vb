' Computes one employee's pay and withholding for a single pay period. The constructor takes the
' payroll and tax-table connections plus the employee's payroll row, copies the row's flags,
' allowances, rates and hours into fields, and loads the year-to-date archive sums once; every
' later calculation reads those fields. Pay methods turn hours or annual salary into period
' amounts, and the gross-taxable methods remove user-defined deductions that are not taxable. The
' tax methods look up the newest tax table at or before the requested year and cap results against
' year-to-date totals. Income-tax and EIC brackets are looked up in weekly terms, so the period
' amount is scaled to a week and the result is scaled back.
Option Compare Text
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class PayrollCalcs

    'Payroll Deduction Calculations
    'Calculates the:
    '   Federal Income Tax
    '   Local Income Tax
    '   Medicare Tax
    '   Social Security Tax
    '   State Income Tax

    Private dbh As New DBHelper
    ''' <summary>
    ''' Both connections must already be open when the constructor runs, because the queries in this
    ''' class execute on them without opening them.
    ''' </summary>
    Private mcnnPayroll As OleDb.OleDbConnection
    Private mcnnTaxTables As OleDb.OleDbConnection
    ''' <summary>
    ''' Multiplier that turns a pay-period amount into a weekly amount. It is fixed at construction
    ''' from the company pay period, e.g. 0.5 for biweekly.
    ''' </summary>
    Private mWeeklyConvFactor As Single
    ''' <summary>
    ''' Holds one row per SSN and tax year. It is loaded once in the constructor, so archive rows
    ''' added later are not seen by this instance.
    ''' </summary>
    Private mdtPayrollSumsYTD As New DataTable
    Private mdrPayrollData() As DataRow
    Private mdtPayrollData As New DataTable
    Private mblnCollectSocialSecurityTax As Boolean
    Private mblnCollectMedicareTax As Boolean
    Private mblnCollectFedIncomeTax As Boolean
    Private mblnCollectStateIncomeTax As Boolean
    Private mblnCollectLocalIncomeTax As Boolean
    Private mblnEIC As Boolean
    Private mstrEICStatus As String
    Private mstrMaritalStatus As String
    Private mstrStateAbbr As String
    Private mstrCountyAbbr As String
    Private mstrStateMaritalStatus As String
    Private mstrResidentStatusState As String
    Private msngNumOfAllow As Single
    Private msngStateNumOfAllow As Single
    Private msngStateNumOfAllow1 As Single
    Private msngStateTaxPctFedTax As Single
    Private msngFedIncomeTaxAdd As Single
    Private msngStateIncomeTaxAdd As Single
    Private mstrSSN As String
    Private msngUD1Input As Single
    Private msngUD2Input As Single
    Private msngUD3Input As Single
    Private msngUD4Input As Single
    Private msngUD5Input As Single
    Private msngSalaryAnnual As Single
    Private msngPayRatePerHr As Single
    Private msngOTMultiplier As Single
    Private msngHrsRegular As Single
    Private msngHrsOT As Single
    Private msngHrsSick As Single
    Private msngHrsVacation As Single
    Private mblnSalary As Boolean

    ''' <summary>
    ''' Leaves the connections unset and the year-to-date table empty, so every YTD lookup returns
    ''' 0.
    ''' </summary>
    Protected Friend Sub New()
    End Sub

    Protected Friend Sub New(ByVal cnnPayroll As OleDb.OleDbConnection, ByVal cnnTaxTables As OleDb.OleDbConnection, ByRef drPayrolldata As DataRow)
        mcnnPayroll = cnnPayroll
        mcnnTaxTables = cnnTaxTables
        ' mcnnPayroll must be assigned before this call, since WeeklyConvFactor reads the Company
        ' table through it.
        mWeeklyConvFactor = WeeklyConvFactor()
        ' Uses the helper's own payroll connection string rather than mcnnPayroll.
        mdtPayrollSumsYTD = PayrollSumsYTD()

        With drPayrolldata
            ' The columns assigned directly in this block must hold values that convert to
            ' Boolean, Single or text; a null in a Boolean or numeric column makes the assignment
            ' fail.
            mblnCollectFedIncomeTax = .Item("CollectFedIncomeTax")
            mblnCollectMedicareTax = .Item("CollectMedicareTax")
            mblnCollectSocialSecurityTax = .Item("CollectSocialSecurityTax")
            mblnCollectStateIncomeTax = .Item("CollectStateIncomeTax")
            mblnCollectLocalIncomeTax = .Item("CollectLocalIncomeTax")
            mblnEIC = .Item("EICPayEnabled")
            msngFedIncomeTaxAdd = .Item("FedIncomeTaxAdditional")
            msngStateIncomeTaxAdd = .Item("StateIncomeTaxAdditional")
            msngStateTaxPctFedTax = .Item("StateTaxPctFedTax")
            msngNumOfAllow = .Item("NumOfAllowances")
            msngStateNumOfAllow = .Item("NumOfAllowancesState")
            msngStateNumOfAllow1 = .Item("NumOfAllowancesState1")
            mstrMaritalStatus = .Item("MaritalStatus").ToString
            mstrEICStatus = .Item("EICStatus").ToString
            mstrStateMaritalStatus = .Item("MaritalStatusState").ToString
            mstrResidentStatusState = .Item("ResidentStatusState").ToString
            mstrStateAbbr = .Item("EmploymentState").ToString
            mstrCountyAbbr = .Item("EmploymentCounty").ToString
            mstrSSN = .Item("SSN").ToString
            msngUD1Input = dbh.NumberCheck(.Item("UD1Input"))
            msngUD2Input = dbh.NumberCheck(.Item("UD2Input"))
            msngUD3Input = dbh.NumberCheck(.Item("UD3Input"))
            msngUD4Input = dbh.NumberCheck(.Item("UD4Input"))
            msngUD5Input = dbh.NumberCheck(.Item("UD5Input"))
            msngSalaryAnnual = dbh.NumberCheck(.Item("SalaryAnnual"))
            msngPayRatePerHr = dbh.NumberCheck(.Item("Payrate_Hr"))
            msngOTMultiplier = dbh.NumberCheck(.Item("OTMultiplier"))
            msngHrsRegular = dbh.NumberCheck(.Item("HrsRegular"))
            msngHrsOT = dbh.NumberCheck(.Item("HrsOT"))
            msngHrsSick = dbh.NumberCheck(.Item("HrsSick"))
            msngHrsVacation = dbh.NumberCheck(.Item("HrsVacation"))
            mblnSalary = .Item("Salary")
        End With
    End Sub

    ' Year-to-date sums per employee and tax year from the payroll archive
    Private Function PayrollSumsYTD() As DataTable
        Dim dtSums As New DataTable
        ' Year([DateEndPeriod]) groups by the calendar year of each period's end date, which the
        ' YTD lookups compare with the year they are given.
        Dim strSQL As String = "SELECT Year([DateEndPeriod]) AS TaxYear, SSN,  Sum(GrossIncome) AS SumOfGrossIncome, Sum(GrossSSTaxableIncome) AS SumOfGrossSSIncome, Sum(MedicareTax) AS SumOfMedicareTax, Sum(LocalIncomeTax) AS SumOfLocalIncomeTax, Sum(SSTax) AS SumOfSSTax, Sum(UD1Val) AS SumOfUD1Val, Sum(UD2Val) AS SumOfUD2Val, Sum(UD3Val) AS SumOfUD3Val, Sum(UD4Val) AS SumOfUD4Val, Sum(UD5Val) AS SumOfUD5Val FROM PayrollArchive  GROUP BY Year([DateEndPeriod]), SSN "
        dbh.GetTable(dtSums, strSQL, dbh.strCnnPayroll)
        Return dtSums
    End Function

    Private Function GrossIncomeYTD(ByVal intYear As Integer) As Single
        Dim i As Integer
        Dim sngTotal As Single
        If mdtPayrollSumsYTD.Rows.Count > 0 Then
            For i = 0 To mdtPayrollSumsYTD.Rows.Count - 1
                With mdtPayrollSumsYTD.Rows(i)
                    ' With Option Compare Text the SSN match ignores case. The grouped query
                    ' yields at most one row per SSN and year, and the total stays 0 when no row
                    ' matches.
                    If .Item("SSN") = mstrSSN And .Item("TaxYear") = intYear Then
                        sngTotal = .Item("SumOfGrossIncome")
                    End If
                End With
            Next
        End If
        Return sngTotal
    End Function

    Protected Friend Function GrossSSIncomeYTD(ByVal intYear As Integer) As Single
        Dim i As Integer
        Dim sngTotal As Single
        If mdtPayrollSumsYTD.Rows.Count > 0 Then
            For i = 0 To mdtPayrollSumsYTD.Rows.Count - 1
                With mdtPayrollSumsYTD.Rows(i)
                    If .Item("SSN") = mstrSSN And .Item("TaxYear") = intYear Then
                        ' Same lookup as GrossIncomeYTD, reading the summed GrossSSTaxableIncome.
                        sngTotal = .Item("SumOfGrossSSIncome")
                    End If
                End With
            Next
        End If
        Return sngTotal
    End Function

    Private Function SSTaxYTD(ByVal intYear As Integer) As Single
        Dim i As Integer
        Dim sngTotal As Single
        If mdtPayrollSumsYTD.Rows.Count > 0 Then
            For i = 0 To mdtPayrollSumsYTD.Rows.Count - 1
                With mdtPayrollSumsYTD.Rows(i)
                    If .Item("SSN") = mstrSSN And .Item("TaxYear") = intYear Then
                        ' Summed Social Security tax already archived for the year, used by
                        ' CalcSSTax to cap the tax.
                        sngTotal = .Item("SumOfSSTax")
                    End If
                End With
            Next
        End If
        Return sngTotal
    End Function

    Private Function MedicareTaxYTD(ByVal intYear As Integer) As Single
        Dim i As Integer
        Dim sngTotal As Single
        If mdtPayrollSumsYTD.Rows.Count > 0 Then
            For i = 0 To mdtPayrollSumsYTD.Rows.Count - 1
                With mdtPayrollSumsYTD.Rows(i)
                    If .Item("SSN") = mstrSSN And .Item("TaxYear") = intYear Then
                        sngTotal = .Item("SumOfMedicareTax")
                    End If
                End With
            Next
        End If
        Return sngTotal
    End Function

    ''' <summary>
    ''' Reads the year's summed LocalIncomeTax column.
    ''' </summary>
    Private Function CalifSDIYTD(ByVal intYear As Integer) As Single
        Dim i As Integer
        Dim sngTotal As Single
        If mdtPayrollSumsYTD.Rows.Count > 0 Then
            For i = 0 To mdtPayrollSumsYTD.Rows.Count - 1
                With mdtPayrollSumsYTD.Rows(i)
                    If .Item("SSN") = mstrSSN And .Item("TaxYear") = intYear Then
                        sngTotal = .Item("SumOfLocalIncomeTax")
                    End If
                End With
            Next
        End If
        Return sngTotal
    End Function

    ''' <summary>
    ''' intItem picks the UD1 to UD5 sum; any other value leaves the total at 0.
    ''' </summary>
    Protected Friend Function UDValYTD(ByVal intItem As Integer, ByVal intYear As Integer) As Single
        Dim i As Integer
        Dim sngTotal As Single
        If mdtPayrollSumsYTD.Rows.Count > 0 Then
            For i = 0 To mdtPayrollSumsYTD.Rows.Count - 1
                With mdtPayrollSumsYTD.Rows(i)
                    If .Item("SSN") = mstrSSN And .Item("TaxYear") = intYear Then
                        If intItem = 1 Then
                            sngTotal = .Item("SumOfUD1Val")
                        ElseIf intItem = 2 Then
                            sngTotal = .Item("SumOfUD2Val")
                        ElseIf intItem = 3 Then
                            sngTotal = .Item("SumOfUD3Val")
                        ElseIf intItem = 4 Then
                            sngTotal = .Item("SumOfUD4Val")
                        ElseIf intItem = 5 Then
                            sngTotal = .Item("SumOfUD5Val")
                        End If
                    End If
                End With
            Next
        End If
        Return sngTotal
    End Function

    Protected Friend Function CalcPaySalary() As Single
        Dim sngPay As Single
        If mblnSalary Then
            ' Salaried employees get the annual salary times the share for the company pay period,
            ' e.g. 52,000 weekly is 52,000 × 0.01923077 ≈ 1,000.00. Hourly employees get 0 here.
            sngPay = msngSalaryAnnual * SalaryConvFactor()
        Else
            sngPay = 0
        End If
        Return Math.Round(sngPay, 2)
    End Function

    Protected Friend Function CalcPayRegular() As Single
        Dim sngPay As Single
        If mblnSalary Then
            sngPay = 0
        Else
            ' Hourly pay only; salaried pay comes from CalcPaySalary.
            sngPay = msngHrsRegular * msngPayRatePerHr
        End If
        Return Math.Round(sngPay, 2)
    End Function

    Protected Friend Function CalcPayOT() As Single
        ' Unlike regular, sick and vacation pay, overtime is not gated on mblnSalary, e.g. 1.5 × 4
        ' hours × 20.00 = 120.00.
        Dim sngPay As Single = msngOTMultiplier * msngHrsOT * msngPayRatePerHr
        Return Math.Round(sngPay, 2)
    End Function

    Protected Friend Function CalcPaySick() As Single
        Dim sngPay As Single
        If mblnSalary Then
            sngPay = 0
        Else
            sngPay = msngHrsSick * msngPayRatePerHr
        End If
        Return Math.Round(sngPay, 2)
    End Function

    Protected Friend Function CalcPayVacation() As Single
        Dim sngPay As Single
        If mblnSalary Then
            sngPay = 0
        Else
            sngPay = msngHrsVacation * msngPayRatePerHr
        End If
        Return Math.Round(sngPay, 2)
    End Function

    ' User-defined deduction, limited by its annual limit
    Protected Friend Function CalcDeduction(ByVal intItem As Integer, ByVal sngGrossIncome As Single, ByVal dtDate As Date) As Object
        Dim blnPctOfIncome As Boolean
        Dim dtDeductions As New DataTable
        Dim i As Integer
        Dim sngAnnualLimit, sngDeduction, sngInput As Single

        ' intItem 1 to 5 selects the stored input. Any other value exits early, so this Object
        ' function returns Nothing.
        Select Case intItem
            Case 1
                sngInput = msngUD1Input
            Case 2
                sngInput = msngUD2Input
            Case 3
                sngInput = msngUD3Input
            Case 4
                sngInput = msngUD4Input
            Case 5
                sngInput = msngUD5Input
            Case Else
                Exit Function
        End Select

        Dim sngYTD As Single
        Dim strSQL As String = "SELECT * FROM UDPayrollDeductions Where ID = " & intItem
        dbh.GetTableA(dtDeductions, strSQL, mcnnPayroll)
        If dtDeductions.Rows.Count > 0 Then
            With dtDeductions
                ' If several rows share the ID, the last row's limit and percent flag win. With no
                ' row, the limit is 0 and the deduction is taken as a fixed amount.
                For i = 0 To .Rows.Count - 1
                    If IsNumeric(.Rows(i).Item("AnnualLimit")) Then
                        sngAnnualLimit = .Rows(i).Item("AnnualLimit")
                    Else
                        sngAnnualLimit = 0
                    End If
                    blnPctOfIncome = .Rows(i).Item("PctOfIncome")
                Next
            End With
        End If
        dtDeductions.Clear()

        If blnPctOfIncome Then
            ' The input is a percent when PctOfIncome is set: 5 on 1,000.00 gross gives 50.00.
            sngDeduction = sngInput * sngGrossIncome / 100
        Else
            sngDeduction = sngInput
        End If

        sngYTD = UDValYTD(intItem, Year(dtDate))
        ' A limit of 0 means no cap. With a limit of 500, YTD 480 and a deduction of 50, the
        ' second branch cuts the deduction to 20. A YTD already at 500 gives 0.
        If sngYTD >= sngAnnualLimit And sngAnnualLimit > 0 Then
            sngDeduction = 0
        ElseIf sngYTD + sngDeduction >= sngAnnualLimit And sngAnnualLimit > 0 Then
            sngDeduction = sngAnnualLimit - sngYTD
        End If

        If sngDeduction < 0 Then
            sngDeduction = 0
        End If
        Return Math.Round(sngDeduction, 2)
    End Function

    Protected Friend Function CalcSSTax(ByVal sngGrossIncome As Object, ByVal intTaxTableYear As Integer) As Single
        Dim cmd As New OleDb.OleDbCommand
        Dim sngIncomeLimit, sngTaxRate, sngTax As Single

        If mblnCollectSocialSecurityTax Then
            cmd.Connection = mcnnTaxTables
            sngTaxRate = 0
            sngIncomeLimit = 0
            Dim sngMaxTax As Single
            ' TOP 1 with a descending TaxYear takes the newest table at or before the requested
            ' year, so a year with no row of its own reuses the last earlier one.
            Dim strSQL As String = "SELECT TOP 1 [TAXYEAR],*  FROM TaxRatesFederal  Where [ABBR] = 'SS' And [TaxYear]<=" & intTaxTableYear & "  Order by [TaxYear] DESC"
            cmd.CommandText = strSQL
            Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader()
            While dr.Read()
                ' TaxRate is applied as a fraction here, not divided by 100 as the income-tax
                ' percentages are.
                sngTaxRate = dr("TaxRate")
                sngIncomeLimit = dr("IncomeLimit")
            End While
            dr.Close()
            cmd.Dispose()

            Dim sngYTD As Single = SSTaxYTD(intTaxTableYear)
            ' With an income limit of 100,000 and a rate of 0.062, the cap is 6,200. YTD tax of
            ' 6,150 and 2,000 gross (124 tax) leaves 50. With no table row, both values stay 0 and
            ' the tax becomes 0.
            sngMaxTax = sngIncomeLimit * sngTaxRate
            sngTax = sngGrossIncome * sngTaxRate
            If sngYTD >= sngMaxTax Then
                sngTax = 0
            ElseIf sngYTD + sngTax >= sngMaxTax Then
                sngTax = sngMaxTax - sngYTD
            End If
        Else
            sngTax = 0
        End If

        If sngTax < 0 Then
            sngTax = 0
        End If
        Return Math.Round(sngTax, 2)
    End Function

    Protected Friend Function CalcMedicareTax(ByVal sngGrossIncome As Object, ByVal intTaxTableYear As Integer) As Single
        Dim cmd As New OleDb.OleDbCommand
        Dim sngTaxRate, sngTax As Single

        If mblnCollectMedicareTax Then
            cmd.Connection = mcnnTaxTables
            sngTaxRate = 0
            Dim strSQL As String = "SELECT  TOP 1 [TAXYEAR], *  FROM TaxRatesFederal  Where [ABBR] = 'M' And [TaxYear]<=" & intTaxTableYear & "  Order by [TaxYear] DESC"
            cmd.CommandText = strSQL
            Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader()
            While dr.Read()
                sngTaxRate = dr("TaxRate")
            End While
            dr.Close()
            cmd.Dispose()
            ' Medicare has no income limit in this calculation. The rate applies to all of
            ' sngGrossIncome, and a missing table row gives 0.
            sngTax = sngGrossIncome * sngTaxRate
        Else
            sngTax = 0
        End If

        If sngTax < 0 Then
            sngTax = 0
        End If
        Return Math.Round(sngTax, 2)
    End Function

    Protected Friend Function CalcFedIncometax(ByVal sngGrossIncome As Single, ByVal intTaxTableYear As Integer) As Single
        Dim cmd As New OleDb.OleDbCommand
        Dim sngAddTax, sngTax, sngAllowances As Single
        Dim strMaritalStatus As String = mstrMaritalStatus
        sngAllowances = msngNumOfAllow
        sngAddTax = msngFedIncomeTaxAdd

        If mblnCollectFedIncomeTax Then
            cmd.Connection = mcnnTaxTables
            Dim strSQL As String
            Dim dr As OleDb.OleDbDataReader
            Dim sngTaxableWages As Single
            Dim sngAllowanceAmt As Single = 0

            ' Value of one withholding allowance for the pay period
            strSQL = "SELECT TOP 1 [YEAR],*  FROM IncomeTaxWithholdingAllowance  Where PayrollPeriod=? And [Year]<=" & intTaxTableYear & "  Order by Year DESC"
            cmd.CommandText = strSQL
            ' OleDb binds ? markers by position, so this value fills the PayrollPeriod marker. The
            ' allowance row is chosen by the company pay period.
            cmd.Parameters.AddWithValue("PayrollPeriod", GetPayrollType())
            dr = cmd.ExecuteReader()
            While dr.Read()
                sngAllowanceAmt = NumberCheck(dr("OneAllowance"))
            End While
            dr.Close()

            ' For example, 2,000.00 gross less 2 allowances at 150.00 gives 1,700.00. Zero or
            ' negative taxable wages skip the bracket lookup.
            sngTaxableWages = sngGrossIncome - sngAllowances * sngAllowanceAmt
            If sngTaxableWages > 0 Then
                Dim drRates As OleDb.OleDbDataReader
                Dim sngFixTax, sngLowerLimit, sngPctTax As Single
                ' A biweekly 1,700.00 × 0.5 gives 850.00 of weekly wages.
                Dim sngWeeklyWages As Single = sngTaxableWages * mWeeklyConvFactor
                sngAllowanceAmt = 0
                sngFixTax = 0
                sngPctTax = 0
                sngLowerLimit = 0

                ' Weekly tax bracket for the converted wages
                strSQL = "SELECT TOP 1 [YEAR],*  FROM IncomeTaxRatesWeekly  Where MaritalStatus=? And [Year]<=" & intTaxTableYear & " AND ((IncomeLowerLimit <" & sngWeeklyWages & " AND IncomeUpperLimit >=" & sngWeeklyWages & ")  OR  (IncomeLowerLimit <" & sngWeeklyWages & " AND IncomeUpperLimit =0))  Order by [Year]DESC"
                ' A bracket matches when lower < wages <= upper, with an upper limit of 0 marking
                ' the open top bracket. If rows from several years match, the newest year wins.
                cmd.CommandText = strSQL
                ' Clearing is required because the command is reused; otherwise the earlier
                ' PayrollPeriod value would bind to the MaritalStatus marker.
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("MaritalStatus", strMaritalStatus)
                drRates = cmd.ExecuteReader()
                While drRates.Read()
                    sngFixTax = NumberCheck(drRates("FixIncometaxWithheld"))
                    sngPctTax = NumberCheck(drRates("PctIncomeTaxWithHeld"))
                    sngLowerLimit = NumberCheck(drRates("IncomeLowerLimit"))
                End While
                drRates.Close()

                ' Weekly tax is the bracket's fixed amount plus the percent over its lower limit,
                ' divided back to the pay period. For example, 850 in a bracket from 500 with 40
                ' fixed and 12% gives 82, and 82 / 0.5 = 164 biweekly.
                sngTax = (sngFixTax + (sngWeeklyWages - sngLowerLimit) * (sngPctTax / 100)) / mWeeklyConvFactor
            Else
                sngTax = 0
            End If
            ' The additional withholding is added even when taxable wages were 0, so only that
            ' amount is withheld in that case.
            sngTax += sngAddTax
            cmd.Dispose()
        Else
            sngTax = 0
        End If

        If sngTax < 0 Then
            sngTax = 0
        End If
        Return Math.Round(sngTax, 2)
    End Function

    Protected Friend Function CalcEIC(ByVal sngGrossTaxableIncome As Single, ByVal sngGrossFICAIncome As Single, ByVal intTaxTableYear As Integer) As Single
        Dim cmd As New OleDb.OleDbCommand
        ' An empty EIC status returns 0 before the enabled flag or any table is checked.
        If mstrEICStatus = "" Then
            Return 0
        End If

        Dim sngEIC As Single
        Dim strEICStatus As String = mstrEICStatus
        If mblnEIC Then
            cmd.Connection = mcnnTaxTables
            Dim strSQL As String
            Dim sngIncome As Single
            ' Income-taxable gross is preferred; FICA gross is used only when that is 0 or less.
            If sngGrossTaxableIncome > 0 Then
                sngIncome = sngGrossTaxableIncome
            Else
                sngIncome = sngGrossFICAIncome
            End If

            If sngIncome > 0 Then
                Dim dr As OleDb.OleDbDataReader
                Dim sngFixPayment, sngLowerLimit, sngPctPayment As Single
                Dim sngWeeklyIncome As Single = sngIncome * mWeeklyConvFactor
                sngFixPayment = 0
                sngPctPayment = 0
                sngLowerLimit = 0

                strSQL = "SELECT TOP 1 [YEAR],*  FROM IncomeTaxEIC  Where MaritalStatus=? And [Year]<=" & intTaxTableYear & " AND ((IncomeLowerLimit <" & sngWeeklyIncome & " AND IncomeUpperLimit >=" & sngWeeklyIncome & ")  OR  (IncomeLowerLimit <" & sngWeeklyIncome & " AND IncomeUpperLimit =0))  Order by [Year]DESC"
                cmd.CommandText = strSQL
                ' The EIC status is passed as the MaritalStatus key of the EIC table.
                cmd.Parameters.AddWithValue("MaritalStatus", strEICStatus)
                dr = cmd.ExecuteReader()
                While dr.Read()
                    sngFixPayment = NumberCheck(dr("FixPayment"))
                    sngPctPayment = NumberCheck(dr("PctPayment"))
                    sngLowerLimit = NumberCheck(dr("IncomeLowerLimit"))
                End While
                dr.Close()

                ' Uses the same weekly bracket formula as federal income tax, scaled back to the
                ' period by mWeeklyConvFactor.
                sngEIC = (sngFixPayment + (sngWeeklyIncome - sngLowerLimit) * (sngPctPayment / 100)) / mWeeklyConvFactor
            Else
                sngEIC = 0
            End If
            cmd.Dispose()
        Else
            sngEIC = 0
        End If

        If sngEIC < 0 Then
            sngEIC = 0
        End If
        Return Math.Round(sngEIC, 2)
    End Function

    Protected Friend Sub CalcStateIncomeTax(ByVal sngGrossIncome As Object, ByVal sngIncometax As Object, ByVal sngSSTax As Object, ByVal sngMedicareTax As Object, ByVal intTaxTableYear As Integer, ByRef sngStateIncomeTax As Single, ByRef sngLocalIncomeTax As Single)
        Dim blnValid As Boolean
        Dim cmd As New OleDb.OleDbCommand

        ' The inputs arrive as Object, and non-numeric values become 0 before they are passed on.
        sngGrossIncome = NumberCheck(sngGrossIncome)
        sngIncometax = NumberCheck(sngIncometax)
        sngSSTax = NumberCheck(sngSSTax)
        sngMedicareTax = NumberCheck(sngMedicareTax)

        Dim objStateTax As StateTaxCalcs
        Dim sngCalifSDIYTD, sngMedicareYTD, sngSSTaxYTD, sngStateTaxAdd, sngStateAllow, sngStateAllow1, sngStatePctFedTax As Single
        Dim strCountyAbbr As String
        Dim strStateAbbr As String = mstrStateAbbr
        strCountyAbbr = mstrCountyAbbr
        Dim strMaritalStatus As String = mstrStateMaritalStatus
        Dim strResidentStatus As String = mstrResidentStatusState
        sngStateAllow = msngStateNumOfAllow
        sngStateAllow1 = msngStateNumOfAllow1
        sngStatePctFedTax = msngStateTaxPctFedTax
        sngStateTaxAdd = msngStateIncomeTaxAdd
        ' The tax year's YTD amounts come from the archive sums loaded at construction.
        sngMedicareYTD = MedicareTaxYTD(intTaxTableYear)
        sngSSTaxYTD = SSTaxYTD(intTaxTableYear)
        sngCalifSDIYTD = CalifSDIYTD(intTaxTableYear)
        cmd.Connection = mcnnTaxTables

        objStateTax = New StateTaxCalcs(mcnnPayroll, mcnnTaxTables)
        If mblnCollectStateIncomeTax Or mblnCollectLocalIncomeTax Then
            ' The outputs and blnValid are handed to StateWithHoldings, and the state additional
            ' amount is added to the state result afterwards.
            objStateTax.StateWithHoldings(strStateAbbr, strCountyAbbr, strMaritalStatus, strResidentStatus, sngStateAllow, sngStateAllow1, sngGrossIncome, sngIncometax, sngSSTax, sngMedicareTax, sngStatePctFedTax, intTaxTableYear, sngStateIncomeTax, sngLocalIncomeTax, sngSSTaxYTD, sngMedicareYTD, sngCalifSDIYTD, blnValid)
            sngStateIncomeTax = sngStateIncomeTax + sngStateTaxAdd
            ' When blnValid is False the sub returns at once. The outputs then keep the added
            ' amount but skip the zeroing, clamping and rounding below.
            If Not blnValid Then
                Exit Sub
            End If
        End If

        ' Each flag zeroes only its own output, so local tax can be collected without state tax.
        If Not mblnCollectStateIncomeTax Then
            sngStateIncomeTax = 0
        End If
        If Not mblnCollectLocalIncomeTax Then
            sngLocalIncomeTax = 0
        End If
        cmd.Dispose()

        If sngStateIncomeTax < 0 Then
            sngStateIncomeTax = 0
        End If
        If sngLocalIncomeTax < 0 Then
            sngLocalIncomeTax = 0
        End If
        sngStateIncomeTax = Math.Round(sngStateIncomeTax, 2)
        sngLocalIncomeTax = Math.Round(sngLocalIncomeTax, 2)
    End Sub

    ' Gross income less the user-defined deductions that are not taxable
    Protected Friend Function CalcGrossTaxable(ByVal sngGrossIncome As Object, ByVal sngUD1Val As Object, ByVal sngUD2Val As Object, ByVal sngUD3Val As Object, ByVal sngUD4Val As Object, ByVal sngUD5Val As Object) As Single
        Dim blnTaxable As Boolean
        Dim dtDeductions As New DataTable
        Dim i As Integer
        Dim sngGrossTaxable As Single
        Dim strSQL As String = "SELECT * FROM UDPayrollDeductions"
        dbh.GetTableA(dtDeductions, strSQL, mcnnPayroll)
        sngGrossTaxable = sngGrossIncome

        If dtDeductions.Rows.Count > 0 Then
            With dtDeductions
                For i = 0 To .Rows.Count - 1
                    blnTaxable = .Rows(i).Item("Taxable")
                    If Not blnTaxable Then
                        ' Rows are matched by position, not by ID: the first row decides UD1, the
                        ' second UD2, and rows past the fifth are ignored. For example, 1,000
                        ' gross with a non-taxable UD1 of 50 gives 950.
                        Select Case i
                            Case 0
                                sngGrossTaxable = sngGrossTaxable - sngUD1Val
                            Case 1
                                sngGrossTaxable = sngGrossTaxable - sngUD2Val
                            Case 2
                                sngGrossTaxable = sngGrossTaxable - sngUD3Val
                            Case 3
                                sngGrossTaxable = sngGrossTaxable - sngUD4Val
                            Case 4
                                sngGrossTaxable = sngGrossTaxable - sngUD5Val
                        End Select
                    End If
                Next
            End With
        End If
        dtDeductions.Clear()

        If sngGrossTaxable < 0 Then
            sngGrossTaxable = 0
        End If
        Return Math.Round(sngGrossTaxable, 2)
    End Function

    ' Gross income less the user-defined deductions that are not FICA taxable
    Protected Friend Function CalcGrossFICATaxable(ByVal sngGrossIncome As Object, ByVal sngUD1Val As Object, ByVal sngUD2Val As Object, ByVal sngUD3Val As Object, ByVal sngUD4Val As Object, ByVal sngUD5Val As Object, ByVal dtDate As Date) As Single
        Dim blnFICATaxable As Boolean
        Dim dtDeductions As New DataTable
        Dim i As Integer
        Dim sngGrossTaxable As Single
        Dim strSQL As String = "SELECT * FROM UDPayrollDeductions"
        dbh.GetTableA(dtDeductions, strSQL, mcnnPayroll)
        sngGrossTaxable = sngGrossIncome

        If dtDeductions.Rows.Count > 0 Then
            With dtDeductions
                For i = 0 To .Rows.Count - 1
                    blnFICATaxable = .Rows(i).Item("FICATaxable")
                    If Not blnFICATaxable Then
                        ' Uses the same positional matching as CalcGrossTaxable, keyed on the
                        ' FICATaxable flag.
                        Select Case i
                            Case 0
                                sngGrossTaxable = sngGrossTaxable - sngUD1Val
                            Case 1
                                sngGrossTaxable = sngGrossTaxable - sngUD2Val
                            Case 2
                                sngGrossTaxable = sngGrossTaxable - sngUD3Val
                            Case 3
                                sngGrossTaxable = sngGrossTaxable - sngUD4Val
                            Case 4
                                sngGrossTaxable = sngGrossTaxable - sngUD5Val
                        End Select
                    End If
                Next
            End With
        End If
        dtDeductions.Clear()

        If sngGrossTaxable < 0 Then
            sngGrossTaxable = 0
        End If
        Return Math.Round(sngGrossTaxable, 2)
    End Function

    ' FICA taxable income capped by the Social Security income limit
    Protected Friend Function CalcGrossSSTaxable(ByVal sngGrossIncome As Object, ByVal sngUD1Val As Object, ByVal sngUD2Val As Object, ByVal sngUD3Val As Object, ByVal sngUD4Val As Object, ByVal sngUD5Val As Object, ByVal dtDate As Date) As Single
        Dim sngGrossSS As Single = CalcGrossFICATaxable(sngGrossIncome, sngUD1Val, sngUD2Val, sngUD3Val, sngUD4Val, sngUD5Val, dtDate)

        ' With a 100,000 limit, YTD of 99,500 and 1,000 of FICA gross, this gives 500; YTD past
        ' the limit gives 0. With no SS table row the limit is 0, so any positive amount becomes
        ' 0.
        If GrossSSIncomeYTD(Year(dtDate)) > SSIncomeLimit(Year(dtDate)) Then
            sngGrossSS = 0
        ElseIf GrossSSIncomeYTD(Year(dtDate)) + sngGrossSS > SSIncomeLimit(Year(dtDate)) Then
            sngGrossSS = SSIncomeLimit(Year(dtDate)) - GrossSSIncomeYTD(Year(dtDate))
        End If

        If sngGrossSS < 0 Then
            sngGrossSS = 0
        End If
        Return Math.Round(sngGrossSS, 2)
    End Function

    Protected Friend Function SSIncomeLimit(ByVal intTaxYear As Integer) As Single
        Dim cmd As New OleDb.OleDbCommand
        cmd.Connection = mcnnTaxTables
        Dim dr As OleDb.OleDbDataReader
        Dim sngIncomeLimit As Single = 0
        Dim strSQL As String = "SELECT TOP 1 [TAXYEAR],*  FROM TaxRatesFederal  Where [ABBR] = 'SS' And [TaxYear]<=" & intTaxYear & "  Order by [TaxYear] DESC"
        cmd.CommandText = strSQL
        dr = cmd.ExecuteReader()
        While dr.Read()
            ' Reads the newest SS row at or before intTaxYear; the limit is 0 when no row exists.
            sngIncomeLimit = dr("IncomeLimit")
        End While
        dr.Close()
        cmd.Dispose()
        Return sngIncomeLimit
    End Function

    ' Share of the annual salary paid per pay period
    Private Function SalaryConvFactor() As Single
        Dim sngFactor As Single
        ' A new Company query runs on each call, so each salary calculation reads the pay period
        ' afresh.
        Dim strPayType As String = GetPayrollType()
        ' Option Compare Text makes these matches ignore case. The factors are 1/365, 1/52, 1/26,
        ' 1/24 and 1/12 of a year. Any other description leaves 0, which makes salary pay 0.
        If strPayType = "Daily" Then
            sngFactor = 0.002739726F
        ElseIf strPayType = "Weekly" Then
            sngFactor = 0.01923077F
        ElseIf strPayType = "Biweekly" Then
            sngFactor = 0.03846154F
        ElseIf strPayType = "Semimonthly" Then
            sngFactor = 0.041666668F
        ElseIf strPayType = "Monthly" Then
            sngFactor = 0.083333336F
        End If
        Return sngFactor
    End Function

    Private Function GetPayrollType() As String
        Dim cmd As New OleDb.OleDbCommand
        cmd.Connection = mcnnPayroll
        Dim dr As OleDb.OleDbDataReader
        Dim strPayType As String = ""
        Dim strSQL As String = "SELECT * FROM  Company "
        cmd.CommandText = strSQL
        dr = cmd.ExecuteReader()
        While dr.Read()
            ' Every Company row is read and the last one's PayPeriodDesc is kept. With no rows,
            ' the result is an empty string.
            strPayType = dr("PayPeriodDesc")
        End While
        dr.Close()
        cmd.Dispose()
        Return strPayType
    End Function

    ' Factor that converts the pay period amount to a weekly amount
    Private Function WeeklyConvFactor() As Single
        Dim sngFactor As Single
        Dim strPayType As String = GetPayrollType()
        ' Converts a period amount to a week: a daily amount times 7, biweekly 1/2, semimonthly
        ' 24/52 and monthly 12/52. Any other description leaves 0.
        If strPayType = "Daily" Then
            sngFactor = 7.0F
        ElseIf strPayType = "Weekly" Then
            sngFactor = 1.0F
        ElseIf strPayType = "Biweekly" Then
            sngFactor = 0.5F
        ElseIf strPayType = "Semimonthly" Then
            sngFactor = 0.46153846F
        ElseIf strPayType = "Monthly" Then
            sngFactor = 0.23076923F
        End If
        Return sngFactor
    End Function

    ''' <summary>
    ''' A numeric value is returned as given, not converted, so a numeric string stays a string and
    ''' is converted where it is used. Anything else gives 0.
    ''' </summary>
    Protected Friend Function NumberCheck(ByVal varInput As Object) As Object
        If IsNumeric(varInput) Then
            Return varInput
        End If
        Return 0
    End Function
End Class
