' Shows state unemployment guidance for a chosen state, stores the user's state and federal
' unemployment rates for each tax year, and runs the quarterly tax report. On load, one states
' table feeds both the two guidance boxes and the state combo, the company's state is preselected,
' and the year combo is filled from archived payroll end dates. Changing the year reloads the
' saved rates from UserTaxRates. Continue and Home both save the boxes back first, and Continue
' then rebuilds the quarterly table for quarters 1 to 4 and opens the report dialog. Option Strict
' Off lets combo SelectedValue objects be assigned directly to Integer variables.
Option Strict Off
Partial Public Class frmQuarterlyTax

    ''' <summary>
    ''' Currency manager of the states table. The combo uses the same table in the same
    ''' BindingContext, so choosing a state moves the guidance boxes to that state's row.
    ''' </summary>
    Private WithEvents bmb1 As BindingManagerBase
    Dim dbh As New DBHelper

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Forcing en-US here makes CSng parsing and the Single values concatenated into SQL use a
        ' period as the decimal separator.
        System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.CreateSpecificCulture("en-us")
        System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("en-us")


    End Sub

        Private Sub frmQuarterlyTax_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
            lblDescription.Text = _
            "This form allows you to display a Quarterly Tax Report.  " + _
            "The Federal Unemployment Tax Rate and State Unemployment Tax Rate used in the Quarterly tax Report can be manually set.  " + _
            "Guidance information for these taxes has also been included. " + _
            "For state unemployment tax guidance, use the [Select State] selection control located under the 'Guidance - State Unemployment Tax' Section.  " + _
            "This will display guidance ranges and values for the tax rate and limit of the selected state.   "
            Try
                'Display guidelines from the States Table Select Control - Bind the table with the state Select Control
                Dim States As New DataTable
                States = dbh.GetStatesTable(dbh.strCnnTaxtable)

                ' The manager is fetched before the bindings are added so that the Suspend and
                ' Resume calls below act on the same currency manager.
                Me.bmb1 = Me.BindingContext(States)
                Me.txtStateUnempTaxRateDesc.DataBindings.Clear()
                Me.txtStateUnempWageLimitDesc.DataBindings.Clear()

                ' Suspending binding keeps the boxes from pushing or pulling values until both
                ' bindings exist.
                bmb1.SuspendBinding()
                Me.txtStateUnempTaxRateDesc.DataBindings.Add("text", States, "UnEmpRateDesc")
                Me.txtStateUnempWageLimitDesc.DataBindings.Add("text", States, "UnEmpTaxableWageLimit")
                bmb1.ResumeBinding()
                ' The boxes show the current state's guidance from the first showing.
                Me.txtStateUnempTaxRateDesc.DataBindings(0).ReadValue()
                Me.txtStateUnempWageLimitDesc.DataBindings(0).ReadValue()
                Dim dtCompany As New DataTable
                Dim strCompany = "Select State from Company"
                ' Only the first Company row is used, and its State is matched against StateAbbr.
                dbh.GetTable(dtCompany, strCompany, dbh.strCnnPayroll)

                cboState.DisplayMember = "StateName"
                cboState.ValueMember = "StateAbbr"
                ' DisplayMember and ValueMember are set before DataSource so that the items show
                ' state names as soon as they are filled.
                cboState.DataSource = States
                If dtCompany.Rows.Count > 0 Then
                    cboState.SelectedValue = dtCompany.Rows(0).Item("State")
                End If
                ' With no state found the combo shows the state whose guidance the boxes show.
                cboState.SelectedIndex = bmb1.Position

                'Populate TaxYear to display Quarterly report 
                Dim dtTax As New DataTable
                ' Years are sorted descending, so a later year comes before an earlier one and the
                ' latest year is the one auto-selected when the list is bound.
                Dim strTax = "Select Distinct Year([DateEndPeriod]) AS TaxYear from PayrollArchive Order by Year([DateEndPeriod]) DESC"
                dbh.GetTable(dtTax, strTax, dbh.strCnnPayroll)

                If dtTax.Rows.Count > 0 Then

                    Me.cboTaxYear.DisplayMember = "TaxYear"
                    Me.cboTaxYear.ValueMember = "TaxYear"
                    ' Binding raises SelectedIndexChanged, which loads the saved user rates for
                    ' the top year before the federal label is built.
                    Me.cboTaxYear.DataSource = dtTax

                    Dim dtTaxFUR As New DataTable
                    Dim intTaxYear As Integer
                    intTaxYear = Me.cboTaxYear.SelectedValue
                    ' TOP 1 with TaxYear <= year and descending order falls back to the latest
                    ' earlier FUR row when the chosen year has none of its own.
                    Dim strSqlFUR As String = "SELECT TOP 1 [TAXYEAR],*  FROM TaxRatesFederal  Where [ABBR] = 'FUR' And [TaxYear]<=" & intTaxYear & "  Order by [TaxYear] DESC"
                    Dim TaxRateFUR As Single
                    dbh.GetTable(dtTaxFUR, strSqlFUR, dbh.strCnnTaxtable)
                    If dtTaxFUR.Rows.Count > 0 Then
                        ' The rate is stored as a fraction and shown as a percent, so 0.05
                        ' displays as 5. With no row, the label shows 0.
                        TaxRateFUR = dtTaxFUR.Rows(0).Item("TaxRate") * 100

                    End If
                    Me.lblFUTADefaultRate.Text = "Federal Unemployment Tax Rate Maximum is (%) " & TaxRateFUR

                    Me.btnContinue.Enabled = True
                Else
                    ' With no archived payroll there are no years, and a report cannot be run.
                    Me.btnContinue.Enabled = False

                End If
            Catch msg As Exception
                ' Any failure stops the rest of the load setup after showing the message.
                MsgBox(msg.Message)
            End Try

        End Sub

        Private Sub btnContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinue.Click
            Dim ShowReport As formreport
            Dim intYear As Integer

            Me.Cursor = Cursors.WaitCursor
            ' The current box values are written to UserTaxRates before the quarterly table is
            ' rebuilt.
            UpdateStateUnempTax()
            UpdateFedUnempTax()

            Dim qtaxcalc As New QtrTaxCalcEmployer
            intYear = CInt(Me.cboTaxYear.Text)
            ' The table is emptied, then refilled one quarter at a time for the chosen year.
            qtaxcalc.ClearQuarterlyTaxTable()
            qtaxcalc.UpdateQuarterlyTable(1, intYear)
            qtaxcalc.UpdateQuarterlyTable(2, intYear)
            qtaxcalc.UpdateQuarterlyTable(3, intYear)
            qtaxcalc.UpdateQuarterlyTable(4, intYear)
            ShowReport = New formreport
            Me.Cursor = Cursors.WaitCursor
            ShowReport.mstrRptname = "QuarterlyTaxRpt"
            ' The button stays disabled while the modal report is open and is re-enabled once it
            ' closes.
            Me.btnContinue.Enabled = False
            ShowReport.ShowDialog()
            Me.btnContinue.Enabled = True
            Me.Cursor = Cursors.Arrow

        End Sub

        Private Sub BntHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BntHome.Click
            'Save the user tax inputs and close the form
            UpdateStateUnempTax()
            UpdateFedUnempTax()
            Me.Close()

        End Sub

    Private Sub cboState_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cboState.KeyPress

        'Code added to cause the Tab key to fire when the enter key was pressed.
        ' 13 is Enter. It moves focus like Tab, and Handled stops the key from reaching the combo.
        If Asc(e.KeyChar) = 13 Then
            ProcessTabKey(True)
            e.Handled = True
        End If

    End Sub

    Private Sub cboTaxYear_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTaxYear.SelectedIndexChanged
        ' This also runs when the year list is first bound during load.
        LoadUserTaxInputs()
    End Sub


    ''' <summary>
    ''' A rate or limit that is not numeric is stored as 0. The delete-then-insert leaves one SUTA
    ''' row per year written by this routine.
    ''' </summary>
    Private Sub UpdateStateUnempTax()
    'Replace any existing state unemployment entry for the year with the user's values
    Dim dt As New DataTable
    Dim intYear As Integer
    Dim tUnempTaxRate, tUnempWageLimit As Single
    intYear = cboTaxYear.SelectedValue
    ' With no year selected, nothing is saved.
    If Not IsNumeric(cboTaxYear.SelectedValue) Then
        Exit Sub
    End If
    If IsNumeric(txtStateUnempTaxRate.Text) Then
        tUnempTaxRate = CSng(txtStateUnempTaxRate.Text)
    Else
        tUnempTaxRate = 0
    End If
    If IsNumeric(txtStateUnempWageLimit.Text) Then
        tUnempWageLimit = CSng(txtStateUnempWageLimit.Text)
    Else
        tUnempWageLimit = 0
    End If

    Dim strTaxRateTax As String = "Delete * from UserTaxRates Where TaxYear =" & intYear & "And Abbr='SUTA'"
    DBHelper.DBExecuteNonQuery(strTaxRateTax, dbh.strCnnPayroll)
    strTaxRateTax = "INSERT INTO UserTaxRates  (ABBR, TaxYear,Taxrate,IncomeLimit ) VALUES ('SUTA', " & intYear & "," & tUnempTaxRate & "," & tUnempWageLimit & ")"
    DBHelper.DBExecuteNonQuery(strTaxRateTax, dbh.strCnnPayroll)

