Option Strict Off
Option Explicit On

Partial Public Class Dataset1
	Inherits Global.System.Data.DataSet
	
	Partial Public Class TempCheckRow
		Inherits Global.System.Data.DataRow
		
		Public Property UDPay2Desc() As String
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.UDPay2DescColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.UDPay2DescColumn) = value
			End Set
		End Property
		
		Public Property UDPay2Val() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.UDPay2ValColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.UDPay2ValColumn) = value
			End Set
		End Property
		
		Public Property UDPay3Desc() As String
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.UDPay3DescColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.UDPay3DescColumn) = value
			End Set
		End Property
		
		Public Property UDPay3Val() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.UDPay3ValColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.UDPay3ValColumn) = value
			End Set
		End Property
		
		Public Property UDPay4Desc() As String
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.UDPay4DescColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.UDPay4DescColumn) = value
			End Set
		End Property
		
		Public Property UDPay4Val() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.UDPay4ValColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.UDPay4ValColumn) = value
			End Set
		End Property
		
		Public Property UDPay5Desc() As String
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.UDPay5DescColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.UDPay5DescColumn) = value
			End Set
		End Property
		
		Public Property UDPay5Val() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.UDPay5ValColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.UDPay5ValColumn) = value
			End Set
		End Property
		
		Public Property GrossIncome() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.GrossIncomeColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.GrossIncomeColumn) = value
			End Set
		End Property
		
		Public Property GrossTaxableIncome() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.GrossTaxableIncomeColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.GrossTaxableIncomeColumn) = value
			End Set
		End Property
		
		Public Property NetIncome() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.NetIncomeColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.NetIncomeColumn) = value
			End Set
		End Property
		
		Public Property SSTax() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.SSTaxColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.SSTaxColumn) = value
			End Set
		End Property
		
		Public Property MedicareTax() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.MedicareTaxColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.MedicareTaxColumn) = value
			End Set
		End Property
		
		Public Property IncomeTax() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.IncomeTaxColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.IncomeTaxColumn) = value
			End Set
		End Property
		
		Public Property StateIncomeTax() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.StateIncomeTaxColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.StateIncomeTaxColumn) = value
			End Set
		End Property
		
		Public Property LocalIncomeTax() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.LocalIncomeTaxColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.LocalIncomeTaxColumn) = value
			End Set
		End Property
		
		Public Property UD1Desc() As String
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.UD1DescColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.UD1DescColumn) = value
			End Set
		End Property
		
		Public Property UD1Val() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.UD1ValColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.UD1ValColumn) = value
			End Set
		End Property
		
		Public Property UD2Desc() As String
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.UD2DescColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.UD2DescColumn) = value
			End Set
		End Property
		
		Public Property UD2Val() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.UD2ValColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.UD2ValColumn) = value
			End Set
		End Property
		
		Public Property UD3Desc() As String
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.UD3DescColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.UD3DescColumn) = value
			End Set
		End Property
		
		Public Property UD3Val() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.UD3ValColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.UD3ValColumn) = value
			End Set
		End Property
		
		Public Property UD4Desc() As String
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.UD4DescColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.UD4DescColumn) = value
			End Set
		End Property
		
		Public Property UD4Val() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.UD4ValColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.UD4ValColumn) = value
			End Set
		End Property
		
		Public Property UD5Desc() As String
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.UD5DescColumn),String)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.UD5DescColumn) = value
			End Set
		End Property
		
		Public Property UD5Val() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.UD5ValColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.UD5ValColumn) = value
			End Set
		End Property
		
		Public Property SumOfGrossIncome() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.SumOfGrossIncomeColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.SumOfGrossIncomeColumn) = value
			End Set
		End Property
		
		Public Property SumOfGrossTaxableIncome() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.SumOfGrossTaxableIncomeColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.SumOfGrossTaxableIncomeColumn) = value
			End Set
		End Property
		
		Public Property SumOfNetIncome() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.SumOfNetIncomeColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.SumOfNetIncomeColumn) = value
			End Set
		End Property
		
		Public Property SumOfIncomeTax() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.SumOfIncomeTaxColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.SumOfIncomeTaxColumn) = value
			End Set
		End Property
		
		Public Property SumOfStateIncomeTax() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.SumOfStateIncomeTaxColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.SumOfStateIncomeTaxColumn) = value
			End Set
		End Property
		
		Public Property SumOfLocalIncomeTax() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.SumOfLocalIncomeTaxColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.SumOfLocalIncomeTaxColumn) = value
			End Set
		End Property
		
		Public Property SumOfSSTax() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.SumOfSSTaxColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.SumOfSSTaxColumn) = value
			End Set
		End Property
		
		Public Property SumOfMedicareTax() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.SumOfMedicareTaxColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.SumOfMedicareTaxColumn) = value
			End Set
		End Property
		
		Public Property SumOfUD1Val() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.SumOfUD1ValColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.SumOfUD1ValColumn) = value
			End Set
		End Property
		
		Public Property SumOfUD2Val() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.SumOfUD2ValColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.SumOfUD2ValColumn) = value
			End Set
		End Property
		
		Public Property SumOfUD3Val() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.SumOfUD3ValColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.SumOfUD3ValColumn) = value
			End Set
		End Property
		
		Public Property SumOfUD4Val() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.SumOfUD4ValColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.SumOfUD4ValColumn) = value
			End Set
		End Property
		
		Public Property SumOfUD5Val() As Decimal
			Get
				Try 
					Return CType(Me(Me.tableTempCheck.SumOfUD5ValColumn),Decimal)
				Catch e As Global.System.InvalidCastException
					Throw New Global.System.Data.StrongTypingException("Cannot get value because it is DBNull.", e)
				End Try
			End Get
			Set
				Me(Me.tableTempCheck.SumOfUD5ValColumn) = value
			End Set
		End Property
		
		Public Function IsDatePaidNull() As Boolean
			Return Me.IsNull(Me.tableTempCheck.DatePaidColumn)
		End Function
		
		Public Sub SetDatePaidNull()
			Me(Me.tableTempCheck.DatePaidColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Function IsDateEndPeriodNull() As Boolean
			Return Me.IsNull(Me.tableTempCheck.DateEndPeriodColumn)
		End Function
		
		Public Sub SetDateEndPeriodNull()
			Me(Me.tableTempCheck.DateEndPeriodColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Function IsDateSubmittedNull() As Boolean
			Return Me.IsNull(Me.tableTempCheck.DateSubmittedColumn)
		End Function
		
		Public Sub SetDateSubmittedNull()
			Me(Me.tableTempCheck.DateSubmittedColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Function IsLNameNull() As Boolean
			Return Me.IsNull(Me.tableTempCheck.LNameColumn)
		End Function
		
		Public Sub SetLNameNull()
			Me(Me.tableTempCheck.LNameColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Function IsFNameNull() As Boolean
			Return Me.IsNull(Me.tableTempCheck.FNameColumn)
		End Function
		
		Public Sub SetFNameNull()
			Me(Me.tableTempCheck.FNameColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Function IsMInitNull() As Boolean
			Return Me.IsNull(Me.tableTempCheck.MInitColumn)
		End Function
		
		Public Sub SetMInitNull()
			Me(Me.tableTempCheck.MInitColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Function IsSSNNull() As Boolean
			Return Me.IsNull(Me.tableTempCheck.SSNColumn)
		End Function
		
		Public Sub SetSSNNull()
			Me(Me.tableTempCheck.SSNColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Function IsMaritalStatusNull() As Boolean
			Return Me.IsNull(Me.tableTempCheck.MaritalStatusColumn)
		End Function
		
		Public Sub SetMaritalStatusNull()
			Me(Me.tableTempCheck.MaritalStatusColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Function IsNumOfAllowancesNull() As Boolean
			Return Me.IsNull(Me.tableTempCheck.NumOfAllowancesColumn)
		End Function
		
		Public Sub SetNumOfAllowancesNull()
			Me(Me.tableTempCheck.NumOfAllowancesColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Function IsEmploymentStateNull() As Boolean
			Return Me.IsNull(Me.tableTempCheck.EmploymentStateColumn)
		End Function
		
		Public Sub SetEmploymentStateNull()
			Me(Me.tableTempCheck.EmploymentStateColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Function IsEmploymentCountyNull() As Boolean
			Return Me.IsNull(Me.tableTempCheck.EmploymentCountyColumn)
		End Function
		
		Public Sub SetEmploymentCountyNull()
			Me(Me.tableTempCheck.EmploymentCountyColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Function IsHrsRegularNull() As Boolean
			Return Me.IsNull(Me.tableTempCheck.HrsRegularColumn)
		End Function
		
		Public Sub SetHrsRegularNull()
			Me(Me.tableTempCheck.HrsRegularColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Function IsHrsOTNull() As Boolean
			Return Me.IsNull(Me.tableTempCheck.HrsOTColumn)
		End Function
		
		Public Sub SetHrsOTNull()
			Me(Me.tableTempCheck.HrsOTColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Function IsHrsVacationNull() As Boolean
			Return Me.IsNull(Me.tableTempCheck.HrsVacationColumn)
		End Function
		
		Public Sub SetHrsVacationNull()
			Me(Me.tableTempCheck.HrsVacationColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Function IsHrsSickNull() As Boolean
			Return Me.IsNull(Me.tableTempCheck.HrsSickColumn)
		End Function
		
		Public Sub SetHrsSickNull()
			Me(Me.tableTempCheck.HrsSickColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Function IsPaySalaryNull() As Boolean
			Return Me.IsNull(Me.tableTempCheck.PaySalaryColumn)
		End Function
		
		Public Sub SetPaySalaryNull()
			Me(Me.tableTempCheck.PaySalaryColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Function IsPayRegularNull() As Boolean
			Return Me.IsNull(Me.tableTempCheck.PayRegularColumn)
		End Function
		
		Public Sub SetPayRegularNull()
			Me(Me.tableTempCheck.PayRegularColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Function IsPayOTNull() As Boolean
			Return Me.IsNull(Me.tableTempCheck.PayOTColumn)
		End Function
		
		Public Sub SetPayOTNull()
			Me(Me.tableTempCheck.PayOTColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Function IsPayVacationNull() As Boolean
			Return Me.IsNull(Me.tableTempCheck.PayVacationColumn)
		End Function
		
		Public Sub SetPayVacationNull()
			Me(Me.tableTempCheck.PayVacationColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Function IsPaySickNull() As Boolean
			Return Me.IsNull(Me.tableTempCheck.PaySickColumn)
		End Function
		
		Public Sub SetPaySickNull()
			Me(Me.tableTempCheck.PaySickColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Function IsUDPay1DescNull() As Boolean
			Return Me.IsNull(Me.tableTempCheck.UDPay1DescColumn)
		End Function
		
		Public Sub SetUDPay1DescNull()
			Me(Me.tableTempCheck.UDPay1DescColumn) = Global.System.Convert.DBNull
		End Sub
		
		Public Function IsUDPay1ValNull() As Boolean
			Return Me.IsNull(Me.tableTempCheck.UDPay1ValColumn)
		End Function
		
	End Class
End Class
