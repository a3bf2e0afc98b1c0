' Builds one employer-level summary row per quarter in the QuarterlyTaxes table from archived
' payroll records. UpdateQuarterlyTable drives the work: it totals the quarter's pay columns
' across all employees, counts distinct paid SSNs, and for each employee adds that employee's
' federal unemployment, state unemployment and, for California, ETT tax for the quarter. Each of
' those three calculations looks up a rate and wage limit, stores them in class fields, and gets
' per-quarter gross pay through GrossIncomeQtr and PayrollSumsQtr. The final insert writes the
' summed taxes along with those rate and limit fields as the last lookups left them, so the
' employee loop must run before the insert is built. Option Compare Text makes string comparisons
' such as the state check case-insensitive.
Option Compare Text
Imports System.Math

Public Class QtrTaxCalcEmployer

    ''' <summary>
    ''' Supplies the payroll and tax-table connection strings and the GetTable helper that fills a
    ''' DataTable from a query; DBExecuteNonQuery is called through the class name rather than this
    ''' instance.
    ''' </summary>
    Dim dbh As New DBHelper
    Dim mcnnPayroll As System.Data.OleDb.OleDbConnection
    Dim mcnnTaxTables As System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' Rate and wage limit from the most recent federal unemployment lookup. CalcFedUnempTaxQtr
    ''' overwrites them for each employee whose flag is set, and UpdateQuarterlyTable writes
    ''' whatever values remain into FUTARate and FUTALimit. They hold zero until the first lookup
    ''' made by this instance.
    ''' </summary>
    Dim msngFedUnempRate As Single
    Dim msngFedUnempIncomeLimit As Single
    ''' <summary>
    ''' State unemployment counterparts, set by CalcStateUnempTaxQtr and written to SUTARate and
    ''' SUTALimit in the same way.
    ''' </summary>
    Dim msngStateUnempRate As Single
    Dim msngStateUnempIncomeLimit As Single
    ''' <summary>
    ''' California ETT counterparts, set only when a CA employee has the ETT flag set, and written
    ''' to CALETTRate and CALETTLimit.
    ''' </summary>
    Dim msngCalETTRate As Single
    Dim msngCalETTIncomeLimit As Single

    ''' <summary>
    ''' Removes the rows for every year and quarter at once, unlike the single-period delete inside
    ''' UpdateQuarterlyTable.
    ''' </summary>
    Protected Friend Sub ClearQuarterlyTaxTable()
        Dim strSQL As String

        strSQL = " Delete * From QuarterlyTaxes"

        DBHelper.DBExecuteNonQuery(strSQL, dbh.strCnnPayroll)

    End Sub


    ''' <summary>
    ''' Recomputes the summary for one quarter (1 to 4) of one year, replacing any stored row for
    ''' that period. Pay totals and the head count come from the archive for all SSNs. The three
    ''' unemployment-type taxes are summed only over rows of the Employee table. An SSN that appears
    ''' in the archive but not in Employee therefore adds to the totals and the count, but adds no
    ''' unemployment tax.
    ''' </summary>
    Protected Friend Sub UpdateQuarterlyTable(ByVal intQtr As Integer, ByVal intYear As Integer)

        Dim tblEmployee As New DataTable
        Dim strSQL, strSSN, strCnn As String
        Dim i, intEmpCount As Integer
        Dim fltGrossIncome, fltTaxableGrossIncome, FICATaxableIncome As Single
        Dim fltNetIncome, fltSSTax, fltMedicareTax As Single
        Dim fltIncomeTax As Single, fltGrossSSTaxableIncome As Single
        Dim blnCollectFedUnempTax2, blnCollectStateUnempTax2 As Boolean
        Dim blnCollectCalETTTax2 As Boolean
        Dim fltFedUnempTaxQtr, fltStateUnempTaxQtr As Single
        Dim fltCalETTTaxQtr As Single
        Dim fltStateIncomeTaxQtr, fltLocalIncomeTaxQtr As Single
        Dim tblPayrollSumsQtr, tblUDNames As System.Data.DataTable
        Dim strCurrentState As String
        Dim fltUD1ValQtr, fltUD2ValQtr, fltUD3ValQtr, fltUD4ValQtr, fltUD5ValQtr As Single
        Dim strUDDesc1, strUDDesc2, strUDDesc3, strUDDesc4, strUDDesc5 As String

        strCnn = dbh.strCnnPayroll
        'Get the employee data and loop through it
        tblEmployee = New DataTable
        strSQL = "Select * FROM Employee"
        dbh.GetTable(tblEmployee, strSQL, strCnn)

        ' Totals start at zero, so a quarter with no archived pay still produces a row of zeros.
        fltTaxableGrossIncome = 0
        fltGrossIncome = 0
        FICATaxableIncome = 0
        fltGrossSSTaxableIncome = 0
        fltNetIncome = 0
        fltSSTax = 0
        fltMedicareTax = 0
        fltIncomeTax = 0
        fltStateIncomeTaxQtr = 0
        fltLocalIncomeTaxQtr = 0
        fltFedUnempTaxQtr = 0
        fltStateUnempTaxQtr = 0
        fltCalETTTaxQtr = 0
        fltUD1ValQtr = 0
        fltUD2ValQtr = 0
        fltUD3ValQtr = 0
        fltUD4ValQtr = 0
        fltUD5ValQtr = 0

        ' This is the number of distinct SSNs whose pay period ended in the quarter, not the
        ' number of Employee rows.
        intEmpCount = CountEmployees(intQtr, intYear)

        tblPayrollSumsQtr = New DataTable
        ' The aggregate is grouped by the year of DateEndPeriod. Because the date range lies
        ' within one year, there is at most one row, which is why only row 0 is read.
        tblPayrollSumsQtr = CalcPayrollData(intQtr, intYear)

        If tblPayrollSumsQtr.Rows.Count > 0 Then
            i = 0
            fltGrossIncome = tblPayrollSumsQtr.Rows(i)("SumOfGrossIncome")
            fltNetIncome = tblPayrollSumsQtr.Rows(i)("SumOfNetIncome")
            fltTaxableGrossIncome = tblPayrollSumsQtr.Rows(i)("SumOfGrossTaxableIncome")
            FICATaxableIncome = tblPayrollSumsQtr.Rows(i)("SumOfGrossFICAIncome")
            fltGrossSSTaxableIncome = tblPayrollSumsQtr.Rows(i)("SumOfGrossSSIncome")
            fltSSTax = tblPayrollSumsQtr.Rows(i)("SumOfSSTax")
            fltMedicareTax = tblPayrollSumsQtr.Rows(i)("SumOfMedicareTax")
            fltIncomeTax = tblPayrollSumsQtr.Rows(i)("SumOfIncomeTax")
            fltStateIncomeTaxQtr = tblPayrollSumsQtr.Rows(i)("SumOfStateIncomeTax")
            fltLocalIncomeTaxQtr = tblPayrollSumsQtr.Rows(i)("SumOfLocalIncomeTax")
            fltUD1ValQtr = tblPayrollSumsQtr.Rows(i)("SumOfUD1Val")
            fltUD2ValQtr = tblPayrollSumsQtr.Rows(i)("SumOfUD2Val")
            fltUD3ValQtr = tblPayrollSumsQtr.Rows(i)("SumOfUD3Val")
            fltUD4ValQtr = tblPayrollSumsQtr.Rows(i)("SumOfUD4Val")
            fltUD5ValQtr = tblPayrollSumsQtr.Rows(i)("SumOfUD5Val")
        End If

        If tblEmployee.Rows.Count > 0 Then

            For i = 0 To tblEmployee.Rows.Count - 1

                ' Each call below runs its own rate lookup and several per-quarter gross queries
                ' for this SSN, so the query count grows with the number of employees.
                strSSN = tblEmployee.Rows(i)("SSN")
                blnCollectFedUnempTax2 = tblEmployee.Rows(i)("CollectFedUnempTax")
                ' The integer quarter is passed to a String parameter and converted implicitly.
                ' Each returned amount is already rounded to cents and clamped at zero, so the
                ' running totals never decrease.
                fltFedUnempTaxQtr = fltFedUnempTaxQtr + CalcFedUnempTaxQtr(blnCollectFedUnempTax2, strSSN,
                                                                         intQtr, intYear)
                blnCollectStateUnempTax2 = tblEmployee.Rows(i)("CollectStateUnempTax")
                fltStateUnempTaxQtr = fltStateUnempTaxQtr + CalcStateUnempTaxQtr(blnCollectStateUnempTax2, strSSN, intQtr, intYear)

                ' Because of Option Compare Text, a value of "ca" also matches. The ETT flag comes
                ' from the CollectLocalIncomeTax2 column. Employees in other states add nothing to
                ' the ETT total.
                strCurrentState = tblEmployee.Rows(i)("EmploymentState")
                If strCurrentState = "CA" Then
                    blnCollectCalETTTax2 = tblEmployee.Rows(i)("CollectLocalIncomeTax2")
                    fltCalETTTaxQtr = fltCalETTTaxQtr + CalcCalETTTaxQtr(blnCollectCalETTTax2, strSSN, intQtr, intYear)
                End If

            Next

        End If

        ' Joins UDPayrollDeductions to itself five times, one alias for each ID from 1 to 5, so a
        ' single result row carries all five descriptions side by side. GROUP BY merges identical
        ' combinations. If any of the five IDs has no row, the join is empty.
        strSQL = "SELECT UD1.Description, UD2.Description, UD3.Description, UD4.Description, UD5.Description " &
                 "FROM UDPayrollDeductions AS UD1, UDPayrollDeductions AS UD2, UDPayrollDeductions AS UD3, UDPayrollDeductions AS UD4, " &
                 "UDPayrollDeductions AS UD5 WHERE(((UD1.ID) = 1) And ((UD2.ID) = 2) And ((UD3.ID) = 3) And ((UD4.ID) = 4) And ((UD5.ID) = 5)) " &
                 "GROUP BY UD1.Description, UD2.Description, UD3.Description, UD4.Description, UD5.Description "

        tblUDNames = New DataTable
        dbh.GetTable(tblUDNames, strSQL, strCnn)

        ' When the join returns nothing, all five descriptions become empty strings instead of
        ' being left unset.
        If tblUDNames.Rows.Count > 0 Then
            strUDDesc1 = tblUDNames.Rows(0)("UD1.Description").ToString
            strUDDesc2 = tblUDNames.Rows(0)("UD2.Description").ToString
            strUDDesc3 = tblUDNames.Rows(0)("UD3.Description").ToString
            strUDDesc4 = tblUDNames.Rows(0)("UD4.Description").ToString
            strUDDesc5 = tblUDNames.Rows(0)("UD5.Description").ToString
        Else
            strUDDesc1 = ""
            strUDDesc2 = ""
            strUDDesc3 = ""
            strUDDesc4 = ""
            strUDDesc5 = ""
        End If

        ' Deleting the stored row for this year and quarter first lets the method be rerun without
        ' storing two rows for one period.
        strSQL = " Delete * From QuarterlyTaxes Where [Year]=" & intYear & "AND [Quarter]=" & intQtr
        DBHelper.DBExecuteNonQuery(strSQL, strCnn)

        ' The INSERT is assembled from 30 pieces, indices 0 to 29, joined by String.Concat. Piece
        ' 0 holds the column list and the numeric totals, and those numbers become text through
        ' implicit conversion.
        Dim ArrStrUpd(29) As String
        ArrStrUpd(0) = "INSERT INTO QuarterlyTaxes ([Year], [Quarter],[EmpCount],Grossincome, GrossTaxableIncome, " &
                          "GrossFICATaxableIncome,GrossSSTaxableIncome, NetIncome, SSTax, MedicareTax, IncomeTax,StateIncomeTax, " &
                          "LocalIncomeTax, UD1Val, UD2Val, UD3Val, UD4Val, UD5Val,UD1Desc, UD2Desc, UD3Desc, " &
                          "UD4Desc, UD5Desc,FUTATax, SUTATax, CalETTTax, FUTARate, SUTARate, CALETTRate, FUTALimit, SUTALimit, CALETTLimit) " &
                          "VALUES (" & intYear & "," & intQtr & "," & intEmpCount & "," & fltGrossIncome & "," &
                           fltTaxableGrossIncome & "," & FICATaxableIncome & "," & fltGrossSSTaxableIncome & "," & fltNetIncome & "," &
                           fltSSTax & "," & fltMedicareTax & "," & fltIncomeTax & "," & fltStateIncomeTaxQtr & "," & fltLocalIncomeTaxQtr & "," & fltUD1ValQtr & "," &
                           fltUD2ValQtr & "," & fltUD3ValQtr & "," & fltUD4ValQtr & "," & fltUD5ValQtr
        ' Pieces 1 to 11 wrap the five descriptions in single quotes. Doubling each embedded quote
        ' turns Owner's Plan into Owner''s Plan, so it stays one SQL literal.
        ArrStrUpd(1) = ",'"
        ArrStrUpd(2) = Replace(strUDDesc1, "'", "''")
        ArrStrUpd(3) = "','"
        ArrStrUpd(4) = Replace(strUDDesc2, "'", "''")
        ArrStrUpd(5) = "','"
        ArrStrUpd(6) = Replace(strUDDesc3, "'", "''")
        ArrStrUpd(7) = "','"
        ArrStrUpd(8) = Replace(strUDDesc4, "'", "''")
        ArrStrUpd(9) = "','"
        ArrStrUpd(10) = Replace(strUDDesc5, "'", "''")
        ArrStrUpd(11) = "',"
        ' Pieces 12 to 28 append the summed FUTA, SUTA and ETT taxes, then the three rates and
        ' then the three limits, matching the order of the column list. Assigning a Single to a
        ' String element converts it implicitly.
        ArrStrUpd(12) = fltFedUnempTaxQtr
        ArrStrUpd(13) = ","
        ArrStrUpd(14) = fltStateUnempTaxQtr
        ArrStrUpd(15) = ","
        ArrStrUpd(16) = fltCalETTTaxQtr
        ArrStrUpd(17) = ","
        ArrStrUpd(18) = msngFedUnempRate
        ArrStrUpd(19) = ","
        ArrStrUpd(20) = msngStateUnempRate
        ArrStrUpd(21) = ","
        ArrStrUpd(22) = msngCalETTRate
        ArrStrUpd(23) = ","
        ArrStrUpd(24) = msngFedUnempIncomeLimit
        ArrStrUpd(25) = ","
        ArrStrUpd(26) = msngStateUnempIncomeLimit
        ArrStrUpd(27) = ","
        ArrStrUpd(28) = msngCalETTIncomeLimit
        ArrStrUpd(29) = ")"

        strSQL = String.Concat(ArrStrUpd)

        DBHelper.DBExecuteNonQuery(strSQL, strCnn)

    End Sub

    ''' <summary>
    ''' Returns one SSN's archived totals for a quarter. Rows are chosen by DatePaid, unlike
    ''' CalcPayrollData and CountEmployees, which choose rows by DateEndPeriod. Callers in this
    ''' class read only SumOfGrossIncome.
    ''' </summary>
    Private Function PayrollSumsQtr(ByVal strSSN As String, ByVal intQtr As Integer, ByVal intYear As Integer) As DataTable

        Dim tblPayrollSums As New DataTable
        Dim strSQL, strQtrEnd, strQtrBegin As String

        ' Builds #m/d/yyyy# texts for the first and last day of the quarter; the query converts
        ' them to Date.
        Select Case intQtr
            Case 1
                strQtrBegin = "#1/1/" & intYear & "#"
                strQtrEnd = "#3/31/" & intYear & "#"
            Case 2
                strQtrBegin = "#4/1/" & intYear & "#"
                strQtrEnd = "#6/30/" & intYear & "#"
            Case 3
                strQtrBegin = "#7/1/" & intYear & "#"
                strQtrEnd = "#9/30/" & intYear & "#"
            Case 4
                strQtrBegin = "#10/1/" & intYear & "#"
                strQtrEnd = "#12/31/" & intYear & "#"
        End Select

        ' The filter uses strictly less than the day after the quarter's last day, so payments on
        ' that last day are included whatever their time of day. For quarter 1 the range runs from
        ' 1/1 up to, but not including, 4/1 of that year.
        strSQL = "SELECT Year([DatePaid]) AS TaxYear, " &
                 " Sum(GrossIncome) AS SumOfGrossIncome, Sum(GrossSSTaxableIncome) AS SumOfGrossSSIncome, Sum(MedicareTax) AS SumOfMedicareTax," &
                 " Sum(LocalIncomeTax) AS SumOfLocalIncomeTax, Sum(SSTax) AS SumOfSSTax, Sum(UD1Val) AS SumOfUD1Val, Sum(UD2Val) AS SumOfUD2Val," &
                 " Sum(UD3Val) AS SumOfUD3Val, Sum(UD4Val) AS SumOfUD4Val, Sum(UD5Val) AS SumOfUD5Val FROM PayrollArchive " &
                 " Where [DatePaid]>=#" & CType(strQtrBegin, Date).ToShortDateString() & "# AND [DatePaid]<#" & DateAdd(DateInterval.Day, 1, CType(strQtrEnd, Date)).ToShortDateString & "# AND SSN ='" &
                 Replace(strSSN, "'", "''") & "' GROUP BY Year([DatePaid])"
        dbh.GetTable(tblPayrollSums, strSQL, dbh.strCnnPayroll)

        Return tblPayrollSums

    End Function

    ''' <summary>
    ''' Returns the SSN's gross pay for one quarter, or zero when the archive has no payment in it.
    ''' The loop keeps the last row's value, and grouping by payment year inside one quarter leaves
    ''' at most one row.
    ''' </summary>
    Private Function GrossIncomeQtr(ByVal strSSN As String, ByVal intQtr As Integer,
                                ByVal intYear As Integer) As Single

        Dim tblPayrollSums As New DataTable
        Dim fltGrossIncome As Single
        Dim i As Integer

        tblPayrollSums = PayrollSumsQtr(strSSN, intQtr, intYear)

        If tblPayrollSums.Rows.Count > 0 Then
            For i = 0 To tblPayrollSums.Rows.Count - 1
                fltGrossIncome = tblPayrollSums.Rows(i)("SumOfGrossIncome")
            Next
        End If

        Return fltGrossIncome

    End Function

    ''' <summary>
    ''' Adds the four quarterly gross figures, which takes four separate archive queries.
    ''' </summary>
    Private Function GrossIncomeYTD(ByVal strSSN As String, ByVal intYear As Integer) As Single
        'Returns gross income for entire year (YTD)

        Dim fltGrossIncomeYTD As Single

        fltGrossIncomeYTD = GrossIncomeQTR(strSSN, 1, intYear) + GrossIncomeQTR(strSSN, 2, intYear) + GrossIncomeQTR(strSSN, 3, intYear) _
                  + GrossIncomeQTR(strSSN, 4, intYear)

        Return fltGrossIncomeYTD

    End Function

    ''' <summary>
    ''' Returns one employee's federal unemployment tax for the quarter, rounded to cents, or zero
    ''' when the collect flag is off. Only the part of this quarter's gross that still falls under
    ''' the yearly wage limit, after earlier quarters' gross, is taxed.
    ''' </summary>
    Private Function CalcFedUnempTaxQtr(ByVal blnCollectFedUnempTax As Boolean, ByVal strSSN As String,
                                    ByVal strQtr As String, ByVal intYear As Integer) As Single

        Dim objcnnPayroll As System.Data.OleDb.OleDbConnection
        Dim objcnnTaxTables As System.Data.OleDb.OleDbConnection
        Dim objcmdFederal As New System.Data.OleDb.OleDbCommand
        Dim objrdrFederal As System.Data.OleDb.OleDbDataReader
        Dim fltTaxableGrossIncome, fltFedUnempRate, fltTotalFedUnempTaxYTD As Single
        Dim fltFedUnempTaxQuarter As Single
        Dim StrSQL, strCnnFederal As String
        Dim intMonth As Integer
        Dim fltFedUnempTaxUser As Single
        Dim dblFedUnempTax As Double
        Dim arrQtrGross(4) As Single
        Dim fltPriorQtrGross, fltGross, fltLimit, fltTaxRate As Single
        Dim FTtblUsrTaxRates As New DataTable
        Dim FTstrSQL As String
        Dim FTfltUsrFedUETaxRate As Single

        ' Both connections are opened before the flag test, and both branches close them.
        objcnnPayroll = New System.Data.OleDb.OleDbConnection(dbh.strCnnPayroll)
        objcnnTaxTables = New System.Data.OleDb.OleDbConnection(dbh.strCnnTaxtable)
        'Open the Connections to get started
        objcnnPayroll.Open()
        objcnnTaxTables.Open()

        If blnCollectFedUnempTax = True Then
            objcmdFederal.Connection = objcnnTaxTables

            'Look in the TaxRatesFederal table and grab most recent Fed Unemp Tax rate for this year.
            msngFedUnempRate = 0
            msngFedUnempIncomeLimit = 0
            ' The user's FUTA entry must match this exact year and is stored as a percentage,
            ' hence the division by 100. Only its first row is read.
            FTstrSQL = "Select * from UserTaxRates where TaxYear =" & intYear & " And Abbr='FUTA'"
            dbh.GetTable(FTtblUsrTaxRates, FTstrSQL, dbh.strCnnPayroll)
            If FTtblUsrTaxRates.Rows.Count > 0 Then
                FTfltUsrFedUETaxRate = FTtblUsrTaxRates.Rows(0)("TaxRate") / 100
            Else
                FTfltUsrFedUETaxRate = 0
            End If

            ' The table rate comes from the newest 'FUR' row whose year is not after intYear, so a
            ' year without its own row reuses the latest earlier one. That TaxRate is used as
            ' stored, without dividing by 100. The lower of this rate and the user's rate is kept.
            StrSQL = "SELECT TOP 1 [TAXYEAR],*  FROM TaxRatesFederal " &
                  " Where [ABBR] = 'FUR' And [TaxYear]<=" & intYear & "  Order by [TaxYear] DESC"

            objcmdFederal.CommandText = StrSQL
            Dim objFedUETax As System.Data.OleDb.OleDbDataReader
            objFedUETax = objcmdFederal.ExecuteReader

            While objFedUETax.Read()
                msngFedUnempRate = objFedUETax("TaxRate")
                msngFedUnempIncomeLimit = objFedUETax("IncomeLimit")
            End While

            'If the user entered a rate for this year, the lower of it and the table rate is used
            If FTtblUsrTaxRates.Rows.Count > 0 Then
                If FTfltUsrFedUETaxRate < msngFedUnempRate Then
                    msngFedUnempRate = FTfltUsrFedUETaxRate
                End If
            End If

            objFedUETax.Close()
            objcmdFederal.Dispose()

            objcnnPayroll.Close()
            objcnnTaxTables.Close()

            fltTotalFedUnempTaxYTD = msngFedUnempIncomeLimit * msngFedUnempRate
            'Need to calculate, based on quarter, how much of the income Limit has been used.

            Select Case strQtr
                ' In quarter 1, gross is taxed up to the limit. This case queries quarter 1 twice,
                ' giving fltGross and arrQtrGross(1) the same value.
                Case 1
                    fltGross = GrossIncomeQTR(strSSN, 1, intYear)
                    arrQtrGross(1) = GrossIncomeQTR(strSSN, 1, intYear)
                    If fltGross > msngFedUnempIncomeLimit Then
                        fltFedUnempTaxUser = msngFedUnempIncomeLimit * msngFedUnempRate
                    Else
                        fltFedUnempTaxUser = arrQtrGross(1) * msngFedUnempRate
                    End If

                ' From quarter 2 on, once cumulative gross passes the limit, only the limit minus
                ' the earlier quarters' gross is taxed. With limit 7000, rate 0.006, Q1 gross 5000
                ' and Q2 gross 4000: Q1 gives 30. In Q2 the cumulative 9000 exceeds 7000, so the
                ' tax is (7000 - 5000) * 0.006 = 12.
                Case 2
                    arrQtrGross(2) = GrossIncomeQTR(strSSN, 2, intYear)
                    arrQtrGross(1) = GrossIncomeQTR(strSSN, 1, intYear)
                    fltGross = arrQtrGross(1) + arrQtrGross(2)
                    If fltGross > msngFedUnempIncomeLimit Then
                        fltFedUnempTaxUser = (msngFedUnempIncomeLimit - arrQtrGross(1)) * msngFedUnempRate
                    Else
                        fltFedUnempTaxUser = arrQtrGross(2) * msngFedUnempRate
                    End If

                ' Continuing the example with Q3 gross 3000: the cumulative 12000 exceeds the
                ' limit, and (7000 - 9000) * 0.006 is -12. The clamp below turns this into 0,
                ' because the limit was used up in earlier quarters.
                Case 3
                    arrQtrGross(3) = GrossIncomeQTR(strSSN, 3, intYear)
                    arrQtrGross(2) = GrossIncomeQTR(strSSN, 2, intYear)
                    arrQtrGross(1) = GrossIncomeQTR(strSSN, 1, intYear)
                    fltGross = arrQtrGross(1) + arrQtrGross(2) + arrQtrGross(3)
                    If fltGross > msngFedUnempIncomeLimit Then
                        fltFedUnempTaxUser = (msngFedUnempIncomeLimit - arrQtrGross(1) - arrQtrGross(2)) * msngFedUnempRate
                    Else
                        fltFedUnempTaxUser = arrQtrGross(3) * msngFedUnempRate
                    End If

                ' Quarter 4 follows the same pattern, subtracting the three earlier quarters from
                ' the limit. A quarter text outside 1 to 4 matches no case and leaves the tax at
                ' zero.
                Case 4
                    arrQtrGross(4) = GrossIncomeQTR(strSSN, 4, intYear)
                    arrQtrGross(3) = GrossIncomeQTR(strSSN, 3, intYear)
                    arrQtrGross(2) = GrossIncomeQTR(strSSN, 2, intYear)
                    arrQtrGross(1) = GrossIncomeQTR(strSSN, 1, intYear)
                    fltGross = arrQtrGross(1) + arrQtrGross(2) + arrQtrGross(3) _
                             + arrQtrGross(4)
                    If fltGross > msngFedUnempIncomeLimit Then
                        fltFedUnempTaxUser = (msngFedUnempIncomeLimit - arrQtrGross(1) - arrQtrGross(2) - arrQtrGross(3)) * msngFedUnempRate
                    Else
                        fltFedUnempTaxUser = arrQtrGross(4) * msngFedUnempRate
                    End If
            End Select
        Else
            ' With the flag off, no rate lookup runs, so the class fields keep the values from the
            ' previous employee.
            objcnnPayroll.Close()
            objcnnTaxTables.Close()
            fltFedUnempTaxUser = 0
        End If

        'Now thst the tax is calculated prevent negative number if tax already reached
        'in a prior quarter.

        If fltFedUnempTaxUser < 0 Then fltFedUnempTaxUser = 0.0

        ' Math.Round to two digits rounds a midpoint to the even cent, so 0.125 becomes 0.12. The
        ' Single is widened to Double for the call and narrowed back on return.
        Return Round(fltFedUnempTaxUser, 2)

    End Function

    ''' <summary>
    ''' Uses the same quarter-by-quarter wage-limit method as the federal calculation. The rate and
    ''' limit come only from the user's SUTA entry for this exact year in the payroll database, with
    ''' no fallback table. Without such a row, both stay zero and the tax is zero.
    ''' </summary>
    Private Function CalcStateUnempTaxQtr(ByVal blnCollectStateUnempTax As Boolean, ByVal strSSN As String,
                                ByVal strQtr As String, ByVal intYear As Integer) As Single

        Dim objcnnPayroll As System.Data.OleDb.OleDbConnection
        Dim objcnnTaxTables As System.Data.OleDb.OleDbConnection
        Dim objcmd As New System.Data.OleDb.OleDbCommand
        Dim objrdr As System.Data.OleDb.OleDbDataReader
        Dim dblTaxInQuarter As Double
        Dim fltTaxableGrossIncome, fltTotalStateUnempTaxYTD As Single
        Dim StrSQL, strCnn As String
        Dim intMonth As Integer
        Dim fltStateUnempTaxUser As Single
        Dim arrQtrGross(4) As Single
        Dim fltPriorQtrGross, fltGross, fltLimit, fltTaxRate As Single
        Dim ptblPayroll, ptblTaxtable As DataTable
        Dim pType As String

        objcnnPayroll = New System.Data.OleDb.OleDbConnection(dbh.strCnnPayroll)
        objcnnTaxTables = New System.Data.OleDb.OleDbConnection(dbh.strCnnTaxtable)
        'Open the Connections to get started
        objcnnPayroll.Open()
        objcnnTaxTables.Open()

        If blnCollectStateUnempTax = True Then
            ' UserTaxRates is read from the payroll database, so this command uses the payroll
            ' connection.
            objcmd.Connection = objcnnPayroll
            msngStateUnempRate = 0
            msngStateUnempIncomeLimit = 0
            StrSQL = "Select * from UserTaxRates where TaxYear =" & intYear & " And Abbr='SUTA'"

            objcmd.CommandText = StrSQL
            Dim objrdrStateTax As System.Data.OleDb.OleDbDataReader
            objrdrStateTax = objcmd.ExecuteReader
            'This is the use entered tax rate
            While objrdrStateTax.Read()
                ' TaxRate is a percentage and is divided by 100, while IncomeLimit is used as
                ' stored. If several rows match, the last one read wins.
                msngStateUnempRate = objrdrStateTax("TaxRate") / 100
                msngStateUnempIncomeLimit = objrdrStateTax("IncomeLimit")
            End While

            objrdrStateTax.Close()
            objcmd.Dispose()

            objcnnPayroll.Close()
            objcnnTaxTables.Close()

            fltTotalStateUnempTaxYTD = msngStateUnempIncomeLimit * msngStateUnempRate
            'Need to calculate, based on quarter, how much of the income Limit has been used.

            Select Case strQtr
                Case 1
                    fltGross = GrossIncomeQTR(strSSN, 1, intYear)
                    arrQtrGross(1) = GrossIncomeQTR(strSSN, 1, intYear)
                    ' With limit 7000 and rate 0.034, a Q1 gross of 8000 exceeds the limit, so
                    ' only 7000 is taxed, giving 238.
                    If fltGross > msngStateUnempIncomeLimit Then
                        fltStateUnempTaxUser = msngStateUnempIncomeLimit * msngStateUnempRate
                    Else
                        fltStateUnempTaxUser = arrQtrGross(1) * msngStateUnempRate
                    End If

                Case 2
                    arrQtrGross(2) = GrossIncomeQTR(strSSN, 2, intYear)
                    arrQtrGross(1) = GrossIncomeQTR(strSSN, 1, intYear)
                    fltGross = arrQtrGross(1) + arrQtrGross(2)
                    If fltGross > msngStateUnempIncomeLimit Then
                        fltStateUnempTaxUser = (msngStateUnempIncomeLimit - arrQtrGross(1)) * msngStateUnempRate
                    Else
                        fltStateUnempTaxUser = arrQtrGross(2) * msngStateUnempRate
                    End If

                Case 3
                    arrQtrGross(3) = GrossIncomeQTR(strSSN, 3, intYear)
                    arrQtrGross(2) = GrossIncomeQTR(strSSN, 2, intYear)
                    arrQtrGross(1) = GrossIncomeQTR(strSSN, 1, intYear)
                    fltGross = arrQtrGross(1) + arrQtrGross(2) + arrQtrGross(3)
                    If fltGross > msngStateUnempIncomeLimit Then
                        fltStateUnempTaxUser = (msngStateUnempIncomeLimit - arrQtrGross(1) - arrQtrGross(2)) * msngStateUnempRate
                    Else
                        fltStateUnempTaxUser = arrQtrGross(3) * msngStateUnempRate
                    End If

                Case 4
                    arrQtrGross(4) = GrossIncomeQTR(strSSN, 4, intYear)
                    arrQtrGross(3) = GrossIncomeQTR(strSSN, 3, intYear)
                    arrQtrGross(2) = GrossIncomeQTR(strSSN, 2, intYear)
                    arrQtrGross(1) = GrossIncomeQTR(strSSN, 1, intYear)
                    fltGross = arrQtrGross(1) + arrQtrGross(2) + arrQtrGross(3) _
                             + arrQtrGross(4)
                    If fltGross > msngStateUnempIncomeLimit Then
                        fltStateUnempTaxUser = (msngStateUnempIncomeLimit - arrQtrGross(1) - arrQtrGross(2) - arrQtrGross(3)) * msngStateUnempRate
                    Else
                        fltStateUnempTaxUser = arrQtrGross(4) * msngStateUnempRate
                    End If
            End Select
        Else
            objcnnPayroll.Close()
            objcnnTaxTables.Close()
            fltStateUnempTaxUser = 0
        End If
        'Now that the tax is calculated prevent negative number if tax already reached
        'in a prior quarter.

        If fltStateUnempTaxUser < 0 Then fltStateUnempTaxUser = 0.0


        Return Round(fltStateUnempTaxUser, 2)

    End Function

    ''' <summary>
    ''' Applies the same wage-limit method to California ETT; it is called only for CA employees.
    ''' The rate and limit come from the newest 'CETT' row in TaxRatesOther whose year is not after
    ''' intYear, with no user override. The rate is used as stored.
    ''' </summary>
    Private Function CalcCalETTTaxQtr(ByVal blnCollectCalETTTax As Boolean, ByVal strSSN As String,
                            ByVal strQtr As String, ByVal intYear As Integer) As Single


        Dim objcnnPayroll As System.Data.OleDb.OleDbConnection
        Dim objcnnTaxTables As System.Data.OleDb.OleDbConnection
        Dim objcmdFederal As New System.Data.OleDb.OleDbCommand
        Dim objrdrFederal As System.Data.OleDb.OleDbDataReader
        Dim fltTaxableGrossIncome, fltCalETTRate, fltTotalCalETTTaxYTD As Single
        Dim fltCalETTTaxQuarter As Single
        Dim StrSQL, strCnnFederal As String
        Dim intMonth As Integer
        Dim fltCalETTTaxUser As Single
        Dim dblCalETTTax As Double
        Dim arrQtrGross(4) As Single
        Dim fltPriorQtrGross, fltGross, fltLimit, fltTaxRate As Single

        objcnnPayroll = New System.Data.OleDb.OleDbConnection(dbh.strCnnPayroll)
        objcnnTaxTables = New System.Data.OleDb.OleDbConnection(dbh.strCnnTaxtable)
        'Open the Connections to get started
        objcnnPayroll.Open()
        objcnnTaxTables.Open()

        If blnCollectCalETTTax = True Then
            objcmdFederal.Connection = objcnnTaxTables

            'Look in the TaxRatesOther table and grab most recent CalETT Tax rate for this year.
            msngCalETTRate = 0
            msngCalETTIncomeLimit = 0
            StrSQL = "SELECT TOP 1 [TAXYEAR],*  FROM TaxRatesOther " &
                  " Where [ABBR] = 'CETT' And [TaxYear]<=" & intYear & "  Order by [TaxYear] DESC"

            objcmdFederal.CommandText = StrSQL
            Dim objCalETTTax As System.Data.OleDb.OleDbDataReader
            objCalETTTax = objcmdFederal.ExecuteReader

            While objCalETTTax.Read()
                msngCalETTRate = objCalETTTax("TaxRate")
                msngCalETTIncomeLimit = objCalETTTax("IncomeLimit")
            End While

            objCalETTTax.Close()
            objcmdFederal.Dispose()

            objcnnPayroll.Close()
            objcnnTaxTables.Close()

            fltTotalCalETTTaxYTD = msngCalETTIncomeLimit * msngCalETTRate
            'Need to calculate, based on quarter, how much of the income Limit has been used.

            Select Case strQtr
                ' The same cumulative cases as the federal calculation. For example, with limit
                ' 7000, if Q1 and Q2 gross are both 4000, Q2 is taxed on 7000 - 4000 = 3000.
                Case 1
                    fltGross = GrossIncomeQTR(strSSN, 1, intYear)
                    arrQtrGross(1) = GrossIncomeQTR(strSSN, 1, intYear)
                    If fltGross > msngCalETTIncomeLimit Then
                        fltCalETTTaxUser = msngCalETTIncomeLimit * msngCalETTRate
                    Else
                        fltCalETTTaxUser = arrQtrGross(1) * msngCalETTRate
                    End If

                Case 2
                    arrQtrGross(2) = GrossIncomeQTR(strSSN, 2, intYear)
                    arrQtrGross(1) = GrossIncomeQTR(strSSN, 1, intYear)
                    fltGross = arrQtrGross(1) + arrQtrGross(2)
                    If fltGross > msngCalETTIncomeLimit Then
                        fltCalETTTaxUser = (msngCalETTIncomeLimit - arrQtrGross(1)) * msngCalETTRate
                    Else
                        fltCalETTTaxUser = arrQtrGross(2) * msngCalETTRate
                    End If

                Case 3
                    arrQtrGross(3) = GrossIncomeQTR(strSSN, 3, intYear)
                    arrQtrGross(2) = GrossIncomeQTR(strSSN, 2, intYear)
                    arrQtrGross(1) = GrossIncomeQTR(strSSN, 1, intYear)
                    fltGross = arrQtrGross(1) + arrQtrGross(2) + arrQtrGross(3)
                    If fltGross > msngCalETTIncomeLimit Then
                        fltCalETTTaxUser = (msngCalETTIncomeLimit - arrQtrGross(1) - arrQtrGross(2)) * msngCalETTRate
                    Else
                        fltCalETTTaxUser = arrQtrGross(3) * msngCalETTRate
                    End If

                Case 4
                    arrQtrGross(4) = GrossIncomeQTR(strSSN, 4, intYear)
                    arrQtrGross(3) = GrossIncomeQTR(strSSN, 3, intYear)
                    arrQtrGross(2) = GrossIncomeQTR(strSSN, 2, intYear)
                    arrQtrGross(1) = GrossIncomeQTR(strSSN, 1, intYear)
                    fltGross = arrQtrGross(1) + arrQtrGross(2) + arrQtrGross(3) _
                             + arrQtrGross(4)
                    If fltGross > msngCalETTIncomeLimit Then
                        fltCalETTTaxUser = (msngCalETTIncomeLimit - arrQtrGross(1) - arrQtrGross(2) - arrQtrGross(3)) * msngCalETTRate
                    Else
                        fltCalETTTaxUser = arrQtrGross(4) * msngCalETTRate
                    End If
            End Select
        Else
            objcnnPayroll.Close()
            objcnnTaxTables.Close()
            fltCalETTTaxUser = 0
        End If
        'Now that the tax is calculated prevent negative number if tax already reached
        'in a prior quarter.

        If fltCalETTTaxUser < 0 Then fltCalETTTaxUser = 0.0

        Return Round(fltCalETTTaxUser, 2)

    End Function

    ''' <summary>
    ''' Totals every archived pay column across all employees for the quarter. Rows are chosen by
    ''' DateEndPeriod, so pay counts toward the quarter in which its period ended. The aliases are
    ''' the column names that UpdateQuarterlyTable reads.
    ''' </summary>
    Private Function CalcPayrollData(ByVal intQtr As Integer, ByVal intYear As Integer) As DataTable

        Dim tblPayrollSums As New DataTable
        Dim strSQL, strQtrEnd, strQtrBegin As String

        Select Case intQtr
            Case 1
                strQtrBegin = "#1/1/" & intYear & "#"
                strQtrEnd = "#3/31/" & intYear & "#"
            Case 2
                strQtrBegin = "#4/1/" & intYear & "#"
                strQtrEnd = "#6/30/" & intYear & "#"
            Case 3
                strQtrBegin = "#7/1/" & intYear & "#"
                strQtrEnd = "#9/30/" & intYear & "#"
            Case 4
                strQtrBegin = "#10/1/" & intYear & "#"
                strQtrEnd = "#12/31/" & intYear & "#"
        End Select

        ' Uses the same half-open date range as PayrollSumsQtr, so periods ending on the quarter's
        ' last day are included.
        strSQL = "SELECT Year([DateEndPeriod]) AS TaxYear,  Sum(GrossIncome) AS SumOfGrossIncome, Sum(NetIncome) AS SumOfNetIncome," &
                 " Sum(GrossTaxableIncome) AS SumOfGrossTaxableIncome, Sum(GrossFICATaxableIncome) AS SumOfGrossFICAIncome," &
                 " Sum(GrossSSTaxableIncome) AS SumOfGrossSSIncome, Sum(MedicareTax) AS SumOfMedicareTax," &
                 " Sum(IncomeTax) AS SumOfIncomeTax, Sum(StateIncomeTax) AS SumOfStateIncomeTax," &
                 " Sum(LocalIncomeTax) AS SumOfLocalIncomeTax, Sum(SSTax) AS SumOfSSTax, Sum(UD1Val) AS SumOfUD1Val, Sum(UD2Val) AS SumOfUD2Val," &
                 " Sum(UD3Val) AS SumOfUD3Val, Sum(UD4Val) AS SumOfUD4Val, Sum(UD5Val) AS SumOfUD5Val FROM PayrollArchive " &
                 " Where [DateEndPeriod]>=#" & CType(strQtrBegin, Date).ToShortDateString() & "# AND [DateEndPeriod]<#" & DateAdd(DateInterval.Day, 1, CType(strQtrEnd, Date)).ToShortDateString & "#" &
                 " GROUP BY Year([DateEndPeriod])"
        dbh.GetTable(tblPayrollSums, strSQL, dbh.strCnnPayroll)

        Return tblPayrollSums

    End Function

    ''' <summary>
    ''' Each SSN counts once however many pay periods it has in the quarter; an employee with three
    ''' periods adds 1.
    ''' </summary>
    Private Function CountEmployees(ByVal intQtr As Integer, ByVal intYear As Integer) As Integer
        ' Function will count the employees who got paid during the qtr
        Dim tblPayrollEmployeeCount As New DataTable
        Dim strSQL, strQtrEnd, strQtrBegin As String


        Select Case intQtr
            Case 1
                strQtrBegin = "#1/1/" & intYear & "#"
                strQtrEnd = "#3/31/" & intYear & "#"
            Case 2
                strQtrBegin = "#4/1/" & intYear & "#"
                strQtrEnd = "#6/30/" & intYear & "#"
            Case 3
                strQtrBegin = "#7/1/" & intYear & "#"
                strQtrEnd = "#9/30/" & intYear & "#"
            Case 4
                strQtrBegin = "#10/1/" & intYear & "#"
                strQtrEnd = "#12/31/" & intYear & "#"
        End Select

        strSQL = "SELECT Distinct [SSN] FROM PayrollArchive " &
                 " Where [DateEndPeriod]>=#" & CType(strQtrBegin, Date).ToShortDateString() & "# AND [DateEndPeriod]<#" & DateAdd(DateInterval.Day, 1, CType(strQtrEnd, Date)).ToShortDateString & "#"
        dbh.GetTable(tblPayrollEmployeeCount, strSQL, dbh.strCnnPayroll)

        ' Assigning to the function name sets the value returned.
        CountEmployees = tblPayrollEmployeeCount.Rows.Count

    End Function

End Class
