Option Strict Off
Option Explicit On

Partial Public Class Dataset1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QuarterlyTaxesRow
        Inherits Global.System.Data.DataRow
        
        Public Property FUTATax() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQuarterlyTaxes.FUTATaxColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuarterlyTaxes.FUTATaxColumn) = value
            End Set
        End Property
        
        Public Property SUTATax() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQuarterlyTaxes.SUTATaxColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuarterlyTaxes.SUTATaxColumn) = value
            End Set
        End Property
        
        Public Property CalETTTax() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableQuarterlyTaxes.CalETTTaxColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuarterlyTaxes.CalETTTaxColumn) = value
            End Set
        End Property
        
        Public Property EMPCount() As Short
            Get
                Try 
                    Return CType(Me(Me.tableQuarterlyTaxes.EMPCountColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuarterlyTaxes.EMPCountColumn) = value
            End Set
        End Property
        
        Public Property FUTARate() As Single
            Get
                Try 
                    Return CType(Me(Me.tableQuarterlyTaxes.FUTARateColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuarterlyTaxes.FUTARateColumn) = value
            End Set
        End Property
        
        Public Property SUTARate() As Single
            Get
                Try 
                    Return CType(Me(Me.tableQuarterlyTaxes.SUTARateColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuarterlyTaxes.SUTARateColumn) = value
            End Set
        End Property
        
        Public Property CalETTRate() As Single
            Get
                Try 
                    Return CType(Me(Me.tableQuarterlyTaxes.CalETTRateColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuarterlyTaxes.CalETTRateColumn) = value
            End Set
        End Property
        
        Public Property FUTALimit() As Single
            Get
                Try 
                    Return CType(Me(Me.tableQuarterlyTaxes.FUTALimitColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuarterlyTaxes.FUTALimitColumn) = value
            End Set
        End Property
        
        Public Property SUTALimit() As Single
            Get
                Try 
                    Return CType(Me(Me.tableQuarterlyTaxes.SUTALimitColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuarterlyTaxes.SUTALimitColumn) = value
            End Set
        End Property
        
        Public Property CalETTLimit() As Single
            Get
                Try 
                    Return CType(Me(Me.tableQuarterlyTaxes.CalETTLimitColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuarterlyTaxes.CalETTLimitColumn) = value
            End Set
        End Property
        
        Public Function IsGrossIncomeNull() As Boolean
            Return Me.IsNull(Me.tableQuarterlyTaxes.GrossIncomeColumn)
        End Function
        
        Public Sub SetGrossIncomeNull()
            Me(Me.tableQuarterlyTaxes.GrossIncomeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsGrossTaxableIncomeNull() As Boolean
            Return Me.IsNull(Me.tableQuarterlyTaxes.GrossTaxableIncomeColumn)
        End Function
        
        Public Sub SetGrossTaxableIncomeNull()
            Me(Me.tableQuarterlyTaxes.GrossTaxableIncomeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsGrossFICATaxableIncomeNull() As Boolean
            Return Me.IsNull(Me.tableQuarterlyTaxes.GrossFICATaxableIncomeColumn)
        End Function
        
        Public Sub SetGrossFICATaxableIncomeNull()
            Me(Me.tableQuarterlyTaxes.GrossFICATaxableIncomeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsGrossSSTaxableIncomeNull() As Boolean
            Return Me.IsNull(Me.tableQuarterlyTaxes.GrossSSTaxableIncomeColumn)
        End Function
        
        Public Sub SetGrossSSTaxableIncomeNull()
            Me(Me.tableQuarterlyTaxes.GrossSSTaxableIncomeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsNetIncomeNull() As Boolean
            Return Me.IsNull(Me.tableQuarterlyTaxes.NetIncomeColumn)
        End Function
        
        Public Sub SetNetIncomeNull()
            Me(Me.tableQuarterlyTaxes.NetIncomeColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSSTaxNull() As Boolean
            Return Me.IsNull(Me.tableQuarterlyTaxes.SSTaxColumn)
        End Function
        
        Public Sub SetSSTaxNull()
            Me(Me.tableQuarterlyTaxes.SSTaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsMedicareTaxNull() As Boolean
            Return Me.IsNull(Me.tableQuarterlyTaxes.MedicareTaxColumn)
        End Function
        
        Public Sub SetMedicareTaxNull()
            Me(Me.tableQuarterlyTaxes.MedicareTaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsIncomeTaxNull() As Boolean
            Return Me.IsNull(Me.tableQuarterlyTaxes.IncomeTaxColumn)
        End Function
        
        Public Sub SetIncomeTaxNull()
            Me(Me.tableQuarterlyTaxes.IncomeTaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsStateIncomeTaxNull() As Boolean
            Return Me.IsNull(Me.tableQuarterlyTaxes.StateIncomeTaxColumn)
        End Function
        
        Public Sub SetStateIncomeTaxNull()
            Me(Me.tableQuarterlyTaxes.StateIncomeTaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsLocalIncomeTaxNull() As Boolean
            Return Me.IsNull(Me.tableQuarterlyTaxes.LocalIncomeTaxColumn)
        End Function
        
        Public Sub SetLocalIncomeTaxNull()
            Me(Me.tableQuarterlyTaxes.LocalIncomeTaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUD1DescNull() As Boolean
            Return Me.IsNull(Me.tableQuarterlyTaxes.UD1DescColumn)
        End Function
        
        Public Sub SetUD1DescNull()
            Me(Me.tableQuarterlyTaxes.UD1DescColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUD1ValNull() As Boolean
            Return Me.IsNull(Me.tableQuarterlyTaxes.UD1ValColumn)
        End Function
        
        Public Sub SetUD1ValNull()
            Me(Me.tableQuarterlyTaxes.UD1ValColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUD2DescNull() As Boolean
            Return Me.IsNull(Me.tableQuarterlyTaxes.UD2DescColumn)
        End Function
        
        Public Sub SetUD2DescNull()
            Me(Me.tableQuarterlyTaxes.UD2DescColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUD2ValNull() As Boolean
            Return Me.IsNull(Me.tableQuarterlyTaxes.UD2ValColumn)
        End Function
        
        Public Sub SetUD2ValNull()
            Me(Me.tableQuarterlyTaxes.UD2ValColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUD3DescNull() As Boolean
            Return Me.IsNull(Me.tableQuarterlyTaxes.UD3DescColumn)
        End Function
        
        Public Sub SetUD3DescNull()
            Me(Me.tableQuarterlyTaxes.UD3DescColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUD3ValNull() As Boolean
            Return Me.IsNull(Me.tableQuarterlyTaxes.UD3ValColumn)
        End Function
        
        Public Sub SetUD3ValNull()
            Me(Me.tableQuarterlyTaxes.UD3ValColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUD4DescNull() As Boolean
            Return Me.IsNull(Me.tableQuarterlyTaxes.UD4DescColumn)
        End Function
        
        Public Sub SetUD4DescNull()
            Me(Me.tableQuarterlyTaxes.UD4DescColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUD4ValNull() As Boolean
            Return Me.IsNull(Me.tableQuarterlyTaxes.UD4ValColumn)
        End Function
        
        Public Sub SetUD4ValNull()
            Me(Me.tableQuarterlyTaxes.UD4ValColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUD5DescNull() As Boolean
            Return Me.IsNull(Me.tableQuarterlyTaxes.UD5DescColumn)
        End Function
        
        Public Sub SetUD5DescNull()
            Me(Me.tableQuarterlyTaxes.UD5DescColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsUD5ValNull() As Boolean
            Return Me.IsNull(Me.tableQuarterlyTaxes.UD5ValColumn)
        End Function
        
        Public Sub SetUD5ValNull()
            Me(Me.tableQuarterlyTaxes.UD5ValColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFUTATaxNull() As Boolean
            Return Me.IsNull(Me.tableQuarterlyTaxes.FUTATaxColumn)
        End Function
        
        Public Sub SetFUTATaxNull()
            Me(Me.tableQuarterlyTaxes.FUTATaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSUTATaxNull() As Boolean
            Return Me.IsNull(Me.tableQuarterlyTaxes.SUTATaxColumn)
        End Function
        
        Public Sub SetSUTATaxNull()
            Me(Me.tableQuarterlyTaxes.SUTATaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCalETTTaxNull() As Boolean
            Return Me.IsNull(Me.tableQuarterlyTaxes.CalETTTaxColumn)
        End Function
        
        Public Sub SetCalETTTaxNull()
            Me(Me.tableQuarterlyTaxes.CalETTTaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsEMPCountNull() As Boolean
            Return Me.IsNull(Me.tableQuarterlyTaxes.EMPCountColumn)
        End Function
        
        Public Sub SetEMPCountNull()
            Me(Me.tableQuarterlyTaxes.EMPCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFUTARateNull() As Boolean
            Return Me.IsNull(Me.tableQuarterlyTaxes.FUTARateColumn)
        End Function
        
        Public Sub SetFUTARateNull()
            Me(Me.tableQuarterlyTaxes.FUTARateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSUTARateNull() As Boolean
            Return Me.IsNull(Me.tableQuarterlyTaxes.SUTARateColumn)
        End Function
        
        Public Sub SetSUTARateNull()
            Me(Me.tableQuarterlyTaxes.SUTARateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCalETTRateNull() As Boolean
            Return Me.IsNull(Me.tableQuarterlyTaxes.CalETTRateColumn)
        End Function
        
        Public Sub SetCalETTRateNull()
            Me(Me.tableQuarterlyTaxes.CalETTRateColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFUTALimitNull() As Boolean
            Return Me.IsNull(Me.tableQuarterlyTaxes.FUTALimitColumn)
        End Function
        
        Public Sub SetFUTALimitNull()
            Me(Me.tableQuarterlyTaxes.FUTALimitColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsSUTALimitNull() As Boolean
            Return Me.IsNull(Me.tableQuarterlyTaxes.SUTALimitColumn)
        End Function
        
        Public Sub SetSUTALimitNull()
            Me(Me.tableQuarterlyTaxes.SUTALimitColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCalETTLimitNull() As Boolean
            Return Me.IsNull(Me.tableQuarterlyTaxes.CalETTLimitColumn)
        End Function
        
        Public Sub SetCalETTLimitNull()
            Me(Me.tableQuarterlyTaxes.CalETTLimitColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class QuarterlyTaxesRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As QuarterlyTaxesRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        Public Sub New(ByVal row As QuarterlyTaxesRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        Public ReadOnly Property Row() As QuarterlyTaxesRow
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
    
    Public Delegate Sub CompanyRowChangeEventHandler(ByVal sender As Object, ByVal e As CompanyRowChangeEvent)
    
    Public Delegate Sub EmployeeRowChangeEventHandler(ByVal sender As Object, ByVal e As EmployeeRowChangeEvent)
    
    Public Delegate Sub PayrollArchiveRowChangeEventHandler(ByVal sender As Object, ByVal e As PayrollArchiveRowChangeEvent)
    
    Public Delegate Sub QuarterlyTaxesRowChangeEventHandler(ByVal sender As Object, ByVal e As QuarterlyTaxesRowChangeEvent)
    
    Public Delegate Sub TempCheckRowChangeEventHandler(ByVal sender As Object, ByVal e As TempCheckRowChangeEvent)
    
    Public Delegate Sub qryUDDeductTransformRowChangeEventHandler(ByVal sender As Object, ByVal e As qryUDDeductTransformRowChangeEvent)
    
    Public Delegate Sub qryUDPayTransformRowChangeEventHandler(ByVal sender As Object, ByVal e As qryUDPayTransformRowChangeEvent)
End Class
