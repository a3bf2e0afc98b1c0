Partial Public Class Dataset1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PayrollArchiveDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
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
        
        Friend ReadOnly Property UDTaxableBitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDTaxableBits
            End Get
        End Property
        
        Friend ReadOnly Property UDFICATaxableBitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDFICATaxableBits
            End Get
        End Property
        
        Friend ReadOnly Property UDPctOfIncomeBitsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUDPctOfIncomeBits
            End Get
        End Property
        
        Friend ReadOnly Property PayPeriodDescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPayPeriodDesc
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
        
        Friend ReadOnly Property UD4InputColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD4Input
            End Get
        End Property
        
        Friend ReadOnly Property UD5InputColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUD5Input
            End Get
        End Property
        
        Friend ReadOnly Property TerminatedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTerminated
            End Get
        End Property
        
        Friend ReadOnly Property SalaryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSalary
            End Get
        End Property
        
        Friend ReadOnly Property CheckNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCheckNumber
            End Get
        End Property
        
        Friend ReadOnly Property DateLastEditColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateLastEdit
            End Get
        End Property
        
        Default Public ReadOnly Property Item(ByVal index As Integer) As PayrollArchiveRow
            Get
                Return CType(Me.Rows(index),PayrollArchiveRow)
            End Get
        End Property
        
        Public Overloads Sub AddPayrollArchiveRow(ByVal row As PayrollArchiveRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddPayrollArchiveRow( _
                    ByVal DateEndPeriod As Date,  _
                    ByVal DateStartPeriod As Date,  _
                    ByVal DateSubmitted As Date,  _
                    ByVal DatePaid As Date,  _
                    ByVal LName As String,  _
                    ByVal FName As String,  _
                    ByVal MInit As String,  _
                    ByVal SSN As String,  _
                    ByVal OT As Boolean,  _
                    ByVal Address As String,  _
                    ByVal City As String,  _
                    ByVal ZipCode As String,  _
                    ByVal State As String,  _
                    ByVal Phone As String,  _
                    ByVal PayRate_HR As Decimal,  _
                    ByVal OTMultiplier As Single,  _
                    ByVal SalaryAnnual As Decimal,  _
                    ByVal DateOfBirth As Date,  _
                    ByVal HireDate As Date,  _
                    ByVal TerminationDate As Date,  _
                    ByVal HrsRegular As Single,  _
                    ByVal HrsOT As Single,  _
                    ByVal HrsVacation As Single,  _
                    ByVal HrsSick As Single,  _
                    ByVal PaySalary As Decimal,  _
                    ByVal PayRegular As Decimal,  _
                    ByVal PayOT As Decimal,  _
                    ByVal PayVacation As Decimal,  _
                    ByVal PaySick As Decimal,  _
                    ByVal SSTax As Decimal,  _
                    ByVal MedicareTax As Decimal,  _
                    ByVal IncomeTax As Decimal,  _
                    ByVal StateIncomeTax As Decimal,  _
                    ByVal LocalIncomeTax As Decimal,  _
                    ByVal GrossIncome As Decimal,  _
                    ByVal GrossTaxableIncome As Decimal,  _
                    ByVal GrossFICATaxableIncome As Decimal,  _
                    ByVal GrossSSTaxableIncome As Decimal,  _
                    ByVal NetIncome As Decimal,  _
                    ByVal MaritalStatus As String,  _
                    ByVal NumOfAllowances As Integer,  _
                    ByVal EmploymentState As String,  _
                    ByVal EmploymentCounty As String,  _
                    ByVal MaritalStatusState As String,  _
                    ByVal ResidentStatusState As String,  _
                    ByVal NumOfAllowancesState As Integer,  _
                    ByVal NumOfAllowancesState1 As Integer,  _
                    ByVal CollectFedIncomeTax As Boolean,  _
                    ByVal CollectFedUnempTax As Boolean,  _
                    ByVal CollectStateIncomeTax As Boolean,  _
                    ByVal CollectStateUnempTax As Boolean,  _
                    ByVal CollectSocialSecurityTax As Boolean,  _
                    ByVal CollectMedicareTax As Boolean,  _
                    ByVal CollectLocalIncomeTax As Boolean,  _
                    ByVal CollectLocalIncomeTax2 As Boolean,  _
                    ByVal StateTaxPctFedTax As Single,  _
                    ByVal FedIncomeTaxAdditional As Decimal,  _
                    ByVal StateIncomeTaxAdditional As Decimal,  _
                    ByVal UD1Desc As String,  _
                    ByVal UD1Val As Single,  _
                    ByVal UD2Desc As String,  _
                    ByVal UD2Val As Single,  _
                    ByVal UD3Desc As String,  _
                    ByVal UD3Val As Single,  _
                    ByVal UD4Desc As String,  _
                    ByVal UD4Val As Single,  _
                    ByVal UD5Desc As String,  _
                    ByVal UD5Val As Single,  _
                    ByVal UDPay1Desc As String,  _
                    ByVal UDPay1Val As Decimal,  _
                    ByVal UDPay2Desc As String,  _
                    ByVal UDPay2Val As Decimal,  _
                    ByVal UDPay3Desc As String,  _
                    ByVal UDPay3Val As Decimal,  _
                    ByVal UDPay4Desc As String,  _
                    ByVal UDPay4Val As Decimal,  _
                    ByVal UDPay5Desc As String,  _
                    ByVal UDPay5Val As Decimal,  _
                    ByVal UDTaxableBits As String,  _
                    ByVal UDFICATaxableBits As String,  _
                    ByVal UDPctOfIncomeBits As String,  _
                    ByVal PayPeriodDesc As String,  _
                    ByVal UD1Input As Single,  _
                    ByVal UD2Input As Single,  _
                    ByVal UD3Input As Single,  _
                    ByVal UD4Input As Single,  _
                    ByVal UD5Input As Single,  _
                    ByVal Terminated As Boolean,  _
                    ByVal Salary As Boolean,  _
                    ByVal CheckNumber As String,  _
                    ByVal DateLastEdit As Date) As PayrollArchiveRow
            Dim rowPayrollArchiveRow As PayrollArchiveRow = CType(Me.NewRow,PayrollArchiveRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, DateEndPeriod, DateStartPeriod, DateSubmitted, DatePaid, LName, FName, MInit, SSN, OT, Address, City, ZipCode, State, Phone, PayRate_HR, OTMultiplier, SalaryAnnual, DateOfBirth, HireDate, TerminationDate, HrsRegular, HrsOT, HrsVacation, HrsSick, PaySalary, PayRegular, PayOT, PayVacation, PaySick, SSTax, MedicareTax, IncomeTax, StateIncomeTax, LocalIncomeTax, GrossIncome, GrossTaxableIncome, GrossFICATaxableIncome, GrossSSTaxableIncome, NetIncome, MaritalStatus, NumOfAllowances, EmploymentState, EmploymentCounty, MaritalStatusState, ResidentStatusState, NumOfAllowancesState, NumOfAllowancesState1, CollectFedIncomeTax, CollectFedUnempTax, CollectStateIncomeTax, CollectStateUnempTax, CollectSocialSecurityTax, CollectMedicareTax, CollectLocalIncomeTax, CollectLocalIncomeTax2, StateTaxPctFedTax, FedIncomeTaxAdditional, StateIncomeTaxAdditional, UD1Desc, UD1Val, UD2Desc, UD2Val, UD3Desc, UD3Val, UD4Desc, UD4Val, UD5Desc, UD5Val, UDPay1Desc, UDPay1Val, UDPay2Desc, UDPay2Val, UDPay3Desc, UDPay3Val, UDPay4Desc, UDPay4Val, UDPay5Desc, UDPay5Val, UDTaxableBits, UDFICATaxableBits, UDPctOfIncomeBits, PayPeriodDesc, UD1Input, UD2Input, UD3Input, UD4Input, UD5Input, Terminated, Salary, CheckNumber, DateLastEdit}
            rowPayrollArchiveRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowPayrollArchiveRow)
            Return rowPayrollArchiveRow
        End Function
        
        Public Function FindByDateEndPeriodDateSubmittedSSN( _
                    ByVal DateEndPeriod As Date,  _
                    ByVal DateSubmitted As Date,  _
                    ByVal SSN As String) As PayrollArchiveRow
            Return CType(Me.Rows.Find(New Object() {DateEndPeriod, DateSubmitted, SSN}),PayrollArchiveRow)
        End Function
        
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As PayrollArchiveDataTable = CType(MyBase.Clone,PayrollArchiveDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New PayrollArchiveDataTable
        End Function
        
        Friend Sub InitVars()
            Me.columnID = MyBase.Columns("ID")
            Me.columnDateEndPeriod = MyBase.Columns("DateEndPeriod")
            Me.columnDateStartPeriod = MyBase.Columns("DateStartPeriod")
            Me.columnDateSubmitted = MyBase.Columns("DateSubmitted")
            Me.columnDatePaid = MyBase.Columns("DatePaid")
            Me.columnLName = MyBase.Columns("LName")
            Me.columnFName = MyBase.Columns("FName")
            Me.columnMInit = MyBase.Columns("MInit")
            Me.columnSSN = MyBase.Columns("SSN")
            Me.columnOT = MyBase.Columns("OT")
            Me.columnAddress = MyBase.Columns("Address")
            Me.columnCity = MyBase.Columns("City")
            Me.columnZipCode = MyBase.Columns("ZipCode")
            Me.columnState = MyBase.Columns("State")
            Me.columnPhone = MyBase.Columns("Phone")
            Me.columnPayRate_HR = MyBase.Columns("PayRate_HR")
            Me.columnOTMultiplier = MyBase.Columns("OTMultiplier")
            Me.columnSalaryAnnual = MyBase.Columns("SalaryAnnual")
            Me.columnDateOfBirth = MyBase.Columns("DateOfBirth")
            Me.columnHireDate = MyBase.Columns("HireDate")
            Me.columnTerminationDate = MyBase.Columns("TerminationDate")
            Me.columnHrsRegular = MyBase.Columns("HrsRegular")
            Me.columnHrsOT = MyBase.Columns("HrsOT")
            Me.columnHrsVacation = MyBase.Columns("HrsVacation")
            Me.columnHrsSick = MyBase.Columns("HrsSick")
            Me.columnPaySalary = MyBase.Columns("PaySalary")
            Me.columnPayRegular = MyBase.Columns("PayRegular")
            Me.columnPayOT = MyBase.Columns("PayOT")
            Me.columnPayVacation = MyBase.Columns("PayVacation")
            Me.columnPaySick = MyBase.Columns("PaySick")
            Me.columnSSTax = MyBase.Columns("SSTax")
            Me.columnMedicareTax = MyBase.Columns("MedicareTax")
            Me.columnIncomeTax = MyBase.Columns("IncomeTax")
            Me.columnStateIncomeTax = MyBase.Columns("StateIncomeTax")
            Me.columnLocalIncomeTax = MyBase.Columns("LocalIncomeTax")
            Me.columnGrossIncome = MyBase.Columns("GrossIncome")
            Me.columnGrossTaxableIncome = MyBase.Columns("GrossTaxableIncome")
            Me.columnGrossFICATaxableIncome = MyBase.Columns("GrossFICATaxableIncome")
            Me.columnGrossSSTaxableIncome = MyBase.Columns("GrossSSTaxableIncome")
            Me.columnNetIncome = MyBase.Columns("NetIncome")
            Me.columnMaritalStatus = MyBase.Columns("MaritalStatus")
            Me.columnNumOfAllowances = MyBase.Columns("NumOfAllowances")
            Me.columnEmploymentState = MyBase.Columns("EmploymentState")
            Me.columnEmploymentCounty = MyBase.Columns("EmploymentCounty")
            Me.columnMaritalStatusState = MyBase.Columns("MaritalStatusState")
            Me.columnResidentStatusState = MyBase.Columns("ResidentStatusState")
            Me.columnNumOfAllowancesState = MyBase.Columns("NumOfAllowancesState")
            Me.columnNumOfAllowancesState1 = MyBase.Columns("NumOfAllowancesState1")
            Me.columnCollectFedIncomeTax = MyBase.Columns("CollectFedIncomeTax")
            Me.columnCollectFedUnempTax = MyBase.Columns("CollectFedUnempTax")
            Me.columnCollectStateIncomeTax = MyBase.Columns("CollectStateIncomeTax")
            Me.columnCollectStateUnempTax = MyBase.Columns("CollectStateUnempTax")
            Me.columnCollectSocialSecurityTax = MyBase.Columns("CollectSocialSecurityTax")
            Me.columnCollectMedicareTax = MyBase.Columns("CollectMedicareTax")
            Me.columnCollectLocalIncomeTax = MyBase.Columns("CollectLocalIncomeTax")
            Me.columnCollectLocalIncomeTax2 = MyBase.Columns("CollectLocalIncomeTax2")
            Me.columnStateTaxPctFedTax = MyBase.Columns("StateTaxPctFedTax")
            Me.columnFedIncomeTaxAdditional = MyBase.Columns("FedIncomeTaxAdditional")
            Me.columnStateIncomeTaxAdditional = MyBase.Columns("StateIncomeTaxAdditional")
            Me.columnUD1Desc = MyBase.Columns("UD1Desc")
            Me.columnUD1Val = MyBase.Columns("UD1Val")
            Me.columnUD2Desc = MyBase.Columns("UD2Desc")
            Me.columnUD2Val = MyBase.Columns("UD2Val")
            Me.columnUD3Desc = MyBase.Columns("UD3Desc")
            Me.columnUD3Val = MyBase.Columns("UD3Val")
            Me.columnUD4Desc = MyBase.Columns("UD4Desc")
            Me.columnUD4Val = MyBase.Columns("UD4Val")
            Me.columnUD5Desc = MyBase.Columns("UD5Desc")
            Me.columnUD5Val = MyBase.Columns("UD5Val")
            Me.columnUDPay1Desc = MyBase.Columns("UDPay1Desc")
            Me.columnUDPay1Val = MyBase.Columns("UDPay1Val")
            Me.columnUDPay2Desc = MyBase.Columns("UDPay2Desc")
            Me.columnUDPay2Val = MyBase.Columns("UDPay2Val")
            Me.columnUDPay3Desc = MyBase.Columns("UDPay3Desc")
            Me.columnUDPay3Val = MyBase.Columns("UDPay3Val")
            Me.columnUDPay4Desc = MyBase.Columns("UDPay4Desc")
            Me.columnUDPay4Val = MyBase.Columns("UDPay4Val")
            Me.columnUDPay5Desc = MyBase.Columns("UDPay5Desc")
            Me.columnUDPay5Val = MyBase.Columns("UDPay5Val")
            Me.columnUDTaxableBits = MyBase.Columns("UDTaxableBits")
            Me.columnUDFICATaxableBits = MyBase.Columns("UDFICATaxableBits")
            Me.columnUDPctOfIncomeBits = MyBase.Columns("UDPctOfIncomeBits")
            Me.columnPayPeriodDesc = MyBase.Columns("PayPeriodDesc")
            Me.columnUD1Input = MyBase.Columns("UD1Input")
            Me.columnUD2Input = MyBase.Columns("UD2Input")
            Me.columnUD3Input = MyBase.Columns("UD3Input")
            Me.columnUD4Input = MyBase.Columns("UD4Input")
            Me.columnUD5Input = MyBase.Columns("UD5Input")
            Me.columnTerminated = MyBase.Columns("Terminated")
            Me.columnSalary = MyBase.Columns("Salary")
            Me.columnCheckNumber = MyBase.Columns("CheckNumber")
            Me.columnDateLastEdit = MyBase.Columns("DateLastEdit")
        End Sub
        
        Private Sub InitClass()
            Me.columnID = New Global.System.Data.DataColumn("ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnID)
            Me.columnDateEndPeriod = New Global.System.Data.DataColumn("DateEndPeriod", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateEndPeriod)
            Me.columnDateStartPeriod = New Global.System.Data.DataColumn("DateStartPeriod", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateStartPeriod)
            Me.columnDateSubmitted = New Global.System.Data.DataColumn("DateSubmitted", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateSubmitted)
            Me.columnDatePaid = New Global.System.Data.DataColumn("DatePaid", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDatePaid)
            Me.columnLName = New Global.System.Data.DataColumn("LName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLName)
            Me.columnFName = New Global.System.Data.DataColumn("FName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFName)
            Me.columnMInit = New Global.System.Data.DataColumn("MInit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMInit)
            Me.columnSSN = New Global.System.Data.DataColumn("SSN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSSN)
            Me.columnOT = New Global.System.Data.DataColumn("OT", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOT)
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
            Me.columnPayRate_HR = New Global.System.Data.DataColumn("PayRate_HR", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayRate_HR)
            Me.columnOTMultiplier = New Global.System.Data.DataColumn("OTMultiplier", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOTMultiplier)
            Me.columnSalaryAnnual = New Global.System.Data.DataColumn("SalaryAnnual", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalaryAnnual)
            Me.columnDateOfBirth = New Global.System.Data.DataColumn("DateOfBirth", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateOfBirth)
            Me.columnHireDate = New Global.System.Data.DataColumn("HireDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHireDate)
            Me.columnTerminationDate = New Global.System.Data.DataColumn("TerminationDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerminationDate)
            Me.columnHrsRegular = New Global.System.Data.DataColumn("HrsRegular", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHrsRegular)
            Me.columnHrsOT = New Global.System.Data.DataColumn("HrsOT", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHrsOT)
            Me.columnHrsVacation = New Global.System.Data.DataColumn("HrsVacation", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHrsVacation)
            Me.columnHrsSick = New Global.System.Data.DataColumn("HrsSick", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHrsSick)
            Me.columnPaySalary = New Global.System.Data.DataColumn("PaySalary", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaySalary)
            Me.columnPayRegular = New Global.System.Data.DataColumn("PayRegular", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayRegular)
            Me.columnPayOT = New Global.System.Data.DataColumn("PayOT", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayOT)
            Me.columnPayVacation = New Global.System.Data.DataColumn("PayVacation", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayVacation)
            Me.columnPaySick = New Global.System.Data.DataColumn("PaySick", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaySick)
            Me.columnSSTax = New Global.System.Data.DataColumn("SSTax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSSTax)
            Me.columnMedicareTax = New Global.System.Data.DataColumn("MedicareTax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMedicareTax)
            Me.columnIncomeTax = New Global.System.Data.DataColumn("IncomeTax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIncomeTax)
            Me.columnStateIncomeTax = New Global.System.Data.DataColumn("StateIncomeTax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStateIncomeTax)
            Me.columnLocalIncomeTax = New Global.System.Data.DataColumn("LocalIncomeTax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLocalIncomeTax)
            Me.columnGrossIncome = New Global.System.Data.DataColumn("GrossIncome", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrossIncome)
            Me.columnGrossTaxableIncome = New Global.System.Data.DataColumn("GrossTaxableIncome", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrossTaxableIncome)
            Me.columnGrossFICATaxableIncome = New Global.System.Data.DataColumn("GrossFICATaxableIncome", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrossFICATaxableIncome)
            Me.columnGrossSSTaxableIncome = New Global.System.Data.DataColumn("GrossSSTaxableIncome", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrossSSTaxableIncome)
            Me.columnNetIncome = New Global.System.Data.DataColumn("NetIncome", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetIncome)
            Me.columnMaritalStatus = New Global.System.Data.DataColumn("MaritalStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaritalStatus)
            Me.columnNumOfAllowances = New Global.System.Data.DataColumn("NumOfAllowances", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumOfAllowances)
            Me.columnEmploymentState = New Global.System.Data.DataColumn("EmploymentState", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmploymentState)
            Me.columnEmploymentCounty = New Global.System.Data.DataColumn("EmploymentCounty", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmploymentCounty)
            Me.columnMaritalStatusState = New Global.System.Data.DataColumn("MaritalStatusState", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaritalStatusState)
            Me.columnResidentStatusState = New Global.System.Data.DataColumn("ResidentStatusState", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnResidentStatusState)
            Me.columnNumOfAllowancesState = New Global.System.Data.DataColumn("NumOfAllowancesState", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumOfAllowancesState)
            Me.columnNumOfAllowancesState1 = New Global.System.Data.DataColumn("NumOfAllowancesState1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumOfAllowancesState1)
            Me.columnCollectFedIncomeTax = New Global.System.Data.DataColumn("CollectFedIncomeTax", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCollectFedIncomeTax)
            Me.columnCollectFedUnempTax = New Global.System.Data.DataColumn("CollectFedUnempTax", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCollectFedUnempTax)
            Me.columnCollectStateIncomeTax = New Global.System.Data.DataColumn("CollectStateIncomeTax", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCollectStateIncomeTax)
            Me.columnCollectStateUnempTax = New Global.System.Data.DataColumn("CollectStateUnempTax", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCollectStateUnempTax)
            Me.columnCollectSocialSecurityTax = New Global.System.Data.DataColumn("CollectSocialSecurityTax", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCollectSocialSecurityTax)
            Me.columnCollectMedicareTax = New Global.System.Data.DataColumn("CollectMedicareTax", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCollectMedicareTax)
            Me.columnCollectLocalIncomeTax = New Global.System.Data.DataColumn("CollectLocalIncomeTax", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCollectLocalIncomeTax)
            Me.columnCollectLocalIncomeTax2 = New Global.System.Data.DataColumn("CollectLocalIncomeTax2", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCollectLocalIncomeTax2)
            Me.columnStateTaxPctFedTax = New Global.System.Data.DataColumn("StateTaxPctFedTax", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStateTaxPctFedTax)
            Me.columnFedIncomeTaxAdditional = New Global.System.Data.DataColumn("FedIncomeTaxAdditional", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFedIncomeTaxAdditional)
            Me.columnStateIncomeTaxAdditional = New Global.System.Data.DataColumn("StateIncomeTaxAdditional", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStateIncomeTaxAdditional)
            Me.columnUD1Desc = New Global.System.Data.DataColumn("UD1Desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD1Desc)
            Me.columnUD1Val = New Global.System.Data.DataColumn("UD1Val", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD1Val)
            Me.columnUD2Desc = New Global.System.Data.DataColumn("UD2Desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD2Desc)
            Me.columnUD2Val = New Global.System.Data.DataColumn("UD2Val", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD2Val)
            Me.columnUD3Desc = New Global.System.Data.DataColumn("UD3Desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD3Desc)
            Me.columnUD3Val = New Global.System.Data.DataColumn("UD3Val", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD3Val)
            Me.columnUD4Desc = New Global.System.Data.DataColumn("UD4Desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD4Desc)
            Me.columnUD4Val = New Global.System.Data.DataColumn("UD4Val", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD4Val)
            Me.columnUD5Desc = New Global.System.Data.DataColumn("UD5Desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD5Desc)
            Me.columnUD5Val = New Global.System.Data.DataColumn("UD5Val", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD5Val)
            Me.columnUDPay1Desc = New Global.System.Data.DataColumn("UDPay1Desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUDPay1Desc)
            Me.columnUDPay1Val = New Global.System.Data.DataColumn("UDPay1Val", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUDPay1Val)
            Me.columnUDPay2Desc = New Global.System.Data.DataColumn("UDPay2Desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUDPay2Desc)
            Me.columnUDPay2Val = New Global.System.Data.DataColumn("UDPay2Val", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUDPay2Val)
            Me.columnUDPay3Desc = New Global.System.Data.DataColumn("UDPay3Desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUDPay3Desc)
            Me.columnUDPay3Val = New Global.System.Data.DataColumn("UDPay3Val", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUDPay3Val)
            Me.columnUDPay4Desc = New Global.System.Data.DataColumn("UDPay4Desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUDPay4Desc)
            Me.columnUDPay4Val = New Global.System.Data.DataColumn("UDPay4Val", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUDPay4Val)
            Me.columnUDPay5Desc = New Global.System.Data.DataColumn("UDPay5Desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUDPay5Desc)
            Me.columnUDPay5Val = New Global.System.Data.DataColumn("UDPay5Val", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUDPay5Val)
            Me.columnUDTaxableBits = New Global.System.Data.DataColumn("UDTaxableBits", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUDTaxableBits)
            Me.columnUDFICATaxableBits = New Global.System.Data.DataColumn("UDFICATaxableBits", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUDFICATaxableBits)
            Me.columnUDPctOfIncomeBits = New Global.System.Data.DataColumn("UDPctOfIncomeBits", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUDPctOfIncomeBits)
            Me.columnPayPeriodDesc = New Global.System.Data.DataColumn("PayPeriodDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayPeriodDesc)
            Me.columnUD1Input = New Global.System.Data.DataColumn("UD1Input", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD1Input)
            Me.columnUD2Input = New Global.System.Data.DataColumn("UD2Input", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD2Input)
            Me.columnUD3Input = New Global.System.Data.DataColumn("UD3Input", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD3Input)
            Me.columnUD4Input = New Global.System.Data.DataColumn("UD4Input", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD4Input)
            Me.columnUD5Input = New Global.System.Data.DataColumn("UD5Input", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD5Input)
            Me.columnTerminated = New Global.System.Data.DataColumn("Terminated", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTerminated)
            Me.columnSalary = New Global.System.Data.DataColumn("Salary", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSalary)
            Me.columnCheckNumber = New Global.System.Data.DataColumn("CheckNumber", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCheckNumber)
            Me.columnDateLastEdit = New Global.System.Data.DataColumn("DateLastEdit", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateLastEdit)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Dataset1Key4", New Global.System.Data.DataColumn() {Me.columnDateEndPeriod, Me.columnDateSubmitted, Me.columnSSN}, true))
            Me.columnID.AutoIncrement = true
            Me.columnDateEndPeriod.AllowDBNull = false
            Me.columnDateSubmitted.AllowDBNull = false
            Me.columnSSN.AllowDBNull = false
        End Sub
        
    End Class
    
End Class
