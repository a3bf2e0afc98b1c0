' Lets the user change an employee's SSN across the payroll tables. The calling code puts the
' current SSN into strSSN, and the Load handler copies it into txtSSN. The user types the new SSN
' into txtSSNRename and presses Replace. btnReplace_Click normalizes the new value and requires
' both values in ddd-dd-dddd form. It rejects the new SSN if PayrollArchive, Employee or
' TempWageData already holds it, and only then rewrites the old SSN to the new one in those same
' three tables before closing the form.
Option Strict Off
Option Explicit On

Imports System.Text.RegularExpressions
Public Class frmSSNReplace

    Private dbh As DBHelper = New DBHelper
    Private mstrSSN As String
    Private mstrSSNReplace As String

    ''' <summary>
    ''' Must be set before the form is shown, because Load copies it into txtSSN and the Replace
    ''' handler reads the old SSN from that box, not from this property.
    ''' </summary>
    Public Property strSSN() As String
        Get
            Return mstrSSN
        End Get
        Set(ByVal Value As String)
            mstrSSN = Value
        End Set
    End Property
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub
    Private Sub frmSSNReplace_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtSSN.Text = mstrSSN
    End Sub

    Private Sub btnReplace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReplace.Click
        Dim mdtSSNCheck As DataTable = New DataTable
        Dim lstrSQL As String
        ' Matches three digits, a dash, two digits, the same dash again through the backreference,
        ' then four digits, with optional surrounding whitespace, so values such as 123456789 or
        ' 123 45 6789 fail.
        Dim lRegex As New System.Text.RegularExpressions.Regex("^\s*\d{3}(-)\d{2}\1(\d{4})\s*$")

        ' The checks and updates below take the new SSN without the spaces around it.
        txtSSNRename.Text = Trim(txtSSNRename.Text)
        ' A digits-only entry is reformatted with dashes and left zero-padding, so 123456789
        ' becomes 123-45-6789 and 12345 becomes 000-01-2345.
        If IsNumeric(txtSSNRename.Text) Then
            Me.mstrSSNReplace = CDbl(txtSSNRename.Text).ToString("000-00-0000")
            txtSSNRename.Text = mstrSSNReplace
        End If

        ' Both boxes must match, and the old SSN is not reformatted here, so it has to arrive
        ' already in dashed form.
        If lRegex.IsMatch(txtSSNRename.Text) And lRegex.IsMatch(txtSSN.Text) Then

            'Check: If New SSN has already been Processed

            lstrSQL = "SELECT SSN FROM PayrollArchive where SSN = '" & txtSSNRename.Text & "'"
            ' The same table is reused for each check, so it is cleared first and a row left from
            ' an earlier query cannot count toward this one.
            mdtSSNCheck.Clear()
            dbh.GetTable(mdtSSNCheck, lstrSQL, dbh.strCnnPayroll)

            ' Any match ends the handler before any update runs, and the form stays open for
            ' another entry.
            If mdtSSNCheck.Rows.Count > 0 Then
                MsgBox("The SSN " & txtSSNRename.Text & " has already been associated with another employee and used in payroll processing. The new SSN can not be used.", MsgBoxStyle.OKOnly, "DorneVia")
                Me.Refresh()
                Return
            End If

            lstrSQL = "SELECT SSN FROM Employee where SSN = '" & txtSSNRename.Text & "'"
            mdtSSNCheck.Clear()
            dbh.GetTable(mdtSSNCheck, lstrSQL, dbh.strCnnPayroll)

            If mdtSSNCheck.Rows.Count > 0 Then
                MsgBox("The SSN " & txtSSNRename.Text & " is currently associated with another employee.  The new SSN can not be used.", MsgBoxStyle.OKOnly, "DorneVia")
                Me.Refresh()
                Return
            End If

            lstrSQL = "SELECT SSN FROM TempWageData where SSN = '" & txtSSNRename.Text & "'"
            mdtSSNCheck.Clear()
            dbh.GetTable(mdtSSNCheck, lstrSQL, dbh.strCnnPayroll)

            If mdtSSNCheck.Rows.Count > 0 Then
                MsgBox("The SSN " & txtSSNRename.Text & " is currently associated with another employee.  The new SSN can not be used.", MsgBoxStyle.OKOnly, "DorneVia")
                Me.Refresh()
                Return
            End If

            ' These updates run only after all three checks pass. Each table is updated by its own
            ' call in this order, and every row holding the old SSN takes the new one.
            lstrSQL = "UPDATE Employee  SET  [SSN]= '" & Me.txtSSNRename.Text & "' Where SSN='" & txtSSN.Text & "'"
            DBHelper.DBExecuteNonQuery(lstrSQL, dbh.strCnnPayroll)

            lstrSQL = "UPDATE PayrollArchive  SET  [SSN]= '" & Me.txtSSNRename.Text & "' Where SSN='" & txtSSN.Text & "'"
            DBHelper.DBExecuteNonQuery(lstrSQL, dbh.strCnnPayroll)

            lstrSQL = "UPDATE TempWageData  SET  [SSN]= '" & Me.txtSSNRename.Text & "' Where SSN='" & txtSSN.Text & "'"
            DBHelper.DBExecuteNonQuery(lstrSQL, dbh.strCnnPayroll)

            MsgBox("SSN was updated successfully")

            Me.Close()

        Else
            ' Reached when either SSN fails the pattern, including a numeric entry that was padded
            ' but still does not fit.
            MsgBox("SSN must enter a 9 digit Social Security Number", MsgBoxStyle.OKOnly, "DorneVia")
            Me.Refresh()
            Return
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub


End Class
