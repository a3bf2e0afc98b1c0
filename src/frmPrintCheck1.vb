Option Compare Text
Option Strict Off
Option Explicit On
Public Class frmPrintCheck1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        '9/27/07 add the following three lines
        mstrCnn = dbh.strCnnPayroll
        ' Dates are placed as text between # delimiters in the queries, and the check date text is
        ' tested with IsDate. Fixing the thread culture to en-us makes both read month/day/year,
        ' so 3/5 means March 5 whatever the machine's regional settings.
        System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.CreateSpecificCulture("en-us")
        System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("en-us")
    End Sub

    Private mstrQuery As String
    Private mstrCnn As String
    Private dbh As New DBHelper
    Private mstrDate As String
    Private mstrEmployee As String
    ''' <summary>
    ''' The opening code must set this before the form loads, because it fills the period label and
    ''' every query on this form. If it is Nothing, the load shows an error message and the grid
    ''' stays empty.
    ''' </summary>
    Public mstrDateEndPeriod As String
    Private mdtEmployees As New DataTable
    Private mdtEmployeesDG As New DataTable
    Private mdtEmployeesDG_Save As New DataTable
    ''' <summary>
    ''' Set only by CurrentCellChanged and cleared after every click. The Click handler therefore
    ''' toggles a box only on the click that moved the current cell onto it. A later click on the
    ''' same, already current cell is not toggled there.
    ''' </summary>
    Private afterCurrentCellChanged As Boolean = False
    ''' <summary>
    ''' Set the first time the Check Number column becomes current, and never cleared in this form.
    ''' From then on every Update and Close rewrites the check number of every grid row, ticked or
    ''' not. Until then, neither path saves any check numbers.
    ''' </summary>
    Private blnCheckNumEdit As Boolean = False
    Private CheckNumberStyle As New DataGridTextBoxColorColumn

    Private Sub frmPrintCheck1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strDescription As String

        strDescription = ""
        strDescription &= "To print checks, follow the instructions below:"
        strDescription &= vbNewLine
        strDescription &= "(1) Check the box next to item(s) to be printed.  "
        strDescription &= vbNewLine
        strDescription &= "(2) To edit the [Check Date] SELECT the date to be printed on the check using the [Edit Check Date] control located below on the right.  "
        strDescription &= "After a check date has been selected, click the [Update] button.  "
        strDescription &= vbNewLine
        strDescription &= "(3) Click the [View Checks] button to view and then print checks or Click the [Print Checks] button to directly print checks.  "
        strDescription &= vbNewLine
        strDescription &= "(4) [Check Numbers] may be entered by selecting the desired cell below the data column labeled [Check Number] and typing the check number.  "
        lblDescription.Text = strDescription
        FormData_Initilize()
    End Sub

    Private Sub FormData_Initilize()
        Dim strQuery As String
        Dim intIndex As Integer

        Try
            'Initialize variables
            lblPayrollPeriod.Text = "For Payroll Period Ending On " & mstrDateEndPeriod.ToString

            ' Manual rows are left out of the grid. The check date update, the check number update
            ' and the TempCheck copy skip them the same way.
            strQuery = "SELECT  Distinct [ID], [SSN],[LName], [FName],[Minit], [NetIncome],[CheckNumber], [DatePaid]"
            strQuery &= " FROM PayrollArchive "
            strQuery &= " WHERE PayperiodDesc <>'Manual' "
            strQuery &= " AND DateEndPeriod =#" & mstrDateEndPeriod
            strQuery &= "# ORDER BY LName, Fname, Minit,ID"

            If mdtEmployeesDG.Rows.Count > 0 Then
                '-- Take a copy of in-memory data 
                ' it has already been changed and 
                ' will be lost when the database is requeried.
                mdtEmployeesDG_Save = mdtEmployeesDG.Copy
                With mdtEmployeesDG
                    If .Rows.Count > 0 Then
                        For intIndex = 0 To .Rows.Count - 1
                            mdtEmployeesDG_Save.Rows(intIndex)("chkbox") = .Rows(intIndex)("chkbox")
                        Next
                    End If
                End With
            End If

            mdtEmployees.Clear()
            dbh.GetTable(mdtEmployees, strQuery, mstrCnn)

            '--- the databound data must be cleared out 
            'and reloaded.
            mdtEmployeesDG.Clear()
            mdtEmployeesDG = mdtEmployees.Copy

            ' The picker is set to now and the check date box is then cleared. Update therefore
            ' reports a missing date until a date is picked again, even if setting the picker
            ' filled the box.
            Me.Refresh()
            'Set the default of the date picker.
            dtpCheckDate.Value = Now

            'create datagrid
            txtCheckDate.Text = ""
            DataGrid_CreateColumn()

            LoadDataGrid()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub dgEmployees_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgEmployees.Click
        ' Grid column indexes follow the order in which LoadDataGrid adds styles: 0 is ID, 1 is
        ' the check box, 7 is Check Number. The click handler, Check All, Clear All and the update
        ' and query builders all use these fixed numbers, so adding or reordering a style means
        ' changing them too.
        Const CHECKCOLUMN As Integer = 1
        Dim curPos As System.Drawing.Point
        Dim myDataGridHTI As DataGrid.HitTestInfo
        Dim myBindingManagerBase As BindingManagerBase

        curPos = dgEmployees.PointToClient(Control.MousePosition)
        myDataGridHTI = dgEmployees.HitTest(curPos)

        myBindingManagerBase = BindingContext(dgEmployees.DataSource, dgEmployees.DataMember)
        If (afterCurrentCellChanged = True) AndAlso (myDataGridHTI.Row < myBindingManagerBase.Count) Then
            If myDataGridHTI.Type = DataGrid.HitTestType.Cell Then
                If myDataGridHTI.Column = CHECKCOLUMN Then
                    dgEmployees.Item(myDataGridHTI.Row, CHECKCOLUMN) = _
                        Not CBool(dgEmployees.Item(myDataGridHTI.Row, CHECKCOLUMN))
                    ' The grid's edit of the box starts again from the value just set, so that it does
                    ' not put the old one back.
                    dgEmployees.BeginEdit(dgEmployees.TableStyles(0).GridColumnStyles(CHECKCOLUMN), myDataGridHTI.Row)
                End If
            End If
        End If
        afterCurrentCellChanged = False
    End Sub

    Private Sub dgEmployees_CurrentCellChanged( _
    ByVal sender As Object, _
    ByVal e As System.EventArgs) _
     Handles dgEmployees.CurrentCellChanged

        afterCurrentCellChanged = True

        If dgEmployees.CurrentCell.ColumnNumber = 7 Then
            blnCheckNumEdit = True
        End If

    End Sub

    Private Sub DataGrid_CreateColumn()
        Dim colkeep As DataColumn
        Try
            ' The chkbox column is added only while the grid table has exactly the columns of the
            ' query result. FormData_Initilize replaces mdtEmployeesDG with a fresh copy on each
            ' reload, so the column is added once per reload.
            If mdtEmployeesDG.Columns.Count = mdtEmployees.Columns.Count Then
                colkeep = New DataColumn
                With colkeep
                    .DataType = System.Type.GetType("System.Boolean")
                    .ColumnName = "chkbox"
                    .AutoIncrement = False
                    .Caption = "Select"
                    .ReadOnly = False
                    .Unique = False
                    .DefaultValue = False
                End With
                mdtEmployeesDG.Columns.Add(colkeep)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Binds mdtEmployeesDG to the grid and builds its column styles, after restoring the saved
    ''' ticks. Returns False without rebinding when the reload found no rows.
    ''' </summary>
    Private Function LoadDataGrid() As Boolean
        Dim tsTabel As DataGridTableStyle
        Dim txtColumnID As DataGridTextBoxColumn
        Dim blcChkBox As System.Windows.Forms.DataGridBoolColumn
        Dim txtColumnName As DataGridTextBoxColumn
        Dim txtColumnLname As DataGridTextBoxColumn
        Dim txtColumnMI As DataGridTextBoxColumn
        Dim txtcolumnNetincome As DataGridTextBoxColumn
        Dim txtColumndatePaid As DataGridTextBoxColumn
        Dim width As Integer

        Try
            If mdtEmployeesDG.Rows.Count > 0 Then

                ' With no blank new row, loops bounded by Rows.Count never reach an add-new row.
                mdtEmployeesDG.DefaultView.AllowNew = False

                '-- if changedata has records, check changedata and insert values in new load
                '-- in datagrid
                If mdtEmployeesDG_Save.Rows.Count > 0 Then
                    Dim blnFirstTime As Boolean
                    blnFirstTime = False
                    For i As Integer = 0 To mdtEmployeesDG_Save.Rows.Count - 1
                        ' Ticks are put back by row position, not by ID. This holds only while the
                        ' requery returns the same rows in the same order, which the ORDER BY
                        ' ending in ID keeps stable. If the reload returns fewer rows, indexing
                        ' past the end throws and the Catch below shows the message.
                        mdtEmployeesDG.Rows(i)("chkbox") = mdtEmployeesDG_Save.Rows(i)("chkbox")
                    Next
                End If

                dgEmployees.DataSource = mdtEmployeesDG
                tsTabel = New DataGridTableStyle
                ' The copy keeps the table name of mdtEmployees, so this style applies to the
                ' bound mdtEmployeesDG.
                tsTabel.MappingName = mdtEmployees.TableName

                txtColumnID = New DataGridTextBoxColumn
                'to get the cell context of the user selection of cell.
                With txtColumnID
                    .MappingName = "ID"
                    .HeaderText = "ID"
                    ' A width of 0 hides the ID while keeping it at index 0. The update and check
                    ' queries read it from there.
                    .Width = 0
                    .ReadOnly = True
                End With
                tsTabel.GridColumnStyles.Add(txtColumnID) ' index 0


                'Add ChkBox column
                blcChkBox = New DataGridBoolColumn
                'to get the cell context of the user selection of cell.
                With blcChkBox
                    .AllowNull = False
                    .MappingName = "ChkBox"
                    .HeaderText = ""
                    .Width = 30
                    width += .Width
                    .ReadOnly = False
                End With
                tsTabel.GridColumnStyles.Add(blcChkBox) ' index 1


                'create next  data dgtextcolumn with MappingName was Lname in mdtEmployeesDG 

                txtColumnLname = New DataGridTextBoxColumn
                'to get the cell context of the user selection of cell.
                With txtColumnLname
                    .MappingName = "LName"
                    .HeaderText = "Last"
                    .Width = 85
                    .Alignment = HorizontalAlignment.Left
                    width += .Width
                    .ReadOnly = True
                End With
                tsTabel.GridColumnStyles.Add(txtColumnLname) ' index 2


                'create next  data dgtextcolumn with MappingName was FNAME in mdtEmployeesDG 

                txtColumnName = New DataGridTextBoxColumn
                'to get the cell context of the user selection of cell.
                With txtColumnName
                    .MappingName = "FName"
                    .HeaderText = "First"
                    .Width = 85
                    .Alignment = HorizontalAlignment.Left
                    width += .Width
                    .ReadOnly = True
                End With
                tsTabel.GridColumnStyles.Add(txtColumnName) ' index 3


                'create next  data dgtextcolumn with MappingName was Minit in mdtEmployeesDG

                txtColumnMI = New DataGridTextBoxColumn
                'to get the cell context of the user selection of cell.
                With txtColumnMI
                    .MappingName = "MInit"
                    .HeaderText = "Middle"
                    .Width = 45
                    .Alignment = HorizontalAlignment.Left
                    width += .Width
                    .ReadOnly = True
                End With
                tsTabel.GridColumnStyles.Add(txtColumnMI) ' index 4


                'create next  data dgtextcolumn with MappingName was NetIncome in mdtEmployeesDG

                txtcolumnNetincome = New DataGridTextBoxColumn
                'to get the cell context of the user selection of cell.
                With txtcolumnNetincome

                    .MappingName = "NetIncome"
                    .HeaderText = "Check Amount $"
                    ' With this pattern 1234.5 shows as $1234.50 and 0.5 as $.50, because # adds
                    ' no leading zero. Amounts above 9999 still show every digit.
                    .Format = "$####.00"
                    .Width = 80
                    .Alignment = HorizontalAlignment.Left
                    width += .Width
                    .ReadOnly = True
                End With
                tsTabel.GridColumnStyles.Add(txtcolumnNetincome) ' index 5


                'create next  data dgtextcolumn with MappingName was DatePaid  in mdtEmployeesDG

                txtColumndatePaid = New DataGridTextBoxColumn
                'to get the cell context of the user selection of cell.
                With txtColumndatePaid
                    .MappingName = "DatePaid"
                    .HeaderText = "Check Date"
                    .Format = "MM/dd/yyyy"
                    .Width = 70
                    .Alignment = HorizontalAlignment.Left
                    width += .Width
                    .ReadOnly = True
                End With
                tsTabel.GridColumnStyles.Add(txtColumndatePaid) ' index 6


                'create next  data dgtextcolumn with MappingName was Check Number in mdtEmployeesDG

                ' this column is the last column in the table so it should have been
                ' the last column created  in DataGrid_CreateColumn but it was not
                ' created until now because the user was unable to enter the data now
                ' the user can so it was moved to here, but for the PrintCheck function
                ' to fuction it  should only had the checkboxes set to true and need to
                ' make a second pass thru the table to select the rest of the rows with
                ' the check date(s)  that are in the range of the periodenddate Selected.

                'to get the cell context of the user selection of cell.
                With CheckNumberStyle
                    .MappingName = "CheckNumber"
                    .HeaderText = "Check Number"
                    .Width = 80
                    .Alignment = HorizontalAlignment.Left
                    width += .Width
                End With
                tsTabel.GridColumnStyles.Add(CheckNumberStyle) ' index 7

                With dgEmployees
                    ' The grid width is the total of the visible column widths plus 55.
                    ' 30+85+85+45+80+70+80 = 475, so the grid is 530 wide. The hidden ID column
                    ' adds nothing.
                    .Width = width + 55
                    .TableStyles.Clear()
                    .TableStyles.Add(tsTabel)

                    ' NullText is set to empty so null middle initials and check numbers show
                    ' blank instead of (null).
                    .TableStyles(0).GridColumnStyles.Item(4).NullText = ""
                    .TableStyles(0).GridColumnStyles.Item(7).NullText = ""
                    ' A new box column shows its first row from an edit of its own until that edit ends,
                    ' so it is ended here and every box shows whether its row is ticked.
                    .EndEdit(blcChkBox, 0, True)
                End With
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    Private Sub BntHome_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BntHome.Click
        ' Typed check numbers are saved before closing. Only this call and the Update button write
        ' them.
        Me.UpdateAllCheckNumbers()
        Me.Close()
    End Sub

    Private Sub btnSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectAll.Click
        'To select all check boxes.
        'Set all checkboxes to true

        Dim intRow As Integer

        If Me.mdtEmployeesDG.Rows.Count > 0 Then
            For intRow = (mdtEmployeesDG.Rows.Count - 1) To 0 Step -1
                Me.dgEmployees.Item(intRow, 1) = True
            Next
        End If
    End Sub

    Private Sub btnClearAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearAll.Click
        'To unselect all check boxes.
        'Set all checkboxes to false
        Dim intRow As Integer

        If Me.mdtEmployeesDG.Rows.Count > 0 Then
            For intRow = 0 To mdtEmployeesDG.Rows.Count - 1
                Me.dgEmployees.Item(intRow, 1) = False
            Next
        End If
    End Sub

    Private Sub btnChecks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChecks.Click
        'To print checks.
        'First test if any check boxes are marked and if so create the SQL query. 
        Dim strQuery As String

        ' CreateCheck fills the temporary tables before returning True, so they are ready when the
        ' report opens.
        If Me.CreateCheck(strQuery) Then
            Dim frpCheckReport As New formreport
            Me.Cursor = Cursors.WaitCursor
            frpCheckReport.mstrRptname = "ChecksRpt"
            frpCheckReport.mstrPayrollQuery = strQuery

            frpCheckReport.mTotalChecks = Me.mdtEmployeesDG.Rows.Count
            'Puts the payroll report in memory, and then generates it.
            'Then the SendToPrinter_Click property on the report itself fires
            frpCheckReport.Show()
            ' This is causing the print dialog to appear probably
            ' due to the loading process of the report check into
            ' memory to reset again before being printed so, if
            ' check is visible the report dialog prompts again
            ' It is not a bug in the program it is the way this
            ' particular process of printing checks was developed.
            frpCheckReport.Visible = False
            frpCheckReport.Close()
            Me.Cursor = Cursors.Arrow
        End If
    End Sub

    Private Sub btnViewChecks_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewChecks.Click
        'To view the report
        Dim strQuery As String

        If Me.CreateCheck(strQuery) Then
            Dim frpCheckReport As New formreport
            Me.Cursor = Cursors.WaitCursor
            frpCheckReport.mstrRptname = "ChecksRpt"
            frpCheckReport.mstrPayrollQuery = strQuery
            frpCheckReport.mTotalChecks = 0
            Me.btnViewChecks.Enabled = False
            frpCheckReport.ShowDialog()
            frpCheckReport.Dispose()
            Me.btnViewChecks.Enabled = True

            Me.Cursor = Cursors.Arrow
        End If
    End Sub

    Private Sub btnCheckdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckdate.Click
        If IsDate(Me.txtCheckDate.Text) = False Then
            MsgBox("Please Select a Check Date", MsgBoxStyle.OkOnly, "DorneVia")
            Call Me.Refresh()
        Else
            'Call the function that updates the CheckDate in the database.
            ' Order matters here. The check date is written first, then the typed check numbers
            ' are saved, and only then is the grid reloaded from the database. Reloading before
            ' saving would replace the grid with the stored values and drop the typed numbers. The
            ' save and reload still run when UpdateCheckDate exits early.
            Call Me.UpdateCheckDate(Me.txtCheckDate.Text)

            '-- Get the datagrid values for check number 
            '   select statement does not exist because
            '   the check list only selects certain columns
            '   of records and linking check number records
            '   is a big issue
            Me.UpdateAllCheckNumbers()

            'Call the function that refreshes the data on the form.
            Call Me.FormData_Initilize()

        End If
    End Sub

    ''' <summary>
    ''' Writes the chosen check date to the ticked rows of this period. Returns False without
    ''' touching the database when no row is ticked or the date is not valid.
    ''' </summary>
    Private Function UpdateCheckDate(ByVal strCheckDate As String) As Boolean
        'Adds a check date to the database based on the items picked in the check box.

        Dim intRow As Integer
        Dim strEmpID As String
        Dim blnUpdate As Boolean = False
        Dim strUpdateQuery As String
        Dim blnFirst As Boolean
        Dim blnCheckboxCheck As Boolean = False

        'Test for an item being selected
        For intRow = 0 To Me.mdtEmployeesDG.Rows.Count - 1
            If CBool(Me.mdtEmployeesDG.Rows(intRow)("chkbox")) = True Then
                blnCheckboxCheck = True
            End If
        Next

        If blnCheckboxCheck = True Then
            'Check that we have a valid date first.  Then Update the record.
            If IsDate(strCheckDate) = False Then
                MsgBox("Please select a valid date.", MsgBoxStyle.OkOnly, "DorneVia")
                Call Me.Refresh()
                Exit Function
            Else
                'This is an update statement and it must be created in steps.  
                strUpdateQuery = "Update PayrollArchive " & _
                " Set DatePaid =#" & strCheckDate & _
               "# WHERE DateEndPeriod =#" & mstrDateEndPeriod _
                & "# AND PayPeriodDesc <>'Manual'"
                ' The ID clause is built from the ticked rows and closed after the loop. For
                ' ticked IDs 3 and 8 the tail reads AND ( ID =3 OR ID =8). IDs go in unquoted, so
                ' they are compared as numbers.
                blnFirst = True

                With Me

                    For intRow = 0 To .mdtEmployeesDG.Rows.Count - 1
                        If CBool(.dgEmployees.Item(intRow, 1)) = True Then
                            strEmpID = CType(.dgEmployees.Item(intRow, 0), String)

                            If blnFirst = True Then
                                'First instance
                                strUpdateQuery &= " AND ( ID =" & strEmpID
                            Else
                                strUpdateQuery &= " OR ID =" & strEmpID
                            End If
                            blnFirst = False
                        End If

                    Next

                    'The extra end paranthes is required.
                    strUpdateQuery &= ")"

                End With
            End If
        Else
            MsgBox("Please check the box next to the item(s) to be updated.", MsgBoxStyle.OkOnly, "DorneVia")
            Call Me.Refresh()
            Exit Function
        End If

        'Update the database with the new CheckDate
        Call DBHelper.DBExecuteNonQuery(strUpdateQuery, dbh.strCnnPayroll)
        blnUpdate = True

        Return blnUpdate
    End Function

    ''' <summary>
    ''' Saves the Check Number column of every grid row to PayrollArchive. Returns False when no
    ''' check number cell has been edited or when an error is shown in the message box.
    ''' </summary>
    Private Function UpdateAllCheckNumbers() As Boolean
        '-- update all check numbers in the grid to the archive table
        Dim blnUpdate As Boolean
        Dim IntIndex As Integer
        Dim strUpdateQuery As String
        Dim strCheckLabel, strEmpID As String

        Try
            If blnCheckNumEdit = True Then
                Dim blnFirst As Boolean
                blnUpdate = False
                blnFirst = True
                ' One UPDATE per grid row, matched by ID and this pay period, whether or not the
                ' row is ticked.
                For IntIndex = 0 To mdtEmployeesDG.Rows.Count - 1
                    strEmpID = dgEmployees.Item(IntIndex, 0).ToString
                    ' An empty check number cell holds DBNull, whose ToString is an empty string,
                    ' so an empty string is stored rather than NULL. Apostrophes are doubled below
                    ' so a quote typed in the number stays inside the SQL literal.
                    strCheckLabel = dgEmployees.Item(IntIndex, 7).ToString
                    '-- Create second update statement
                    strUpdateQuery = "Update PayrollArchive " & _
                           " Set CheckNumber ='" & strCheckLabel.Replace("'", "''") & "' WHERE DateEndPeriod =#" & mstrDateEndPeriod & _
                           "# AND PayPeriodDesc <>'Manual'" & _
                           " AND ( ID =" & strEmpID & ")"
                    '-- Execute update statement
                    Call DBHelper.DBExecuteNonQuery(strUpdateQuery, dbh.strCnnPayroll)
                Next
                blnUpdate = True

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        Return blnUpdate
    End Function

    ''' <summary>
    ''' Builds the report query for the ticked rows and fills the temporary tables it joins. When
    ''' nothing is ticked it shows a message, returns False and leaves strQuery unset.
    ''' </summary>
    Private Function CreateCheck(ByRef strQuery As String) As Boolean
        'Creates the check(s) by building a SQL query.
        Dim intRow As Integer
        Dim strEmpID As String
        Dim blnBuild As Boolean = False
        Dim blnCheckboxCheck As Boolean = False
        Dim blnFirst As Boolean

        'Test for an item being selected
        For intRow = 0 To Me.mdtEmployeesDG.Rows.Count - 1
            If CBool(Me.mdtEmployeesDG.Rows(intRow)("chkbox")) = True Then
                blnCheckboxCheck = True
            End If
        Next

        If blnCheckboxCheck = True Then

            ' This query is handed to the report and runs later, after InsertTempCheckTable below
            ' has refilled TempCheckYTD. The inner join keeps only employees with a TempCheckYTD
            ' row. The SSN of each table is also returned under its own name, SSN and SSN1.
            strQuery = "SELECT PayrollArchive.SSN AS SSN, TempCheckYTD.SSN AS SSN1, * " & _
                    "FROM PayrollArchive INNER JOIN TempCheckYTD ON PayrollArchive.SSN = TempCheckYTD.SSN"

            ' For ticked IDs 3 and 8 the finished query ends WHERE ( ID =3 OR ID =8) ORDER BY
            ' LName, Fname, Minit.
            blnFirst = True
            With Me
                For intRow = 0 To .mdtEmployeesDG.Rows.Count - 1
                    If CBool(.dgEmployees.Item(intRow, 1)) = True Then
                        strEmpID = CType(.dgEmployees.Item(intRow, 0), String)
                        If blnFirst = True Then
                            'First instance
                            strQuery &= " WHERE ( ID =" & strEmpID
                        Else
                            strQuery &= " OR ID =" & strEmpID
                        End If
                        blnFirst = False
                    End If
                Next
                'The extra end paranthes is required.
                'Order the query so the checks will print out by alphabetical order.
                strQuery &= ") ORDER BY LName, Fname, Minit"
            End With
        Else
            MsgBox("Please check the box next to the item(s) to be printed.", MsgBoxStyle.OkOnly, "DorneVia")
            Call Me.Refresh()
            Exit Function
        End If

        Call InsertTempCheckTable()

        blnBuild = True

        Return blnBuild
    End Function

    ''' <summary>
    ''' Empties TempCheckYTD and TempCheck, then fills them for each ticked row using that row's
    ''' check date. The report query built in CreateCheck reads TempCheckYTD.
    ''' </summary>
    Private Sub InsertTempCheckTable()
        Dim intIndex As Integer
        Dim CheckDate As Object
        Dim strQuery As String
        Dim strCnn As String = dbh.strCnnPayroll
        Dim cnn As New OleDb.OleDbConnection(strCnn)
        Dim cmd As OleDb.OleDbCommand

        'Clear out the temp table before doing anything
        strQuery = " Delete * From TempCheckYTD" 'Adds the ability to print a check out of chronological order
        Call DBHelper.DBExecuteNonQuery(strQuery, strCnn)

        'Clear out the temporary TempCheck table
        strQuery = " Delete * From TempCheck" 'Adds the ability to print a check out of chronological order
        Call DBHelper.DBExecuteNonQuery(strQuery, strCnn)

        cnn.Open()
        For intIndex = 0 To mdtEmployeesDG.Rows.Count - 1
            If CBool(mdtEmployeesDG.Rows(intIndex)("chkbox")) = True Then
                ' A ticked row must already have a DatePaid, set through the Update button,
                ' because the value goes straight into the date literals below.
                CheckDate = mdtEmployeesDG.Rows(intIndex)("datepaid")

                'Insert new multiple at a time values in temporary TempCheckYTD table
                strQuery = "INSERT INTO TempCheckYTD "
                strQuery &= " SELECT "
                strQuery &= " SSN, "
                strQuery &= " Sum(GrossIncome) AS SumOfGrossIncome,"
                strQuery &= " Sum(GrossTaxableIncome) AS SumOfGrossTaxableIncome,"
                strQuery &= " Sum(NetIncome) AS SumOfNetIncome,"
                strQuery &= " Sum(IncomeTax) AS SumOfIncomeTax,"
                strQuery &= " Sum(StateIncomeTax) AS SumOfStateIncomeTax,"
                strQuery &= " Sum(LocalIncomeTax) AS SumOfLocalIncomeTax,"
                strQuery &= " Sum(SSTax) AS SumOfSSTax,"
                strQuery &= " Sum(MedicareTax) AS SumOfMedicareTax, "
                strQuery &= " Sum(UD1Val) AS SumOfUD1Val, "
                strQuery &= " Sum(UD2Val) AS SumOfUD2Val, "
                strQuery &= " Sum(UD3Val) AS SumOfUD3Val, "
                strQuery &= " Sum(UD4Val) AS SumOfUD4Val, "
                strQuery &= " Sum(UD5Val) AS SumOfUD5Val "
                strQuery &= " FROM PayrollArchive "
                ' The year-to-date window runs from the start of the check date's calendar year up
                ' to and including the check date, so the current check counts toward its own
                ' totals. For a check dated 3/15, rows paid 1/1 through 3/15 of that year are
                ' summed for this row's SSN, so each ticked check keeps the totals of its own date
                ' (an SSN ticked twice keeps its first). Manual rows are not filtered out here, so
                ' they count toward the totals.
                strQuery &= " WHERE ((DatePaid <= #" & CheckDate & "#)"
                strQuery &= " AND (YEAR(DatePaid)=Year(#" & CheckDate & "#)))"
                strQuery &= " AND SSN = ? AND SSN NOT IN (SELECT SSN FROM TempCheckYTD)"
                strQuery &= " GROUP BY SSN"
                'INSERT RECORDS INTO  TempCheckYTD table
                cmd = New OleDb.OleDbCommand(strQuery, cnn)
                cmd.Parameters.AddWithValue("SSN", mdtEmployeesDG.Rows(intIndex)("SSN"))
                cmd.ExecuteNonQuery()

                'Insert the check records into the TempCheck table.
                strQuery = " INSERT INTO TempCheck "
                strQuery &= " SELECT "
                strQuery &= " PayrollArchive.DatePaid,"
                strQuery &= " PayrollArchive.DateEndPeriod,"
                strQuery &= " PayrollArchive.DateSubmitted,"
                strQuery &= " PayrollArchive.LName,"
                strQuery &= " PayrollArchive.FName,"
                strQuery &= " PayrollArchive.MInit,"
                strQuery &= " PayrollArchive.SSN,"
                strQuery &= " PayrollArchive.MaritalStatus,"
                strQuery &= " PayrollArchive.NumOfAllowances,"
                strQuery &= " PayrollArchive.HrsRegular,"
                strQuery &= " PayrollArchive.HrsOT,"
                strQuery &= " PayrollArchive.HrsVacation,"
                strQuery &= " PayrollArchive.HrsSick,"
                strQuery &= " PayrollArchive.PaySalary,"
                strQuery &= " PayrollArchive.PayRegular,"
                strQuery &= " PayrollArchive.PayOT,"
                strQuery &= " PayrollArchive.PayVacation,"
                strQuery &= " PayrollArchive.PaySick,"
                strQuery &= " PayrollArchive.UDPay1Desc,"
                strQuery &= " PayrollArchive.UDPay2Desc,"
                strQuery &= " PayrollArchive.UDPay3Desc,"
                strQuery &= " PayrollArchive.UDPay4Desc,"
                strQuery &= " PayrollArchive.UDPay5Desc,"
                strQuery &= " PayrollArchive.UDPay1Val,"
                strQuery &= " PayrollArchive.UDPay2Val,"
                strQuery &= " PayrollArchive.UDPay3Val,"
                strQuery &= " PayrollArchive.UDPay4Val,"
                strQuery &= " PayrollArchive.UDPay5Val,"
                strQuery &= " PayrollArchive.GrossIncome,"
                strQuery &= " PayrollArchive.GrossTaxableIncome,"
                strQuery &= " PayrollArchive.NetIncome,"
                strQuery &= " PayrollArchive.SSTax,"
                strQuery &= " PayrollArchive.MedicareTax,"
                strQuery &= " PayrollArchive.IncomeTax,"
                strQuery &= " PayrollArchive.StateIncomeTax,"
                strQuery &= " PayrollArchive.LocalIncomeTax,"
                strQuery &= " PayrollArchive.UD1Desc,"
                strQuery &= " PayrollArchive.UD2Desc,"
                strQuery &= " PayrollArchive.UD3Desc,"
                strQuery &= " PayrollArchive.UD4Desc,"
                strQuery &= " PayrollArchive.UD5Desc,"
                strQuery &= " PayrollArchive.UD1Val,"
                strQuery &= " PayrollArchive.UD2Val,"
                strQuery &= " PayrollArchive.UD3Val,"
                strQuery &= " PayrollArchive.UD4Val,"
                strQuery &= " PayrollArchive.UD5Val,"
                strQuery &= " TempCheckYTD.SumOfGrossIncome,"
                strQuery &= " TempCheckYTD.SumOfGrossTaxableIncome,"
                strQuery &= " TempCheckYTD.SumOfNetIncome,"
                strQuery &= " TempCheckYTD.SumOfIncomeTax,"
                strQuery &= " TempCheckYTD.SumOfStateIncomeTax,"
                strQuery &= " TempCheckYTD.SumOfLocalIncomeTax,"
                strQuery &= " TempCheckYTD.SumOfSSTax,"
                strQuery &= " TempCheckYTD.SumOfMedicareTax, "
                strQuery &= " TempCheckYTD.SumOfUD1Val, "
                strQuery &= " TempCheckYTD.SumOfUD2Val, "
                strQuery &= " TempCheckYTD.SumOfUD3Val, "
                strQuery &= " TempCheckYTD.SumOfUD4Val, "
                strQuery &= " TempCheckYTD.SumOfUD5Val "
                strQuery &= " FROM PayrollArchive "
                ' The check date falls inside the year-to-date window above, so each copied check
                ' already has a matching totals row to join.
                strQuery &= " LEFT JOIN TempCheckYTD ON PayrollArchive.SSN = TempCheckYTD.SSN"
                ' Only this ticked row, paid on exactly this check date in the current period,
                ' excluding Manual rows, is copied.
                strQuery &= " WHERE (PayrollArchive.DatePaid = #" & CheckDate & "#"
                strQuery &= " AND PayrollArchive.DateEndPeriod =#" & mstrDateEndPeriod & "#"
                ' Not need to print anything for Manual Checks - which are out of sequence
                ' And everything in sequence has already been printed.
                strQuery &= " AND PayrollArchive.PayPeriodDesc <>'Manual')" ' 9-26-07 fixed check
                strQuery &= " AND PayrollArchive.ID = ?"
                strQuery &= " Order By PayrollArchive.LName, PayrollArchive.FName,PayrollArchive.DateEndPeriod,PayrollArchive.DateSubmitted"
                cmd = New OleDb.OleDbCommand(strQuery, cnn)
                cmd.Parameters.AddWithValue("ID", mdtEmployeesDG.Rows(intIndex)("ID"))
                cmd.ExecuteNonQuery()

            End If
        Next
        cnn.Close()
    End Sub

    Private Sub dtpCheckDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpCheckDate.ValueChanged
        ' Under en-us the short date text is month/day/year, the form that IsDate and the date
        ' literal in UpdateCheckDate expect.
        Me.txtCheckDate.Text = dtpCheckDate.Value.ToShortDateString
    End Sub

    Private Sub btnMargin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMargin.Click
        Dim frmMargin As New frmCheckMargin
        frmMargin.ShowDialog()
    End Sub

End Class
