''' <summary>
''' The check report: a check for each row of Dataset1.TempCheck (the check's pay, taxes and
''' year-to-date totals); its formulas carry the employer's name, address and phone from Company.
''' </summary>
Public Class ChecksRpt
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Sub New()
        MyBase.New("EmployerName", "Address", "City", "State", "ZipCode", "Phone")
    End Sub
End Class