End Sub
''' <summary>
''' The federal entry has only a rate, so IncomeLimit is always written as 0. Like the state
''' routine, it replaces the year's FUTA row.
''' </summary>
Private Sub UpdateFedUnempTax()
    'Replace any existing federal unemployment entry for the year with the user's values
    Dim dt As New DataTable
    Dim intYear As Integer
    Dim tUnempTaxRate, tUnempWageLimit As Single
    intYear = cboTaxYear.SelectedValue
    If Not IsNumeric(cboTaxYear.SelectedValue) Then
        Exit Sub
    End If

    If IsNumeric(txtFedUnempTaxRate.Text) Then
        tUnempTaxRate = CSng(txtFedUnempTaxRate.Text)
    Else
        tUnempTaxRate = 0
    End If

    tUnempWageLimit = 0

    Dim strTaxRateTax As String = "Delete * from UserTaxRates Where TaxYear =" & intYear & "And Abbr='FUTA'"
    DBHelper.DBExecuteNonQuery(strTaxRateTax, dbh.strCnnPayroll)
    strTaxRateTax = "INSERT INTO UserTaxRates  (ABBR, TaxYear,Taxrate,IncomeLimit ) VALUES ('FUTA', " & intYear & "," & tUnempTaxRate & "," & tUnempWageLimit & ")"
    DBHelper.DBExecuteNonQuery(strTaxRateTax, dbh.strCnnPayroll)

