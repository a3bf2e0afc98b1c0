' Lets the user name five custom payroll wage slots, held as rows 0 to 4 of the UDPayrollWages
' table, either by typing into five text boxes or by copying a standard description from a list
' read from UDPayrollWageList over the tax-table connection. On load, an empty UDPayrollWages is
' seeded with IDs 1 to 5, then initilizeBinding fills the list and the text boxes, and
' DisableTextBoxDesc locks every slot whose description already appears in PayrollArchive. Text
' box edits go straight into the shared mdtReadDB table and enable Save and Cancel. Save, the
' close button and closing the form all write mdtReadDB back through SaveToDatabase.
Imports System.Data.SqlClient

Partial Public Class frmSetupWageItem

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Field initializers run before this constructor body, so dbh already exists here and both
        ' connection strings are copied once for the life of the form.
        mstrCnnPayroll = dbh.strCnnPayroll
        mstrCnnTaxtable = dbh.strCnnTaxtable
        ' The handler is attached once to this one DataTable instance, which is why
        ' initilizeBinding clears and refills mdtReadDB instead of replacing it.
        AddHandler mdtReadDB.ColumnChanged, AddressOf columnchanged

    End Sub

    Private mstrQuery As String
    Private mstrCnnPayroll As String
    Private mstrCnnTaxtable As String
    Private WithEvents bmb As BindingManagerBase
    Private WithEvents bmb1 As BindingManagerBase
    Private mdtReadDB As New DataTable
    Private dbh As New DBHelper

    Private Sub frmSetupWageItem_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' No time to create a utility to populate table with required data.
        ' I'm going to put this here for now.
        Dim dt As New DataTable
        Dim sql As String
        Dim i As Integer

        sql = "SELECT *  FROM UDPayrollWages Order by  ID"
        dbh.GetTable(dt, sql, mstrCnnPayroll)


        ' Seeding only happens when the table is completely empty; a table holding one to four
        ' rows is left as is and makes initilizeBinding fail on the missing row index.
        If dt.Rows.Count <= 0 Then
            For i = 1 To 5
                sql = "INSERT INTO UDPayrollWages (ID) VALUES (" & i & ")"
                DBHelper.DBExecuteNonQuery(sql, mstrCnnPayroll)
            Next
        End If

        '----------------------------------------------------

        initilizeBinding()
        ' Must run after initilizeBinding, because filling the text boxes there fires their
        ' TextChanged handlers, which enable Save and Cancel; this call turns them back off.
        DisableTextBoxDesc() 'Disabled buttons by default
    End Sub

    ''' <summary>
    ''' Any failure in here, including fewer than five rows in UDPayrollWages, is caught below,
    ''' reported and closes the form.
    ''' </summary>
    Protected Sub initilizeBinding()
        Dim dt As DataTable
        Dim sql As String

        Try
            dt = New DataTable
            sql = "SELECT * FROM UDPayrollWageList ORDER BY ID"
            dbh.GetTable(dt, sql, mstrCnnTaxtable)


            With lstDesc
                ' An empty list (no standard wages read) has no index 0 to select.
                If .Items.Count > 0 Then .SelectedIndex = 0
                ' Display and value members are both Description, so lstDesc.SelectedValue is the
                ' description text itself, which the btnDesc handlers copy into a slot.
                .DisplayMember = "Description"
                .ValueMember = "Description"
                .DataSource = dt
            End With


            mdtReadDB.Clear()
            mstrQuery = "SELECT * FROM UDPayrollWages ORDER BY ID"
            ' Refills the same mdtReadDB instance so the ColumnChanged handler from the
            ' constructor stays attached; mstrQuery is kept for SaveToDatabase to hand to the save
            ' helper.
            dbh.GetTable(mdtReadDB, mstrQuery, mstrCnnPayroll)

            With mdtReadDB
                ' Slot n of the form maps to row n-1 in ID order; every TextChanged and btnDesc
                ' handler relies on the same mapping.
                txtDesc1.Text = .Rows(0).Item("Description").ToString
                txtDesc2.Text = .Rows(1).Item("Description").ToString
                txtDesc3.Text = .Rows(2).Item("Description").ToString
                txtDesc4.Text = .Rows(3).Item("Description").ToString
                txtDesc5.Text = .Rows(4).Item("Description").ToString
            End With

            Dim sNote As String

            sNote &= "STANDARD WAGE DESCRIPTIONS are built-in wage descriptions that always appear on the payroll input form.  "
            sNote &= "CUSTOM WAGE DESCRIPTIONS are descriptions that are manually entered on this form by the user.  "
            sNote &= "CUSTOM WAGE DESCRIPTIONS are wages normally used by the company ( Ex. Commission, Tips , Bonus ....).  "
            sNote &= "Any wage description added here will also be included as part of the payroll input."

            LblNote.Text = sNote

        Catch
            MsgBox("Unable to load this screen." & vbCrLf & Err.Description, vbOKOnly, "DorneVia")
            Me.Close()
            Exit Sub
        End Try
    End Sub

    Private Sub frmSetupWageItem_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' An enabled Save button is the form's only marker of unsaved edits, so pending changes
        ' are saved through the same path as the close button.
        If btnSave.Enabled = True Then
            BntCompany_Click(sender, e)
        End If
    End Sub

    Protected Sub SaveToDatabase()
        ' Do a save if checking the SaveAllRows quit if no record has been changed
        If btnSave.Enabled = True Then
            dbh.SaveDataTableToDB(mdtReadDB, mstrQuery, mstrCnnPayroll)
        End If
        btnSave.Enabled = False
        btnCancel.Enabled = False
    End Sub

    ''' <summary>
    ''' Runs for every column write to mdtReadDB and only acts when the new value differs from the
    ''' row's Original version, committing the edit and enabling Save and Cancel.
    ''' </summary>
    Protected Sub columnchanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs)
        If e.ProposedValue.ToString <> e.Row(e.Column, DataRowVersion.Original).ToString Then
            e.Row.EndEdit()
            btnSave.Enabled = True
            btnCancel.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Reports whether custom slot intNumber already appears in archived payroll data: the query
    ''' reads the columns UDPay{n}Desc and UDPay{n}Val, for example UDPay3Desc and UDPay3Val when
    ''' intNumber is 3.
    ''' </summary>
    Private Function UDWageItemUsed(ByVal intNumber As Integer) As Boolean
        Dim dt As DataTable
        Dim row As DataRow
        Dim i As Integer
        Dim sql As String
        Dim strResults As String
        Dim blnWageItemUsed As Boolean = False

        dt = New DataTable
        ' Only archive rows with a non-empty description and a non-zero value are grouped, so a
        ' slot counts as used once any such row exists.
        sql = "SELECT UDPay" & intNumber & "Desc, " & _
            "Sum(UDPay" & intNumber.ToString & "Val) AS SumOfUDVal " & _
            "FROM PayrollArchive " & _
            "WHERE ((UDPay" & intNumber.ToString & "Desc<>'')" & _
            " AND (UDPay" & intNumber.ToString & "Val<>0)) " & _
            "GROUP BY UDPay" & intNumber.ToString & "Desc "

        dbh.GetTable(dt, sql, mstrCnnPayroll)

        strResults = ""
        i = 0

        For Each row In dt.Rows
            i = 1 + i
            ' The first row adds a leading space and later rows add " / ", so strResults is
            ' non-empty whenever the query returned at least one row, even when a description is
            ' null.
            If i = 1 Then
                strResults = strResults & " " & row("UDPay" & intNumber.ToString & "Desc").ToString
            Else
                strResults = strResults & " / " & row("UDPay" & intNumber.ToString & "Desc").ToString
            End If
        Next

        If strResults <> "" Then blnWageItemUsed = True

        Return blnWageItemUsed
    End Function

    Private Function msgEditRecord() As Boolean
        Dim intButtonPressed As Integer
        Dim blnAnsw As Boolean = False
        Dim strMsg As String

        strMsg = "Warning, this item has already been associated with payroll data." & vbCrLf & vbCrLf
        strMsg &= "Changing it may cause errors on summary reports and Year-To-Date calculations where payroll wages are included."
        strMsg &= " It is highly recommended that this description not be changed."
        strMsg &= " If it must be change, the new description must be equivalent in meaning to the old description."
        strMsg &= vbCrLf & vbCrLf & "Are you sure you want to change this description?"
        ' Yes returns True and any other answer returns False, so only an explicit Yes unlocks a
        ' slot.
        intButtonPressed = MsgBox(strMsg, vbYesNo, "WARNING!")

        ' Repaints the form after the modal dialog has closed.
        Me.Refresh()

        If intButtonPressed = vbYes Then
            blnAnsw = True
        End If

        Return blnAnsw
    End Function

    Private Sub DisableTextBoxDesc()
        btnSave.Enabled = False
        btnCancel.Enabled = False

        ' Every Edit button starts off; only slots found in PayrollArchive get theirs turned back
        ' on below.
        btnEdit1.Enabled = False
        btnEdit2.Enabled = False
        btnEdit3.Enabled = False
        btnEdit4.Enabled = False
        btnEdit5.Enabled = False

        ' A used slot is locked and both its text box and its copy button are disabled; slots that
        ' are not used keep whatever enabled state they already had.
        If UDWageItemUsed(1) Then
            txtDesc1.Enabled = False
            btnDesc1.Enabled = False
            btnEdit1.Enabled = True
        End If
        If UDWageItemUsed(2) Then
            txtDesc2.Enabled = False
            btnDesc2.Enabled = False
            btnEdit2.Enabled = True
        End If
        If UDWageItemUsed(3) Then
            txtDesc3.Enabled = False
            btnDesc3.Enabled = False
            btnEdit3.Enabled = True
        End If
        If UDWageItemUsed(4) Then
            txtDesc4.Enabled = False
            btnDesc4.Enabled = False
            btnEdit4.Enabled = True
        End If
        If UDWageItemUsed(5) Then
            txtDesc5.Enabled = False
            btnDesc5.Enabled = False
            btnEdit5.Enabled = True
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Drops the unsaved edits in memory before reloading, so refilling the text boxes shows
        ' the stored values again.
        mdtReadDB.RejectChanges()
        initilizeBinding()
        DisableTextBoxDesc() 'Disabled buttons by default
    End Sub

    Private Sub BntCompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BntCompany.Click
        SaveToDatabase()
        Me.Close()
    End Sub

    Private Sub btnEdit1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit1.Click
        ' Usage is checked again at click time; a used slot needs a confirmed warning before its
        ' text box and copy button are unlocked, while an unused slot only gets its text box
        ' enabled.
        If UDWageItemUsed(1) Then
            If msgEditRecord() = True Then
                txtDesc1.Enabled = True
                btnEdit1.Enabled = False
                btnDesc1.Enabled = True
                txtDesc1.Focus()
            End If
        Else
            txtDesc1.Enabled = True
        End If
    End Sub

    Private Sub btnEdit2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit2.Click
        If UDWageItemUsed(2) Then
            If msgEditRecord() = True Then
                txtDesc2.Enabled = True
                btnEdit2.Enabled = False
                btnDesc2.Enabled = True
                txtDesc2.Focus()
            End If
        Else
            txtDesc2.Enabled = True
        End If
    End Sub

    Private Sub btnEdit3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit3.Click
        If UDWageItemUsed(3) Then
            If msgEditRecord() = True Then
                txtDesc3.Enabled = True
                btnEdit3.Enabled = False
                btnDesc3.Enabled = True
                txtDesc3.Focus()
            End If
        Else
            txtDesc3.Enabled = True
        End If
    End Sub

    Private Sub btnEdit4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit4.Click
        If UDWageItemUsed(4) Then
            If msgEditRecord() = True Then
                txtDesc4.Enabled = True
                btnEdit4.Enabled = False
                btnDesc4.Enabled = True
                txtDesc4.Focus()
            End If
        Else
            txtDesc4.Enabled = True
        End If
    End Sub

    Private Sub btnEdit5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit5.Click
        If UDWageItemUsed(5) Then
            If msgEditRecord() = True Then
                txtDesc5.Enabled = True
                btnEdit5.Enabled = False
                btnDesc5.Enabled = True
                txtDesc5.Focus()
            End If
        Else
            txtDesc5.Enabled = True
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        SaveToDatabase()
        ' Locks the used slots again after the save, so a slot unlocked through its Edit button
        ' has to be confirmed again before the next change.
        DisableTextBoxDesc()
    End Sub

    Private Sub txtDesc1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDesc1.TextChanged
        ' Writes each keystroke into row 0 of mdtReadDB and enables Save and Cancel even when the
        ' text ends up equal to the stored value.
        mdtReadDB.Rows(0).Item("Description") = txtDesc1.Text
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    Private Sub txtDesc2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDesc2.TextChanged
        mdtReadDB.Rows(1).Item("Description") = txtDesc2.Text
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    Private Sub txtDesc3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDesc3.TextChanged
        mdtReadDB.Rows(2).Item("Description") = txtDesc3.Text
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    Private Sub txtDesc4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDesc4.TextChanged
        mdtReadDB.Rows(3).Item("Description") = txtDesc4.Text
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    Private Sub txtDesc5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDesc5.TextChanged
        mdtReadDB.Rows(4).Item("Description") = txtDesc5.Text
        btnSave.Enabled = True
        btnCancel.Enabled = True
    End Sub

    Private Sub btnDesc1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesc1.Click
        ' Assigning Text already fires txtDesc1_TextChanged, which writes row 0; the next line
        ' writes the same value again.
        txtDesc1.Text = lstDesc.SelectedValue
        mdtReadDB.Rows(0).Item("Description") = txtDesc1.Text
    End Sub

    Private Sub btnDesc2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesc2.Click
        txtDesc2.Text = lstDesc.SelectedValue
        mdtReadDB.Rows(1).Item("Description") = txtDesc2.Text
    End Sub

    Private Sub btnDesc3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesc3.Click
        txtDesc3.Text = lstDesc.SelectedValue
        mdtReadDB.Rows(2).Item("Description") = txtDesc3.Text
    End Sub

    Private Sub btnDesc4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesc4.Click
        txtDesc4.Text = lstDesc.SelectedValue
        mdtReadDB.Rows(3).Item("Description") = txtDesc4.Text
    End Sub

    Private Sub btnDesc5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesc5.Click
        txtDesc5.Text = lstDesc.SelectedValue
        mdtReadDB.Rows(4).Item("Description") = txtDesc5.Text
    End Sub
End Class
