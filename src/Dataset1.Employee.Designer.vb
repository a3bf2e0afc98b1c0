Option Strict Off
Option Explicit On

Partial Public Class Dataset1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class EmployeeDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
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
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As EmployeeRow
            Get
                Return CType(Me.Rows(index),EmployeeRow)
            End Get
        End Property
        
        Public Overloads Sub AddEmployeeRow(ByVal row As EmployeeRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddEmployeeRow(ByVal LName As String, ByVal FName As String, ByVal MInit As String, ByVal SSN As String, ByVal OT As Boolean, ByVal Address As String, ByVal City As String, ByVal ZipCode As String, ByVal State As String, ByVal Phone As String, ByVal PayRate_Hr As Single, ByVal OTMultiplier As Single, ByVal SalaryAnnual As Decimal, ByVal DateOfBirth As Date, ByVal HireDate As Date, ByVal TerminationDate As Date, ByVal MaritalStatus As String, ByVal NumOfAllowances As Integer, ByVal EmploymentState As String, ByVal EmploymentCounty As String, ByVal MaritalStatusState As String, ByVal ResidentStatusState As String, ByVal NumOfAllowancesState As Integer, ByVal NumOfAllowancesState1 As Integer, ByVal CollectFedIncomeTax As Boolean, ByVal CollectFedUnempTax As Boolean, ByVal CollectStateIncomeTax As Boolean, ByVal CollectStateUnempTax As Boolean, ByVal CollectSocialSecurityTax As Boolean, ByVal CollectMedicareTax As Boolean, ByVal CollectLocalIncomeTax As Boolean, ByVal CollectLocalIncomeTax2 As Boolean, ByVal StateTaxPctFedTax As Single, ByVal FedIncomeTaxAdditional As Decimal, ByVal StateIncomeTaxAdditional As Decimal, ByVal UD1Input As Single, ByVal UD2Input As Single, ByVal UD3Input As Single, ByVal UD4Input As Single, ByVal UD5Input As Single, ByVal Terminated As Boolean, ByVal Salary As Boolean) As EmployeeRow
            Dim rowEmployeeRow As EmployeeRow = CType(Me.NewRow,EmployeeRow)
            rowEmployeeRow.ItemArray = New Object() {LName, FName, MInit, SSN, OT, Address, City, ZipCode, State, Phone, PayRate_Hr, OTMultiplier, SalaryAnnual, DateOfBirth, HireDate, TerminationDate, MaritalStatus, NumOfAllowances, EmploymentState, EmploymentCounty, MaritalStatusState, ResidentStatusState, NumOfAllowancesState, NumOfAllowancesState1, CollectFedIncomeTax, CollectFedUnempTax, CollectStateIncomeTax, CollectStateUnempTax, CollectSocialSecurityTax, CollectMedicareTax, CollectLocalIncomeTax, CollectLocalIncomeTax2, StateTaxPctFedTax, FedIncomeTaxAdditional, StateIncomeTaxAdditional, UD1Input, UD2Input, UD3Input, UD4Input, UD5Input, Terminated, Salary}
            Me.Rows.Add(rowEmployeeRow)
            Return rowEmployeeRow
        End Function
        
        Public Function FindBySSN(ByVal SSN As String) As EmployeeRow
            Return CType(Me.Rows.Find(New Object() {SSN}),EmployeeRow)
        End Function
        
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EmployeeDataTable = CType(MyBase.Clone,EmployeeDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EmployeeDataTable
        End Function
        
        Friend Sub InitVars()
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
            Me.columnPayRate_Hr = MyBase.Columns("PayRate_Hr")
            Me.columnOTMultiplier = MyBase.Columns("OTMultiplier")
            Me.columnSalaryAnnual = MyBase.Columns("SalaryAnnual")
            Me.columnDateOfBirth = MyBase.Columns("DateOfBirth")
            Me.columnHireDate = MyBase.Columns("HireDate")
            Me.columnTerminationDate = MyBase.Columns("TerminationDate")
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
            Me.columnUD1Input = MyBase.Columns("UD1Input")
            Me.columnUD2Input = MyBase.Columns("UD2Input")
            Me.columnUD3Input = MyBase.Columns("UD3Input")
            Me.columnUD4Input = MyBase.Columns("UD4Input")
            Me.columnUD5Input = MyBase.Columns("UD5Input")
            Me.columnTerminated = MyBase.Columns("Terminated")
            Me.columnSalary = MyBase.Columns("Salary")
        End Sub
        
        Private Sub InitClass()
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
            Me.columnPayRate_Hr = New Global.System.Data.DataColumn("PayRate_Hr", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPayRate_Hr)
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
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Dataset1Key3", New Global.System.Data.DataColumn() {Me.columnSSN}, true))
            Me.columnSSN.AllowDBNull = false
            Me.columnSSN.Unique = true
        End Sub
        
        Public Function NewEmployeeRow() As EmployeeRow
            Return CType(Me.NewRow,EmployeeRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EmployeeRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EmployeeRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.EmployeeRowChangedEvent) Is Nothing) Then
                RaiseEvent EmployeeRowChanged(Me, New EmployeeRowChangeEvent(CType(e.Row,EmployeeRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.EmployeeRowChangingEvent) Is Nothing) Then
                RaiseEvent EmployeeRowChanging(Me, New EmployeeRowChangeEvent(CType(e.Row,EmployeeRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.EmployeeRowDeletedEvent) Is Nothing) Then
                RaiseEvent EmployeeRowDeleted(Me, New EmployeeRowChangeEvent(CType(e.Row,EmployeeRow), e.Action))
            End If
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.EmployeeRowDeletingEvent) Is Nothing) Then
                RaiseEvent EmployeeRowDeleting(Me, New EmployeeRowChangeEvent(CType(e.Row,EmployeeRow), e.Action))
            End If
        End Sub
        
        Public Sub RemoveEmployeeRow(ByVal row As EmployeeRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class EmployeeRow
        Inherits Global.System.Data.DataRow
        
        Private tableEmployee As EmployeeDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEmployee = CType(Me.Table,EmployeeDataTable)
        End Sub
        
        Public Property LName() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.LNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.LNameColumn) = value
            End Set
        End Property
        
        Public Property FName() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.FNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.FNameColumn) = value
            End Set
        End Property
        
        Public Property MInit() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.MInitColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.MInitColumn) = value
            End Set
        End Property
        
        Public Property SSN() As String
            Get
                Return CType(Me(Me.tableEmployee.SSNColumn),String)
            End Get
            Set
                Me(Me.tableEmployee.SSNColumn) = value
            End Set
        End Property
        
        Public Property OT() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.OTColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.OTColumn) = value
            End Set
        End Property
        
        Public Property Address() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.AddressColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.AddressColumn) = value
            End Set
        End Property
        
        Public Property City() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.CityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.CityColumn) = value
            End Set
        End Property
        
        Public Property ZipCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.ZipCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.ZipCodeColumn) = value
            End Set
        End Property
        
        Public Property State() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.StateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.StateColumn) = value
            End Set
        End Property
        
        Public Property Phone() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.PhoneColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.PhoneColumn) = value
            End Set
        End Property
        
        Public Property PayRate_Hr() As Single
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.PayRate_HrColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.PayRate_HrColumn) = value
            End Set
        End Property
        
        Public Property OTMultiplier() As Single
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.OTMultiplierColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.OTMultiplierColumn) = value
            End Set
        End Property
        
        Public Property SalaryAnnual() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.SalaryAnnualColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.SalaryAnnualColumn) = value
            End Set
        End Property
        
        Public Property DateOfBirth() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.DateOfBirthColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.DateOfBirthColumn) = value
            End Set
        End Property
        
        Public Property HireDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.HireDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.HireDateColumn) = value
            End Set
        End Property
        
        Public Property TerminationDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.TerminationDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.TerminationDateColumn) = value
            End Set
        End Property
        
        Public Property MaritalStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.MaritalStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.MaritalStatusColumn) = value
            End Set
        End Property
        
        Public Property NumOfAllowances() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.NumOfAllowancesColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.NumOfAllowancesColumn) = value
            End Set
        End Property
        
        Public Property EmploymentState() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.EmploymentStateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.EmploymentStateColumn) = value
            End Set
        End Property
        
        Public Property EmploymentCounty() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.EmploymentCountyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.EmploymentCountyColumn) = value
            End Set
        End Property
        
        Public Property MaritalStatusState() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.MaritalStatusStateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.MaritalStatusStateColumn) = value
            End Set
        End Property
        
        Public Property ResidentStatusState() As String
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.ResidentStatusStateColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.ResidentStatusStateColumn) = value
            End Set
        End Property
        
        Public Property NumOfAllowancesState() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableEmployee.NumOfAllowancesStateColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEmployee.NumOfAllowancesStateColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