End Sub

    ''' <summary>
    ''' Reads the first SUTA and FUTA rows for the selected year. When a row is missing, its boxes
    ''' are cleared so that the previous year's values do not carry over.
    ''' </summary>
    Private Sub LoadUserTaxInputs()
        'Loads the user input for Taxes to include in Quarterly Tax Report
        Dim dtSUTA As New DataTable
        Dim dtFUTA As New DataTable

        Dim strSUTA As String
        Dim strFUTA As String
        Dim intTaxYear As Integer

        intTaxYear = cboTaxYear.SelectedValue

        strSUTA = "Select * from UserTaxRates where TaxYear =" & intTaxYear & " And Abbr='SUTA'"

        dbh.GetTable(dtSUTA, strSUTA, dbh.strCnnPayroll)
        If dtSUTA.Rows.Count > 0 Then
            ' Option Strict Off converts the numeric column values to text implicitly.
            Me.txtStateUnempTaxRate.Text = dtSUTA.Rows(0).Item("TaxRate")
            Me.txtStateUnempWageLimit.Text = dtSUTA.Rows(0).Item("IncomeLimit")

        Else
            Me.txtStateUnempTaxRate.Text = ""
            Me.txtStateUnempWageLimit.Text = ""

        End If

        strFUTA = "Select * from UserTaxRates where TaxYear =" & intTaxYear & " And Abbr='FUTA'"

        dbh.GetTable(dtFUTA, strFUTA, dbh.strCnnPayroll)
        If dtFUTA.Rows.Count > 0 Then
            Me.txtFedUnempTaxRate.Text = dtFUTA.Rows(0).Item("TaxRate")

        Else
            Me.txtFedUnempTaxRate.Text = ""

        End If

    End Sub

End Class
