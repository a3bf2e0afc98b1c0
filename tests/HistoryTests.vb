Option Strict Off

''' <summary>
''' Payroll history (frmHistory): browse, delete the current record, delete history.
''' </summary>
Public Class HistoryTests
    ' Two employees of one submitted week; Baker was archived first but Able comes first by name.
    Private Const ArchiveRows As String =
        "INSERT INTO PayrollArchive (DateStartPeriod, DateEndPeriod, DateSubmitted, LName, FName, SSN, PayRate_Hr, HrsRegular, PayRegular, GrossIncome, SSTax, NetIncome, PayPeriodDesc, UD1Desc, UD1Val) VALUES" &
        " ('2024-01-01 00:00:00', '2024-01-07 00:00:00', '2024-01-08 09:30:00', 'Baker', 'Bob', '222-33-4444', 20, 40, 800, 800, 49.6, 700.4, 'Weekly', '', 0)," &
        " ('2024-01-01 00:00:00', '2024-01-07 00:00:00', '2024-01-08 09:30:00', 'Able', 'Ann', '111-22-3333', 15, 30, 450, 500, 31, 400.25, 'Weekly', 'Dental', 12.5);"

    ''' <summary>
    ''' Each call builds a fresh payroll file holding the two archive rows and shows a new form,
    ''' which the caller disposes through Using.
    ''' </summary>
    Private Function OpenHistory() As frmHistory
        TestFiles.NewPayrollFileWith(ArchiveRows)
        OpenHistory = New frmHistory
        OpenHistory.Show()
    End Function

    <Fact>
    Public Sub BrowseShowsTheFirstRowsFiguresAndWalksBothRows()
        Using frm As frmHistory = OpenHistory()
            ' Able is shown first although inserted second. Dates show as MM/dd/yyyy and figures
            ' with two decimals. A described deduction gets a "^* " prefix on its label.
            Assert.Equal({"Able", "01/07/2024", "30.00", "500.00", "^* Dental", "12.50", "400.25", "1 of 2"},
                         {frm.txtLname.Text, frm.txtDateEndPeriod.Text, frm.txtHrsRegular.Text, frm.txtGrossIncome.Text, frm.lblUD1.Text, frm.txtUD1Val.Text, frm.txtNetIncome.Text, frm.lblPage.Text})
            frm.btnNext.PerformClick()
            ' Baker's empty UD1Desc hides the deduction label instead of showing a blank one.
            Assert.Equal({"Baker", "700.40", "False", "2 of 2"}, {frm.txtLname.Text, frm.txtNetIncome.Text, frm.lblUD1.Visible.ToString, frm.lblPage.Text})
            frm.btnPrevious.PerformClick()
            Assert.Equal({"Able", "1 of 2"}, {frm.txtLname.Text, frm.lblPage.Text})
        End Using
    End Sub

    <Fact>
    Public Sub DeleteCurrentRecordKeepsItOnNoAndRemovesItOnYes()
        Using frm As frmHistory = OpenHistory()
            TestFiles.Answer(MsgBoxResult.No)
            frm.btnDelete.PerformClick()
            ' Answering No leaves both the record and the count unchanged.
            Assert.Equal({"Able", "1 of 2"}, {frm.txtLname.Text, frm.lblPage.Text})
            TestFiles.Answer(MsgBoxResult.Yes)
            frm.btnDelete.PerformClick()
            ' Deleting Able moves to the remaining record and the count drops to one.
            Assert.Equal({"Baker", "1 of 1"}, {frm.txtLname.Text, frm.lblPage.Text})
        End Using
    End Sub

    <Fact>
    Public Sub DeleteHistoryEmptiesItAndShowsNoRecord()
        Using frm As frmHistory = OpenHistory()
            TestFiles.Answer(MsgBoxResult.Yes)
            frm.mnuDeleteHistory.PerformClick()
            ' With history emptied, the figures are blank, the page reads "0 of 0" and Delete is
            ' disabled.
            Assert.Equal({"", "", "0 of 0", "False"}, {frm.txtLname.Text, frm.txtGrossIncome.Text, frm.lblPage.Text, frm.btnDelete.Enabled.ToString})
            ' Only the confirmation is shown, with no message after the deletion.
            Assert.Equal(1, TestFiles.Messages.Count)
        End Using
        ' A new form over the same file also finds nothing, so the deletion was written to the
        ' file.
        Using frm As New frmHistory
            frm.Show()
            Assert.Equal("0 of 0", frm.lblPage.Text)
        End Using
    End Sub
End Class
