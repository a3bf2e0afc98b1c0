Option Strict Off
Option Explicit On
''' <summary>
''' The program's start: the trial dialog, the current payroll file (strPath) and the main window.
''' </summary>
Module ModuleMain
    ''' <summary>
    ''' Full path of the current payroll file.
    ''' </summary>
    Public strPath As String

    Public Sub Main()
        Dim dbh As New DBHelper
        Dim fh As New FileHelper
        Dim frmTrial As New frmBuyNow

        Application.EnableVisualStyles()
        System.IO.Directory.CreateDirectory(Replace(dbh.AppDataPath & "\UserDataBase", "\", IO.Path.DirectorySeparatorChar))

        ' No licence can be had, so the program always runs as an unlicensed trial.
        gblnDEMO = True
        frmTrial.strTrialMessage = "This copy of DorneVia is an unlicensed trial version."
        frmTrial.ShowDialog()

        strPath = fh.ReadPayrollDBPath()
        If Not System.IO.File.Exists(strPath) Then
            If fh.CreateNewPayrollFileAfterInstall() Then fh.WritePayrollDBPathToXMLFile(strPath)
        End If
        If Not dbh.TaxTablesFound() Then
            MsgBox("The tax table file " & dbh.AppPath & "\ProgramDataBase\TaxTables." & dbh.DBExtension & " was not found.", vbOKOnly, "DorneVia")
        End If

        Application.Run(New frmMain)
    End Sub
End Module
