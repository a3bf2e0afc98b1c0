' Lets the user choose a payroll period end date from archived, non-manual payroll runs, then
' opens frmPrintCheck1 modally for that date. On load, distinct end dates are read newest first
' into the combo box. Changing the selection copies the chosen date text into mstrDate, which the
' check button hands to the next dialog before this form closes.
Option Strict Off
Option Explicit On
Public Class frmPrintCheck
	Inherits System.Windows.Forms.Form

    Dim mstrQuery As String
    Dim mstrCnn As String
    Dim dbh As New DBHelper

    Dim mstrDate As String
    Dim mstrEmployee As String

    Public Sub New()
        MyBase.New()

		'This call is required by the Windows Form Designer.
        InitializeComponent()
        mstrCnn = dbh.strCnnPayroll
		'Add any initialization after the InitializeComponent() call
        System.Threading.Thread.CurrentThread.CurrentCulture = _
    System.Globalization.CultureInfo.CreateSpecificCulture("en-us")
        System.Threading.Thread.CurrentThread.CurrentUICulture = _
            New System.Globalization.CultureInfo("en-us")
    End Sub

	Private Sub BntHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BntHome.Click
        Me.Close()
    End Sub

    Private Sub btnChecks_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnChecks.Click

        Try
            ' The chosen end date must be set before ShowDialog so the dialog can use it.
            Dim obj As New frmPrintCheck1
            obj.mstrDateEndPeriod = mstrDate

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            obj.ShowDialog()
            obj.Dispose()
            Me.Cursor = System.Windows.Forms.Cursors.Arrow
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub cboPayrollDates_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboPayrollDates.SelectedIndexChanged
        mstrDate = cboPayrollDates.Text
        mstrDate = Format(mstrDate, "Short Date")
    End Sub

    Private Sub frmPrintCheck_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim DT As New DataTable
        Dim strQuery As String

        ' One row per period end, excluding manual runs, newest first, so index 0 is the latest
        ' period.
        strQuery = "SELECT DISTINCT DateEndPeriod, format(DateEndPeriod,'mm/dd/yyyy') as DateEnd " & _
                    " FROM PayrollArchive WHERE PayperiodDesc <>'Manual' ORDER BY  DateEndPeriod DESC"

        dbh.GetTable(DT, strQuery, mstrCnn)

        If DT.Rows.Count > 0 Then

            With cboPayrollDates
                .DisplayMember = "DateEnd"
                .ValueMember = "DateEnd"

                .DataSource = DT
                ' Selecting the first row picks the latest date, and the selection handler stores
                ' it in mstrDate.
                .SelectedIndex = 0
            End With

            Me.btnChecks.Enabled = True
        Else
            ' With no archived periods there is no date to pass, so the check button stays
            ' disabled.
            Me.btnChecks.Enabled = False
            Exit Sub
        End If
    End Sub

End Class
