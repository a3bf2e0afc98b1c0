Option Strict Off
Option Explicit On
''' <summary>
''' The main window: the File menu and a button for each of the program's screens.
''' </summary>
Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private fh As New FileHelper
    Private WithEvents mnuMain As New MenuStrip
    Private WithEvents pnlButtons As New FlowLayoutPanel

    Public Sub New()
        MyBase.New()
        Dim mnuFile As New ToolStripMenuItem("&File")
        mnuFile.DropDownItems.Add("&New Payroll File", Nothing, AddressOf mnuNew_Click)
        mnuFile.DropDownItems.Add("&Open Payroll File", Nothing, AddressOf mnuOpen_Click)
        mnuFile.DropDownItems.Add("&Backup Payroll File", Nothing, Sub() fh.CreateBackupPayrollFile())
        mnuFile.DropDownItems.Add("Import &Tax Tables", Nothing, Sub() fh.ImportTaxtableFile())
        mnuFile.DropDownItems.Add("Import Payroll &Setup", Nothing, Sub() fh.ImportUserInfo())
        mnuFile.DropDownItems.Add("E&xit", Nothing, Sub() Me.Close())
        mnuMain.Items.Add(mnuFile)
        pnlButtons.Dock = DockStyle.Top
        pnlButtons.AutoSize = True
        AddButton("Deduction Setup", GetType(frmSetupDeductItem))
        AddButton("Wage Setup", GetType(frmSetupWageItem))
        AddButton("Withholding Table Revisions", GetType(frmTaxRevisions))
        Me.Controls.Add(pnlButtons)
        Me.Controls.Add(mnuMain)
        Me.MainMenuStrip = mnuMain
        Me.ClientSize = New Size(640, 420)
        Me.StartPosition = FormStartPosition.CenterScreen
        ShowPayrollFile()
    End Sub

    ''' <summary>
    ''' Adds a button that opens a new instance of the given form as a dialog.
    ''' </summary>
    Private Sub AddButton(ByVal strText As String, ByVal typForm As Type)
        Dim btn As New Button
        btn.Text = strText
        btn.AutoSize = True
        AddHandler btn.Click, Sub()
                                  Using frm As Form = CType(Activator.CreateInstance(typForm), Form)
                                      frm.ShowDialog(Me)
                                  End Using
                              End Sub
        pnlButtons.Controls.Add(btn)
    End Sub

    Private Sub ShowPayrollFile()
        Me.Text = "DorneVia - " & strPath
    End Sub

    Private Sub mnuNew_Click(ByVal sender As Object, ByVal e As EventArgs)
        If fh.CreateNewPayrollFile() Then
            fh.WritePayrollDBPathToXMLFile(strPath)
            ShowPayrollFile()
        End If
    End Sub

    Private Sub mnuOpen_Click(ByVal sender As Object, ByVal e As EventArgs)
        If fh.SelectPayrollFileToOpen() Then
            fh.WritePayrollDBPathToXMLFile(strPath)
            ShowPayrollFile()
        End If
    End Sub
End Class
