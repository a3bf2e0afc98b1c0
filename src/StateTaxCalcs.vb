''' <summary>
''' State and local withholding for one pay period, from the state tables of the tax table file:
''' weekly brackets by state, year and marital status (MaritalStatus '' fits any), allowance values
''' per pay period, county rates, and the state's disability insurance (TaxRatesOther, ABBR state &
''' "SDI"), which is carried in the local tax. Each lookup takes the newest year not after the tax year.
''' </summary>
Friend Class StateTaxCalcs

    Private mcnnPayroll As OleDb.OleDbConnection
    Private mcnnTaxTables As OleDb.OleDbConnection

    Protected Friend Sub New(ByVal cnnPayroll As OleDb.OleDbConnection, ByVal cnnTaxTables As OleDb.OleDbConnection)
        mcnnPayroll = cnnPayroll
        mcnnTaxTables = cnnTaxTables
    End Sub

    Protected Friend Sub StateWithHoldings(ByVal strStateAbbr As String, ByVal strCountyAbbr As String, ByVal strMaritalStatus As String, ByVal strResidentStatus As String, ByVal sngAllow As Single, ByVal sngAllow1 As Single, ByVal sngGrossIncome As Single, ByVal sngIncomeTax As Single, ByVal sngSSTax As Single, ByVal sngMedicareTax As Single, ByVal sngPctFedTax As Single, ByVal intTaxTableYear As Integer, ByRef sngStateIncomeTax As Single, ByRef sngLocalIncomeTax As Single, ByVal sngSSTaxYTD As Single, ByVal sngMedicareYTD As Single, ByVal sngCalifSDIYTD As Single, ByRef blnValid As Boolean)
        sngStateIncomeTax = 0
        sngLocalIncomeTax = 0
        ' The tables carry a state when it has brackets; a state without income tax has one 0% bracket.
        blnValid = ReadRates("SELECT TOP 1 * FROM StateIncomeTaxRatesWeekly WHERE StateAbbr=? AND [Year]<=?", "Year", strStateAbbr, intTaxTableYear) IsNot Nothing
        If Not blnValid Then
            Exit Sub
        End If

        ' Per period: wages less allowances, allowances 1 and the standard deduction; the allowance
        ' credit comes off the tax, and gross pay up to the low income exemption is not taxed.
        Dim sngAllowance() As Single = ReadRates("SELECT TOP 1 * FROM StateIncomeTaxAllowance WHERE StateAbbr=? AND PayrollPeriod=? AND (MaritalStatus=? OR MaritalStatus='') AND [Year]<=? ORDER BY [Year] DESC", "OneAllowance,OneAllowance1,AllowanceCredit,StandardDeduction,LowIncomeExemption", strStateAbbr, GetPayrollType(), strMaritalStatus, intTaxTableYear)
        If sngAllowance Is Nothing Then
            sngAllowance = New Single(4) {}
        End If
        Dim sngTaxable As Single = sngGrossIncome - sngAllow * sngAllowance(0) - sngAllow1 * sngAllowance(1) - sngAllowance(3)

        If sngPctFedTax > 0 Then
            sngStateIncomeTax = sngIncomeTax * sngPctFedTax / 100
        ElseIf sngGrossIncome > sngAllowance(4) And sngTaxable > 0 Then
            ' The brackets are weekly, as the federal ones: scale to a week, tax, scale back.
            Dim sngFactor As Single = WeeklyConvFactor()
            Dim sngWeekly As Single = sngTaxable * sngFactor
            Dim sngBracket() As Single = ReadRates("SELECT TOP 1 * FROM StateIncomeTaxRatesWeekly WHERE StateAbbr=? AND (MaritalStatus=? OR MaritalStatus='') AND [Year]<=? AND IncomeLowerLimit<? AND (IncomeUpperLimit>=? OR IncomeUpperLimit=0) ORDER BY [Year] DESC", "FixIncomeTaxWithheld,PctIncomeTaxWithheld,IncomeLowerLimit", strStateAbbr, strMaritalStatus, intTaxTableYear, sngWeekly, sngWeekly)
            If sngBracket IsNot Nothing Then
                sngStateIncomeTax = (sngBracket(0) + (sngWeekly - sngBracket(2)) * sngBracket(1) / 100) / sngFactor - sngAllow * sngAllowance(2)
            End If
        End If
        If sngStateIncomeTax < 0 Then
            sngStateIncomeTax = 0
        End If

        ' County tax on the same taxable wages
        Dim sngCounty() As Single = ReadRates("SELECT TOP 1 * FROM CountyTaxRates WHERE StateAbbr=? AND CountyAbbr=? AND [Year]<=? ORDER BY [Year] DESC", "PctCountyTax", strStateAbbr, strCountyAbbr, intTaxTableYear)
        If sngCounty IsNot Nothing And sngTaxable > 0 Then
            sngLocalIncomeTax = sngTaxable * sngCounty(0) / 100
        End If

        ' Disability insurance on gross pay, until the year's total reaches limit × rate
        Dim sngSDI() As Single = ReadRates("SELECT TOP 1 * FROM TaxRatesOther WHERE ABBR=? AND TaxYear<=? ORDER BY TaxYear DESC", "TaxRate,IncomeLimit", strStateAbbr & "SDI", intTaxTableYear)
        If sngSDI IsNot Nothing Then
            sngLocalIncomeTax += Math.Max(0, Math.Min(sngGrossIncome * sngSDI(0), sngSDI(1) * sngSDI(0) - sngCalifSDIYTD))
        End If
    End Sub

    ' The named columns of the last row a tax table query returns, or Nothing when it returns none
    Private Function ReadRates(ByVal strSQL As String, ByVal strColumns As String, ByVal ParamArray values() As Object) As Single()
        Dim cmd As New OleDb.OleDbCommand(strSQL, mcnnTaxTables)
        Dim strNames() As String = Split(strColumns, ",")
        Dim sngRates() As Single = Nothing
        For Each value As Object In values
            cmd.Parameters.AddWithValue("", value)
        Next
        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader()
        While dr.Read()
            ReDim sngRates(strNames.Length - 1)
            For i As Integer = 0 To strNames.Length - 1
                sngRates(i) = dr(strNames(i))
            Next
        End While
        dr.Close()
        cmd.Dispose()
        Return sngRates
    End Function

    Private Function GetPayrollType() As String
        Dim cmd As New OleDb.OleDbCommand("SELECT * FROM Company", mcnnPayroll)
        Dim strPayType As String = ""
        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader()
        While dr.Read()
            strPayType = dr("PayPeriodDesc").ToString
        End While
        dr.Close()
        cmd.Dispose()
        Return strPayType
    End Function

    ' Factor that converts the pay period amount to a weekly amount, as in PayrollCalcs
    Private Function WeeklyConvFactor() As Single
        Select Case LCase(GetPayrollType())
            Case "daily"
                Return 7.0F
            Case "weekly"
                Return 1.0F
            Case "biweekly"
                Return 0.5F
            Case "semimonthly"
                Return 0.46153846F
            Case "monthly"
                Return 0.23076923F
        End Select
        Return 0
    End Function
End Class
