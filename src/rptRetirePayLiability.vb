Public Partial Class rptRetirePayLiability
    ' The report's one formula field, the period text.
    Public Sub New()
        MyBase.New("Period")
        dbPayroll = New PayrollTable(Me)
    End Sub

    ' The report's table in the current payroll file.
    Public ReadOnly dbPayroll As PayrollTable

    Public Class PayrollTable
        Private mReport As rptRetirePayLiability

        Friend Sub New(ByVal report As rptRetirePayLiability)
            mReport = report
        End Sub

        ' Runs strSQL on the current payroll file; its rows become the report's data.
        Public Sub SetDataSource(ByVal strSQL As String)
            Dim dbh As New DBHelper
            Dim daPayroll As OleDb.OleDbDataAdapter
            mReport.SetDataSource(dbh.FillTable("RetireLiability", strSQL, daPayroll))
        End Sub
    End Class
End Class
