''' <summary>
''' The quarterly tax report: a row for each quarter of Dataset1.QuarterlyTaxes; its formulas
''' carry the employer's name and tax IDs from Company.
''' </summary>
Public Class QuarterlyTaxRpt
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New("EmployerName", "EmployerID", "StateID")
    End Sub
End Class
