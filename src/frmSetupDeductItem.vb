' Edits five user-defined payroll deduction slots held as the rows of UDPayrollDeductions, ordered
' by ID, so row index n is slot n+1 and pairs with the UD(n+1) columns of PayrollArchive. Load
' seeds five rows if the table is empty, then initilizeBinding fills the pick list and copies each
' row into its description, limit and flag controls. Every control handler writes straight back
' into its row of mdtReadDB and turns on Save and Cancel, and btnSave.Enabled serves as the
' unsaved-changes flag. DisableTextBoxDesc locks slots already used in PayrollArchive, the Edit
' buttons unlock them after a warning, and saving validates the limits first. Option Compare Text
' makes = and <> between strings in this file ignore case.
Option Compare Text

Imports System.Data.SqlClient


Public Class frmSetupDeductItem
    Inherits System.Windows.Forms.Form
    Private WithEvents bmb As System.Windows.Forms.BindingManagerBase
    Private WithEvents bmb1 As System.Windows.Forms.BindingManagerBase

    ''' <summary>
    ''' Field initializers run right after MyBase.New(), so dbh and mdtReadDB already exist when the
    ''' body below reads the connection strings and attaches the handler.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        mstrCnnPayroll = dbh.strCnnPayroll
        mstrCnnTaxtable = dbh.strCnnTaxtable

        ' The handler stays attached for the form's lifetime because initilizeBinding clears and
        ' refills this same table instead of replacing it.
        AddHandler mdtReadDB.ColumnChanged, AddressOf columnchanged


    End Sub

    ''' <summary>
    ''' Select text for the deduction rows, set on every load and reused by SaveToDatabase to write
    ''' mdtReadDB back.
    ''' </summary>
    Private mstrQuery As String
    ''' <summary>
    ''' Payroll database: deduction rows, the seeding inserts and the PayrollArchive usage checks
    ''' all go through this string.
    ''' </summary>
    Private mstrCnnPayroll As String
    ''' <summary>
    ''' Separate database that only supplies the pick list of standard descriptions.
    ''' </summary>
    Private mstrCnnTaxtable As String

    'Create New DataTable object
    Private mdtReadDB As New DataTable
    'Create new DBHelper object to retrive from SQL Server
    Private dbh As New DBHelper


    ''' <summary>
    ''' Order matters: seed, load, then lock. Filling the controls fires their change handlers,
    ''' which turn Save and Cancel on, and DisableTextBoxDesc turns them back off.
    ''' </summary>
    Private Sub frmSetupDeductItem_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dt As New DataTable

        dbh.GetTable(dt, "SELECT *  FROM UDPayrollDeductions Order by  ID", mstrCnnPayroll)

        ' Seeding happens only when the table has no rows at all. A table holding between one and
        ' four rows is left as it is.
        If dt.Rows.Count <= 0 Then
            Dim x As Integer
            ' IDs 1 to 5 line up with the ORDER BY ID read, so the row at index 0 has ID 1 and
            ' index 4 has ID 5. Only ID is inserted, so the other columns hold whatever the table
            ' supplies.
            For x = 1 To 5
                DBHelper.DBExecuteNonQuery("INSERT INTO UDPayrollDeductions (ID) VALUES (" & x & ")", mstrCnnPayroll)
            Next
        End If

        'Initilize Binding
        initilizeBinding()

        'Disable all textbox
        DisableTextBoxDesc()
    End Sub
    ' Initilize data binding for this form
    Protected Sub initilizeBinding()
        ' Runs on load and again on Cancel. It rereads both tables, so any unsaved edit is dropped
        ' and the controls show the database state.
        Dim strMsg As String

        Dim dtPayrollDeductList As DataTable
        Try
            dtPayrollDeductList = New DataTable
            Dim strQuery As String

            strQuery = "SELECT * FROM UDPayrollDeductList ORDER BY ID"
            dbh.GetTable(dtPayrollDeductList, strQuery, mstrCnnTaxtable)

            ' SelectedIndex is set while the list still holds the designer items (or, on a reload,
            ' the rows read before), if it holds any. Setting DataSource then replaces those items
            ' with the rows of UDPayrollDeductList.
            ' ValueMember makes SelectedValue the Description text used by the Add buttons.
            With Me.lstDesc
                If .Items.Count > 0 Then .SelectedIndex = 0
                .DisplayMember = "Description"
                .ValueMember = "Description"
                .DataSource = dtPayrollDeductList
            End With

            ' Emptying the table first keeps a reload from Cancel from leaving the earlier rows
            ' beside the fresh ones.
            mdtReadDB.Clear()

            ' This sets the class field that SaveToDatabase later passes to SaveDataTableToDB, so a
            ' save only works after this method has run.
            mstrQuery = "SELECT *  FROM UDPayrollDeductions Order by  ID"
            dbh.GetTable(mdtReadDB, mstrQuery, mstrCnnPayroll)

            With mdtReadDB
                ' Indexes 0 to 4 are fixed, so the table must hold at least five rows. Setting
                ' each Text fires its TextChanged handler, which writes the same value back into
                ' the row and enables Save.
                txtDesc1.Text = .Rows(0).Item("Description").ToString
                txtDesc2.Text = .Rows(1).Item("Description").ToString
                txtDesc3.Text = .Rows(2).Item("Description").ToString
                txtDesc4.Text = .Rows(3).Item("Description").ToString
                txtDesc5.Text = .Rows(4).Item("Description").ToString
                txtLimit1.Text = .Rows(0).Item("AnnualLimit").ToString
                txtLimit2.Text = .Rows(1).Item("AnnualLimit").ToString
                txtLimit3.Text = .Rows(2).Item("AnnualLimit").ToString
                txtLimit4.Text = .Rows(3).Item("AnnualLimit").ToString
                txtLimit5.Text = .Rows(4).Item("AnnualLimit").ToString
                ' CBool converts the text form of the stored flag, such as "True". A DBNull gives
                ' an empty string, which CBool cannot convert, so such a row sends the method to
                ' the Catch.
                chkPctIncome1.Checked = CBool(.Rows(0).Item("PctOfIncome").ToString)
                chkPctIncome2.Checked = CBool(.Rows(1).Item("PctOfIncome").ToString)
                chkPctIncome3.Checked = CBool(.Rows(2).Item("PctOfIncome").ToString)
                chkPctIncome4.Checked = CBool(.Rows(3).Item("PctOfIncome").ToString)
                chkPctIncome5.Checked = CBool(.Rows(4).Item("PctOfIncome").ToString)
                chkTaxable1.Checked = CBool(.Rows(0).Item("Taxable").ToString)
                chkTaxable2.Checked = CBool(.Rows(1).Item("Taxable").ToString)
                chkTaxable3.Checked = CBool(.Rows(2).Item("Taxable").ToString)
                chkTaxable4.Checked = CBool(.Rows(3).Item("Taxable").ToString)
                chkTaxable5.Checked = CBool(.Rows(4).Item("Taxable").ToString)
                chkSSTaxable1.Checked = CBool(.Rows(0).Item("FICATaxable").ToString)
                chkSSTaxable2.Checked = CBool(.Rows(1).Item("FICATaxable").ToString)
                chkSSTaxable3.Checked = CBool(.Rows(2).Item("FICATaxable").ToString)
                chkSSTaxable4.Checked = CBool(.Rows(3).Item("FICATaxable").ToString)
                chkSSTaxable5.Checked = CBool(.Rows(4).Item("FICATaxable").ToString)

            End With

            strMsg = "STANDARD DEDUCTION DESCRIPTIONS are built-in wage descriptions that always appear on the payroll input form."
            strMsg += "CUSTOM DEDUCTION DESCRIPTIONS are descriptions entered on this form by the user."
            strMsg += "CUSTOM DEDUCTION are deductions normally used by companys (Ex. 401K, Insurance ....). "
            strMsg += "Any deduction description added here will also be included as part of the payroll input."

            ' The note is built on every load and only changes the label.
            lblNote.Text = strMsg
        Catch
            ' Any failure while loading, including too few rows, is shown and closes the form
            ' rather than showing partial data, which is not offered for saving either.
            MsgBox("Unable to load this screen." & vbCrLf & Err.Description, vbOKOnly, "DorneVia")
            ' frmSetupDeductItem_Closing saves only while btnSave.Enabled is True, so clearing it
            ' here lets Close run without validating the half-loaded controls.
            btnSave.Enabled = False
            Close()
        End Try

    End Sub

    ''' <summary>
    ''' btnSave.Enabled serves as the unsaved-changes flag. If ValidData fails the edits stay
    ''' unsaved and the closing is cancelled, so the marked fields can be corrected or cancelled.
    ''' </summary>
    Private Sub frmSetupDeductItem_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' On a successful save SaveToDatabase clears btnSave.Enabled, so e.Cancel becomes False
        ' and the close goes ahead.
        If btnSave.Enabled Then
            BntCompany_Click(sender, e)
            e.Cancel = btnSave.Enabled
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' RejectChanges first restores the rows' original values. initilizeBinding then rereads
        ' from the database anyway, and DisableTextBoxDesc has to run last because refilling the
        ' controls turned Save and Cancel back on.
        mdtReadDB.RejectChanges()
        initilizeBinding()
        DisableTextBoxDesc()
    End Sub

    ''' <summary>
    ''' Save and close. If ValidData fails, the error marks stay on the limit boxes and the form
    ''' stays open.
    ''' </summary>
    Private Sub BntCompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BntCompany.Click

        'Validate all data before saving to database
        If ValidData() Then
            SaveToDatabase()
            Close()
        End If
    End Sub


    ''' <summary>
    ''' UDDeductItemUsed queries PayrollArchive again on each click. For a used slot, answering Yes
    ''' unlocks all its controls and the list button. Editing is then one-way until a save or cancel
    ''' relocks the slot, because this click also disables the Edit button.
    ''' </summary>
    Private Sub btnEdit1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit1.Click
        'Check to see that the definition of this deduction item is no already used
        If UDDeductItemUsed(1) Then
            'Get warning if item has already been used
            If msgEditRecord() Then
                '// Enable textbox for editing
                txtDesc1.Enabled = True
                ' Limit, flags and the list button unlock together with the description, so a slot
                ' that is already in use is edited as a whole.
                txtLimit1.Enabled = True
                chkTaxable1.Enabled = True
                chkSSTaxable1.Enabled = True
                chkPctIncome1.Enabled = True
                btnEdit1.Enabled = False
                btnDesc1.Enabled = True
                txtDesc1.Focus()
            End If
            ' Returns here whether the user answered Yes or No, so the line below runs only for a
            ' slot with no archive usage.
            Exit Sub
        End If

        '// Enable textbox for editing
        txtDesc1.Enabled = True
    End Sub

    ''' <summary>
    ''' Same flow as btnEdit1_Click, for slot 2 (row index 1).
    ''' </summary>
    Private Sub btnEdit2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit2.Click
        'Check to see that the definition of this deduction item is no already used
        If UDDeductItemUsed(2) Then
            'Get warning if item has already been used
            If msgEditRecord() Then
                '// Enable textbox for editing
                txtDesc2.Enabled = True
                txtLimit2.Enabled = True
                chkTaxable2.Enabled = True
                chkSSTaxable2.Enabled = True
                chkPctIncome2.Enabled = True
                btnEdit2.Enabled = False
                btnDesc2.Enabled = True
                txtDesc2.Focus()
            End If
            Exit Sub
        End If

        '// Enable textbox for editing
        txtDesc2.Enabled = True
    End Sub

    ''' <summary>
    ''' Same flow as btnEdit1_Click, for slot 3 (row index 2).
    ''' </summary>
    Private Sub btnEdit3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit3.Click
        'Check to see that the definition of this deduction item is no already used
        If UDDeductItemUsed(3) Then
            'Get warning if item has already been used
            If msgEditRecord() Then
                '// Enable textbox for editing
                txtDesc3.Enabled = True
                txtLimit3.Enabled = True
                chkTaxable3.Enabled = True
                chkSSTaxable3.Enabled = True
                chkPctIncome3.Enabled = True
                btnEdit3.Enabled = False
                btnDesc3.Enabled = True
                txtDesc3.Focus()
            End If
            Exit Sub
        End If

        '// Enable textbox for editing
        txtDesc3.Enabled = True
    End Sub

    ''' <summary>
    ''' Same flow as btnEdit1_Click, for slot 4 (row index 3).
    ''' </summary>
    Private Sub btnEdit4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit4.Click
        'Check to see that the definition of this deduction item is no already used
        If UDDeductItemUsed(4) Then
            'Get warning if item has already been used
            If msgEditRecord() Then
                '// Enable textbox for editing
                txtDesc4.Enabled = True
                txtLimit4.Enabled = True
                chkTaxable4.Enabled = True
                chkSSTaxable4.Enabled = True
                chkPctIncome4.Enabled = True
                btnEdit4.Enabled = False
                btnDesc4.Enabled = True
                txtDesc4.Focus()
            End If
            Exit Sub
        End If

        '// Enable textbox for editing
        txtDesc4.Enabled = True
    End Sub

    ''' <summary>
    ''' Same flow as btnEdit1_Click, for slot 5 (row index 4).
    ''' </summary>
    Private Sub btnEdit5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit5.Click
        'Check to see that the definition of this deduction item is no already used
        If UDDeductItemUsed(5) Then
            'Get warning if item has already been used
            If msgEditRecord() Then
                '// Enable textbox for editing
                txtDesc5.Enabled = True
                txtLimit5.Enabled = True
                chkTaxable5.Enabled = True
                chkSSTaxable5.Enabled = True
                chkPctIncome5.Enabled = True
                btnEdit5.Enabled = False
                btnDesc5.Enabled = True
                txtDesc5.Focus()
            End If
            Exit Sub
        End If

        '// Enable textbox for editing
        txtDesc5.Enabled = True
    End Sub


    ''' <summary>
    ''' Saves but keeps the form open. DisableTextBoxDesc then reruns the usage queries, so a slot
    ''' whose description was just given usage in the archive would be locked again.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        'Validate all data before saving to database
        If ValidData() Then
            SaveToDatabase()
            DisableTextBoxDesc()
        End If
    End Sub

    ''' <summary>
    ''' Fires on every keystroke and also when initilizeBinding or btnDesc1_Click set Text, so row 0
    ''' always mirrors the box.
    ''' </summary>
    Private Sub txtDesc1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDesc1.TextChanged
        mdtReadDB.Rows(0).Item("Description") = txtDesc1.Text
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' Mirrors txtDesc2 into row 1.
    ''' </summary>
    Private Sub txtDesc2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDesc2.TextChanged
        mdtReadDB.Rows(1).Item("Description") = txtDesc2.Text
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' Mirrors txtDesc3 into row 2.
    ''' </summary>
    Private Sub txtDesc3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDesc3.TextChanged
        mdtReadDB.Rows(2).Item("Description") = txtDesc3.Text
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' Mirrors txtDesc4 into row 3.
    ''' </summary>
    Private Sub txtDesc4_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDesc4.TextChanged
        mdtReadDB.Rows(3).Item("Description") = txtDesc4.Text
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' Mirrors txtDesc5 into row 4.
    ''' </summary>
    Private Sub txtDesc5_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDesc5.TextChanged
        mdtReadDB.Rows(4).Item("Description") = txtDesc5.Text
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' Validates and stores the limit when focus leaves the box. An early Exit Sub leaves the row's
    ''' old limit and the Save state untouched. For example, "-5" passes IsNumeric but fails the
    ''' sign test, while "0" is accepted because only values below zero are rejected.
    ''' </summary>
    Private Sub txtLimit1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLimit1.Leave
        ErrorProvider1.SetError(txtLimit1, "")
        ' The limit is checked only when the slot has a description. For a blank slot any text,
        ' even "abc", is replaced with 0 below.
        If Len(Trim(txtDesc1.Text)) > 0 Then
            If Not IsNumeric(txtLimit1.Text) Then
                ErrorProvider1.SetError(txtLimit1, "You must enter a number")
                Exit Sub
            End If
            ' The sign is tested as Single while the stored value is Double. A value like "-0.01"
            ' is still negative in both types, so it is rejected.
            If CType(txtLimit1.Text, Single) < 0 Then
                ErrorProvider1.SetError(txtLimit1, "You must greater than zero")
                Exit Sub
            End If
        End If
        If Len(Trim(txtDesc1.Text)) > 0 Then

            ' The limit is kept as Double, so "1234567.89" is stored as typed. The text is parsed
            ' with the current culture.
            mdtReadDB.Rows(0).Item("AnnualLimit") = CType(txtLimit1.Text, Double)
        Else
            'Set zero to AnnualLimit if description is Empty
            txtLimit1.Text = 0
            ' A blank description always pairs with a limit of 0, both in the box (the Integer 0
            ' becomes the text "0") and in the row.
            mdtReadDB.Rows(0).Item("AnnualLimit") = 0

        End If
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' Same rules as txtLimit1_Leave, applied to slot 2 and row index 1.
    ''' </summary>
    Private Sub txtLimit2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLimit2.Leave
        ErrorProvider1.SetError(txtLimit2, "")
        If Len(Trim(txtDesc2.Text)) > 0 Then
            If Not IsNumeric(txtLimit2.Text) Then
                ErrorProvider1.SetError(txtLimit2, "You must enter a number")
                Exit Sub
            End If
            If CType(txtLimit2.Text, Single) < 0 Then
                ErrorProvider1.SetError(txtLimit2, "You must greater than zero")
                Exit Sub
            End If
        End If

        If Len(Trim(txtDesc2.Text)) > 0 Then
            mdtReadDB.Rows(1).Item("AnnualLimit") = CType(txtLimit2.Text, Double)
        Else
            'Set zero to AnnualLimit if description is Empty
            txtLimit2.Text = 0
            mdtReadDB.Rows(1).Item("AnnualLimit") = 0

        End If
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' Same rules as txtLimit1_Leave, applied to slot 3 and row index 2.
    ''' </summary>
    Private Sub txtLimit3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLimit3.Leave
        ErrorProvider1.SetError(txtLimit3, "")
        If Len(Trim(txtDesc3.Text)) > 0 Then
            If Not IsNumeric(txtLimit3.Text) Then
                ErrorProvider1.SetError(txtLimit3, "You must enter a number")
                Exit Sub
            End If
            If CType(txtLimit3.Text, Single) < 0 Then
                ErrorProvider1.SetError(txtLimit3, "You must greater than zero")
                Exit Sub
            End If
        End If

        If Len(Trim(txtDesc3.Text)) > 0 Then
            mdtReadDB.Rows(2).Item("AnnualLimit") = CType(txtLimit3.Text, Double)
        Else
            'Set zero to AnnualLimit if description is Empty
            txtLimit3.Text = 0
            mdtReadDB.Rows(2).Item("AnnualLimit") = 0

        End If
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' Same rules as txtLimit1_Leave, applied to slot 4 and row index 3.
    ''' </summary>
    Private Sub txtLimit4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLimit4.Leave
        ErrorProvider1.SetError(txtLimit4, "")
        If Len(Trim(txtDesc4.Text)) > 0 Then
            If Not IsNumeric(txtLimit4.Text) Then
                ErrorProvider1.SetError(txtLimit4, "You must enter a number")
                Exit Sub
            End If
            If CType(txtLimit4.Text, Single) < 0 Then
                ErrorProvider1.SetError(txtLimit4, "You must greater than zero")
                Exit Sub
            End If
        End If

        If Len(Trim(txtDesc4.Text)) > 0 Then
            mdtReadDB.Rows(3).Item("AnnualLimit") = CType(txtLimit4.Text, Double)
        Else
            'Set zero to AnnualLimit if description is Empty
            txtLimit4.Text = 0
            mdtReadDB.Rows(3).Item("AnnualLimit") = 0

        End If
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' Same rules as txtLimit1_Leave, applied to slot 5 and row index 4.
    ''' </summary>
    Private Sub txtLimit5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLimit5.Leave
        ErrorProvider1.SetError(txtLimit5, "")
        If Len(Trim(txtDesc5.Text)) > 0 Then
            If Not IsNumeric(txtLimit5.Text) Then
                ErrorProvider1.SetError(txtLimit5, "You must enter a number")
                Exit Sub
            End If
            If CType(txtLimit5.Text, Single) < 0 Then
                ErrorProvider1.SetError(txtLimit5, "You must greater than zero")
                Exit Sub
            End If
        End If

        If Len(Trim(txtDesc5.Text)) > 0 Then
            mdtReadDB.Rows(4).Item("AnnualLimit") = CType(txtLimit5.Text, Double)
        Else
            'Set zero to AnnualLimit if description is Empty
            txtLimit5.Text = 0
            mdtReadDB.Rows(4).Item("AnnualLimit") = 0

        End If
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub
    ''' <summary>
    ''' CheckedChanged fires only when the value actually flips, including the assignments in
    ''' initilizeBinding. A box that loads unchecked fires nothing.
    ''' </summary>
    Private Sub chkTaxable1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTaxable1.CheckedChanged

        mdtReadDB.Rows(0).Item("Taxable") = chkTaxable1.Checked
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' The Taxable flag of row 1 follows chkTaxable2.
    ''' </summary>
    Private Sub chkTaxable2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTaxable2.CheckedChanged
        mdtReadDB.Rows(1).Item("Taxable") = chkTaxable2.Checked
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' The Taxable flag of row 2 follows chkTaxable3.
    ''' </summary>
    Private Sub chkTaxable3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTaxable3.CheckedChanged
        mdtReadDB.Rows(2).Item("Taxable") = chkTaxable3.Checked
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' The Taxable flag of row 3 follows chkTaxable4.
    ''' </summary>
    Private Sub chkTaxable4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTaxable4.CheckedChanged
        mdtReadDB.Rows(3).Item("Taxable") = chkTaxable4.Checked
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' The Taxable flag of row 4 follows chkTaxable5.
    ''' </summary>
    Private Sub chkTaxable5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTaxable5.CheckedChanged
        mdtReadDB.Rows(4).Item("Taxable") = chkTaxable5.Checked
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' The SS check boxes write the FICATaxable column.
    ''' </summary>
    Private Sub chkSSTaxable1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSSTaxable1.CheckedChanged
        mdtReadDB.Rows(0).Item("FICATaxable") = chkSSTaxable1.Checked
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub
    ''' <summary>
    ''' The FICATaxable flag of row 1 follows chkSSTaxable2.
    ''' </summary>
    Private Sub chkSSTaxable2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSSTaxable2.CheckedChanged
        mdtReadDB.Rows(1).Item("FICATaxable") = chkSSTaxable2.Checked
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' The FICATaxable flag of row 2 follows chkSSTaxable3.
    ''' </summary>
    Private Sub chkSSTaxable3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSSTaxable3.CheckedChanged
        mdtReadDB.Rows(2).Item("FICATaxable") = chkSSTaxable3.Checked
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' The FICATaxable flag of row 3 follows chkSSTaxable4.
    ''' </summary>
    Private Sub chkSSTaxable4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSSTaxable4.CheckedChanged
        mdtReadDB.Rows(3).Item("FICATaxable") = chkSSTaxable4.Checked
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' The FICATaxable flag of row 4 follows chkSSTaxable5.
    ''' </summary>
    Private Sub chkSSTaxable5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSSTaxable5.CheckedChanged
        mdtReadDB.Rows(4).Item("FICATaxable") = chkSSTaxable5.Checked
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' The PctOfIncome flag of row 0 follows chkPctIncome1.
    ''' </summary>
    Private Sub chkPctIncome1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPctIncome1.CheckedChanged
        mdtReadDB.Rows(0).Item("PctOfIncome") = chkPctIncome1.Checked
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub
    ''' <summary>
    ''' The PctOfIncome flag of row 1 follows chkPctIncome2.
    ''' </summary>
    Private Sub chkPctIncome2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPctIncome2.CheckedChanged
        mdtReadDB.Rows(1).Item("PctOfIncome") = chkPctIncome2.Checked
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' The PctOfIncome flag of row 2 follows chkPctIncome3.
    ''' </summary>
    Private Sub chkPctIncome3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPctIncome3.CheckedChanged
        mdtReadDB.Rows(2).Item("PctOfIncome") = chkPctIncome3.Checked
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' The PctOfIncome flag of row 3 follows chkPctIncome4.
    ''' </summary>
    Private Sub chkPctIncome4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPctIncome4.CheckedChanged
        mdtReadDB.Rows(3).Item("PctOfIncome") = chkPctIncome4.Checked
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    ''' <summary>
    ''' The PctOfIncome flag of row 4 follows chkPctIncome5.
    ''' </summary>
    Private Sub chkPctIncome5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPctIncome5.CheckedChanged
        mdtReadDB.Rows(4).Item("PctOfIncome") = chkPctIncome5.Checked
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub
    ''' <summary>
    ''' Raised for each assignment into mdtReadDB, whatever made it. It flags a change only when the
    ''' new value's text differs from the value first loaded.
    ''' </summary>
    Protected Sub columnchanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)

        ' Both values are compared as text under Option Compare Text. Changing "Insurance" to
        ' "INSURANCE" therefore counts as no change here, and a limit of 1500 against 1500.0 gives
        ' "1500" on both sides.
        If e.ProposedValue.ToString <> e.Row(e.Column, DataRowVersion.Original).ToString Then
            ' EndEdit commits the row's pending edit at once, so the row already holds the new
            ' value when it is saved.
            e.Row.EndEdit()
            btnSave.Enabled = True
            btnCancel.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Resets Save, Cancel and all five Edit buttons, then locks each slot that PayrollArchive
    ''' already uses and enables only its Edit button. Slots with no usage are not re-enabled here;
    ''' their controls keep whatever state they had.
    ''' </summary>
    Private Sub DisableTextBoxDesc()
        btnSave.Enabled = False
        btnCancel.Enabled = False
        btnEdit1.Enabled = False
        btnEdit2.Enabled = False
        btnEdit3.Enabled = False
        btnEdit4.Enabled = False
        btnEdit5.Enabled = False

        '// Item 1
        If UDDeductItemUsed(1) Then

            txtDesc1.Enabled = False
            btnDesc1.Enabled = False
            txtLimit1.Enabled = False
            chkTaxable1.Enabled = False
            chkSSTaxable1.Enabled = False
            chkPctIncome1.Enabled = False
            btnEdit1.Enabled = True
        End If

        '// Item 2
        If UDDeductItemUsed(2) Then

            txtDesc2.Enabled = False
            btnDesc2.Enabled = False
            txtLimit2.Enabled = False
            chkTaxable2.Enabled = False
            chkSSTaxable2.Enabled = False
            chkPctIncome2.Enabled = False
            btnEdit2.Enabled = True
        End If

        '// Item 3
        If UDDeductItemUsed(3) Then

            txtDesc3.Enabled = False
            btnDesc3.Enabled = False
            txtLimit3.Enabled = False
            chkTaxable3.Enabled = False
            chkSSTaxable3.Enabled = False
            chkPctIncome3.Enabled = False
            btnEdit3.Enabled = True
        End If

        '// Item 4
        If UDDeductItemUsed(4) Then

            txtDesc4.Enabled = False
            btnDesc4.Enabled = False
            txtLimit4.Enabled = False
            chkTaxable4.Enabled = False
            chkSSTaxable4.Enabled = False
            chkPctIncome4.Enabled = False
            btnEdit4.Enabled = True
        End If

        '// Item 5
        If UDDeductItemUsed(5) Then

            txtDesc5.Enabled = False
            btnDesc5.Enabled = False
            txtLimit5.Enabled = False
            chkTaxable5.Enabled = False
            chkSSTaxable5.Enabled = False
            chkPctIncome5.Enabled = False
            btnEdit5.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Returns True only for Yes. No, or closing the box, keeps the slot locked.
    ''' </summary>
    Private Function msgEditRecord() As Boolean
        Dim strMsg As String
        Dim intButtonPressed As Integer
        Dim blnAnsw As Boolean = False

        strMsg = "Warning, this item has already been associated with payroll data." & vbCrLf & vbCrLf
        strMsg += "Changing it may cause errors on summary reports and Year-To-Date calculations where payroll deductions are included." & " It is highly recommended that this description not be changed." & " If it must be change, the new description must be equivalent in meaning to the old description."
        strMsg += vbCrLf & vbCrLf & "Are you sure you want to change this description?"

        intButtonPressed = MsgBox(strMsg, MsgBoxStyle.YesNo, "WARNING!")
        ' Repaints the form once the message box is gone.
        Refresh()


        If intButtonPressed = MsgBoxResult.Yes Then
            blnAnsw = True
        End If

        Return blnAnsw
    End Function

    Protected Sub SaveToDatabase()
        ' The write happens only when something changed. Both buttons are cleared either way,
        ' which is what lets frmSetupDeductItem_Closing finish the close.
        If btnSave.Enabled Then
            dbh.SaveDataTableToDB(mdtReadDB, mstrQuery, mstrCnnPayroll)
        End If

        btnSave.Enabled = False
        btnCancel.Enabled = False
    End Sub

    ''' <summary>
    ''' Checks the limit text boxes, not mdtReadDB. It clears all five error marks first and tests
    ''' every slot without stopping at the first failure, so all bad fields are marked in one pass.
    ''' For example, slot 2 holding "abc" and slot 4 holding "-1" both get marks and the result is
    ''' False.
    ''' </summary>
    Protected Function ValidData() As Boolean


        Dim blnIsDataValid As Boolean = True

        ErrorProvider1.SetError(txtLimit1, "")
        ErrorProvider1.SetError(txtLimit2, "")
        ErrorProvider1.SetError(txtLimit3, "")
        ErrorProvider1.SetError(txtLimit4, "")
        ErrorProvider1.SetError(txtLimit5, "")

        '// Limit Item # 1
        If Len(Trim(txtDesc1.Text)) > 0 Then
            If Not IsNumeric(txtLimit1.Text) Then
                ErrorProvider1.SetError(txtLimit1, "You must enter a number")
                blnIsDataValid = False
            Else
                If CType(txtLimit1.Text, Single) < 0 Then
                    ErrorProvider1.SetError(txtLimit1, "You must greater than zero")
                    blnIsDataValid = False
                End If
            End If
        End If

        '// Limit item #2
        If Len(Trim(txtDesc2.Text)) > 0 Then
            If Not IsNumeric(txtLimit2.Text) Then
                ErrorProvider1.SetError(txtLimit2, "You must enter a number")
                blnIsDataValid = False
            Else
                If CType(txtLimit2.Text, Single) < 0 Then
                    ErrorProvider1.SetError(txtLimit2, "You must greater than zero")
                    blnIsDataValid = False
                End If
            End If
        End If

        '// Limit item #3
        If Len(Trim(txtDesc3.Text)) > 0 Then
            If Not IsNumeric(txtLimit3.Text) Then
                ErrorProvider1.SetError(txtLimit3, "You must enter a number")
                blnIsDataValid = False
            Else
                If CType(txtLimit3.Text, Single) < 0 Then
                    ErrorProvider1.SetError(txtLimit3, "You must greater than zero")
                    blnIsDataValid = False
                End If
            End If
        End If

        '// Limit item #4
        If Len(Trim(txtDesc4.Text)) > 0 Then
            If Not IsNumeric(txtLimit4.Text) Then
                ErrorProvider1.SetError(txtLimit4, "You must enter a number")
                blnIsDataValid = False
            Else
                If CType(txtLimit4.Text, Single) < 0 Then
                    ErrorProvider1.SetError(txtLimit4, "You must greater than zero")
                    blnIsDataValid = False
                End If
            End If
        End If

        '// Limit item #5
        If Len(Trim(txtDesc5.Text)) > 0 Then
            If Not IsNumeric(txtLimit5.Text) Then
                ErrorProvider1.SetError(txtLimit5, "You must enter a number")
                blnIsDataValid = False
            Else
                If CType(txtLimit5.Text, Single) < 0 Then
                    ErrorProvider1.SetError(txtLimit5, "You must greater than zero")
                    blnIsDataValid = False
                End If
            End If
        End If


        If Not blnIsDataValid Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Reports whether deduction slot intNumber already has archived payroll data. It builds the
    ''' column names from the number: for 3 it reads UD3Desc and sums UD3Val, keeping only rows with
    ''' a non-empty description and a non-zero value, grouped by description.
    ''' </summary>
    Private Function UDDeductItemUsed(ByVal intNumber As Integer) As Boolean
        Dim dt As DataTable
        Dim strQuery As String
        Dim intCount As Integer

        Dim rw As DataRow
        Dim strMsg As String
        Dim blnUsed As Boolean = False

        dt = New DataTable

        strQuery = "SELECT UD" & intNumber & "Desc, Sum(UD" & intNumber.ToString & "Val) AS SumOfUDVal FROM PayrollArchive WHERE "
        strQuery += "((UD" & intNumber.ToString & "Desc<>'')  AND (UD" & intNumber.ToString & "Val<>0)) "
        strQuery += "GROUP BY UD" & intNumber.ToString & "Desc "

        dbh.GetTable(dt, strQuery, mstrCnnPayroll)

        strMsg = ""
        intCount = 0

        ' Each group row adds at least one space to strMsg, so the result is True exactly when the
        ' query returns any row. The joined text, such as " Dental / Vision", is not used beyond
        ' that test.
        For Each rw In dt.Rows
            intCount = 1 + intCount
            If intCount = 1 Then
                strMsg += " " & rw("UD" & intNumber.ToString & "Desc").ToString
            Else
                strMsg += " / " & rw("UD" & intNumber.ToString & "Desc").ToString
            End If
        Next

        If strMsg <> "" Then
            blnUsed = True
        End If

        Return blnUsed
    End Function
    'Button to add    List item to text field
    Private Sub btnDesc1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesc1.Click
        ' lstDesc.SelectedValue is the Description text because ValueMember is set to it. The
        ' assignment fires txtDesc1_TextChanged, which marks the form as changed.
        txtDesc1.Text = lstDesc.SelectedValue
        ' The TextChanged handler has already written this value into the row. This line writes it
        ' again, and when the picked text equals the current text no handler runs, so nothing is
        ' flagged.
        mdtReadDB.Rows(0).Item("Description") = txtDesc1.Text
    End Sub
    ''' <summary>
    ''' Copies the picked description into slot 2 and row index 1.
    ''' </summary>
    Private Sub btnDesc2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesc2.Click
        txtDesc2.Text = lstDesc.SelectedValue
        mdtReadDB.Rows(1).Item("Description") = txtDesc2.Text
    End Sub
    ''' <summary>
    ''' Copies the picked description into slot 3 and row index 2.
    ''' </summary>
    Private Sub btnDesc3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesc3.Click
        txtDesc3.Text = lstDesc.SelectedValue
        mdtReadDB.Rows(2).Item("Description") = txtDesc3.Text

    End Sub
    ''' <summary>
    ''' Copies the picked description into slot 4 and row index 3.
    ''' </summary>
    Private Sub btnDesc4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesc4.Click
        txtDesc4.Text = lstDesc.SelectedValue
        mdtReadDB.Rows(3).Item("Description") = txtDesc4.Text

    End Sub
    ''' <summary>
    ''' Copies the picked description into slot 5 and row index 4.
    ''' </summary>
    Private Sub btnDesc5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesc5.Click
        txtDesc5.Text = lstDesc.SelectedValue
        mdtReadDB.Rows(4).Item("Description") = txtDesc5.Text

    End Sub

    'Change Linklable to link to url by Default browser
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Process.Start with an address string hands it to the shell, which opens it in the
        ' default browser. Visited then changes the link's color.
        Process.Start("http://www.irs.gov/formspubs/index.html/")
        e.Link.Visited = True

    End Sub
End Class
