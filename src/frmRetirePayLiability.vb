 ' Dialog that builds the query for the retirement liability report from a date range and either a
 ' pay group or a department. It loads the matching rows into rptRetirePayLiability and shows the
 ' report in frmReportViewer. Load fills both filter lists, and the option buttons enable the list
 ' that the run button reads.
 Option Strict Off
Option Explicit On
Imports CrystalDecisions.CrystalReports.Engine
Partial Friend Class frmRetirePayLiability
    Inherits System.Windows.Forms.Form
    Dim myReport As New rptRetirePayLiability
    Dim myConnInfo As New CrystalDecisions.Shared.ConnectionInfo
    Dim crParameterValues As New CrystalDecisions.Shared.ParameterValues
    Dim crParameterDiscreteValue As New CrystalDecisions.Shared.ParameterDiscreteValue
    Dim dbh As New DBHelper

    Private Sub cmdRun_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRun.Click
        Dim strSQL As String

        ' Pay Group
        If optPayGroup(0).Checked = True Then
            ' Dates are written as #yyyy-MM-dd# literals, and CDate raises an error if either date
            ' box does not hold a date. Only rows with a positive RetireTotal are kept.
            strSQL = "SELECT * FROM RetireLiability  " & _
                     "WHERE " & _
                       "((DateEndPeriod)>=#" & Format(CDate(txtDateFrom.Text), "yyyy-MM-dd") & "#) AND " & _
                       "((DateEndPeriod)<=#" & Format(CDate(txtDateTo.Text), "yyyy-MM-dd") & "#) AND  " & _
                       "((PayGroupID) =" & CInt(cboPayGroup.SelectedValue) & ") AND  " & _
                       "((RetireTotal) >0)  " & _
                     "ORDER BY LastName, FirstName "
        Else ' Department
            ' Department names are text, so their single quotes are doubled before quoting. Pay
            ' groups are matched by numeric ID instead.
            strSQL = "SELECT * FROM RetireLiability  " & _
                     "WHERE " & _
                       "((DateEndPeriod)>=#" & Format(CDate(txtDateFrom.Text), "yyyy-MM-dd") & "#) AND " & _
                       "((DateEndPeriod)<=#" & Format(CDate(txtDateTo.Text), "yyyy-MM-dd") & "#) AND  " & _
                       "((Employment_PositionDept) ='" & Replace(CStr(Me.cboDept.SelectedValue), "'", "''") & "') AND  " & _
                       "((RetireTotal) >0)  " & _
                     "ORDER BY LastName, FirstName "
        End If

        myReport.dbPayroll.SetDataSource(strSQL)

        ' The period text uses the dates as CDate renders them, not the yyyy-MM-dd form used in
        ' the query.
        Call SetFormulaData((CDate(txtDateFrom.Text)) & " to " & (CDate(txtDateTo.Text)))

        frmReportViewer.crvMain.ReportSource = myReport
        frmReportViewer.Show()

    End Sub

    Private Sub frmRetirePayLiability_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim datCommon As OleDb.OleDbDataAdapter

        ' The department list uses Dept_Name for both display and value, because the query filters
        ' on the name.
        cboDept.DataSource = dbh.FillTable("Employment_Department", "Select Dept_Name From Employment_Department", datCommon)
        cboDept.DisplayMember = "Dept_Name"
        cboDept.ValueMember = "Dept_Name"

        cboPayGroup.DataSource = dbh.FillTable("Company_PayGroups", "Select PayGroupID, PayGroupDesc From  Company_PayGroups", datCommon)
        cboPayGroup.DisplayMember = "PayGroupDesc"
        cboPayGroup.ValueMember = "PayGroupID"

        myConnInfo.ServerName = gstrUseClientServer
        myConnInfo.DatabaseName = gstrPayrollData
        myConnInfo.UserID = "admin"
        myConnInfo.Password = gstrAdministor
    End Sub

    Private Sub SetFormulaData(ByVal strName As String)
        Dim currentFormula As CrystalDecisions.CrystalReports.Engine.FormulaFieldDefinition
        Dim currentFormulaName As String
        For Each currentFormula In myReport.DataDefinition.FormulaFields
            currentFormulaName = currentFormula.Name
            ' Each formula field gets the text wrapped in single quotes, which makes it a string
            ' literal in the report formula.
            currentFormula.Text = "'" & strName & "'"
        Next
    End Sub

    Private Sub optPayGroup_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optPayGroup.CheckedChanged
        ' CheckedChanged also fires for the button being cleared, so only the newly checked button
        ' is acted on.
        If eventSender.Checked Then
            Dim Index As Short = optPayGroup.GetIndex(eventSender)
            Call PayGroupChek(Index)
        End If
    End Sub

    Private Sub PayGroupChek(ByVal Index As Short)
        ' Index 1 is the department option, matching the Else branch in cmdRun_Click; any other
        ' index selects the pay group.
        If Index = 1 Then
            cboPayGroup.Enabled = False
            cboDept.Enabled = True
        Else
            cboPayGroup.Enabled = True
            cboDept.Enabled = False
        End If
    End Sub
End Class
