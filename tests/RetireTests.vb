Option Strict Off

''' <summary>
''' The retirement pay liability report (frmRetirePayLiability, rptRetirePayLiability,
''' frmReportViewer) and the employee department lookup (EmployeeInfo.EmpDept).
''' </summary>
Public Class RetireTests
    ' Pay group 2 (list index 1) and department Men's (list index 0), over 1/1/2024 to 3/31/2024.
    Private Const RetireRows As String =
        "INSERT INTO Company_PayGroups VALUES (1, 'Hourly'), (2, 'Salaried');" &
        "INSERT INTO Employment_Department VALUES ('Men''s'), ('Office');" &
        "INSERT INTO RetireLiability VALUES ('Able', 'Ann', '2024-01-12 00:00:00', 2, 'Men''s', 50)," &
        " ('Baker', 'Bob', '2024-03-31 00:00:00', 2, 'Office', 40), ('Cole', 'Cy', '2024-04-05 00:00:00', 2, 'Men''s', 30)," &
        " ('Dunn', 'Di', '2024-02-02 00:00:00', 1, 'Men''s', 20), ('Eads', 'Ed', '2024-02-09 00:00:00', 2, 'Men''s', 0);"

    ' Runs the report as a user would: option, list choice, dates, Run; returns the viewer's report.
    Private Function RunReport(ByVal intOption As Short, ByVal intChoice As Integer) As rptRetirePayLiability
        ' Each run starts from a fresh payroll file that holds RetireRows.
        NewPayrollFileWith(RetireRows)
        Using frm As New frmRetirePayLiability
            frm.Show()
            ' Option 0 filters by pay group and option 1 by department, and only the matching list
            ' gets a choice.
            frm.optPayGroup(intOption).Checked = True
            If intOption = 0 Then frm.cboPayGroup.SelectedIndex = intChoice Else frm.cboDept.SelectedIndex = intChoice
            frm.txtDateFrom.Text = "1/1/2024"
            frm.txtDateTo.Text = "3/31/2024"
            frm.cmdRun.PerformClick()
            ' Run opens exactly one report viewer, and its report source is the report under test.
            Dim viewer As frmReportViewer = Application.OpenForms.OfType(Of frmReportViewer)().Single()
            ' Assigning to the function name sets the return value. The viewer is then closed so
            ' that none stays open for the next run.
            RunReport = viewer.crvMain.ReportSource
            viewer.Close()
        End Using
    End Function

    Private Function LastNames(ByVal rpt As rptRetirePayLiability) As String()
        Return rpt.DataTable().Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("LastName"))).ToArray()
    End Function

    <Fact>
    Public Sub PayGroupListsOnlyThatGroupsPositiveRowsInTheRangeWithThePeriod()
        ' Index 1 is pay group 2. Able (1/12) and Baker (3/31, since the end date counts) are
        ' kept, while Cole falls after the range, Dunn is in group 1 and Eads has 0.
        Dim rpt As rptRetirePayLiability = RunReport(0, 1)
        Assert.Equal({"Able", "Baker"}, LastNames(rpt))
        ' Period joins the two dates with " to ".
        Assert.Equal(#1/1/2024# & " to " & #3/31/2024#, rpt.DataDefinition.FormulaFields.Single(Function(f) f.Name = "Period").Value())
    End Sub

    <Fact>
    Public Sub DepartmentListsOnlyThatDepartmentsRowsEvenWithAnApostrophe()
        ' Men's (index 0) keeps Able and Dunn whatever their pay group. Cole is outside the dates,
        ' Eads has 0 and Baker is in Office.
        Assert.Equal({"Able", "Dunn"}, LastNames(RunReport(1, 0)))
    End Sub

    <Fact>
    Public Sub EmpDeptReturnsTheEmployeesDepartmentAndFailsForAnUnknownSSN()
        ' Each Employment row links an SSN to a department number.
        NewPayrollFileWith("INSERT INTO Employment VALUES ('111-22-3333', 7), ('222-33-4444', 3);")
        Assert.Equal(7, EmpDept("111-22-3333"))
        ' An SSN with no Employment row raises an exception rather than returning a default.
        Assert.ThrowsAny(Of Exception)(Function() EmpDept("999-99-9999"))
    End Sub
End Class
