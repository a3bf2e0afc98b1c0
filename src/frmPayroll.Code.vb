' Lets the user step through one pay period's employee rows in TempWageData, edit hours and
' user-defined wage and deduction amounts, and see the computed pay and taxes. On load, the form
' reads the five deduction and five wage slot descriptions, loads the period's rows (or creates
' them), recalculates every row through PayrollCalcs, and saves them back. Each edit box's Leave
' handler checks the text, writes it into the shown DataRow, recalculates that row with
' CalcPayrollRow and redraws it with LoadText. The table's RowChanged event sets the unsaved flag
' unless mblnLoading is set, and closing or moving to another employee saves first. A hidden
' DataGrid maps a row position to the SSN key used to find the row. Option Compare Text makes
' string comparisons here ignore case.
Option Compare Text

Partial Public Class frmPayroll
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    ''' <summary>
    ''' Takes the payroll connection string from DBHelper and attaches RowChanged to the whole
    ''' TempWageData table before anything is loaded. This means every row edit, including those
    ''' made by recalculation in frmPayroll_Load, reaches the handler, which then relies on
    ''' mblnLoading to tell code changes from user changes.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        mstrCnnPayroll = dbh.strCnnPayroll
        AddHandler mdtTempWageData.RowChanged, AddressOf RowChanged
    End Sub
#End Region

#Region "Variables"
    ''' <summary>
    ''' Shared helper for reading and saving tables and for the payroll, tax-table and pay period
    ''' lookups.
    ''' </summary>
    Private dbh As New DBHelper
    Private mstrCnnPayroll As String
    ''' <summary>
    ''' UDPayrollWages rows ordered by ID, where row i-1 describes wage slot i (UDPay1 to UDPay5);
    ''' frmPayroll_Load copies these descriptions into every wage row.
    ''' </summary>
    Private dtWageDesc As New DataTable
    ''' <summary>
    ''' UDPayrollDeductions rows ordered by ID, where row i-1 describes deduction slot i; LoadUDData
    ''' fills it and CalcPayrollRow reads it to decide which slots take an amount.
    ''' </summary>
    Private mdtDeductions As New DataTable
    ''' <summary>
    ''' Every TempWageData row, keyed by SSN; mdrTempWageData is the employee shown.
    ''' </summary>
    Private mdtTempWageData As New DataTable
    ''' <summary>
    ''' The row found by mstrSSN; every Leave handler writes into it, CalcPayrollRow recalculates it
    ''' and LoadText displays it.
    ''' </summary>
    Private mdrTempWageData As DataRow
    ''' <summary>
    ''' Never shown; it holds a copy of the SSN column in list order so that mintRow can be turned
    ''' into the key of the employee at that position.
    ''' </summary>
    Private mdataGrid As New DataGrid
    ''' <summary>
    ''' Set by a Leave handler that rejected its text. While set, saving, closing and moving to
    ''' another employee are refused, until a later Leave or Cancel clears it.
    ''' </summary>
    Private mblnInputError As Boolean
    ''' <summary>
    ''' Unsaved-changes flag: RowChanged sets it, and ValidateAndSaveData and CancelRowUpdate clear
    ''' it.
    ''' </summary>
    Private mblnSaveData As Boolean
    ''' <summary>
    ''' True while code itself changes rows, so RowChanged does not count those changes as user
    ''' edits.
    ''' </summary>
    Private mblnLoading As Boolean
    ''' <summary>
    ''' Zero-based position of the shown employee in mdataGrid; it ranges from 0 to mintRowCount -
    ''' 1.
    ''' </summary>
    Private mintRow As Integer
    ''' <summary>
    ''' Number of TempWageData rows, set once after load and recalculation.
    ''' </summary>
    Private mintRowCount As Integer
    ''' <summary>
    ''' SSN of the shown employee, used as the primary key passed to Rows.Find.
    ''' </summary>
    Private mstrSSN As String
    ''' <summary>
    ''' The period the main window asks for; used only when no payroll is in progress.
    ''' </summary>
    Friend mdtDateStartPeriod As Date
    Friend mdtDateEndPeriod As Date
    ''' <summary>
    ''' The same query both reads the table and serves as the select for SaveDataTableToDB. Its
    ''' LName, FName order becomes the navigation order through mdataGrid.
    ''' </summary>
    Private Const mstrQuery As String = "SELECT * FROM TempWageData ORDER BY LName, FName"
#End Region

#Region "Events"

    ''' <summary>
    ''' Fills the labels for the five deduction slots and the five wage slots, adds tax markers,
    ''' picks $ or % for each deduction, and hides the boxes of slots with no description. When a
    ''' table has any rows, rows 0 to 4 are read by index, so it is expected to hold at least five.
    ''' With no rows, every label is blank and every slot is hidden.
    ''' </summary>
    Private Sub LoadUDData(ByVal dtDeductions As DataTable)
        Dim sql As String
        sql = "SELECT * FROM UDPayrollDeductions Order by  ID"
        ' Fills the table passed in, which the caller passes as mdtDeductions, so the same rows
        ' later drive CalcPayrollRow.
        dbh.GetTable(dtDeductions, sql, mstrCnnPayroll)
        If dtDeductions.Rows.Count > 0 Then
            lblUDInput1.Text = dtDeductions.Rows(0)("Description").ToString
            lblUDInput2.Text = dtDeductions.Rows(1)("Description").ToString
            lblUDInput3.Text = dtDeductions.Rows(2)("Description").ToString
            lblUDInput4.Text = dtDeductions.Rows(3)("Description").ToString
            lblUDInput5.Text = dtDeductions.Rows(4)("Description").ToString

            lblUD1.Text = dtDeductions.Rows(0)("Description").ToString
            lblUD2.Text = dtDeductions.Rows(1)("Description").ToString
            lblUD3.Text = dtDeductions.Rows(2)("Description").ToString
            lblUD4.Text = dtDeductions.Rows(3)("Description").ToString
            lblUD5.Text = dtDeductions.Rows(4)("Description").ToString
        Else
            lblUDInput1.Text = ""
            lblUDInput2.Text = ""
            lblUDInput3.Text = ""
            lblUDInput4.Text = ""
            lblUDInput5.Text = ""

            lblUD1.Text = ""
            lblUD2.Text = ""
            lblUD3.Text = ""
            lblUD4.Text = ""
            lblUD5.Text = ""

        End If

        'Determine if User Defined Deduction is not taxable 
        If dtDeductions.Rows.Count > 0 Then
            ' Only a slot whose label got a description gets a marker, so blank slots stay empty
            ' and are hidden below. For example, taxable False with FICAtaxable True gives "*
            ' Dues"; both False gives "^* Dues"; both True gives " Dues" with a leading space.
            If Len(lblUDInput1.Text) > 0 Then
                Dim Str As String = ""
                If Not dtDeductions.Rows(0)("taxable") Then Str = "*"
                If Not dtDeductions.Rows(0)("FICAtaxable") Then Str = "^" & Str
                lblUDInput1.Text = Str & " " & dtDeductions.Rows(0)("Description").ToString
                lblUD1.Text = Str & " " & dtDeductions.Rows(0)("Description").ToString
            End If
            If Len(lblUDInput2.Text) > 0 Then
                Dim Str As String = ""
                If Not dtDeductions.Rows(1)("taxable") Then Str = "*"
                If Not dtDeductions.Rows(1)("FICAtaxable") Then Str = "^" & Str
                lblUDInput2.Text = Str & " " & dtDeductions.Rows(1)("Description").ToString
                lblUD2.Text = Str & " " & dtDeductions.Rows(1)("Description").ToString
            End If
            If Len(lblUDInput3.Text) > 0 Then
                Dim Str As String = ""
                If Not dtDeductions.Rows(2)("taxable") Then Str = "*"
                If Not dtDeductions.Rows(2)("FICAtaxable") Then Str = "^" & Str
                lblUDInput3.Text = Str & " " & dtDeductions.Rows(2)("Description").ToString
                lblUD3.Text = Str & " " & dtDeductions.Rows(2)("Description").ToString
            End If
            If Len(lblUDInput4.Text) > 0 Then
                Dim Str As String = ""
                If Not dtDeductions.Rows(3)("taxable") Then Str = "*"
                If Not dtDeductions.Rows(3)("FICAtaxable") Then Str = "^" & Str
                lblUDInput4.Text = Str & " " & dtDeductions.Rows(3)("Description").ToString
                lblUD4.Text = Str & " " & dtDeductions.Rows(3)("Description").ToString
            End If
            If Len(lblUDInput5.Text) > 0 Then
                Dim Str As String = ""
                If Not dtDeductions.Rows(4)("taxable") Then Str = "*"
                If Not dtDeductions.Rows(4)("FICAtaxable") Then Str = "^" & Str
                lblUDInput5.Text = Str & " " & dtDeductions.Rows(4)("Description").ToString
                lblUD5.Text = Str & " " & dtDeductions.Rows(4)("Description").ToString
            End If

        End If


        ' These rows also supply the UDPay descriptions that frmPayroll_Load copies into each row
        ' and uses to zero unused wage slots.
        sql = "SELECT * FROM UDPayrollWages Order by  ID"
        dbh.GetTable(dtWageDesc, sql, mstrCnnPayroll)
        If dtWageDesc.Rows.Count > 0 Then
            lblUDWage1.Text = dtWageDesc.Rows(0)("Description").ToString
            lblUDWage2.Text = dtWageDesc.Rows(1)("Description").ToString
            lblUDWage3.Text = dtWageDesc.Rows(2)("Description").ToString
            lblUDWage4.Text = dtWageDesc.Rows(3)("Description").ToString
            lblUDWage5.Text = dtWageDesc.Rows(4)("Description").ToString

            lblUDWage1A.Text = dtWageDesc.Rows(0)("Description").ToString
            lblUDWage2A.Text = dtWageDesc.Rows(1)("Description").ToString
            lblUDWage3A.Text = dtWageDesc.Rows(2)("Description").ToString
            lblUDWage4A.Text = dtWageDesc.Rows(3)("Description").ToString
            lblUDWage5A.Text = dtWageDesc.Rows(4)("Description").ToString
        Else
            lblUDWage1.Text = ""
            lblUDWage2.Text = ""
            lblUDWage3.Text = ""
            lblUDWage4.Text = ""
            lblUDWage5.Text = ""

            lblUDWage1A.Text = ""
            lblUDWage2A.Text = ""
            lblUDWage3A.Text = ""
            lblUDWage4A.Text = ""
            lblUDWage5A.Text = ""
        End If


        ' Every deduction slot starts as a dollar amount and switches to % only when its
        ' PctofIncome column is true.
        lblUD1Symbol.Text = "$"
        lblUD2Symbol.Text = "$"
        lblUD3Symbol.Text = "$"
        lblUD4Symbol.Text = "$"
        lblUD5Symbol.Text = "$"

        If dtDeductions.Rows.Count > 0 Then
            'Show the % sign if its a percent deduction.
            With dtDeductions
                If .Rows(0)("PctofIncome") Then lblUD1Symbol.Text = "%"
                If .Rows(1)("PctofIncome") Then lblUD2Symbol.Text = "%"
                If .Rows(2)("PctofIncome") Then lblUD3Symbol.Text = "%"
                If .Rows(3)("PctofIncome") Then lblUD4Symbol.Text = "%"
                If .Rows(4)("PctofIncome") Then lblUD5Symbol.Text = "%"
            End With
        End If

        'If any of the UD Pay wage types are used then make them visible.
        If Len(Trim(lblUDWage1.Text)) = 0 Then
            txtUDPay1Val.Visible = False
            txtUDPay1ValA.Visible = False
            lblUDPay1Symbol.Visible = False
        Else
            txtUDPay1Val.Visible = True
            txtUDPay1ValA.Visible = True
            lblUDPay1Symbol.Visible = True
        End If
        If Len(Trim(lblUDWage2.Text)) = 0 Then
            txtUDPay2Val.Visible = False
            txtUDPay2ValA.Visible = False
            lblUDPay2Symbol.Visible = False
        Else
            txtUDPay2Val.Visible = True
            txtUDPay2ValA.Visible = True
            lblUDPay2Symbol.Visible = True
        End If
        If Len(Trim(lblUDWage3.Text)) = 0 Then
            txtUDPay3Val.Visible = False
            txtUDPay3ValA.Visible = False
            lblUDPay3Symbol.Visible = False
        Else
            txtUDPay3Val.Visible = True
            txtUDPay3ValA.Visible = True
            lblUDPay3Symbol.Visible = True
        End If
        If Len(Trim(lblUDWage4.Text)) = 0 Then
            txtUDPay4Val.Visible = False
            txtUDPay4ValA.Visible = False
            lblUDPay4Symbol.Visible = False
        Else
            txtUDPay4Val.Visible = True
            txtUDPay4ValA.Visible = True
            lblUDPay4Symbol.Visible = True
        End If
        If Len(Trim(lblUDWage5.Text)) = 0 Then
            txtUDPay5Val.Visible = False
            txtUDPay5ValA.Visible = False
            lblUDPay5Symbol.Visible = False
        Else
            txtUDPay5Val.Visible = True
            txtUDPay5ValA.Visible = True
            lblUDPay5Symbol.Visible = True
        End If

        ' The Pay heading is shown when at least one wage slot has a description.
        If txtUDPay1Val.Visible Or txtUDPay2Val.Visible Or txtUDPay3Val.Visible _
            Or txtUDPay4Val.Visible Or txtUDPay5Val.Visible Then
            lblPay.Visible = True
        Else
            lblPay.Visible = False
        End If
        ' This value is replaced at the end of the method by one based only on the deduction
        ' inputs, so the wage slots do not decide the group's final visibility.
        grpUDInputs.Visible = True

        'Second tab page

        'If any of the UD deductions are used then make them visible.
        If Len(Trim(lblUD1.Text)) = 0 Then
            ' The trimmed label decides visibility. A slot with a description always has non-blank
            ' text here even after markers are added, and a slot without one stays "" and is
            ' hidden.
            txtUD1Val.Visible = False
            txtUD1Input.Visible = False
            lblUD1Symbol.Visible = False
        Else
            txtUD1Val.Visible = True
            txtUD1Input.Visible = True
            lblUD1Symbol.Visible = True
        End If
        If Len(Trim(lblUD2.Text)) = 0 Then
            txtUD2Val.Visible = False
            txtUD2Input.Visible = False
            lblUD2Symbol.Visible = False
        Else
            txtUD2Val.Visible = True
            txtUD2Input.Visible = True
            lblUD2Symbol.Visible = True
        End If
        If Len(Trim(lblUD3.Text)) = 0 Then
            txtUD3Val.Visible = False
            txtUD3Input.Visible = False
            lblUD3Symbol.Visible = False
        Else
            txtUD3Val.Visible = True
            txtUD3Input.Visible = True
            lblUD3Symbol.Visible = True
        End If
        If Len(Trim(lblUD4.Text)) = 0 Then
            txtUD4Val.Visible = False
            txtUD4Input.Visible = False
            lblUD4Symbol.Visible = False
        Else
            txtUD4Val.Visible = True
            txtUD4Input.Visible = True
            lblUD4Symbol.Visible = True
        End If
        If Len(Trim(lblUD5.Text)) = 0 Then
            txtUD5Val.Visible = False
            txtUD5Input.Visible = False
            lblUD5Symbol.Visible = False
        Else
            txtUD5Val.Visible = True
            txtUD5Input.Visible = True
            lblUD5Symbol.Visible = True

        End If
        ' The group stays visible only while at least one deduction input box is shown.
        If txtUD1Input.Visible Or txtUD2Input.Visible Or txtUD3Input.Visible Or _
            txtUD4Input.Visible Or txtUD5Input.Visible Then
            grpUDInputs.Visible = True
        Else
            grpUDInputs.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Closes the form, saving first when there are unsaved changes. A pending input error keeps
    ''' the form open without a message, and so does a refused save. Any exception is shown in a
    ''' message box, and the Finally block restores the cursor on every path.
    ''' </summary>
    Private Sub btnHome_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHome.Click
        Try
            Cursor = Cursors.WaitCursor
            If mblnInputError Then
                Cursor = Cursors.Arrow
                Exit Sub
            End If
            If mblnSaveData Then
                If Not ValidateAndSaveData() Then
                    Cursor = Cursors.Arrow
                    Exit Sub
                End If
            End If
            Me.Close()
            Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Undoes the unsaved edits of the shown employee only; the wait cursor covers the reload of
    ''' the row.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
     Handles btnCancel.Click
        Cursor = Cursors.WaitCursor
        CancelRowUpdate()
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Moves forward only when a later row exists; for example, with mintRowCount 3 and mintRow 2
    ''' nothing happens. Unsaved changes are saved before leaving, and if the save is refused the
    ''' form stays on the current employee.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.Click
        If mintRow < mintRowCount - 1 Then
            'Determine if there have been any changes via the RowUpdated event.
            If mblnSaveData Then
                If Not ValidateAndSaveData() Then
                    Cursor = Cursors.Arrow
                    Exit Sub
                End If
            End If
            mintRow = mintRow + 1
            ' The new SSN comes from column 0 of the hidden grid at the new position, and
            ' rebinding runs with mblnLoading set so it is not taken as an edit.
            mstrSSN = mdataGrid.Item(mintRow, 0)
            mblnLoading = True
            InitilizeBinding()
            mblnLoading = False
            ' For example, mintRow 1 of 10 rows shows "2 of 10".
            lblPage.Text = RecordCounter()
        End If
    End Sub

    ''' <summary>
    ''' Unlike btnNext, this saves before checking the bounds, so pending changes are written even
    ''' on the first row. The counter is refreshed whether or not the position moved.
    ''' </summary>
    Private Sub btnPrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        If mblnSaveData Then
            If Not ValidateAndSaveData() Then
                Cursor = Cursors.Arrow
                Exit Sub
            End If
        End If
        If mintRow > 0 Then
            mintRow = mintRow - 1
            mstrSSN = mdataGrid.Item(mintRow, 0)
            mblnLoading = True
            InitilizeBinding()
            mblnLoading = False
        End If
        lblPage.Text = RecordCounter()
    End Sub

    ''' <summary>
    ''' Runs for a change to any row of the table. Outside loading, each change enables Cancel and
    ''' marks the data for saving, and this includes the computed columns that CalcPayrollRow writes
    ''' after an edit.
    ''' </summary>
    Protected Sub RowChanged(ByVal sender As Object, ByVal e As System.Data.DataRowChangeEventArgs)
        If Not mblnLoading Then
            btnCancel.Enabled = True
            mblnSaveData = True
        End If
    End Sub

    ''' <summary>
    ''' The error flag is cleared on every Leave, even when this box was not typed in. It therefore
    ''' reflects only the box left most recently.
    ''' </summary>
    Private Sub txtHrsRegular_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHrsRegular.Leave
        mblnInputError = False
        If txtHrsRegular.Modified Then
            ErrorProvider1.SetError(txtHrsRegular, "")
            ' OrElse means CSng runs only on text IsNumeric accepts. For example, "7.5" passes,
            ' "-2" and "abc" are rejected, and "   " becomes 0.
            If Not IsNumeric(txtHrsRegular.Text) OrElse CSng(txtHrsRegular.Text) < 0 Then
                'Assume empty text box consists of only spaces
                If Trim(txtHrsRegular.Text) = "" Then
                    ' Blank text is shown as 0 and counts as 0.
                    txtHrsRegular.Text = 0
                Else
                    ' Text that is not a number, or a number below zero, is marked. Focus goes back
                    ' to the field, and the flag blocks btnHome.
                    ErrorProvider1.SetError(txtHrsRegular, "Must be greater than or equal to zero")
                    txtHrsRegular.Focus()
                    mblnInputError = True
                    Exit Sub
                End If
            End If
            ' Writing the column raises RowChanged, which marks the form unsaved. CalcPayrollRow
            ' then fills the computed columns, and LoadText redraws every box in two-decimal form,
            ' so "7.5" becomes "7.50".
            With mdrTempWageData
                .Item("HrsRegular") = CSng(txtHrsRegular.Text)
            End With
            CalcPayrollRow(mdrTempWageData, mdtDeductions)
            LoadText()
        End If
        ' On the error path, Exit Sub skips this line, so Modified stays true and the next Leave
        ' checks the same text again.
        txtHrsRegular.Modified = False

    End Sub
    ''' <summary>
    ''' Same flow as txtHrsRegular_Leave, writing HrsOT.
    ''' </summary>
    Private Sub txtHrsOT_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHrsOT.Leave
        mblnInputError = False
        If txtHrsOT.Modified Then
            ErrorProvider1.SetError(txtHrsOT, "")
            If Not IsNumeric(txtHrsOT.Text) OrElse CSng(txtHrsOT.Text) < 0 Then
                'Assume empty text box consists of only spaces
                If Trim(txtHrsOT.Text) = "" Then
                    txtHrsOT.Text = 0
                Else
                    ErrorProvider1.SetError(txtHrsOT, "Must be greater than or equal to zero")
                    txtHrsOT.Focus()
                    mblnInputError = True
                    Exit Sub
                End If
            End If
            With mdrTempWageData
                .Item("HrsOT") = CSng(txtHrsOT.Text)
            End With
            CalcPayrollRow(mdrTempWageData, mdtDeductions)
            LoadText()
        End If
        txtHrsOT.Modified = False

    End Sub
    ''' <summary>
    ''' Same flow as txtHrsRegular_Leave, writing HrsSick.
    ''' </summary>
    Private Sub txtHrsSick_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHrsSick.Leave
        mblnInputError = False
        If txtHrsSick.Modified Then
            ErrorProvider1.SetError(txtHrsSick, "")
            If Not IsNumeric(txtHrsSick.Text) OrElse CSng(txtHrsSick.Text) < 0 Then
                'Assume empty text box consists of only spaces
                If Trim(txtHrsSick.Text) = "" Then
                    txtHrsSick.Text = 0
                Else
                    ErrorProvider1.SetError(txtHrsSick, "Must be greater than or equal to zero")
                    txtHrsSick.Focus()
                    mblnInputError = True
                    Exit Sub
                End If
            End If
            With mdrTempWageData
                .Item("HrsSick") = CSng(txtHrsSick.Text)
            End With
            CalcPayrollRow(mdrTempWageData, mdtDeductions)
            LoadText()
        End If
        txtHrsSick.Modified = False

    End Sub
    ''' <summary>
    ''' Same flow as txtHrsRegular_Leave, writing HrsVacation.
    ''' </summary>
    Private Sub txtHrsVacation_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHrsVacation.Leave
        mblnInputError = False
        If txtHrsVacation.Modified Then
            ErrorProvider1.SetError(txtHrsVacation, "")
            If Not IsNumeric(txtHrsVacation.Text) OrElse CSng(txtHrsVacation.Text) < 0 Then
                'Assume empty text box consists of only spaces
                If Trim(txtHrsVacation.Text) = "" Then
                    txtHrsVacation.Text = 0
                Else
                    ErrorProvider1.SetError(txtHrsVacation, "Must be greater than or equal to zero")
                    txtHrsVacation.Focus()
                    mblnInputError = True
                    Exit Sub
                End If
            End If
            With mdrTempWageData
                .Item("HrsVacation") = CSng(txtHrsVacation.Text)
            End With
            CalcPayrollRow(mdrTempWageData, mdtDeductions)
            LoadText()
        End If
        txtHrsVacation.Modified = False

    End Sub

    ''' <summary>
    ''' Same flow as txtHrsRegular_Leave, writing UDPay1Val, which is added directly into
    ''' GrossIncome.
    ''' </summary>
    Private Sub txtUDPay1Val_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUDPay1Val.Leave
        mblnInputError = False
        If txtUDPay1Val.Modified Then
            ErrorProvider1.SetError(txtUDPay1Val, "")
            If Not IsNumeric(txtUDPay1Val.Text) OrElse CSng(txtUDPay1Val.Text) < 0 Then
                'Assume empty text box consists of only spaces
                If Trim(txtUDPay1Val.Text) = "" Then
                    txtUDPay1Val.Text = 0
                Else
                    ErrorProvider1.SetError(txtUDPay1Val, "Must be greater than or equal to zero")
                    txtUDPay1Val.Focus()
                    mblnInputError = True
                    Exit Sub
                End If
            End If
            With mdrTempWageData
                .Item("UDPay1Val") = CSng(txtUDPay1Val.Text)
            End With
            CalcPayrollRow(mdrTempWageData, mdtDeductions)
            LoadText()
        End If
        txtUDPay1Val.Modified = False

    End Sub
    ''' <summary>
    ''' Same flow as txtHrsRegular_Leave, writing wage slot 2.
    ''' </summary>
    Private Sub txtUDPay2Val_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUDPay2Val.Leave
        mblnInputError = False
        If txtUDPay2Val.Modified Then
            ErrorProvider1.SetError(txtUDPay2Val, "")
            If Not IsNumeric(txtUDPay2Val.Text) OrElse CSng(txtUDPay2Val.Text) < 0 Then
                'Assume empty text box consists of only spaces
                If Trim(txtUDPay2Val.Text) = "" Then
                    txtUDPay2Val.Text = 0
                Else
                    ErrorProvider1.SetError(txtUDPay2Val, "Must be greater than or equal to zero")
                    txtUDPay2Val.Focus()
                    mblnInputError = True
                    Exit Sub
                End If
            End If
            With mdrTempWageData
                .Item("UDpay2Val") = CSng(txtUDPay2Val.Text)
            End With
            CalcPayrollRow(mdrTempWageData, mdtDeductions)
            LoadText()
        End If
        txtUDPay2Val.Modified = False

    End Sub
    ''' <summary>
    ''' Same flow as txtHrsRegular_Leave, writing wage slot 3.
    ''' </summary>
    Private Sub txtUDPay3Val_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUDPay3Val.Leave
        mblnInputError = False
        If txtUDPay3Val.Modified Then
            ErrorProvider1.SetError(txtUDPay3Val, "")
            If Not IsNumeric(txtUDPay3Val.Text) OrElse CSng(txtUDPay3Val.Text) < 0 Then
                'Assume empty text box consists of only spaces
                If Trim(txtUDPay3Val.Text) = "" Then
                    txtUDPay3Val.Text = 0
                Else
                    ErrorProvider1.SetError(txtUDPay3Val, "Must be greater than or equal to zero")
                    txtUDPay3Val.Focus()
                    mblnInputError = True
                    Exit Sub
                End If
            End If
            With mdrTempWageData
                .Item("UDpay3Val") = CSng(txtUDPay3Val.Text)
            End With
            CalcPayrollRow(mdrTempWageData, mdtDeductions)
            LoadText()
        End If
        txtUDPay3Val.Modified = False

    End Sub
    ''' <summary>
    ''' Same flow as txtHrsRegular_Leave for the deduction inputs and wage slots 4 and 5, writing
    ''' the column named like the box without "txt".
    ''' </summary>
    Private Sub txtInput_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUD1Input.Leave, _
        txtUD2Input.Leave, txtUD3Input.Leave, txtUD4Input.Leave, txtUD5Input.Leave, txtUDPay4Val.Leave, txtUDPay5Val.Leave
        ' Each of the boxes that raise this handler is a TextBox, so the cast of sender holds.
        Dim txtInput As TextBox = sender
        mblnInputError = False
        If txtInput.Modified Then
            ErrorProvider1.SetError(txtInput, "")
            If Not IsNumeric(txtInput.Text) OrElse CSng(txtInput.Text) < 0 Then
                'Assume empty text box consists of only spaces
                If Trim(txtInput.Text) = "" Then
                    txtInput.Text = 0
                Else
                    ErrorProvider1.SetError(txtInput, "Must be greater than or equal to zero")
                    txtInput.Focus()
                    mblnInputError = True
                    Exit Sub
                End If
            End If
            ' Mid from position 4 drops the "txt" prefix, so txtUD3Input writes UD3Input and
            ' txtUDPay4Val writes UDPay4Val. Any box added to this handler must be named "txt"
            ' plus its column name.
            mdrTempWageData.Item(Mid(txtInput.Name, 4)) = CSng(txtInput.Text)
            CalcPayrollRow(mdrTempWageData, mdtDeductions)
            LoadText()
        End If
        txtInput.Modified = False
    End Sub

    ''' <summary>
    ''' Selecting all text on click lets typing replace the old value. The overtime, sick and
    ''' vacation hour boxes are not on this list.
    ''' </summary>
    Private Sub txtInput_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHrsRegular.Click, _
        txtUD1Input.Click, txtUD2Input.Click, txtUD3Input.Click, txtUD4Input.Click, txtUD5Input.Click, _
        txtUDPay1Val.Click, txtUDPay2Val.Click, txtUDPay3Val.Click, txtUDPay4Val.Click, txtUDPay5Val.Click
        CType(sender, TextBox).SelectAll()
    End Sub

    ''' <summary>
    ''' Enter (13) moves focus to the next control, which raises Leave and so runs the check and
    ''' recalculation. Handled keeps the Enter character out of the box, and the overtime, sick and
    ''' vacation boxes do not get this behavior.
    ''' </summary>
    Private Sub txtInput_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtHrsRegular.KeyPress, _
        txtUD1Input.KeyPress, txtUD2Input.KeyPress, txtUD3Input.KeyPress, txtUD4Input.KeyPress, txtUD5Input.KeyPress, _
        txtUDPay1Val.KeyPress, txtUDPay2Val.KeyPress, txtUDPay3Val.KeyPress, txtUDPay4Val.KeyPress, txtUDPay5Val.KeyPress
        ' Enter (13) acts like Tab.
        If Asc(e.KeyChar) = 13 Then
            ProcessTabKey(True)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Reads and recalculates the period in progress (starting one for mdtDateStartPeriod to
    ''' mdtDateEndPeriod when TempWageData is empty), then shows the first employee.
    ''' </summary>
    Private Sub frmPayroll_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loading is flagged for the whole read, recalculation and save, so none of those changes
        ' mark the form unsaved.
        Dim drRow As DataRow
        mblnLoading = True
        ' The description tables must be filled before the loop below indexes them.
        LoadUDData(mdtDeductions)
        dbh.GetTable(mdtTempWageData, mstrQuery, mstrCnnPayroll)
        ' An empty table means no payroll is in progress, so one is started and the table is read
        ' again with the new rows.
        If mdtTempWageData.Rows.Count = 0 Then
            StartPayPeriod()
            dbh.GetTable(mdtTempWageData, mstrQuery, mstrCnnPayroll)
        End If
        ' Every row is figured again, so employee changes made since it was last saved are seen, and
        ' takes the current descriptions: a wage slot without one counts nothing.
        For Each drRow In mdtTempWageData.Rows
            ' Each of the five slots reads row i-1 of both description tables, so each table must
            ' hold at least five rows.
            For i As Integer = 1 To 5
                drRow("UD" & i & "Desc") = mdtDeductions.Rows(i - 1)("Description").ToString
                drRow("UDPay" & i & "Desc") = dtWageDesc.Rows(i - 1)("Description").ToString
                ' A wage slot with a blank description is set to 0. For example, if slot 4 has no
                ' description, a stored UDPay4Val of 50 becomes 0 and adds nothing to GrossIncome.
                If Trim(drRow("UDPay" & i & "Desc")) = "" Then drRow("UDPay" & i & "Val") = 0
            Next
            CalcPayrollRow(drRow, mdtDeductions)
        Next
        ' The recalculated rows are written back and then accepted, so every row starts unchanged
        ' and Cancel later returns to these values.
        dbh.SaveDataTableToDB(mdtTempWageData, mstrQuery, mstrCnnPayroll)
        mdtTempWageData.AcceptChanges()
        mblnLoading = False
        mintRowCount = mdtTempWageData.Rows.Count
        ' Rows can still be zero when no employee qualified, and then the form closes before any
        ' binding.
        If mintRowCount = 0 Then
            MsgBox("There are no active employees to pay.", vbOKOnly, "DorneVia")
            Me.Close()
            Exit Sub
        End If
        ' Rows.Find in InitilizeBinding needs this key, and setting it requires the SSN values to
        ' be unique and not null.
        mdtTempWageData.PrimaryKey = New DataColumn() {mdtTempWageData.Columns("SSN")}
        mdataGrid.Visible = False
        Me.Controls.Add(mdataGrid)
        ' ToTable copies only the SSN column in the view's order, which follows the LName, FName
        ' query, so mintRow walks the employees alphabetically.
        mdataGrid.DataSource = mdtTempWageData.DefaultView.ToTable(False, "SSN")
        mintRow = 0
        mstrSSN = mdataGrid.Item(mintRow, 0)
        mblnLoading = True
        InitilizeBinding()
        mblnLoading = False
        lblPage.Text = RecordCounter()
        ' Nothing is pending right after load, so there is nothing to cancel.
        btnCancel.Enabled = False
    End Sub

    ''' <summary>
    ''' One TempWageData row per employee not terminated, with the period's dates and PayPeriodDesc
    ''' from Company; frmPayroll_Load puts in the deduction and wage descriptions.
    ''' </summary>
    Private Sub StartPayPeriod()
        ' Copies every non-terminated Employee row into TempWageData in one INSERT ... SELECT.
        ' Every Employee column is carried over, so TempWageData must have a column with each
        ' Employee column name. The three period columns are filled from parameters.
        Dim dtEmployee As New DataTable
        Dim cnnPayroll As New OleDb.OleDbConnection(mstrCnnPayroll)
        Dim cmd As OleDb.OleDbCommand
        Dim strColumns As String
        dbh.GetTable(dtEmployee, "SELECT * FROM Employee", mstrCnnPayroll)
        ' Each Employee column name is wrapped in brackets and joined with commas, and the same
        ' list is used for both the target and the source columns, so the order matches.
        strColumns = String.Join(", ", (From col As DataColumn In dtEmployee.Columns Select "[" & col.ColumnName & "]").ToArray())
        cmd = New OleDb.OleDbCommand("INSERT INTO TempWageData (DateStartPeriod, DateEndPeriod, PayPeriodDesc, " & strColumns & ") SELECT ?, ?, ?, " & _
            strColumns & " FROM Employee WHERE Terminated = False", cnnPayroll)
        ' OleDb binds ? placeholders by position, so these three must be added in the order they
        ' appear in the SQL; the names given here are not used for matching.
        cmd.Parameters.AddWithValue("DateStartPeriod", mdtDateStartPeriod)
        cmd.Parameters.AddWithValue("DateEndPeriod", mdtDateEndPeriod)
        cmd.Parameters.AddWithValue("PayPeriodDesc", dbh.ReadPayPeriodDesc())
        ' The connection is open only for the insert, and frmPayroll_Load reads the table again
        ' afterwards.
        cnnPayroll.Open()
        cmd.ExecuteNonQuery()
        cnnPayroll.Close()
    End Sub

    ''' <summary>
    ''' Shows the row of mstrSSN.
    ''' </summary>
    Protected Sub InitilizeBinding()
        ' Find uses the SSN primary key set in frmPayroll_Load and returns Nothing when no row
        ' matches, so mstrSSN must be a key present in the table.
        mdrTempWageData = mdtTempWageData.Rows.Find(mstrSSN)
        LoadText()
    End Sub

    ''' <summary>
    ''' Fills every computed column of the row through PayrollCalcs, for the tax year of the
    ''' period's end date. Deduction slots without a description take nothing.
    ''' </summary>
    Private Sub CalcPayrollRow(ByVal drRow As DataRow, ByVal dtDeductions As DataTable)
        ' Opens a payroll connection and a tax-table connection for each call, once per row at
        ' load and once per accepted edit, and closes both at the end.
        Dim cnnPayroll As New OleDb.OleDbConnection(mstrCnnPayroll)
        Dim cnnTaxTables As New OleDb.OleDbConnection(dbh.strCnnTaxtable)
        Dim objCalc As PayrollCalcs
        Dim dtEnd As Date = drRow.Item("DateEndPeriod")
        Dim sngStateIncomeTax, sngLocalIncomeTax As Single
        Dim i As Integer
        cnnPayroll.Open()
        cnnTaxTables.Open()
        objCalc = New PayrollCalcs(cnnPayroll, cnnTaxTables, drRow)
        ' The order of steps matters: pay parts, then gross, then deductions based on gross, then
        ' taxable bases reduced by deductions, then taxes on those bases, then state and local tax
        ' using the federal, Social Security and Medicare results, then net.
        With drRow
            .Item("PaySalary") = objCalc.CalcPaySalary()
            .Item("PayRegular") = objCalc.CalcPayRegular()
            .Item("PayOT") = objCalc.CalcPayOT()
            .Item("PaySick") = objCalc.CalcPaySick()
            .Item("PayVacation") = objCalc.CalcPayVacation()
            ' For example, salary 0, regular 400, overtime 60, sick 0, vacation 0 and UDPay1 25
            ' give GrossIncome 485.00, rounded to cents.
            .Item("GrossIncome") = Math.Round(.Item("PaySalary") + .Item("PayRegular") + .Item("PayOT") + .Item("PaySick") + .Item("PayVacation") _
                + .Item("UDPay1Val") + .Item("UDPay2Val") + .Item("UDPay3Val") + .Item("UDPay4Val") + .Item("UDPay5Val"), 2)
            For i = 1 To 5
                ' The row-count check gives 0 to slots beyond the deduction table. A slot with a
                ' blank description also gets 0, and so adds nothing to the deductions or the
                ' taxable bases.
                If dtDeductions.Rows.Count >= i AndAlso Trim(dtDeductions.Rows(i - 1)("Description").ToString) <> "" Then
                    .Item("UD" & i & "Val") = objCalc.CalcDeduction(i, .Item("GrossIncome"), dtEnd)
                Else
                    .Item("UD" & i & "Val") = 0
                End If
            Next
            .Item("GrossTaxableIncome") = objCalc.CalcGrossTaxable(.Item("GrossIncome"), .Item("UD1Val"), .Item("UD2Val"), .Item("UD3Val"), .Item("UD4Val"), .Item("UD5Val"))
            .Item("GrossFICATaxableIncome") = objCalc.CalcGrossFICATaxable(.Item("GrossIncome"), .Item("UD1Val"), .Item("UD2Val"), .Item("UD3Val"), .Item("UD4Val"), .Item("UD5Val"), dtEnd)
            .Item("GrossSSTaxableIncome") = objCalc.CalcGrossSSTaxable(.Item("GrossIncome"), .Item("UD1Val"), .Item("UD2Val"), .Item("UD3Val"), .Item("UD4Val"), .Item("UD5Val"), dtEnd)
            ' Each tax is looked up for the calendar year of the period's end date, so a period
            ' that ends in January uses the new year's tables.
            .Item("SSTax") = objCalc.CalcSSTax(.Item("GrossSSTaxableIncome"), Year(dtEnd))
            .Item("MedicareTax") = objCalc.CalcMedicareTax(.Item("GrossFICATaxableIncome"), Year(dtEnd))
            .Item("IncomeTax") = objCalc.CalcFedIncometax(.Item("GrossTaxableIncome"), Year(dtEnd))
            ' State and local tax come back through the two Single variables passed in, not
            ' through a return value.
            objCalc.CalcStateIncomeTax(.Item("GrossTaxableIncome"), .Item("IncomeTax"), .Item("SSTax"), .Item("MedicareTax"), Year(dtEnd), sngStateIncomeTax, sngLocalIncomeTax)
            .Item("StateIncomeTax") = sngStateIncomeTax
            .Item("LocalIncomeTax") = sngLocalIncomeTax
            ' An earned income credit advance (0 unless enabled) is paid on top of the net pay.
            .Item("NetIncome") = Math.Round(.Item("GrossIncome") - .Item("SSTax") - .Item("MedicareTax") - .Item("IncomeTax") - .Item("StateIncomeTax") - .Item("LocalIncomeTax") _
                - .Item("UD1Val") - .Item("UD2Val") - .Item("UD3Val") - .Item("UD4Val") - .Item("UD5Val") _
                + objCalc.CalcEIC(.Item("GrossTaxableIncome"), .Item("GrossFICATaxableIncome"), Year(dtEnd)), 2)
        End With
        cnnPayroll.Close()
        cnnTaxTables.Close()
    End Sub

    ''' <summary>
    ''' Shows mdrTempWageData on both tabs.
    ''' </summary>
    Private Sub LoadText()
        ' The input columns go through NumberCheck before formatting, while the computed columns
        ' are formatted directly because CalcPayrollRow filled them for every row at load. Every
        ' amount is shown as "0.00", so 12.5 appears as "12.50".
        With mdrTempWageData
            txtLname.Text = .Item("LName").ToString
            txtFName.Text = .Item("FName").ToString
            txtMInit.Text = .Item("MInit").ToString
            txtSSN.Text = .Item("SSN").ToString
            ' The Salary column is used as a Boolean for the check box.
            chkSalary.Checked = .Item("Salary")
            txtSalaryAnnual.Text = Format(dbh.NumberCheck(.Item("SalaryAnnual")), "0.00")
            txtPayHourly.Text = Format(dbh.NumberCheck(.Item("PayRate_Hr")), "0.00")
            txtOTMultiplier.Text = Format(dbh.NumberCheck(.Item("OTMultiplier")), "0.00")
            txtPayperiodDesc.Text = .Item("PayPeriodDesc").ToString
            ' Period dates are shown month-first, for example "03/15/2024".
            txtDateStartPeriod.Text = Format(.Item("DateStartPeriod"), "MM/dd/yyyy")
            txtDateEndPeriod.Text = Format(.Item("DateEndPeriod"), "MM/dd/yyyy")

            txtHrsRegular.Text = Format(dbh.NumberCheck(.Item("HrsRegular")), "0.00")
            txtHrsOT.Text = Format(dbh.NumberCheck(.Item("HrsOT")), "0.00")
            txtHrsSick.Text = Format(dbh.NumberCheck(.Item("HrsSick")), "0.00")
            txtHrsVacation.Text = Format(dbh.NumberCheck(.Item("HrsVacation")), "0.00")
            txtUD1Input.Text = Format(dbh.NumberCheck(.Item("UD1Input")), "0.00")
            txtUD2Input.Text = Format(dbh.NumberCheck(.Item("UD2Input")), "0.00")
            txtUD3Input.Text = Format(dbh.NumberCheck(.Item("UD3Input")), "0.00")
            txtUD4Input.Text = Format(dbh.NumberCheck(.Item("UD4Input")), "0.00")
            txtUD5Input.Text = Format(dbh.NumberCheck(.Item("UD5Input")), "0.00")
            txtUDPay1Val.Text = Format(dbh.NumberCheck(.Item("UDPay1Val")), "0.00")
            txtUDPay2Val.Text = Format(dbh.NumberCheck(.Item("UDPay2Val")), "0.00")
            txtUDPay3Val.Text = Format(dbh.NumberCheck(.Item("UDPay3Val")), "0.00")
            txtUDPay4Val.Text = Format(dbh.NumberCheck(.Item("UDPay4Val")), "0.00")
            txtUDPay5Val.Text = Format(dbh.NumberCheck(.Item("UDPay5Val")), "0.00")

            txtPaySalary.Text = Format(.Item("PaySalary"), "0.00")
            txtPayRegular.Text = Format(.Item("PayRegular"), "0.00")
            txtPayOT.Text = Format(.Item("PayOT"), "0.00")
            txtPaySick.Text = Format(.Item("PaySick"), "0.00")
            txtPayVacation.Text = Format(.Item("PayVacation"), "0.00")
            ' The second tab's wage boxes copy the text already formatted for the first tab.
            txtUDPay1ValA.Text = txtUDPay1Val.Text
            txtUDPay2ValA.Text = txtUDPay2Val.Text
            txtUDPay3ValA.Text = txtUDPay3Val.Text
            txtUDPay4ValA.Text = txtUDPay4Val.Text
            txtUDPay5ValA.Text = txtUDPay5Val.Text
            txtGrossIncome.Text = Format(.Item("GrossIncome"), "0.00")
            txtGrossTaxableIncome.Text = Format(.Item("GrossTaxableIncome"), "0.00")
            txtGrossFICATaxableIncome.Text = Format(.Item("GrossFICATaxableIncome"), "0.00")
            txtUD1Val.Text = Format(.Item("UD1Val"), "0.00")
            txtUD2Val.Text = Format(.Item("UD2Val"), "0.00")
            txtUD3Val.Text = Format(.Item("UD3Val"), "0.00")
            txtUD4Val.Text = Format(.Item("UD4Val"), "0.00")
            txtUD5Val.Text = Format(.Item("UD5Val"), "0.00")
            txtSStax.Text = Format(.Item("SSTax"), "0.00")
            txtMedicareTax.Text = Format(.Item("MedicareTax"), "0.00")
            txtIncomeTax.Text = Format(.Item("IncomeTax"), "0.00")
            txtStateIncomeTax.Text = Format(.Item("StateIncomeTax"), "0.00")
            txtLocalIncomeTax.Text = Format(.Item("LocalIncomeTax"), "0.00")
            txtNetIncome.Text = Format(.Item("NetIncome"), "0.00")
        End With
    End Sub

    ''' <summary>
    ''' Writes the changed row to TempWageData unless a field holds invalid input.
    ''' </summary>
    Protected Function ValidateAndSaveData() As Boolean
        ' Returns False without a message when a field holds rejected text; callers then stay on
        ' the current record.
        If mblnInputError Then Return False
        ' Saves every changed row of the table. Accepting the changes afterwards makes the saved
        ' values the point that RejectChanges returns to.
        dbh.SaveDataTableToDB(mdtTempWageData, mstrQuery, mstrCnnPayroll)
        mdtTempWageData.AcceptChanges()
        btnCancel.Enabled = False
        mblnSaveData = False
        Return True
    End Function

    ''' <summary>
    ''' Brings back the row as last saved.
    ''' </summary>
    Protected Sub CancelRowUpdate()
        ' Rejecting the changes restores the row's values, so it is wrapped in mblnLoading to keep
        ' RowChanged from marking the form unsaved again.
        mblnLoading = True
        mdrTempWageData.RejectChanges()
        mblnLoading = False
        ' Clears the error markers on all fields, and the error flag goes with them, so the
        ' restored values can be saved and navigation works again.
        ErrorProvider1.Clear()
        mblnInputError = False
        LoadText()
        btnCancel.Enabled = False
        mblnSaveData = False
    End Sub

    Private Function RecordCounter() As String
        ' Turns the zero-based position into a count starting at one; for example, mintRow 0 with
        ' 12 rows gives "1 of 12".
        Return (mintRow + 1) & " of " & mintRowCount
    End Function
#End Region

End Class
