Partial Public Class Dataset1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QuarterlyTaxesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Friend ReadOnly Property QuarterColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuarter
            End Get
        End Property
        
        Friend ReadOnly Property YearColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYear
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
        
        Friend ReadOnly Property FUTATaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFUTATax
            End Get
        End Property
        
        Friend ReadOnly Property SUTATaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSUTATax
            End Get
        End Property
        
        Friend ReadOnly Property CalETTTaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCalETTTax
            End Get
        End Property
        
        Friend ReadOnly Property EMPCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEMPCount
            End Get
        End Property
        
        Friend ReadOnly Property FUTARateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFUTARate
            End Get
        End Property
        
        Friend ReadOnly Property SUTARateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSUTARate
            End Get
        End Property
        
        Friend ReadOnly Property CalETTRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCalETTRate
            End Get
        End Property
        
        Friend ReadOnly Property FUTALimitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFUTALimit
            End Get
        End Property
        
        Friend ReadOnly Property SUTALimitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSUTALimit
            End Get
        End Property
        
        Friend ReadOnly Property CalETTLimitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCalETTLimit
            End Get
        End Property
        
        Public Default ReadOnly Property Item(ByVal index As Integer) As QuarterlyTaxesRow
            Get
                Return CType(Me.Rows(index),QuarterlyTaxesRow)
            End Get
        End Property
        
        Public Overloads Sub AddQuarterlyTaxesRow(ByVal row As QuarterlyTaxesRow)
            Me.Rows.Add(row)
        End Sub
        
        Public Overloads Function AddQuarterlyTaxesRow( _
                    ByVal Quarter As Short,  _
                    ByVal Year As Short,  _
                    ByVal GrossIncome As Decimal,  _
                    ByVal GrossTaxableIncome As Decimal,  _
                    ByVal GrossFICATaxableIncome As Decimal,  _
                    ByVal GrossSSTaxableIncome As Decimal,  _
                    ByVal NetIncome As Decimal,  _
                    ByVal SSTax As Decimal,  _
                    ByVal MedicareTax As Decimal,  _
                    ByVal IncomeTax As Decimal,  _
                    ByVal StateIncomeTax As Decimal,  _
                    ByVal LocalIncomeTax As Decimal,  _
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
                    ByVal FUTATax As Decimal,  _
                    ByVal SUTATax As Decimal,  _
                    ByVal CalETTTax As Decimal,  _
                    ByVal EMPCount As Short,  _
                    ByVal FUTARate As Single,  _
                    ByVal SUTARate As Single,  _
                    ByVal CalETTRate As Single,  _
                    ByVal FUTALimit As Single,  _
                    ByVal SUTALimit As Single,  _
                    ByVal CalETTLimit As Single) As QuarterlyTaxesRow
            Dim rowQuarterlyTaxesRow As QuarterlyTaxesRow = CType(Me.NewRow,QuarterlyTaxesRow)
            Dim columnValuesArray() As Object = New Object() {Quarter, Year, GrossIncome, GrossTaxableIncome, GrossFICATaxableIncome, GrossSSTaxableIncome, NetIncome, SSTax, MedicareTax, IncomeTax, StateIncomeTax, LocalIncomeTax, UD1Desc, UD1Val, UD2Desc, UD2Val, UD3Desc, UD3Val, UD4Desc, UD4Val, UD5Desc, UD5Val, FUTATax, SUTATax, CalETTTax, EMPCount, FUTARate, SUTARate, CalETTRate, FUTALimit, SUTALimit, CalETTLimit}
            rowQuarterlyTaxesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowQuarterlyTaxesRow)
            Return rowQuarterlyTaxesRow
        End Function
        
        Public Function FindByQuarterYear(ByVal Quarter As Short, ByVal Year As Short) As QuarterlyTaxesRow
            Return CType(Me.Rows.Find(New Object() {Quarter, Year}),QuarterlyTaxesRow)
        End Function
        
        Public Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As QuarterlyTaxesDataTable = CType(MyBase.Clone,QuarterlyTaxesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New QuarterlyTaxesDataTable
        End Function
        
        Friend Sub InitVars()
            Me.columnQuarter = Me.Columns("Quarter")
            Me.columnYear = Me.Columns("Year")
            Me.columnGrossIncome = Me.Columns("GrossIncome")
            Me.columnGrossTaxableIncome = Me.Columns("GrossTaxableIncome")
            Me.columnGrossFICATaxableIncome = Me.Columns("GrossFICATaxableIncome")
            Me.columnGrossSSTaxableIncome = Me.Columns("GrossSSTaxableIncome")
            Me.columnNetIncome = Me.Columns("NetIncome")
            Me.columnSSTax = Me.Columns("SSTax")
            Me.columnMedicareTax = Me.Columns("MedicareTax")
            Me.columnIncomeTax = Me.Columns("IncomeTax")
            Me.columnStateIncomeTax = Me.Columns("StateIncomeTax")
            Me.columnLocalIncomeTax = Me.Columns("LocalIncomeTax")
            Me.columnUD1Desc = Me.Columns("UD1Desc")
            Me.columnUD1Val = Me.Columns("UD1Val")
            Me.columnUD2Desc = Me.Columns("UD2Desc")
            Me.columnUD2Val = Me.Columns("UD2Val")
            Me.columnUD3Desc = Me.Columns("UD3Desc")
            Me.columnUD3Val = Me.Columns("UD3Val")
            Me.columnUD4Desc = Me.Columns("UD4Desc")
            Me.columnUD4Val = Me.Columns("UD4Val")
            Me.columnUD5Desc = Me.Columns("UD5Desc")
            Me.columnUD5Val = Me.Columns("UD5Val")
            Me.columnFUTATax = Me.Columns("FUTATax")
            Me.columnSUTATax = Me.Columns("SUTATax")
            Me.columnCalETTTax = Me.Columns("CalETTTax")
            Me.columnEMPCount = Me.Columns("EMPCount")
            Me.columnFUTARate = Me.Columns("FUTARate")
            Me.columnSUTARate = Me.Columns("SUTARate")
            Me.columnCalETTRate = Me.Columns("CalETTRate")
            Me.columnFUTALimit = Me.Columns("FUTALimit")
            Me.columnSUTALimit = Me.Columns("SUTALimit")
            Me.columnCalETTLimit = Me.Columns("CalETTLimit")
        End Sub
        
        Private Sub InitClass()
            Me.columnQuarter = New Global.System.Data.DataColumn("Quarter", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnQuarter)
            Me.columnYear = New Global.System.Data.DataColumn("Year", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnYear)
            Me.columnGrossIncome = New Global.System.Data.DataColumn("GrossIncome", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGrossIncome)
            Me.columnGrossTaxableIncome = New Global.System.Data.DataColumn("GrossTaxableIncome", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGrossTaxableIncome)
            Me.columnGrossFICATaxableIncome = New Global.System.Data.DataColumn("GrossFICATaxableIncome", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGrossFICATaxableIncome)
            Me.columnGrossSSTaxableIncome = New Global.System.Data.DataColumn("GrossSSTaxableIncome", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnGrossSSTaxableIncome)
            Me.columnNetIncome = New Global.System.Data.DataColumn("NetIncome", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnNetIncome)
            Me.columnSSTax = New Global.System.Data.DataColumn("SSTax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSSTax)
            Me.columnMedicareTax = New Global.System.Data.DataColumn("MedicareTax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnMedicareTax)
            Me.columnIncomeTax = New Global.System.Data.DataColumn("IncomeTax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnIncomeTax)
            Me.columnStateIncomeTax = New Global.System.Data.DataColumn("StateIncomeTax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnStateIncomeTax)
            Me.columnLocalIncomeTax = New Global.System.Data.DataColumn("LocalIncomeTax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnLocalIncomeTax)
            Me.columnUD1Desc = New Global.System.Data.DataColumn("UD1Desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUD1Desc)
            Me.columnUD1Val = New Global.System.Data.DataColumn("UD1Val", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUD1Val)
            Me.columnUD2Desc = New Global.System.Data.DataColumn("UD2Desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUD2Desc)
            Me.columnUD2Val = New Global.System.Data.DataColumn("UD2Val", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUD2Val)
            Me.columnUD3Desc = New Global.System.Data.DataColumn("UD3Desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUD3Desc)
            Me.columnUD3Val = New Global.System.Data.DataColumn("UD3Val", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUD3Val)
            Me.columnUD4Desc = New Global.System.Data.DataColumn("UD4Desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUD4Desc)
            Me.columnUD4Val = New Global.System.Data.DataColumn("UD4Val", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUD4Val)
            Me.columnUD5Desc = New Global.System.Data.DataColumn("UD5Desc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUD5Desc)
            Me.columnUD5Val = New Global.System.Data.DataColumn("UD5Val", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnUD5Val)
            Me.columnFUTATax = New Global.System.Data.DataColumn("FUTATax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFUTATax)
            Me.columnSUTATax = New Global.System.Data.DataColumn("SUTATax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSUTATax)
            Me.columnCalETTTax = New Global.System.Data.DataColumn("CalETTTax", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnCalETTTax)
            Me.columnEMPCount = New Global.System.Data.DataColumn("EMPCount", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnEMPCount)
            Me.columnFUTARate = New Global.System.Data.DataColumn("FUTARate", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFUTARate)
            Me.columnSUTARate = New Global.System.Data.DataColumn("SUTARate", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSUTARate)
            Me.columnCalETTRate = New Global.System.Data.DataColumn("CalETTRate", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnCalETTRate)
            Me.columnFUTALimit = New Global.System.Data.DataColumn("FUTALimit", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnFUTALimit)
            Me.columnSUTALimit = New Global.System.Data.DataColumn("SUTALimit", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSUTALimit)
            Me.columnCalETTLimit = New Global.System.Data.DataColumn("CalETTLimit", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnCalETTLimit)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Dataset1Key5", New Global.System.Data.DataColumn() {Me.columnQuarter, Me.columnYear}, true))
            Me.columnQuarter.AllowDBNull = false
            Me.columnYear.AllowDBNull = false
        End Sub
        
        Public Function NewQuarterlyTaxesRow() As QuarterlyTaxesRow
            Return CType(Me.NewRow,QuarterlyTaxesRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New QuarterlyTaxesRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(QuarterlyTaxesRow)
        End Function
        
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent QuarterlyTaxesRowChanged(Me, New QuarterlyTaxesRowChangeEvent(CType(e.Row,QuarterlyTaxesRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent QuarterlyTaxesRowChanging(Me, New QuarterlyTaxesRowChangeEvent(CType(e.Row,QuarterlyTaxesRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent QuarterlyTaxesRowDeleted(Me, New QuarterlyTaxesRowChangeEvent(CType(e.Row,QuarterlyTaxesRow), e.Action))
        End Sub
        
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent QuarterlyTaxesRowDeleting(Me, New QuarterlyTaxesRowChangeEvent(CType(e.Row,QuarterlyTaxesRow), e.Action))
        End Sub
        
        Public Sub RemoveQuarterlyTaxesRow(ByVal row As QuarterlyTaxesRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()>  _
    Partial Public Class QuarterlyTaxesRow
        Inherits Global.System.Data.DataRow
        
        Private tableQuarterlyTaxes As QuarterlyTaxesDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQuarterlyTaxes = CType(Me.Table,QuarterlyTaxesDataTable)
        End Sub
        
        Public Property Quarter() As Short
            Get
                Return CType(Me(Me.tableQuarterlyTaxes.QuarterColumn),Short)
            End Get
            Set
                Me(Me.tableQuarterlyTaxes.QuarterColumn) = value
            End Set
        End Property
        
        Public Property Year() As Short
            Get
                Return CType(Me(Me.tableQuarterlyTaxes.YearColumn),Short)
            End Get
            Set
                Me(Me.tableQuarterlyTaxes.YearColumn) = value
            End Set
        End Property
        
        Public Property GrossIncome() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQuarterlyTaxes.GrossIncomeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuarterlyTaxes.GrossIncomeColumn) = value
            End Set
        End Property
        
        Public Property GrossTaxableIncome() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQuarterlyTaxes.GrossTaxableIncomeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuarterlyTaxes.GrossTaxableIncomeColumn) = value
            End Set
        End Property
        
        Public Property GrossFICATaxableIncome() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQuarterlyTaxes.GrossFICATaxableIncomeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuarterlyTaxes.GrossFICATaxableIncomeColumn) = value
            End Set
        End Property
        
        Public Property GrossSSTaxableIncome() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQuarterlyTaxes.GrossSSTaxableIncomeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuarterlyTaxes.GrossSSTaxableIncomeColumn) = value
            End Set
        End Property
        
        Public Property NetIncome() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQuarterlyTaxes.NetIncomeColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuarterlyTaxes.NetIncomeColumn) = value
            End Set
        End Property
        
        Public Property SSTax() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQuarterlyTaxes.SSTaxColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuarterlyTaxes.SSTaxColumn) = value
            End Set
        End Property
        
        Public Property MedicareTax() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQuarterlyTaxes.MedicareTaxColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuarterlyTaxes.MedicareTaxColumn) = value
            End Set
        End Property
        
        Public Property IncomeTax() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQuarterlyTaxes.IncomeTaxColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuarterlyTaxes.IncomeTaxColumn) = value
            End Set
        End Property
        
        Public Property StateIncomeTax() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQuarterlyTaxes.StateIncomeTaxColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuarterlyTaxes.StateIncomeTaxColumn) = value
            End Set
        End Property
        
        Public Property LocalIncomeTax() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQuarterlyTaxes.LocalIncomeTaxColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuarterlyTaxes.LocalIncomeTaxColumn) = value
            End Set
        End Property
        
        Public Property UD1Desc() As String
            Get
                Try 
                    Return CType(Me(Me.tableQuarterlyTaxes.UD1DescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuarterlyTaxes.UD1DescColumn) = value
            End Set
        End Property
        
        Public Property UD1Val() As Single
            Get
                Try 
                    Return CType(Me(Me.tableQuarterlyTaxes.UD1ValColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuarterlyTaxes.UD1ValColumn) = value
            End Set
        End Property
        
        Public Property UD2Desc() As String
            Get
                Try 
                    Return CType(Me(Me.tableQuarterlyTaxes.UD2DescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuarterlyTaxes.UD2DescColumn) = value
            End Set
        End Property
        
        Public Property UD2Val() As Single
            Get
                Try 
                    Return CType(Me(Me.tableQuarterlyTaxes.UD2ValColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuarterlyTaxes.UD2ValColumn) = value
            End Set
        End Property
        
        Public Property UD3Desc() As String
            Get
                Try 
                    Return CType(Me(Me.tableQuarterlyTaxes.UD3DescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuarterlyTaxes.UD3DescColumn) = value
            End Set
        End Property
        
        Public Property UD3Val() As Single
            Get
                Try 
                    Return CType(Me(Me.tableQuarterlyTaxes.UD3ValColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuarterlyTaxes.UD3ValColumn) = value
            End Set
        End Property
        
        Public Property UD4Desc() As String
            Get
                Try 
                    Return CType(Me(Me.tableQuarterlyTaxes.UD4DescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuarterlyTaxes.UD4DescColumn) = value
            End Set
        End Property
        
        Public Property UD4Val() As Single
            Get
                Try 
                    Return CType(Me(Me.tableQuarterlyTaxes.UD4ValColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuarterlyTaxes.UD4ValColumn) = value
            End Set
        End Property
        
        Public Property UD5Desc() As String
            Get
                Try 
                    Return CType(Me(Me.tableQuarterlyTaxes.UD5DescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuarterlyTaxes.UD5DescColumn) = value
            End Set
        End Property
        
        Public Property UD5Val() As Single
            Get
                Try 
                    Return CType(Me(Me.tableQuarterlyTaxes.UD5ValColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuarterlyTaxes.UD5ValColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
