Option Strict Off
Option Explicit On

Partial Public Class Dataset1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TempCheckDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Friend Sub InitVars()
            Me.columnDatePaid = MyBase.Columns("DatePaid")
            Me.columnDateEndPeriod = MyBase.Columns("DateEndPeriod")
            Me.columnDateSubmitted = MyBase.Columns("DateSubmitted")
            Me.columnLName = MyBase.Columns("LName")
            Me.columnFName = MyBase.Columns("FName")
            Me.columnMInit = MyBase.Columns("MInit")
            Me.columnSSN = MyBase.Columns("SSN")
            Me.columnMaritalStatus = MyBase.Columns("MaritalStatus")
            Me.columnNumOfAllowances = MyBase.Columns("NumOfAllowances")
            Me.columnEmploymentState = MyBase.Columns("EmploymentState")
            Me.columnEmploymentCounty = MyBase.Columns("EmploymentCounty")
            Me.columnHrsRegular = MyBase.Columns("HrsRegular")
            Me.columnHrsOT = MyBase.Columns("HrsOT")
            Me.columnHrsVacation = MyBase.Columns("HrsVacation")
            Me.columnHrsSick = MyBase.Columns("HrsSick")
            Me.columnPaySalary = MyBase.Columns("PaySalary")
            Me.columnPayRegular = MyBase.Columns("PayRegular")
            Me.columnPayOT = MyBase.Columns("PayOT")
            Me.columnPayVacation = MyBase.Columns("PayVacation")
            Me.columnPaySick = MyBase.Columns("PaySick")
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
            Me.columnGrossIncome = MyBase.Columns("GrossIncome")
            Me.columnGrossTaxableIncome = MyBase.Columns("GrossTaxableIncome")
            Me.columnNetIncome = MyBase.Columns("NetIncome")
            Me.columnSSTax = MyBase.Columns("SSTax")
            Me.columnMedicareTax = MyBase.Columns("MedicareTax")
            Me.columnIncomeTax = MyBase.Columns("IncomeTax")
            Me.columnStateIncomeTax = MyBase.Columns("StateIncomeTax")
            Me.columnLocalIncomeTax = MyBase.Columns("LocalIncomeTax")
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
            Me.columnSumOfGrossIncome = MyBase.Columns("SumOfGrossIncome")
            Me.columnSumOfGrossTaxableIncome = MyBase.Columns("SumOfGrossTaxableIncome")
            Me.columnSumOfNetIncome = MyBase.Columns("SumOfNetIncome")
            Me.columnSumOfIncomeTax = MyBase.Columns("SumOfIncomeTax")
            Me.columnSumOfStateIncomeTax = MyBase.Columns("SumOfStateIncomeTax")
            Me.columnSumOfLocalIncomeTax = MyBase.Columns("SumOfLocalIncomeTax")
            Me.columnSumOfSSTax = MyBase.Columns("SumOfSSTax")
            Me.columnSumOfMedicareTax = MyBase.Columns("SumOfMedicareTax")
            Me.columnSumOfUD1Val = MyBase.Columns("SumOfUD1Val")
            Me.columnSumOfUD2Val = MyBase.Columns("SumOfUD2Val")
            Me.columnSumOfUD3Val = MyBase.Columns("SumOfUD3Val")
            Me.columnSumOfUD4Val = MyBase.Columns("SumOfUD4Val")
            Me.columnSumOfUD5Val = MyBase.Columns("SumOfUD5Val")
        End Sub
        
        Private Sub InitClass()
            Me.columnDatePaid = New Global.System.Data.DataColumn("DatePaid", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDatePaid)
            Me.columnDateEndPeriod = New Global.System.Data.DataColumn("DateEndPeriod", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateEndPeriod)
            Me.columnDateSubmitted = New Global.System.Data.DataColumn("DateSubmitted", GetType(Global.System.DateTime), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateSubmitted)
            Me.columnLName = New Global.System.Data.DataColumn("LName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLName)
            Me.columnFName = New Global.System.Data.DataColumn("FName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFName)
            Me.columnMInit = New Global.System.Data.DataColumn("MInit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMInit)
            Me.columnSSN = New Global.System.Data.DataColumn("SSN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSSN)
            Me.columnMaritalStatus = New Global.System.Data.DataColumn("MaritalStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaritalStatus)
            Me.columnNumOfAllowances = New Global.System.Data.DataColumn("NumOfAllowances", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumOfAllowances)
            Me.columnEmploymentState = New Global.System.Data.DataColumn("EmploymentState", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmploymentState)
            Me.columnEmploymentCounty = New Global.System.Data.DataColumn("EmploymentCounty", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmploymentCounty)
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
            Me.columnGrossIncome = New Global.System.Data.DataColumn("GrossIncome", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrossIncome)
            Me.columnGrossTaxableIncome = New Global.System.Data.DataColumn("GrossTaxableIncome", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGrossTaxableIncome)
            Me.columnNetIncome = New Global.System.Data.DataColumn("NetIncome", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNetIncome)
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
            Me.columnUD1Desc = New Global.System.Data.DataColumn("UD1Desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD1Desc)
            Me.columnUD1Val = New Global.System.Data.DataColumn("UD1Val", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD1Val)
            Me.columnUD2Desc = New Global.System.Data.DataColumn("UD2Desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD2Desc)
            Me.columnUD2Val = New Global.System.Data.DataColumn("UD2Val", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD2Val)
            Me.columnUD3Desc = New Global.System.Data.DataColumn("UD3Desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD3Desc)
            Me.columnUD3Val = New Global.System.Data.DataColumn("UD3Val", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD3Val)
            Me.columnUD4Desc = New Global.System.Data.DataColumn("UD4Desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD4Desc)
            Me.columnUD4Val = New Global.System.Data.DataColumn("UD4Val", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD4Val)
            Me.columnUD5Desc = New Global.System.Data.DataColumn("UD5Desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD5Desc)
            Me.columnUD5Val = New Global.System.Data.DataColumn("UD5Val", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUD5Val)
            Me.columnSumOfGrossIncome = New Global.System.Data.DataColumn("SumOfGrossIncome", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumOfGrossIncome)
            Me.columnSumOfGrossTaxableIncome = New Global.System.Data.DataColumn("SumOfGrossTaxableIncome", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumOfGrossTaxableIncome)
            Me.columnSumOfNetIncome = New Global.System.Data.DataColumn("SumOfNetIncome", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumOfNetIncome)
            Me.columnSumOfIncomeTax = New Global.System.Data.DataColumn("SumOfIncomeTax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumOfIncomeTax)
            Me.columnSumOfStateIncomeTax = New Global.System.Data.DataColumn("SumOfStateIncomeTax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumOfStateIncomeTax)
            Me.columnSumOfLocalIncomeTax = New Global.System.Data.DataColumn("SumOfLocalIncomeTax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumOfLocalIncomeTax)
            Me.columnSumOfSSTax = New Global.System.Data.DataColumn("SumOfSSTax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumOfSSTax)
            Me.columnSumOfMedicareTax = New Global.System.Data.DataColumn("SumOfMedicareTax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumOfMedicareTax)
            Me.columnSumOfUD1Val = New Global.System.Data.DataColumn("SumOfUD1Val", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumOfUD1Val)
            Me.columnSumOfUD2Val = New Global.System.Data.DataColumn("SumOfUD2Val", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumOfUD2Val)
            Me.columnSumOfUD3Val = New Global.System.Data.DataColumn("SumOfUD3Val", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumOfUD3Val)
            Me.columnSumOfUD4Val = New Global.System.Data.DataColumn("SumOfUD4Val", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumOfUD4Val)
            Me.columnSumOfUD5Val = New Global.System.Data.DataColumn("SumOfUD5Val", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSumOfUD5Val)
        End Sub
        
        Public Function NewTempCheckRow() As TempCheckRow
            Return CType(Me.NewRow,TempCheckRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TempCheckRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TempCheckRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent TempCheckRowChanged(Me, New TempCheckRowChangeEvent(CType(e.Row,TempCheckRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent TempCheckRowChanging(Me, New TempCheckRowChangeEvent(CType(e.Row,TempCheckRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent TempCheckRowDeleted(Me, New TempCheckRowChangeEvent(CType(e.Row,TempCheckRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent TempCheckRowDeleting(Me, New TempCheckRowChangeEvent(CType(e.Row,TempCheckRow), e.Action))
        End Sub
        
        Public Sub RemoveTempCheckRow(ByVal row As TempCheckRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class TempCheckRow
        Inherits Global.System.Data.DataRow
        
        Private tableTempCheck As TempCheckDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTempCheck = CType(Me.Table,TempCheckDataTable)
        End Sub
        
        Public Property DatePaid() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTempCheck.DatePaidColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTempCheck.DatePaidColumn) = value
            End Set
        End Property
        
        Public Property DateEndPeriod() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTempCheck.DateEndPeriodColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTempCheck.DateEndPeriodColumn) = value
            End Set
        End Property
        
        Public Property DateSubmitted() As Date
            Get
                Try 
                    Return CType(Me(Me.tableTempCheck.DateSubmittedColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTempCheck.DateSubmittedColumn) = value
            End Set
        End Property
        
        Public Property LName() As String
            Get
                Try 
                    Return CType(Me(Me.tableTempCheck.LNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTempCheck.LNameColumn) = value
            End Set
        End Property
        
        Public Property FName() As String
            Get
                Try 
                    Return CType(Me(Me.tableTempCheck.FNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTempCheck.FNameColumn) = value
            End Set
        End Property
        
        Public Property MInit() As String
            Get
                Try 
                    Return CType(Me(Me.tableTempCheck.MInitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTempCheck.MInitColumn) = value
            End Set
        End Property
        
        Public Property SSN() As String
            Get
                Try 
                    Return CType(Me(Me.tableTempCheck.SSNColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTempCheck.SSNColumn) = value
            End Set
        End Property
        
        Public Property MaritalStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableTempCheck.MaritalStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTempCheck.MaritalStatusColumn) = value
            End Set
        End Property
        
        Public Property NumOfAllowances() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTempCheck.NumOfAllowancesColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTempCheck.NumOfAllowancesColumn) = value
            End Set
        End Property
        
        Public Property EmploymentState() As String
            Get
                Try 
                    Return CType(Me(Me.tableTempCheck.EmploymentStateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTempCheck.EmploymentStateColumn) = value
            End Set
        End Property
        
        Public Property EmploymentCounty() As String
            Get
                Try 
                    Return CType(Me(Me.tableTempCheck.EmploymentCountyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTempCheck.EmploymentCountyColumn) = value
            End Set
        End Property
        
        Public Property HrsRegular() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTempCheck.HrsRegularColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTempCheck.HrsRegularColumn) = value
            End Set
        End Property
        
        Public Property HrsOT() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTempCheck.HrsOTColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTempCheck.HrsOTColumn) = value
            End Set
        End Property
        
        Public Property HrsVacation() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTempCheck.HrsVacationColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTempCheck.HrsVacationColumn) = value
            End Set
        End Property
        
        Public Property HrsSick() As Single
            Get
                Try 
                    Return CType(Me(Me.tableTempCheck.HrsSickColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTempCheck.HrsSickColumn) = value
            End Set
        End Property
        
        Public Property PaySalary() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTempCheck.PaySalaryColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTempCheck.PaySalaryColumn) = value
            End Set
        End Property
        
        Public Property PayRegular() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTempCheck.PayRegularColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTempCheck.PayRegularColumn) = value
            End Set
        End Property
        
        Public Property PayOT() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTempCheck.PayOTColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTempCheck.PayOTColumn) = value
            End Set
        End Property
        
        Public Property PayVacation() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTempCheck.PayVacationColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTempCheck.PayVacationColumn) = value
            End Set
        End Property
        
        Public Property PaySick() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTempCheck.PaySickColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTempCheck.PaySickColumn) = value
            End Set
        End Property
        
        Public Property UDPay1Desc() As String
            Get
                Try 
                    Return CType(Me(Me.tableTempCheck.UDPay1DescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTempCheck.UDPay1DescColumn) = value
            End Set
        End Property
        
        Public Property UDPay1Val() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableTempCheck.UDPay1ValColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTempCheck.UDPay1ValColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
