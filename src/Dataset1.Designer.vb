Option Strict Off
Option Explicit On

' Dataset1's own members, the tables' constructors, column fields and properties, row events,
' and the row event argument classes.
Partial Public Class Dataset1
    Inherits Global.System.Data.DataSet

    Private tableCompany As CompanyDataTable
    Private tableEmployee As EmployeeDataTable
    Private tablePayrollArchive As PayrollArchiveDataTable
    Private tableQuarterlyTaxes As QuarterlyTaxesDataTable
    Private tableTempCheck As TempCheckDataTable

    Public Sub New()
        MyBase.New
        Me.InitClass
    End Sub

    Public ReadOnly Property Company() As CompanyDataTable
        Get
            Return Me.tableCompany
        End Get
    End Property

    Public ReadOnly Property Employee() As EmployeeDataTable
        Get
            Return Me.tableEmployee
        End Get
    End Property

    Public ReadOnly Property PayrollArchive() As PayrollArchiveDataTable
        Get
            Return Me.tablePayrollArchive
        End Get
    End Property

    Public ReadOnly Property QuarterlyTaxes() As QuarterlyTaxesDataTable
        Get
            Return Me.tableQuarterlyTaxes
        End Get
    End Property

    Public ReadOnly Property TempCheck() As TempCheckDataTable
        Get
            Return Me.tableTempCheck
        End Get
    End Property

    Private Sub InitClass()
        Me.DataSetName = "Dataset1"
        Me.tableCompany = New CompanyDataTable
        MyBase.Tables.Add(Me.tableCompany)
        Me.tableEmployee = New EmployeeDataTable
        MyBase.Tables.Add(Me.tableEmployee)
        Me.tablePayrollArchive = New PayrollArchiveDataTable
        MyBase.Tables.Add(Me.tablePayrollArchive)
        Me.tableQuarterlyTaxes = New QuarterlyTaxesDataTable
        MyBase.Tables.Add(Me.tableQuarterlyTaxes)
        Me.tableTempCheck = New TempCheckDataTable
        MyBase.Tables.Add(Me.tableTempCheck)
    End Sub

    Partial Public Class TempCheckDataTable

        Public Event TempCheckRowChanging As TempCheckRowChangeEventHandler
        Public Event TempCheckRowChanged As TempCheckRowChangeEventHandler
        Public Event TempCheckRowDeleting As TempCheckRowChangeEventHandler
        Public Event TempCheckRowDeleted As TempCheckRowChangeEventHandler
        Private columnDatePaid As Global.System.Data.DataColumn
        Private columnDateEndPeriod As Global.System.Data.DataColumn
        Private columnDateSubmitted As Global.System.Data.DataColumn
        Private columnLName As Global.System.Data.DataColumn
        Private columnFName As Global.System.Data.DataColumn
        Private columnMInit As Global.System.Data.DataColumn
        Private columnSSN As Global.System.Data.DataColumn
        Private columnMaritalStatus As Global.System.Data.DataColumn
        Private columnNumOfAllowances As Global.System.Data.DataColumn
        Private columnEmploymentState As Global.System.Data.DataColumn
        Private columnEmploymentCounty As Global.System.Data.DataColumn
        Private columnHrsRegular As Global.System.Data.DataColumn
        Private columnHrsOT As Global.System.Data.DataColumn
        Private columnHrsVacation As Global.System.Data.DataColumn
        Private columnHrsSick As Global.System.Data.DataColumn
        Private columnPaySalary As Global.System.Data.DataColumn
        Private columnPayRegular As Global.System.Data.DataColumn
        Private columnPayOT As Global.System.Data.DataColumn
        Private columnPayVacation As Global.System.Data.DataColumn
        Private columnPaySick As Global.System.Data.DataColumn
        Private columnUDPay1Desc As Global.System.Data.DataColumn
        Private columnUDPay1Val As Global.System.Data.DataColumn
        Private columnUDPay2Desc As Global.System.Data.DataColumn
        Private columnUDPay2Val As Global.System.Data.DataColumn
        Private columnUDPay3Desc As Global.System.Data.DataColumn
        Private columnUDPay3Val As Global.System.Data.DataColumn
        Private columnUDPay4Desc As Global.System.Data.DataColumn
        Private columnUDPay4Val As Global.System.Data.DataColumn
        Private columnUDPay5Desc As Global.System.Data.DataColumn
        Private columnUDPay5Val As Global.System.Data.DataColumn
        Private columnGrossIncome As Global.System.Data.DataColumn
        Private columnGrossTaxableIncome As Global.System.Data.DataColumn
        Private columnNetIncome As Global.System.Data.DataColumn
        Private columnSSTax As Global.System.Data.DataColumn
        Private columnMedicareTax As Global.System.Data.DataColumn
        Private columnIncomeTax As Global.System.Data.DataColumn
        Private columnStateIncomeTax As Global.System.Data.DataColumn
        Private columnLocalIncomeTax As Global.System.Data.DataColumn
        Private columnUD1Desc As Global.System.Data.DataColumn
        Private columnUD1Val As Global.System.Data.DataColumn
        Private columnUD2Desc As Global.System.Data.DataColumn
        Private columnUD2Val As Global.System.Data.DataColumn
        Private columnUD3Desc As Global.System.Data.DataColumn
        Private columnUD3Val As Global.System.Data.DataColumn
        Private columnUD4Desc As Global.System.Data.DataColumn
        Private columnUD4Val As Global.System.Data.DataColumn
        Private columnUD5Desc As Global.System.Data.DataColumn
        Private columnUD5Val As Global.System.Data.DataColumn
        Private columnSumOfGrossIncome As Global.System.Data.DataColumn
        Private columnSumOfGrossTaxableIncome As Global.System.Data.DataColumn
        Private columnSumOfNetIncome As Global.System.Data.DataColumn
        Private columnSumOfIncomeTax As Global.System.Data.DataColumn
        Private columnSumOfStateIncomeTax As Global.System.Data.DataColumn
        Private columnSumOfLocalIncomeTax As Global.System.Data.DataColumn
        Private columnSumOfSSTax As Global.System.Data.DataColumn
        Private columnSumOfMedicareTax As Global.System.Data.DataColumn
        Private columnSumOfUD1Val As Global.System.Data.DataColumn
        Private columnSumOfUD2Val As Global.System.Data.DataColumn
        Private columnSumOfUD3Val As Global.System.Data.DataColumn
        Private columnSumOfUD4Val As Global.System.Data.DataColumn
        Private columnSumOfUD5Val As Global.System.Data.DataColumn

        Friend Sub New()
            MyBase.New("TempCheck")
            Me.InitClass
        End Sub

        Friend ReadOnly Property DatePaidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDatePaid
            End Get
        End Property

        Friend ReadOnly Property DateEndPeriodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateEndPeriod
            End Get
        End Property

        Friend ReadOnly Property DateSubmittedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateSubmitted
            End Get
        End Property

        Friend ReadOnly Property LNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLName
            End Get
        End Property

        Friend ReadOnly Property FNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFName
            End Get
        End Property

        Friend ReadOnly Property MInitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMInit
            End Get
        End Property

        Friend ReadOnly Property SSNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSSN
            End Get
        End Property

        Friend ReadOnly Property MaritalStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaritalStatus
            End Get
        End Property

        Friend ReadOnly Property NumOfAllowancesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumOfAllowances
            End Get
        End Property

        Friend ReadOnly Property EmploymentStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmploymentState
            End Get
        End Property

        Friend ReadOnly Property EmploymentCountyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmploymentCounty
            End Get
        End Property

        Friend ReadOnly Property HrsRegularColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHrsRegular
            End Get
        End Property

        Friend ReadOnly Property HrsOTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHrsOT
            End Get
        End Property

        Friend ReadOnly Property HrsVacationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHrsVacation
            End Get
        End Property

        Friend ReadOnly Property HrsSickColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHrsSick
            End Get
        End Property

        Friend ReadOnly Property PaySalaryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaySalary
            End Get
        End Property

        Friend ReadOnly Property PayRegularColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayRegular
            End Get
        End Property

        Friend ReadOnly Property PayOTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayOT
            End Get
        End Property

        Friend ReadOnly Property PayVacationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayVacation
            End Get
        End Property

        Friend ReadOnly Property PaySickColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaySick
            End Get
        End Property

        Friend ReadOnly Property UDPay1DescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDPay1Desc
            End Get
        End Property

        Friend ReadOnly Property UDPay1ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDPay1Val
            End Get
        End Property

        Friend ReadOnly Property UDPay2DescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDPay2Desc
            End Get
        End Property

        Friend ReadOnly Property UDPay2ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDPay2Val
            End Get
        End Property

        Friend ReadOnly Property UDPay3DescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDPay3Desc
            End Get
        End Property

        Friend ReadOnly Property UDPay3ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDPay3Val
            End Get
        End Property

        Friend ReadOnly Property UDPay4DescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDPay4Desc
            End Get
        End Property

        Friend ReadOnly Property UDPay4ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDPay4Val
            End Get
        End Property

        Friend ReadOnly Property UDPay5DescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDPay5Desc
            End Get
        End Property

        Friend ReadOnly Property UDPay5ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDPay5Val
            End Get
        End Property

        Friend ReadOnly Property GrossIncomeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrossIncome
            End Get
        End Property

        Friend ReadOnly Property GrossTaxableIncomeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrossTaxableIncome
            End Get
        End Property

        Friend ReadOnly Property NetIncomeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNetIncome
            End Get
        End Property

        Friend ReadOnly Property SSTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSSTax
            End Get
        End Property

        Friend ReadOnly Property MedicareTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMedicareTax
            End Get
        End Property

        Friend ReadOnly Property IncomeTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIncomeTax
            End Get
        End Property

        Friend ReadOnly Property StateIncomeTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStateIncomeTax
            End Get
        End Property

        Friend ReadOnly Property LocalIncomeTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocalIncomeTax
            End Get
        End Property

        Friend ReadOnly Property UD1DescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD1Desc
            End Get
        End Property

        Friend ReadOnly Property UD1ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD1Val
            End Get
        End Property

        Friend ReadOnly Property UD2DescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD2Desc
            End Get
        End Property

        Friend ReadOnly Property UD2ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD2Val
            End Get
        End Property

        Friend ReadOnly Property UD3DescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD3Desc
            End Get
        End Property

        Friend ReadOnly Property UD3ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD3Val
            End Get
        End Property

        Friend ReadOnly Property UD4DescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD4Desc
            End Get
        End Property

        Friend ReadOnly Property UD4ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD4Val
            End Get
        End Property

        Friend ReadOnly Property UD5DescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD5Desc
            End Get
        End Property

        Friend ReadOnly Property UD5ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD5Val
            End Get
        End Property

        Friend ReadOnly Property SumOfGrossIncomeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumOfGrossIncome
            End Get
        End Property

        Friend ReadOnly Property SumOfGrossTaxableIncomeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumOfGrossTaxableIncome
            End Get
        End Property

        Friend ReadOnly Property SumOfNetIncomeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumOfNetIncome
            End Get
        End Property

        Friend ReadOnly Property SumOfIncomeTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumOfIncomeTax
            End Get
        End Property

        Friend ReadOnly Property SumOfStateIncomeTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumOfStateIncomeTax
            End Get
        End Property

        Friend ReadOnly Property SumOfLocalIncomeTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumOfLocalIncomeTax
            End Get
        End Property

        Friend ReadOnly Property SumOfSSTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumOfSSTax
            End Get
        End Property

        Friend ReadOnly Property SumOfMedicareTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumOfMedicareTax
            End Get
        End Property

        Friend ReadOnly Property SumOfUD1ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumOfUD1Val
            End Get
        End Property

        Friend ReadOnly Property SumOfUD2ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumOfUD2Val
            End Get
        End Property

        Friend ReadOnly Property SumOfUD3ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumOfUD3Val
            End Get
        End Property

        Friend ReadOnly Property SumOfUD4ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumOfUD4Val
            End Get
        End Property

        Friend ReadOnly Property SumOfUD5ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSumOfUD5Val
            End Get
        End Property

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

    End Class

    Partial Public Class PayrollArchiveDataTable

        Public Event PayrollArchiveRowChanging As PayrollArchiveRowChangeEventHandler
        Public Event PayrollArchiveRowChanged As PayrollArchiveRowChangeEventHandler
        Public Event PayrollArchiveRowDeleting As PayrollArchiveRowChangeEventHandler
        Public Event PayrollArchiveRowDeleted As PayrollArchiveRowChangeEventHandler
        Private columnID As Global.System.Data.DataColumn
        Private columnDateEndPeriod As Global.System.Data.DataColumn
        Private columnDateStartPeriod As Global.System.Data.DataColumn
        Private columnDateSubmitted As Global.System.Data.DataColumn
        Private columnDatePaid As Global.System.Data.DataColumn
        Private columnLName As Global.System.Data.DataColumn
        Private columnFName As Global.System.Data.DataColumn
        Private columnMInit As Global.System.Data.DataColumn
        Private columnSSN As Global.System.Data.DataColumn
        Private columnOT As Global.System.Data.DataColumn
        Private columnAddress As Global.System.Data.DataColumn
        Private columnCity As Global.System.Data.DataColumn
        Private columnZipCode As Global.System.Data.DataColumn
        Private columnState As Global.System.Data.DataColumn
        Private columnPhone As Global.System.Data.DataColumn
        Private columnPayRate_HR As Global.System.Data.DataColumn
        Private columnOTMultiplier As Global.System.Data.DataColumn
        Private columnSalaryAnnual As Global.System.Data.DataColumn
        Private columnDateOfBirth As Global.System.Data.DataColumn
        Private columnHireDate As Global.System.Data.DataColumn
        Private columnTerminationDate As Global.System.Data.DataColumn
        Private columnHrsRegular As Global.System.Data.DataColumn
        Private columnHrsOT As Global.System.Data.DataColumn
        Private columnHrsVacation As Global.System.Data.DataColumn
        Private columnHrsSick As Global.System.Data.DataColumn
        Private columnPaySalary As Global.System.Data.DataColumn
        Private columnPayRegular As Global.System.Data.DataColumn
        Private columnPayOT As Global.System.Data.DataColumn
        Private columnPayVacation As Global.System.Data.DataColumn
        Private columnPaySick As Global.System.Data.DataColumn
        Private columnSSTax As Global.System.Data.DataColumn
        Private columnMedicareTax As Global.System.Data.DataColumn
        Private columnIncomeTax As Global.System.Data.DataColumn
        Private columnStateIncomeTax As Global.System.Data.DataColumn
        Private columnLocalIncomeTax As Global.System.Data.DataColumn
        Private columnGrossIncome As Global.System.Data.DataColumn
        Private columnGrossTaxableIncome As Global.System.Data.DataColumn
        Private columnGrossFICATaxableIncome As Global.System.Data.DataColumn
        Private columnGrossSSTaxableIncome As Global.System.Data.DataColumn
        Private columnNetIncome As Global.System.Data.DataColumn
        Private columnMaritalStatus As Global.System.Data.DataColumn
        Private columnNumOfAllowances As Global.System.Data.DataColumn
        Private columnEmploymentState As Global.System.Data.DataColumn
        Private columnEmploymentCounty As Global.System.Data.DataColumn
        Private columnMaritalStatusState As Global.System.Data.DataColumn
        Private columnResidentStatusState As Global.System.Data.DataColumn
        Private columnNumOfAllowancesState As Global.System.Data.DataColumn
        Private columnNumOfAllowancesState1 As Global.System.Data.DataColumn
        Private columnCollectFedIncomeTax As Global.System.Data.DataColumn
        Private columnCollectFedUnempTax As Global.System.Data.DataColumn
        Private columnCollectStateIncomeTax As Global.System.Data.DataColumn
        Private columnCollectStateUnempTax As Global.System.Data.DataColumn
        Private columnCollectSocialSecurityTax As Global.System.Data.DataColumn
        Private columnCollectMedicareTax As Global.System.Data.DataColumn
        Private columnCollectLocalIncomeTax As Global.System.Data.DataColumn
        Private columnCollectLocalIncomeTax2 As Global.System.Data.DataColumn
        Private columnStateTaxPctFedTax As Global.System.Data.DataColumn
        Private columnFedIncomeTaxAdditional As Global.System.Data.DataColumn
        Private columnStateIncomeTaxAdditional As Global.System.Data.DataColumn
        Private columnUD1Desc As Global.System.Data.DataColumn
        Private columnUD1Val As Global.System.Data.DataColumn
        Private columnUD2Desc As Global.System.Data.DataColumn
        Private columnUD2Val As Global.System.Data.DataColumn
        Private columnUD3Desc As Global.System.Data.DataColumn
        Private columnUD3Val As Global.System.Data.DataColumn
        Private columnUD4Desc As Global.System.Data.DataColumn
        Private columnUD4Val As Global.System.Data.DataColumn
        Private columnUD5Desc As Global.System.Data.DataColumn
        Private columnUD5Val As Global.System.Data.DataColumn
        Private columnUDPay1Desc As Global.System.Data.DataColumn
        Private columnUDPay1Val As Global.System.Data.DataColumn
        Private columnUDPay2Desc As Global.System.Data.DataColumn
        Private columnUDPay2Val As Global.System.Data.DataColumn
        Private columnUDPay3Desc As Global.System.Data.DataColumn
        Private columnUDPay3Val As Global.System.Data.DataColumn
        Private columnUDPay4Desc As Global.System.Data.DataColumn
        Private columnUDPay4Val As Global.System.Data.DataColumn
        Private columnUDPay5Desc As Global.System.Data.DataColumn
        Private columnUDPay5Val As Global.System.Data.DataColumn
        Private columnUDTaxableBits As Global.System.Data.DataColumn
        Private columnUDFICATaxableBits As Global.System.Data.DataColumn
        Private columnUDPctOfIncomeBits As Global.System.Data.DataColumn
        Private columnPayPeriodDesc As Global.System.Data.DataColumn
        Private columnUD1Input As Global.System.Data.DataColumn
        Private columnUD2Input As Global.System.Data.DataColumn
        Private columnUD3Input As Global.System.Data.DataColumn
        Private columnUD4Input As Global.System.Data.DataColumn
        Private columnUD5Input As Global.System.Data.DataColumn
        Private columnTerminated As Global.System.Data.DataColumn
        Private columnSalary As Global.System.Data.DataColumn
        Private columnCheckNumber As Global.System.Data.DataColumn
        Private columnDateLastEdit As Global.System.Data.DataColumn

        Friend Sub New()
            MyBase.New("PayrollArchive")
            Me.InitClass
        End Sub

        Friend ReadOnly Property IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnID
            End Get
        End Property

        Friend ReadOnly Property DateEndPeriodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateEndPeriod
            End Get
        End Property

        Friend ReadOnly Property DateStartPeriodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateStartPeriod
            End Get
        End Property

        Friend ReadOnly Property DateSubmittedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateSubmitted
            End Get
        End Property

        Friend ReadOnly Property DatePaidColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDatePaid
            End Get
        End Property

        Friend ReadOnly Property LNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLName
            End Get
        End Property

        Friend ReadOnly Property FNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFName
            End Get
        End Property

        Friend ReadOnly Property MInitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMInit
            End Get
        End Property

        Friend ReadOnly Property SSNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSSN
            End Get
        End Property

        Friend ReadOnly Property OTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOT
            End Get
        End Property

        Friend ReadOnly Property AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress
            End Get
        End Property

        Friend ReadOnly Property CityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCity
            End Get
        End Property

        Friend ReadOnly Property ZipCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZipCode
            End Get
        End Property

        Friend ReadOnly Property StateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnState
            End Get
        End Property

        Friend ReadOnly Property PhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPhone
            End Get
        End Property

        Friend ReadOnly Property PayRate_HRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayRate_HR
            End Get
        End Property

        Friend ReadOnly Property OTMultiplierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTMultiplier
            End Get
        End Property

        Friend ReadOnly Property SalaryAnnualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalaryAnnual
            End Get
        End Property

        Friend ReadOnly Property DateOfBirthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateOfBirth
            End Get
        End Property

        Friend ReadOnly Property HireDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHireDate
            End Get
        End Property

        Friend ReadOnly Property TerminationDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTerminationDate
            End Get
        End Property

        Friend ReadOnly Property HrsRegularColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHrsRegular
            End Get
        End Property

        Friend ReadOnly Property HrsOTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHrsOT
            End Get
        End Property

        Friend ReadOnly Property HrsVacationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHrsVacation
            End Get
        End Property

        Friend ReadOnly Property HrsSickColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHrsSick
            End Get
        End Property

        Friend ReadOnly Property PaySalaryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaySalary
            End Get
        End Property

        Friend ReadOnly Property PayRegularColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayRegular
            End Get
        End Property

        Friend ReadOnly Property PayOTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayOT
            End Get
        End Property

        Friend ReadOnly Property PayVacationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayVacation
            End Get
        End Property

        Friend ReadOnly Property PaySickColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaySick
            End Get
        End Property

        Friend ReadOnly Property SSTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSSTax
            End Get
        End Property

        Friend ReadOnly Property MedicareTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMedicareTax
            End Get
        End Property

        Friend ReadOnly Property IncomeTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIncomeTax
            End Get
        End Property

        Friend ReadOnly Property StateIncomeTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStateIncomeTax
            End Get
        End Property

        Friend ReadOnly Property LocalIncomeTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocalIncomeTax
            End Get
        End Property

        Friend ReadOnly Property GrossIncomeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrossIncome
            End Get
        End Property

        Friend ReadOnly Property GrossTaxableIncomeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrossTaxableIncome
            End Get
        End Property

        Friend ReadOnly Property GrossFICATaxableIncomeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrossFICATaxableIncome
            End Get
        End Property

        Friend ReadOnly Property GrossSSTaxableIncomeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGrossSSTaxableIncome
            End Get
        End Property

        Friend ReadOnly Property NetIncomeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNetIncome
            End Get
        End Property

        Friend ReadOnly Property MaritalStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaritalStatus
            End Get
        End Property

        Friend ReadOnly Property NumOfAllowancesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumOfAllowances
            End Get
        End Property

        Friend ReadOnly Property EmploymentStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmploymentState
            End Get
        End Property

        Friend ReadOnly Property EmploymentCountyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmploymentCounty
            End Get
        End Property

        Friend ReadOnly Property MaritalStatusStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaritalStatusState
            End Get
        End Property

        Friend ReadOnly Property ResidentStatusStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnResidentStatusState
            End Get
        End Property

        Friend ReadOnly Property NumOfAllowancesStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumOfAllowancesState
            End Get
        End Property

        Friend ReadOnly Property NumOfAllowancesState1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumOfAllowancesState1
            End Get
        End Property

        Friend ReadOnly Property CollectFedIncomeTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCollectFedIncomeTax
            End Get
        End Property

        Friend ReadOnly Property CollectFedUnempTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCollectFedUnempTax
            End Get
        End Property

        Friend ReadOnly Property CollectStateIncomeTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCollectStateIncomeTax
            End Get
        End Property

        Friend ReadOnly Property CollectStateUnempTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCollectStateUnempTax
            End Get
        End Property

        Friend ReadOnly Property CollectSocialSecurityTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCollectSocialSecurityTax
            End Get
        End Property

        Friend ReadOnly Property CollectMedicareTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCollectMedicareTax
            End Get
        End Property

        Friend ReadOnly Property CollectLocalIncomeTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCollectLocalIncomeTax
            End Get
        End Property

        Friend ReadOnly Property CollectLocalIncomeTax2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCollectLocalIncomeTax2
            End Get
        End Property

        Friend ReadOnly Property StateTaxPctFedTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStateTaxPctFedTax
            End Get
        End Property

        Friend ReadOnly Property FedIncomeTaxAdditionalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFedIncomeTaxAdditional
            End Get
        End Property

        Friend ReadOnly Property StateIncomeTaxAdditionalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStateIncomeTaxAdditional
            End Get
        End Property

        Friend ReadOnly Property UD1DescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD1Desc
            End Get
        End Property

        Friend ReadOnly Property UD1ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD1Val
            End Get
        End Property

        Friend ReadOnly Property UD2DescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD2Desc
            End Get
        End Property

        Friend ReadOnly Property UD2ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD2Val
            End Get
        End Property

        Friend ReadOnly Property UD3DescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD3Desc
            End Get
        End Property

        Friend ReadOnly Property UD3ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD3Val
            End Get
        End Property

        Friend ReadOnly Property UD4DescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD4Desc
            End Get
        End Property

        Friend ReadOnly Property UD4ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD4Val
            End Get
        End Property

        Friend ReadOnly Property UD5DescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD5Desc
            End Get
        End Property

        Friend ReadOnly Property UD5ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD5Val
            End Get
        End Property

        Friend ReadOnly Property UDPay1DescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDPay1Desc
            End Get
        End Property

        Friend ReadOnly Property UDPay1ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDPay1Val
            End Get
        End Property

        Friend ReadOnly Property UDPay2DescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDPay2Desc
            End Get
        End Property

        Friend ReadOnly Property UDPay2ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDPay2Val
            End Get
        End Property

        Friend ReadOnly Property UDPay3DescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDPay3Desc
            End Get
        End Property

        Friend ReadOnly Property UDPay3ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDPay3Val
            End Get
        End Property

        Friend ReadOnly Property UDPay4DescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDPay4Desc
            End Get
        End Property

        Friend ReadOnly Property UDPay4ValColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDPay4Val
            End Get
        End Property

    End Class

    Partial Public Class EmployeeDataTable

        Public Event EmployeeRowChanging As EmployeeRowChangeEventHandler
        Public Event EmployeeRowChanged As EmployeeRowChangeEventHandler
        Public Event EmployeeRowDeleting As EmployeeRowChangeEventHandler
        Public Event EmployeeRowDeleted As EmployeeRowChangeEventHandler
        Private columnLName As Global.System.Data.DataColumn
        Private columnFName As Global.System.Data.DataColumn
        Private columnMInit As Global.System.Data.DataColumn
        Private columnSSN As Global.System.Data.DataColumn
        Private columnOT As Global.System.Data.DataColumn
        Private columnAddress As Global.System.Data.DataColumn
        Private columnCity As Global.System.Data.DataColumn
        Private columnZipCode As Global.System.Data.DataColumn
        Private columnState As Global.System.Data.DataColumn
        Private columnPhone As Global.System.Data.DataColumn
        Private columnPayRate_Hr As Global.System.Data.DataColumn
        Private columnOTMultiplier As Global.System.Data.DataColumn
        Private columnSalaryAnnual As Global.System.Data.DataColumn
        Private columnDateOfBirth As Global.System.Data.DataColumn
        Private columnHireDate As Global.System.Data.DataColumn
        Private columnTerminationDate As Global.System.Data.DataColumn
        Private columnMaritalStatus As Global.System.Data.DataColumn
        Private columnNumOfAllowances As Global.System.Data.DataColumn
        Private columnEmploymentState As Global.System.Data.DataColumn
        Private columnEmploymentCounty As Global.System.Data.DataColumn
        Private columnMaritalStatusState As Global.System.Data.DataColumn
        Private columnResidentStatusState As Global.System.Data.DataColumn
        Private columnNumOfAllowancesState As Global.System.Data.DataColumn
        Private columnNumOfAllowancesState1 As Global.System.Data.DataColumn
        Private columnCollectFedIncomeTax As Global.System.Data.DataColumn
        Private columnCollectFedUnempTax As Global.System.Data.DataColumn
        Private columnCollectStateIncomeTax As Global.System.Data.DataColumn
        Private columnCollectStateUnempTax As Global.System.Data.DataColumn
        Private columnCollectSocialSecurityTax As Global.System.Data.DataColumn
        Private columnCollectMedicareTax As Global.System.Data.DataColumn
        Private columnCollectLocalIncomeTax As Global.System.Data.DataColumn
        Private columnCollectLocalIncomeTax2 As Global.System.Data.DataColumn
        Private columnStateTaxPctFedTax As Global.System.Data.DataColumn
        Private columnFedIncomeTaxAdditional As Global.System.Data.DataColumn
        Private columnStateIncomeTaxAdditional As Global.System.Data.DataColumn
        Private columnUD1Input As Global.System.Data.DataColumn
        Private columnUD2Input As Global.System.Data.DataColumn
        Private columnUD3Input As Global.System.Data.DataColumn
        Private columnUD4Input As Global.System.Data.DataColumn
        Private columnUD5Input As Global.System.Data.DataColumn
        Private columnTerminated As Global.System.Data.DataColumn
        Private columnSalary As Global.System.Data.DataColumn

        Friend Sub New()
            MyBase.New("Employee")
            Me.InitClass
        End Sub

        Friend ReadOnly Property LNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLName
            End Get
        End Property

        Friend ReadOnly Property FNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFName
            End Get
        End Property

        Friend ReadOnly Property MInitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMInit
            End Get
        End Property

        Friend ReadOnly Property SSNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSSN
            End Get
        End Property

        Friend ReadOnly Property OTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOT
            End Get
        End Property

        Friend ReadOnly Property AddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress
            End Get
        End Property

        Friend ReadOnly Property CityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCity
            End Get
        End Property

        Friend ReadOnly Property ZipCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZipCode
            End Get
        End Property

        Friend ReadOnly Property StateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnState
            End Get
        End Property

        Friend ReadOnly Property PhoneColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPhone
            End Get
        End Property

        Friend ReadOnly Property PayRate_HrColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayRate_Hr
            End Get
        End Property

        Friend ReadOnly Property OTMultiplierColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOTMultiplier
            End Get
        End Property

        Friend ReadOnly Property SalaryAnnualColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalaryAnnual
            End Get
        End Property

        Friend ReadOnly Property DateOfBirthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateOfBirth
            End Get
        End Property

        Friend ReadOnly Property HireDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHireDate
            End Get
        End Property

        Friend ReadOnly Property TerminationDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTerminationDate
            End Get
        End Property

        Friend ReadOnly Property MaritalStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaritalStatus
            End Get
        End Property

        Friend ReadOnly Property NumOfAllowancesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumOfAllowances
            End Get
        End Property

        Friend ReadOnly Property EmploymentStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmploymentState
            End Get
        End Property

        Friend ReadOnly Property EmploymentCountyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmploymentCounty
            End Get
        End Property

        Friend ReadOnly Property MaritalStatusStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaritalStatusState
            End Get
        End Property

        Friend ReadOnly Property ResidentStatusStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnResidentStatusState
            End Get
        End Property

        Friend ReadOnly Property NumOfAllowancesStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumOfAllowancesState
            End Get
        End Property

        Friend ReadOnly Property NumOfAllowancesState1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumOfAllowancesState1
            End Get
        End Property

        Friend ReadOnly Property CollectFedIncomeTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCollectFedIncomeTax
            End Get
        End Property

        Friend ReadOnly Property CollectFedUnempTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCollectFedUnempTax
            End Get
        End Property

        Friend ReadOnly Property CollectStateIncomeTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCollectStateIncomeTax
            End Get
        End Property

        Friend ReadOnly Property CollectStateUnempTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCollectStateUnempTax
            End Get
        End Property

        Friend ReadOnly Property CollectSocialSecurityTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCollectSocialSecurityTax
            End Get
        End Property

        Friend ReadOnly Property CollectMedicareTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCollectMedicareTax
            End Get
        End Property

        Friend ReadOnly Property CollectLocalIncomeTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCollectLocalIncomeTax
            End Get
        End Property

        Friend ReadOnly Property CollectLocalIncomeTax2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCollectLocalIncomeTax2
            End Get
        End Property

        Friend ReadOnly Property StateTaxPctFedTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStateTaxPctFedTax
            End Get
        End Property

        Friend ReadOnly Property FedIncomeTaxAdditionalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFedIncomeTaxAdditional
            End Get
        End Property

        Friend ReadOnly Property StateIncomeTaxAdditionalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStateIncomeTaxAdditional
            End Get
        End Property

        Friend ReadOnly Property UD1InputColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD1Input
            End Get
        End Property

        Friend ReadOnly Property UD2InputColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD2Input
            End Get
        End Property

        Friend ReadOnly Property UD3InputColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD3Input
            End Get
        End Property

    End Class

    Partial Public Class QuarterlyTaxesDataTable

        Public Event QuarterlyTaxesRowChanging As QuarterlyTaxesRowChangeEventHandler
        Public Event QuarterlyTaxesRowChanged As QuarterlyTaxesRowChangeEventHandler
        Public Event QuarterlyTaxesRowDeleting As QuarterlyTaxesRowChangeEventHandler
        Public Event QuarterlyTaxesRowDeleted As QuarterlyTaxesRowChangeEventHandler
        Private columnQuarter As Global.System.Data.DataColumn
        Private columnYear As Global.System.Data.DataColumn
        Private columnGrossIncome As Global.System.Data.DataColumn
        Private columnGrossTaxableIncome As Global.System.Data.DataColumn
        Private columnGrossFICATaxableIncome As Global.System.Data.DataColumn
        Private columnGrossSSTaxableIncome As Global.System.Data.DataColumn
        Private columnNetIncome As Global.System.Data.DataColumn
        Private columnSSTax As Global.System.Data.DataColumn
        Private columnMedicareTax As Global.System.Data.DataColumn
        Private columnIncomeTax As Global.System.Data.DataColumn
        Private columnStateIncomeTax As Global.System.Data.DataColumn
        Private columnLocalIncomeTax As Global.System.Data.DataColumn
        Private columnUD1Desc As Global.System.Data.DataColumn
        Private columnUD1Val As Global.System.Data.DataColumn
        Private columnUD2Desc As Global.System.Data.DataColumn
        Private columnUD2Val As Global.System.Data.DataColumn
        Private columnUD3Desc As Global.System.Data.DataColumn
        Private columnUD3Val As Global.System.Data.DataColumn
        Private columnUD4Desc As Global.System.Data.DataColumn
        Private columnUD4Val As Global.System.Data.DataColumn
        Private columnUD5Desc As Global.System.Data.DataColumn
        Private columnUD5Val As Global.System.Data.DataColumn
        Private columnFUTATax As Global.System.Data.DataColumn
        Private columnSUTATax As Global.System.Data.DataColumn
        Private columnCalETTTax As Global.System.Data.DataColumn
        Private columnEMPCount As Global.System.Data.DataColumn
        Private columnFUTARate As Global.System.Data.DataColumn
        Private columnSUTARate As Global.System.Data.DataColumn
        Private columnCalETTRate As Global.System.Data.DataColumn
        Private columnFUTALimit As Global.System.Data.DataColumn
        Private columnSUTALimit As Global.System.Data.DataColumn
        Private columnCalETTLimit As Global.System.Data.DataColumn

        Friend Sub New()
            MyBase.New("QuarterlyTaxes")
            Me.InitClass
        End Sub

    End Class

    Partial Public Class CompanyDataTable

        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnEmployerName = New Global.System.Data.DataColumn("EmployerName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployerName)
            Me.columnTradeName = New Global.System.Data.DataColumn("TradeName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTradeName)
            Me.columnEmployerID = New Global.System.Data.DataColumn("EmployerID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployerID)
            Me.columnStateID = New Global.System.Data.DataColumn("StateID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStateID)
            Me.columnLocalID = New Global.System.Data.DataColumn("LocalID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocalID)
            Me.columnAddress = New Global.System.Data.DataColumn("Address", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddress)
            Me.columnCity = New Global.System.Data.DataColumn("City", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCity)
            Me.columnZipCode = New Global.System.Data.DataColumn("ZipCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnZipCode)
            Me.columnState = New Global.System.Data.DataColumn("State", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnState)
            Me.columnPhone = New Global.System.Data.DataColumn("Phone", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPhone)
            Me.columnPayPeriodDesc = New Global.System.Data.DataColumn("PayPeriodDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayPeriodDesc)
            Me.columnPayPeriodInfo = New Global.System.Data.DataColumn("PayPeriodInfo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayPeriodInfo)
        End Sub

    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class CompanyRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Global.System.Data.DataRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As Global.System.Data.DataRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Global.System.Data.DataRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class EmployeeRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As EmployeeRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As EmployeeRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As EmployeeRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class TempCheckRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As TempCheckRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As TempCheckRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As TempCheckRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class qryUDDeductTransformRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Global.System.Data.DataRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As Global.System.Data.DataRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Global.System.Data.DataRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    Public Class qryUDPayTransformRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As Global.System.Data.DataRow

        Private eventAction As Global.System.Data.DataRowAction

        Public Sub New(ByVal row As Global.System.Data.DataRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As Global.System.Data.DataRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

End Class
