Option Strict Off
Option Explicit On
''' <summary>
''' Shows the report that mstrRptname names, "ChecksRpt" or "QuarterlyTaxRpt", filled from the
''' current payroll file. With mTotalChecks above 0 the checks are also printed.
''' </summary>
Public Class formreport
    Inherits System.Windows.Forms.Form

    Public mstrRptname As String
    ''' <summary>
    ''' The checks query built by frmPrintCheck1 (ChecksRpt only).
    ''' </summary>
    Public mstrPayrollQuery As String
    Public mTotalChecks As Integer
    Dim dbh As New DBHelper
    Dim fh As New FileHelper
    Friend WithEvents crvReport As New CrystalDecisions.Windows.Forms.CrystalReportViewer

    Public Sub New()
        MyBase.New()
        crvReport.Dock = DockStyle.Fill
        Me.Controls.Add(crvReport)
        Me.ClientSize = New Size(800, 560)
        Me.StartPosition = FormStartPosition.CenterScreen
    End Sub

    Private Sub formreport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dsPayroll As New Dataset1
        Dim tblData As New DataTable
        Dim rptReport As CrystalDecisions.CrystalReports.Engine.ReportDocument

        dbh.GetTable(dsPayroll.Company, "SELECT * FROM Company", dbh.strCnnPayroll)
        If mstrRptname = "ChecksRpt" Then
            rptReport = New ChecksRpt
            ' The query returns every PayrollArchive and TempCheckYTD column; the report keeps
            ' those of TempCheck.
            dbh.GetTable(tblData, mstrPayrollQuery, dbh.strCnnPayroll)
            dsPayroll.TempCheck.Merge(tblData, False, MissingSchemaAction.Ignore)
            rptReport.SetDataSource(dsPayroll.TempCheck)
        Else
            rptReport = New QuarterlyTaxRpt
            dbh.GetTable(dsPayroll.QuarterlyTaxes, "SELECT * FROM QuarterlyTaxes ORDER BY [Year], [Quarter]", dbh.strCnnPayroll)
            rptReport.SetDataSource(dsPayroll.QuarterlyTaxes)
        End If
        Me.Text = mstrRptname

        For Each fldFormula As CrystalDecisions.CrystalReports.Engine.FormulaFieldDefinition In rptReport.DataDefinition.FormulaFields
            If dsPayroll.Company.Rows.Count > 0 Then
                fldFormula.Text = "'" & dsPayroll.Company.Rows(0)(fldFormula.Name).ToString & "'"
            End If
        Next
        crvReport.ReportSource = rptReport

        If mTotalChecks > 0 Then
            ' The adjustments are in inches; page margins are in twips (1440 to the inch).
            rptReport.PrintOptions.ApplyPageMargins(New CrystalDecisions.Shared.PageMargins( _
                CInt(Val(fh.ReadCheckPrint_LeftAdjust) * 1440), CInt(Val(fh.ReadCheckPrint_TopAdjust) * 1440), 0, 0))
            rptReport.PrintToPrinter(1, False, 1, mTotalChecks)
        End If
    End Sub
End Class
