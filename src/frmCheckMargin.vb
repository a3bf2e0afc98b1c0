Option Strict Off
Option Explicit On
''' <summary>
''' Shows and edits the check-print adjustments, in inches, that formreport adds to the top and
''' left margins when it prints checks.
''' </summary>
Public Class frmCheckMargin
    Inherits System.Windows.Forms.Form

    Dim fh As New FileHelper
    Friend WithEvents lblTopAdjust As New Label
    Friend WithEvents txtTopAdjust As New TextBox
    Friend WithEvents lblLeftAdjust As New Label
    Friend WithEvents txtLeftAdjust As New TextBox
    Friend WithEvents btnSave As New Button
    Friend WithEvents BntHome As New Button

    Public Sub New()
        MyBase.New()
        lblTopAdjust.Text = "Top Adjustment (inches)"
        lblTopAdjust.SetBounds(16, 20, 150, 20)
        txtTopAdjust.SetBounds(176, 18, 64, 20)
        lblLeftAdjust.Text = "Left Adjustment (inches)"
        lblLeftAdjust.SetBounds(16, 52, 150, 20)
        txtLeftAdjust.SetBounds(176, 50, 64, 20)
        btnSave.Text = "Save"
        btnSave.SetBounds(16, 90, 104, 24)
        BntHome.Text = "Close"
        BntHome.SetBounds(136, 90, 104, 24)
        For Each btn As Button In New Button() {btnSave, BntHome}
            btn.BackColor = System.Drawing.Color.RoyalBlue
            btn.ForeColor = System.Drawing.Color.White
            btn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Next
        Me.Controls.AddRange(New Control() {lblTopAdjust, txtTopAdjust, lblLeftAdjust, txtLeftAdjust, btnSave, BntHome})
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New Size(260, 130)
        Me.FormBorderStyle = FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Adjust Print Margin"
    End Sub

    ''' <summary>
    ''' Val turns a stored value into its leading number, so a blank or non-numeric setting opens as
    ''' 0 and "0.25" opens as 0.25.
    ''' </summary>
    Private Sub frmCheckMargin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtTopAdjust.Text = Val(fh.ReadCheckPrint_TopAdjust)
        txtLeftAdjust.Text = Val(fh.ReadCheckPrint_LeftAdjust)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Or checks both boxes, and if either is not numeric nothing is written. Negative values
        ' pass. formreport later multiplies each by 1440, so 0.25 becomes a 360-twip margin.
        If Not IsNumeric(txtTopAdjust.Text) Or Not IsNumeric(txtLeftAdjust.Text) Then
            MsgBox("Please enter the adjustments in inches, for example 0.25.", MsgBoxStyle.OkOnly, "DorneVia")
            Exit Sub
        End If
        ' Both values are written together as typed. formreport reads them back when it prints
        ' checks, so a saved change applies to the next print.
        fh.WriteCheckPrintAdjustToXMLFile(txtTopAdjust.Text, txtLeftAdjust.Text)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closing here leaves the stored adjustments as they were, so any edits in the boxes are
    ''' dropped.
    ''' </summary>
    Private Sub BntHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BntHome.Click
        Me.Close()
    End Sub
End Class
