Partial Public Class Dataset1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class PayrollArchiveRow
        Inherits Global.System.Data.DataRow
        
        Public Property NumOfAllowancesState1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.NumOfAllowancesState1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.NumOfAllowancesState1Column) = value
            End Set
        End Property
        
        Public Property CollectFedIncomeTax() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.CollectFedIncomeTaxColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.CollectFedIncomeTaxColumn) = value
            End Set
        End Property
        
        Public Property CollectFedUnempTax() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.CollectFedUnempTaxColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.CollectFedUnempTaxColumn) = value
            End Set
        End Property
        
        Public Property CollectStateIncomeTax() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.CollectStateIncomeTaxColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.CollectStateIncomeTaxColumn) = value
            End Set
        End Property
        
        Public Property CollectStateUnempTax() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.CollectStateUnempTaxColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.CollectStateUnempTaxColumn) = value
            End Set
        End Property
        
        Public Property CollectSocialSecurityTax() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.CollectSocialSecurityTaxColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.CollectSocialSecurityTaxColumn) = value
            End Set
        End Property
        
        Public Property CollectMedicareTax() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.CollectMedicareTaxColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.CollectMedicareTaxColumn) = value
            End Set
        End Property
        
        Public Property CollectLocalIncomeTax() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.CollectLocalIncomeTaxColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.CollectLocalIncomeTaxColumn) = value
            End Set
        End Property
        
        Public Property CollectLocalIncomeTax2() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.CollectLocalIncomeTax2Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.CollectLocalIncomeTax2Column) = value
            End Set
        End Property
        
        Public Property StateTaxPctFedTax() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.StateTaxPctFedTaxColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.StateTaxPctFedTaxColumn) = value
            End Set
        End Property
        
        Public Property FedIncomeTaxAdditional() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.FedIncomeTaxAdditionalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.FedIncomeTaxAdditionalColumn) = value
            End Set
        End Property
        
        Public Property StateIncomeTaxAdditional() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.StateIncomeTaxAdditionalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.StateIncomeTaxAdditionalColumn) = value
            End Set
        End Property
        
        Public Property UD1Desc() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UD1DescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UD1DescColumn) = value
            End Set
        End Property
        
        Public Property UD1Val() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UD1ValColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UD1ValColumn) = value
            End Set
        End Property
        
        Public Property UD2Desc() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UD2DescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UD2DescColumn) = value
            End Set
        End Property
        
        Public Property UD2Val() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UD2ValColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UD2ValColumn) = value
            End Set
        End Property
        
        Public Property UD3Desc() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UD3DescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UD3DescColumn) = value
            End Set
        End Property
        
        Public Property UD3Val() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UD3ValColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UD3ValColumn) = value
            End Set
        End Property
        
        Public Property UD4Desc() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UD4DescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UD4DescColumn) = value
            End Set
        End Property
        
        Public Property UD4Val() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UD4ValColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UD4ValColumn) = value
            End Set
        End Property
        
        Public Property UD5Desc() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UD5DescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UD5DescColumn) = value
            End Set
        End Property
        
        Public Property UD5Val() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UD5ValColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UD5ValColumn) = value
            End Set
        End Property
        
        Public Property UDPay1Desc() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UDPay1DescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UDPay1DescColumn) = value
            End Set
        End Property
        
        Public Property UDPay1Val() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UDPay1ValColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UDPay1ValColumn) = value
            End Set
        End Property
        
        Public Property UDPay2Desc() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UDPay2DescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UDPay2DescColumn) = value
            End Set
        End Property
        
        Public Property UDPay2Val() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UDPay2ValColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UDPay2ValColumn) = value
            End Set
        End Property
        
        Public Property UDPay3Desc() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UDPay3DescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UDPay3DescColumn) = value
            End Set
        End Property
        
        Public Property UDPay3Val() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UDPay3ValColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UDPay3ValColumn) = value
            End Set
        End Property
        
        Public Property UDPay4Desc() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UDPay4DescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UDPay4DescColumn) = value
            End Set
        End Property
        
        Public Property UDPay4Val() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UDPay4ValColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UDPay4ValColumn) = value
            End Set
        End Property
        
        Public Property UDPay5Desc() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UDPay5DescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UDPay5DescColumn) = value
            End Set
        End Property
        
        Public Property UDPay5Val() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UDPay5ValColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UDPay5ValColumn) = value
            End Set
        End Property
        
        Public Property UDTaxableBits() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UDTaxableBitsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UDTaxableBitsColumn) = value
            End Set
        End Property
        
        Public Property UDFICATaxableBits() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UDFICATaxableBitsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UDFICATaxableBitsColumn) = value
            End Set
        End Property
        
        Public Property UDPctOfIncomeBits() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UDPctOfIncomeBitsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UDPctOfIncomeBitsColumn) = value
            End Set
        End Property
        
        Public Property PayPeriodDesc() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.PayPeriodDescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.PayPeriodDescColumn) = value
            End Set
        End Property
        
        Public Property UD1Input() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UD1InputColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UD1InputColumn) = value
            End Set
        End Property
        
        Public Property UD2Input() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UD2InputColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UD2InputColumn) = value
            End Set
        End Property
        
        Public Property UD3Input() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UD3InputColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UD3InputColumn) = value
            End Set
        End Property
        
        Public Property UD4Input() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UD4InputColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UD4InputColumn) = value
            End Set
        End Property
        
        Public Property UD5Input() As Single
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.UD5InputColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.UD5InputColumn) = value
            End Set
        End Property
        
        Public Property Terminated() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.TerminatedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.TerminatedColumn) = value
            End Set
        End Property
        
        Public Property Salary() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.SalaryColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.SalaryColumn) = value
            End Set
        End Property
        
        Public Property CheckNumber() As String
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.CheckNumberColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.CheckNumberColumn) = value
            End Set
        End Property
        
        Public Property DateLastEdit() As Date
            Get
                Try 
                    Return CType(Me(Me.tablePayrollArchive.DateLastEditColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePayrollArchive.DateLastEditColumn) = value
            End Set
        End Property
        
        Public Function IsIDNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.IDColumn)
        End Function
        
        Public Sub SetIDNull()
            Me(Me.tablePayrollArchive.IDColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsDateStartPeriodNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.DateStartPeriodColumn)
        End Function
        
        Public Sub SetDateStartPeriodNull()
            Me(Me.tablePayrollArchive.DateStartPeriodColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsDatePaidNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.DatePaidColumn)
        End Function
        
        Public Sub SetDatePaidNull()
            Me(Me.tablePayrollArchive.DatePaidColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsLNameNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.LNameColumn)
        End Function
        
        Public Sub SetLNameNull()
            Me(Me.tablePayrollArchive.LNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsFNameNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.FNameColumn)
        End Function
        
        Public Sub SetFNameNull()
            Me(Me.tablePayrollArchive.FNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsMInitNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.MInitColumn)
        End Function
        
        Public Sub SetMInitNull()
            Me(Me.tablePayrollArchive.MInitColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsOTNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.OTColumn)
        End Function
        
        Public Sub SetOTNull()
            Me(Me.tablePayrollArchive.OTColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsAddressNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.AddressColumn)
        End Function
        
        Public Sub SetAddressNull()
            Me(Me.tablePayrollArchive.AddressColumn) = Global.System.Convert.DBNull
        End Sub
        
        Public Function IsCityNull() As Boolean
            Return Me.IsNull(Me.tablePayrollArchive.CityColumn)
        End Function
        
    End Class
    
End Class
