Option Strict Off
Imports System.IO

''' <summary>
''' The File menu's jobs (FileHelper) and the checks they rest on (DBHelper).
''' </summary>
Public Class FileJobsTests
    Private fh As New FileHelper
    Private dbh As New DBHelper

    <Fact>
    Public Sub NewPayrollFileIsMadeFromTheTemplateAndAnExistingNameIsRefused()
        Dim strOld As String = TestFiles.NewPayrollFile()
        Dim strNew As String = Path.Combine(Path.GetDirectoryName(strOld), "Second.mde")
        If File.Exists(strNew) Then File.Delete(strNew)
        TestFiles.Answer(strNew)
        Assert.True(fh.CreateNewPayrollFile())
        Assert.Equal(strNew, ModuleMain.strPath)
        Assert.True(dbh.PayrollTablesVerify(strNew))

        TestFiles.Answer(strNew, MsgBoxResult.Ok)
        Assert.False(fh.CreateNewPayrollFile())
        Assert.Contains("already exists", TestFiles.Messages.Last())
    End Sub
End Class
