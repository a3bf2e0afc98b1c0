Option Strict Off
Option Explicit On
Partial Public Class frmHistory
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' WithEvents lets Handles clauses bind here; reassigning the field moves them.
	''' </summary>
	Friend WithEvents txtnumOfAllowances As System.Windows.Forms.TextBox
	Friend WithEvents lblState As System.Windows.Forms.Label
	Friend WithEvents txtEmploymentState As System.Windows.Forms.TextBox

	''' <summary>
	''' One helper serves every query on this form; the constructor also takes its connection string
	''' from it.
	''' </summary>
	Private dbh As New DBHelper
	''' <summary>
	''' Read once in the constructor; every read, the single-record delete and the delete-all use
	''' this same string.
	''' </summary>
	Private mstrCnnPayroll As String
	''' <summary>
	''' Every PayrollArchive row in the order shown; row mintRow is the one on the form.
	''' </summary>
	Private mdtArchive As New DataTable
	''' <summary>
	''' Deduction setup rows ordered by ID, read once at Load and not again on reload; LoadText
	''' takes its first five rows as slots 1 to 5 and reads only their tax flags from them.
	''' </summary>
	Private mdtDeductions As New DataTable
	''' <summary>
	''' Zero-based index into mdtArchive; it is kept across reloads, so after a delete the form
	''' shows the record that now sits at the same position.
	''' </summary>
	Private mintRow As Integer
	''' <summary>
	''' Cached at each LoadHistory; the Next button and RecordCounter work from it, not from the
	''' table itself.
	''' </summary>
	Private mintRowCount As Integer
	''' <summary>
	''' Ordering ends on ID, so the order is fixed and a given mintRow names the same record from
	''' one read to the next.
	''' </summary>
	Private Const mstrQuery As String = "SELECT * FROM PayrollArchive ORDER BY DateEndPeriod, LName, FName, ID"

	Public Sub New()
		MyBase.New()
		InitializeComponent()
		mstrCnnPayroll = dbh.strCnnPayroll
	End Sub

	Private Sub frmHistory_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' Must come before LoadHistory, because LoadText reads these rows for the deduction marks.
		dbh.GetTable(mdtDeductions, "SELECT * FROM UDPayrollDeductions ORDER BY ID", mstrCnnPayroll)
		LoadHistory()
	End Sub

	''' <summary>
	''' Reads the archive again and shows row mintRow, or the last row when fewer are left.
	''' </summary>
	Private Sub LoadHistory()
		' Emptied first, so after the refill the table holds only the rows this read returns.
		mdtArchive.Clear()
		dbh.GetTable(mdtArchive, mstrQuery, mstrCnnPayroll)
		mintRowCount = mdtArchive.Rows.Count
		' Clamps the index after rows go away: with 10 rows and row 9 shown, deleting it leaves 9
		' rows, so 9 > 8 moves mintRow to 8; with 0 rows Math.Max(-1, 0) gives 0.
		If mintRow > mintRowCount - 1 Then mintRow = Math.Max(mintRowCount - 1, 0)
		' LoadText reads Rows(mintRow), so with an empty table the form is blanked instead.
		If mintRowCount = 0 Then
			ClearText(Me)
			chkSalary.Checked = False
		Else
			LoadText()
		End If
		' A delete needs a record on screen to take its ID from.
		btnDelete.Enabled = mintRowCount > 0
		lblPage.Text = RecordCounter()
	End Sub

	''' <summary>
	''' Recurses into every child so text boxes inside containers are emptied too; the "lblUD*"
	''' pattern also matches the lblUDWage labels, so both label sets are hidden.
	''' </summary>
	Private Sub ClearText(ByVal ctlParent As Control)
		For Each ctl As Control In ctlParent.Controls
			If TypeOf ctl Is TextBox Then ctl.Text = ""
			If ctl.Name Like "lblUD*" Then ctl.Visible = False
			ClearText(ctl)
		Next
	End Sub

	''' <summary>
	''' Shows row mintRow. A deduction or wage slot shows only when the row has a description for it;
	''' "*" marks a deduction not taxable and "^" one not FICA taxable, as set up now.
	''' </summary>
	Private Sub LoadText()
		' Index i in these arrays is slot i + 1, which names the columns, such as UD1Desc and
		' UDPay1Val.
		Dim lblUD() As Label = {lblUD1, lblUD2, lblUD3, lblUD4, lblUD5}
		Dim txtUD() As TextBox = {txtUD1Val, txtUD2Val, txtUD3Val, txtUD4Val, txtUD5Val}
		Dim lblUDWage() As Label = {lblUDWage1, lblUDWage2, lblUDWage3, lblUDWage4, lblUDWage5}
		Dim txtUDPay() As TextBox = {txtUDPay1Val, txtUDPay2Val, txtUDPay3Val, txtUDPay4Val, txtUDPay5Val}
		Dim strMark As String
		Dim i As Integer
		With mdtArchive.Rows(mintRow)
			txtLname.Text = .Item("LName").ToString
			txtFName.Text = .Item("FName").ToString
			txtMInit.Text = .Item("MInit").ToString
			txtSSN.Text = .Item("SSN").ToString
			txtnumOfAllowances.Text = .Item("NumOfAllowances").ToString
			txtEmploymentState.Text = .Item("EmploymentState").ToString
			chkSalary.Checked = .Item("Salary")
			txtSalaryAnnual.Text = Format(dbh.NumberCheck(.Item("SalaryAnnual")), "0.00")
			txtPayHourly.Text = Format(dbh.NumberCheck(.Item("PayRate_Hr")), "0.00")
			txtOTMultiplier.Text = Format(dbh.NumberCheck(.Item("OTMultiplier")), "0.00")
			txtPayperiodDesc.Text = .Item("PayPeriodDesc").ToString
			txtDateStartPeriod.Text = Format(.Item("DateStartPeriod"), "MM/dd/yyyy")
			txtDateEndPeriod.Text = Format(.Item("DateEndPeriod"), "MM/dd/yyyy")
			txtDateSubmitted.Text = Format(.Item("DateSubmitted"), "MM/dd/yyyy")
			' DatePaid stays empty until the check is printed.
			txtDatePaid.Text = If(IsDBNull(.Item("DatePaid")), "", Format(.Item("DatePaid"), "MM/dd/yyyy"))
			txtCheckNumber.Text = .Item("CheckNumber").ToString

			txtHrsRegular.Text = Format(.Item("HrsRegular"), "0.00")
			txtHrsOT.Text = Format(.Item("HrsOT"), "0.00")
			txtHrsSick.Text = Format(.Item("HrsSick"), "0.00")
			txtHrsVacation.Text = Format(.Item("HrsVacation"), "0.00")
			txtPaySalary.Text = Format(.Item("PaySalary"), "0.00")
			txtPayRegular.Text = Format(.Item("PayRegular"), "0.00")
			txtPayOT.Text = Format(.Item("PayOT"), "0.00")
			txtPaySick.Text = Format(.Item("PaySick"), "0.00")
			txtPayVacation.Text = Format(.Item("PayVacation"), "0.00")
			' For i = 2 the code reads UD3Desc, UD3Val, UDPay3Desc, UDPay3Val and the third
			' deduction setup row; if that row is neither taxable nor FICA taxable, the label
			' reads "^* " followed by the description.
			For i = 0 To 4
				strMark = ""
				If Not mdtDeductions.Rows(i)("Taxable") Then strMark = "*"
				If Not mdtDeductions.Rows(i)("FICATaxable") Then strMark = "^" & strMark
				lblUD(i).Text = strMark & " " & .Item("UD" & i + 1 & "Desc").ToString
				' A blank or all-space description hides the slot, and its value box follows the
				' label.
				lblUD(i).Visible = Trim(.Item("UD" & i + 1 & "Desc").ToString) <> ""
				txtUD(i).Text = Format(.Item("UD" & i + 1 & "Val"), "0.00")
				txtUD(i).Visible = lblUD(i).Visible
				lblUDWage(i).Text = .Item("UDPay" & i + 1 & "Desc").ToString
				lblUDWage(i).Visible = Trim(lblUDWage(i).Text) <> ""
				txtUDPay(i).Text = Format(.Item("UDPay" & i + 1 & "Val"), "0.00")
				txtUDPay(i).Visible = lblUDWage(i).Visible
			Next
			txtGrossIncome.Text = Format(.Item("GrossIncome"), "0.00")
			txtGrossTaxableIncome.Text = Format(.Item("GrossTaxableIncome"), "0.00")
			txtGrossFICATaxableIncome.Text = Format(.Item("GrossFICATaxableIncome"), "0.00")
			txtGrossSSTaxableIncome.Text = Format(.Item("GrossSSTaxableIncome"), "0.00")
			txtSStax.Text = Format(.Item("SSTax"), "0.00")
			txtMedicareTax.Text = Format(.Item("MedicareTax"), "0.00")
			txtIncomeTax.Text = Format(.Item("IncomeTax"), "0.00")
			txtStateIncomeTax.Text = Format(.Item("StateIncomeTax"), "0.00")
			txtLocalIncomeTax.Text = Format(.Item("LocalIncomeTax"), "0.00")
			txtNetIncome.Text = Format(.Item("NetIncome"), "0.00")
		End With
	End Sub

	''' <summary>
	''' Shows "0 of 0" when empty, otherwise a 1-based position, so mintRow 4 of 12 rows gives "5 of
	''' 12".
	''' </summary>
	Private Function RecordCounter() As String
		Return IIf(mintRowCount = 0, 0, mintRow + 1) & " of " & mintRowCount
	End Function

	Private Sub btnNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.Click
		' Stops at the last row; moving only redraws from the cached table and does not query
		' again.
		If mintRow < mintRowCount - 1 Then
			mintRow = mintRow + 1
			LoadText()
			lblPage.Text = RecordCounter()
		End If
	End Sub

	Private Sub btnPrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
		If mintRow > 0 Then
			mintRow = mintRow - 1
			LoadText()
			lblPage.Text = RecordCounter()
		End If
	End Sub

	Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
		' Anything but Yes leaves the record untouched.
		If MsgBox("Delete this payroll record from the history?", MsgBoxStyle.YesNo, "DorneVia") <> MsgBoxResult.Yes Then Exit Sub
		Dim cnnPayroll As New OleDb.OleDbConnection(mstrCnnPayroll)
		Dim cmdDelete As New OleDb.OleDbCommand("DELETE * FROM PayrollArchive WHERE ID = ?", cnnPayroll)
		' OleDb binds "?" parameters by position, so this single value fills the only placeholder.
		cmdDelete.Parameters.AddWithValue("ID", mdtArchive.Rows(mintRow)("ID"))
		cnnPayroll.Open()
		cmdDelete.ExecuteNonQuery()
		cnnPayroll.Close()
		' The table is read again rather than edited in memory, so the count, index and screen
		' match the database.
		LoadHistory()
	End Sub

	Private Sub mnuDeleteHistory_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDeleteHistory.Click
		If MsgBox("Delete the whole payroll history? This cannot be undone.", MsgBoxStyle.YesNo, "WARNING!") <> MsgBoxResult.Yes Then Exit Sub
		' LoadHistory then finds no rows, blanks the form, disables Delete and shows "0 of 0".
		DBHelper.DBExecuteNonQuery("DELETE * FROM PayrollArchive", mstrCnnPayroll)
		LoadHistory()
	End Sub

	''' <summary>
	''' The home button and the menu item both close this form.
	''' </summary>
	Private Sub BntHome_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BntHome.Click, mnuBacktomain.Click
		Me.Close()
	End Sub
End Class
