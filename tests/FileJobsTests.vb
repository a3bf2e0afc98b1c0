Option Strict Off
Imports System.IO

''' <summary>
''' The File menu's jobs (FileHelper) and the checks they rest on (DBHelper).
''' </summary>
Public Class FileJobsTests
    ''' <summary>
    ''' A FileHelper that runs the File menu jobs directly, so no menu or form is involved.
    ''' </summary>
    Private fh As New FileHelper
    ''' <summary>
    ''' Besides its connection strings and AppPath, DBHelper is also called with a file path, as in
    ''' dbh(strBackup), which yields the connection argument GetTable needs to read that file.
    ''' </summary>
    Private dbh As New DBHelper

    <Fact>
    Public Sub NewPayrollFileIsMadeFromTheTemplateAndAnExistingNameIsRefused()
        Dim strOld As String = TestFiles.NewPayrollFile()
        Dim strNew As String = Path.Combine(Path.GetDirectoryName(strOld), "Second.mde")
        ' A leftover Second.mde from an earlier run would trip the "already exists" refusal, so it
        ' is removed first.
        If File.Exists(strNew) Then File.Delete(strNew)
        TestFiles.Answer(Path.ChangeExtension(strNew, Nothing))
        Assert.True(fh.CreateNewPayrollFile())
        Assert.Equal(strNew, ModuleMain.strPath)
        Assert.True(dbh.PayrollTablesVerify(strNew))

        ' This time the full name already exists, so the job refuses, and the Ok answers the
        ' message box that reports it.
        TestFiles.Answer(strNew, MsgBoxResult.Ok)
        Assert.False(fh.CreateNewPayrollFile())
        Assert.Contains("already exists", TestFiles.Messages.Last())
    End Sub

    <Fact>
    Public Sub OpenTakesAPayrollFileAndRefusesTheTaxTableFile()
        Dim strFile As String = TestFiles.NewPayrollFile()
        ' The backslashes are turned into forward slashes, and the same form of the live tax table
        ' path is used at 71 and 178.
        Dim strTax As String = Replace(dbh.AppPath & "\ProgramDataBase\TaxTables.mde", "\", "/")
        TestFiles.Answer(strTax, MsgBoxResult.Ok)
        Assert.False(fh.SelectPayrollFileToOpen())
        ' Single also proves that refusing the tax table file shows exactly one message box.
        Assert.Equal("This is not a valid payroll file. File operation has been canceled.", TestFiles.Messages.Single())
        ' A refused choice leaves the current payroll file in place.
        Assert.Equal(strFile, ModuleMain.strPath)

        Dim strOther As String = Path.Combine(Path.GetDirectoryName(strFile), "Other.mde")
        File.Copy(strFile, strOther, True)
        TestFiles.Answer(strOther)
        Assert.True(fh.SelectPayrollFileToOpen())
        Assert.Equal(strOther, ModuleMain.strPath)
    End Sub

    <Fact>
    Public Sub BackupWritesACompactedCopyUnderTheNameGiven()
        Dim strFile As String = TestFiles.NewPayrollFile()
        ' The row goes into the current payroll file, so the backup can be told apart from an
        ' empty template.
        DBHelper.DBExecuteNonQuery("INSERT INTO Employee (SSN, LName, FName) VALUES ('111-22-3333', 'Backup', 'Kept')", dbh.strCnnPayroll)
        Dim strBackup As String = Path.Combine(Path.GetTempPath(), "PayrollBackup.mde")
        If File.Exists(strBackup) Then File.Delete(strBackup)
        ' As with a new file, the backup name is answered without its extension.
        TestFiles.Answer(Path.ChangeExtension(strBackup, Nothing))
        Assert.True(fh.CreateBackupPayrollFile())
        Dim dt As New DataTable
        dbh.GetTable(dt, "SELECT LName FROM Employee", dbh(strBackup))
        Assert.Equal("Backup", dt.Rows(0)("LName"))
        Assert.True(File.Exists(strFile))
        ' The compaction leaves no work file named after the payroll file with "_New.mde" next to
        ' the original.
        Assert.False(File.Exists(Path.ChangeExtension(strFile, Nothing) & "_New.mde"))
        ' A payroll file in another folder is the one backed up
        ModuleMain.strPath = Path.Combine(Path.GetTempPath(), "Elsewhere.mde")
        File.Copy(strFile, ModuleMain.strPath, True)
        ' The new last name is written through strCnnPayroll after strPath has moved, and reading
        ' it back from the backup at 65 ties the backup to the file strPath now names.
        DBHelper.DBExecuteNonQuery("UPDATE Employee SET LName = 'Elsewhere'", dbh.strCnnPayroll)
        File.Delete(strBackup)
        TestFiles.Answer(Path.ChangeExtension(strBackup, Nothing))
        Assert.True(fh.CreateBackupPayrollFile())
        ' Without Clear, the earlier "Backup" row would still be row 0 and the check at 65 would
        ' read it.
        dt.Clear()
        dbh.GetTable(dt, "SELECT LName FROM Employee", dbh(strBackup))
        Assert.Equal("Elsewhere", dt.Rows(0)("LName"))
    End Sub

    <Fact>
    Public Sub ImportTaxTablesSetsTheOldFileAsideAndRefusesTheLiveFile()
        TestFiles.NewPayrollFile()
        Dim strLive As String = Replace(dbh.AppPath & "\ProgramDataBase\TaxTables.mde", "\", "/")
        ' The old tax table is expected to be set aside under TaxTables_ followed by the current
        ' month, day and four-digit year, taken from Now.
        Dim strAside As String = Replace(dbh.AppPath & "\ProgramDataBase\TaxTables_" & Format(Now, "MMddyyyy") & ".mde", "\", "/")
        If File.Exists(strAside) Then File.Delete(strAside)
        ' Choosing the live tax table as the import source is refused, and the Ok answers the
        ' explanation.
        TestFiles.Answer(strLive, MsgBoxResult.Ok)
        Assert.False(fh.ImportTaxtableFile())
        Assert.StartsWith("The file you selected is the default tax table.", TestFiles.Messages.Last())

        Dim strNew As String = Path.Combine(Path.GetTempPath(), "TaxTables.mde")
        ' A separate tax table database is built in the temp folder from the TaxTables.sql script,
        ' to act as the import source.
        TestFiles.MakeDB(strNew, "TaxTables.sql")
        TestFiles.Answer(strNew, MsgBoxResult.Ok)
        Assert.True(fh.ImportTaxtableFile())
        Assert.True(File.Exists(strAside))
        ' After the swap, the live tax tables are still found.
        Assert.True(dbh.TaxTablesFound())
    End Sub

    <Fact>
    Public Sub ImportPayrollSetupCopiesCompanyEmployeesAndSetupLists()
        Dim strSource As String = Path.Combine(Path.GetTempPath(), "Source.mde")
        TestFiles.NewPayrollFile()
        ' The source starts as a copy of the current payroll file, so it has the same tables and
        ' ID rows that the updates below target.
        File.Copy(ModuleMain.strPath, strSource, True)
        Dim strCnn As String = dbh(strSource)
        ' The second employee has no last name, the first column
        DBHelper.DBExecuteNonQuery("INSERT INTO Employee (SSN, LName, FName) VALUES ('111-22-3333', 'Imported', 'Ann'), ('222-33-4444', NULL, 'Bo')", strCnn)
        DBHelper.DBExecuteNonQuery("UPDATE Company SET EmployerName = 'Source Co' WHERE ID = 1", strCnn)
        DBHelper.DBExecuteNonQuery("UPDATE UDPayrollDeductions SET Description = '401(k)' WHERE ID = 1", strCnn)
        DBHelper.DBExecuteNonQuery("UPDATE UDPayrollWages SET Description = 'Bonus' WHERE ID = 2", strCnn)
        DBHelper.DBExecuteNonQuery("INSERT INTO Employee (SSN, LName) VALUES ('999-99-9999', 'Replaced')", dbh.strCnnPayroll)

        ' Gives the source file first, then the replies to the three prompts that ImportUserInfo
        ' raises.
        TestFiles.Answer(strSource, MsgBoxResult.Yes, MsgBoxResult.Yes, MsgBoxResult.Ok)
        Assert.True(fh.ImportUserInfo())
        ' The closing message lists what was copied, including an Employee entry.
        Assert.Contains("- Employee", TestFiles.Messages.Last())
        Dim dt As New DataTable
        ' Each filter leaves one row in every table except Employee, so with ORDER BY SSN, row 0
        ' is the imported 111-22-3333 joined with the copied company, deduction and wage.
        dbh.GetTable(dt, "SELECT E.LName, C.EmployerName, D.Description AS D1, W.Description AS W2 FROM Employee E, Company C, UDPayrollDeductions D, UDPayrollWages W WHERE D.ID = 1 AND W.ID = 2 ORDER BY E.SSN", dbh.strCnnPayroll)
        Assert.Equal({"Imported", "Source Co", "401(k)", "Bonus"}, dt.Rows(0).ItemArray.Select(Function(o) o.ToString).ToArray)
        ' Both source employees arrive, including the one with a NULL last name, and 999-99-9999
        ' is gone.
        Assert.Equal({"111-22-3333", "222-33-4444"}, Table("SELECT SSN FROM Employee ORDER BY SSN").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))

        ' A source with no employees leaves the current ones in place
        DBHelper.DBExecuteNonQuery("DELETE FROM Employee", strCnn)
        TestFiles.Answer(strSource, MsgBoxResult.Yes, MsgBoxResult.No, MsgBoxResult.Ok)
        Assert.True(fh.ImportUserInfo())
        ' The two employees from the first import are still there after a source with none.
        Assert.Equal(2, Table("SELECT SSN FROM Employee").Rows.Count)
    End Sub

    <Fact>
    Public Sub DeductionSetupKeepsADeductionAndMarksALimitThatIsNotANumber()
        TestFiles.NewPayrollFile()
        Using frm As New frmSetupDeductItem
            frm.Show()
            frm.txtDesc1.Text = "401(k)"
            frm.txtLimit1.Text = "2000"
            ' Leave runs the limit box's validation, as it would when focus moves on.
            TestFiles.Leave(frm.txtLimit1)
            frm.chkTaxable1.Checked = True
            frm.btnSave.PerformClick()
            frm.txtLimit2.Text = "abc"
            frm.txtDesc2.Text = "Dental"
            ' "abc" fails the number check when the box is left, and the error shows on that box's
            ' ErrorProvider.
            TestFiles.Leave(frm.txtLimit2)
            Assert.Equal("You must enter a number", frm.ErrorProvider1.GetError(frm.txtLimit2))
            ' Closing with the bad limit keeps the screen and its edits.
            frm.Close()
            ' The close is held back while the limit is invalid, so the form stays visible with
            ' "Dental" still typed.
            Assert.True(frm.Visible)
            Assert.Equal("Dental", frm.txtDesc2.Text)
            frm.txtDesc2.Text = ""
        End Using
        Using frm As New frmSetupDeductItem
            frm.Show()
            ' A new form reloads from the file: the first row saved at 123, with the limit shown
            ' as it was typed and the check box restored.
            Assert.Equal({"401(k)", "2000", "True"}, {frm.txtDesc1.Text, frm.txtLimit1.Text, frm.chkTaxable1.Checked.ToString})
        End Using
    End Sub

    <Fact>
    Public Sub WageSetupKeepsAWage()
        TestFiles.NewPayrollFile()
        Using frm As New frmSetupWageItem
            frm.Show()
            frm.txtDesc3.Text = "Tips"
            frm.btnSave.PerformClick()
        End Using
        Using frm As New frmSetupWageItem
            frm.Show()
            Assert.Equal("Tips", frm.txtDesc3.Text)
        End Using
        ' With no standard wages in the tax file, Cancel reloads the screen and keeps it open.
        DBHelper.DBExecuteNonQuery("DELETE * FROM UDPayrollWageList", dbh.strCnnTaxtable)
        Using frm As New frmSetupWageItem
            frm.Show()
            frm.txtDesc3.Text = "Bonus"
            frm.btnCancel.PerformClick()
            Assert.True(frm.Visible)
            ' Cancel drops the unsaved "Bonus" and shows the saved "Tips" again.
            Assert.Equal("Tips", frm.txtDesc3.Text)
        End Using
    End Sub

    <Fact>
    Public Sub WithholdingTableRevisionsListsTheUpdatesRows()
        TestFiles.NewPayrollFile()
        Dim dtUpdates As New DataTable
        dbh.GetTable(dtUpdates, "SELECT * FROM Updates", dbh.strCnnTaxtable)
        Using frm As New frmTaxRevisions
            frm.Show()
            ' The grid's DataSource is a DataTable with one row per row of the Updates table in
            ' the tax file.
            Assert.Equal(dtUpdates.Rows.Count, CType(frm.dgTaxUpdates.DataSource, DataTable).Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub FirstStartShowsTheTrialThenMakesAndRecordsThePayrollFile()
        TestFiles.NewPayrollFile()
        ' Removing the payroll file and the settings file makes Main behave as on a first start.
        File.Delete(ModuleMain.strPath)
        File.Delete(Replace(dbh.AppPath & "\ProgramDataBase\UserSettings.xml", "\", "/"))
        ' A tax table file that is not a database is reported as not found
        File.WriteAllText(Replace(dbh.AppPath & "\ProgramDataBase\TaxTables.mde", "\", "/"), "not a database")
        ' No payroll file is recorded, so Main must make one.
        ModuleMain.strPath = ""
        ' The answers are the button texts picked at the trial prompt and at the tax table
        ' message.
        TestFiles.Answer("Continue Trial", "Close")
        ModuleMain.Main()
        Assert.EndsWith("was not found.", TestFiles.Messages.Last())
        ' Choosing the trial sets the global demo flag.
        Assert.True(gblnDEMO)
        Assert.True(dbh.PayrollTablesVerify(ModuleMain.strPath))
        ' The new payroll file's path is written to the settings, so reading it back gives
        ' strPath.
        Assert.Equal(ModuleMain.strPath, fh.ReadPayrollDBPath())
    End Sub
End Class
