' Moves payroll data files in and out of the program's folders through file dialogs, and keeps a
' small XML settings file. Tax tables are replaced by copying a chosen file over the program's
' TaxTables file after the old one is set aside. User data is imported from another payroll file
' into the current one by four import functions, each rebuilding one table inside a transaction.
' New payroll files are copied from a BlankPayroll template, backups are copied after compaction,
' and a chosen or created file's path is stored in ModuleMain.strPath. Settings live on one row of
' a UserSettings table, read by the Read functions and rewritten by the Write subs. Option Compare
' Text makes the = and <> tests on strings in this file ignore case.
Option Compare Text
Imports system.math
Imports adodb
Imports system.io

''' <summary>
''' Each Protected Friend function or sub runs one whole action on files or settings. The
''' user-facing actions show their own messages and report success as a Boolean, and the import
''' helpers report a row count.
''' </summary>
Public Class FileHelper

    ''' <summary>
    ''' Shared by the tax table import, the user data import and the open action. Each one sets
    ''' FileName, Filter and InitialDirectory again before showing the dialog, so no choice carries
    ''' over from a previous use.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As New OpenFileDialog
    ''' <summary>
    ''' Shared by the new-file and backup actions, which each set OverwritePrompt themselves. It is
    ''' off for a new file, which does its own existence check, and on for a backup.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As New SaveFileDialog
    Private strDBPassword As String
    ''' <summary>
    ''' Supplies the program and user data folders, the database extension, the current connection
    ''' string, table row counts, file verification and compaction used throughout.
    ''' </summary>
    Private dbh As New DBHelper

    ''' <summary>
    ''' Returns True only after the chosen file passes verification and is copied to TaxTables with
    ''' the database extension. Cancel, a failed check or any failed step returns False. The steps
    ''' run in a fixed order: verify, refuse the file already in use, set the current tables aside
    ''' under a dated name, then copy.
    ''' </summary>
    Protected Friend Function ImportTaxtableFile() As Boolean
        Dim dtbl As New DataTable
        Dim strPath, strSQL As String
        Dim strSourceName, strTargetName As String
        Dim strFilter, strLeftOver As String
        Dim K As Integer
        Dim blnSuccess As Boolean

        ' Tax tables live under the program folder (AppPath), not the user data folder
        ' (AppDataPath) that holds payroll files.
        strPath = dbh.AppPath & "\ProgramDataBase"

        With OpenFileDialog1
            .FileName = ""
            .Title = "Select file to be opened"
            ' The pattern has no dot before the extension. With an extension of mde it reads
            ' TaxTables*mde, which lists both TaxTables.mde and the dated TaxTables_ copies made
            ' below, so a set-aside copy can be picked again.
            .Filter = dbh.DBExtension & " files (TaxTables." & dbh.DBExtension & ")|TaxTables*" & dbh.DBExtension
            .DefaultExt = dbh.DBExtension
            ' Swapping backslashes for slashes and passing the result through GetFullPath gives an
            ' absolute path in the platform's own separator form. The same normalization is used
            ' for every dialog folder and path comparison here.
            .InitialDirectory = IO.Path.GetFullPath(Replace(strPath, "\", "/"))
        End With

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

            strSourceName = OpenFileDialog1.FileName

            Try
                ' A False result ends the import and returns False with no message from this
                ' function. Only an exception shows the error text below.
                blnSuccess = dbh.TaxTablesVerify(strSourceName)
                If blnSuccess = False Then Exit Function
            Catch ex As Exception
                strFilter = "Program was unable to open tax table file." & vbNewLine & Err.Description
                MsgBox(strFilter, MsgBoxStyle.OKOnly, "DorneVia")
                ' Nothing has been moved yet at this point, so the current tax tables are
                ' untouched.
                Return False
            End Try


            Try
                strTargetName = dbh.AppPath & "\ProgramDataBase\TaxTables." & dbh.DBExtension
                ' Both paths are normalized the same way before comparing, and under Option
                ' Compare Text the test ignores case. Picking the live file itself is therefore
                ' caught before anything is renamed, and the function returns False.
                If IO.Path.GetFullPath(Replace(strSourceName, "\", "/")) = IO.Path.GetFullPath(Replace(strTargetName, "\", "/")) Then
                    MsgBox("The file you selected is the default tax table. It is the tax table that is currently used by DorneVia .", MsgBoxStyle.OKOnly, "DorneVia")
                    Exit Function
                End If
                ' Example: with extension mde the name is TaxTables_ followed by the eight digits
                ' of today's month, day and year, then .mde; the format string supplies the dot.
                ' Only one set-aside copy is kept per day. An earlier one from the same day is
                ' deleted first because Rename cannot move onto an existing name.
                strLeftOver = dbh.AppPath & "\ProgramDataBase\TaxTables_" & Format(Now(), "MMddyyyy.") & dbh.DBExtension
                ' Dir returns an empty string when nothing matches the path, which is the
                ' existence test used throughout this class.
                If Dir(strLeftOver) <> "" Then
                    Kill(strLeftOver)
                End If

                If Dir(strTargetName) <> "" Then
                    ' Renaming instead of copying frees the target name for FileCopy and keeps the
                    ' old tables on disk for the restore in the Catch below.
                    Rename(strTargetName, strLeftOver)
                End If

            Catch ex As Exception
                MsgBox("Program was unable to remove current tax tables.", MsgBoxStyle.OKOnly, "DorneVia")
                Return False
            End Try


            Try
                ' After the rename this normally finds nothing. It clears whatever still sits at
                ' the target name so FileCopy writes a fresh file.
                If Dir(strTargetName) <> "" Then
                    Kill(strTargetName)
                End If
                FileCopy(strSourceName, strTargetName)

            Catch ex As Exception
                ' The tables set aside above are put back, so the program keeps its tax tables.
                If Dir(strTargetName) = "" And Dir(strLeftOver) <> "" Then Rename(strLeftOver, strTargetName)
                MsgBox("Program was unable to import the new tax tables.", MsgBoxStyle.OKOnly, "DorneVia")
                Return False
            End Try


            MsgBox("Tax tables were imported successfully.", MsgBoxStyle.OKOnly, "DorneVia")
            Return True
        Else
            ' Cancelling the dialog touches no file and returns False.
            MsgBox("Tax table import has been canceled.", MsgBoxStyle.OKOnly, "DorneVia")
            Return False
        End If

    End Function

    ''' <summary>
    ''' Copies employee, company, deduction setup and wage setup data from a chosen payroll file
    ''' into the current one. Cancel, an unreadable file or an error during the table steps returns
    ''' False. A file that fails the Version test or is the file in use also returns False, through
    ''' Exit Function. A pass that reaches the end returns True even when no table changed.
    ''' </summary>
    Protected Friend Function ImportUserInfo() As Boolean
        Dim dtbl As New DataTable
        Dim strPath, strSQL As String
        Dim strSourceName, strTargetName As String
        Dim strFilter, strLeftOver, strError As String
        Dim strImportedTables As String
        Dim strMsg As String
        Dim intAnswer As Integer

        Dim K As Integer

        ' Starts the dialog in the user data folder, where new payroll files are created.
        strPath = dbh.AppDataPath & "\UserDataBase"

        With OpenFileDialog1
            .FileName = ""
            .Title = "Select file to be opened"
            ' With no dot before the extension, the pattern *mde also lists names that merely end
            ' in those letters.
            .Filter = dbh.DBExtension & " files (Payroll." & dbh.DBExtension & ")|*" & dbh.DBExtension
            .DefaultExt = dbh.DBExtension
            .InitialDirectory = IO.Path.GetFullPath(Replace(strPath, "\", "/"))

        End With

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

            strSourceName = OpenFileDialog1.FileName

            Try
                strSQL = "Select * from Version"
                ' Only the Version table is read here. A file is accepted when the first column of
                ' that table is named PayrollDBVersion; a file without a Version table is not.
                dbh.GetTable(dtbl, strSQL, CStr(dbh(strSourceName)))

                With dtbl
                    ' The column name test ignores case under Option Compare Text. AndAlso keeps
                    ' Columns(0) from being read on a table with no columns.
                    If .Columns.Count > 0 AndAlso .Columns(0).ColumnName = "PayrollDBVersion" Then
                    Else
                        strFilter = "This is not a valid Payroll file"
                        MsgBox(strFilter, MsgBoxStyle.OKOnly, "DorneVia")
                        Exit Function
                    End If
                End With
            Catch ex As Exception
                strError = "Unable to open Payroll file." & vbNewLine & Err.Description
                MsgBox(strError, MsgBoxStyle.OKOnly, "DorneVia")
                Return False
            End Try

            Try

                ' The path stored in the settings file names the database in use. An empty result
                ' skips the same-file test below.
                strTargetName = ReadPayrollDBPath()

                ' UCase on both sides and Option Compare Text each make this comparison ignore
                ' case. Choosing the open file stops the import before any table is touched.
                If strTargetName <> "" AndAlso UCase(IO.Path.GetFullPath(Replace(strSourceName, "\", "/"))) = UCase(IO.Path.GetFullPath(Replace(strTargetName, "\", "/"))) Then
                    MsgBox("The file you selected is the file that is currently in use.", MsgBoxStyle.OKOnly, "DorneVia")
                    Exit Function
                End If

                ' When the count is not numeric, the employee step is skipped entirely and adds no
                ' line. Existing employees need a Yes before their rows are replaced, while an
                ' empty table imports without asking. GetEmployeeCount is called twice here.
                If IsNumeric(dbh.GetEmployeeCount()) Then
                    If dbh.GetEmployeeCount() > 0 Then
                        strMsg = "The current payroll file contains employee information that will be permanently deleted if the employee import is continued."
                        strMsg = strMsg & vbNewLine & vbNewLine & " Would you like to continue with the employee import?"
                        intAnswer = MsgBox(strMsg, MsgBoxStyle.YesNo)
                        ' Any answer other than Yes skips this table and leaves it untouched.
                        If intAnswer = MsgBoxResult.Yes Then
                            ' Each import returns the source row count, 0 when the source table is
                            ' empty (the target is left as it is), or -1 after its own error
                            ' message. Anything not above zero takes the Else text.
                            If ImportEmployeeInfo(strSourceName) > 0 Then
                                strImportedTables = strImportedTables & vbNewLine & "- Employee"
                            Else
                                strImportedTables = strImportedTables & vbNewLine & "- Employee (Update was not performed because the source file did not contain Employee information.)"
                            End If
                        End If
                    Else
                        If ImportEmployeeInfo(strSourceName) > 0 Then
                            strImportedTables = strImportedTables & vbNewLine & "- Employee"
                        Else
                            strImportedTables = strImportedTables & vbNewLine & "- Employee (Update was not performed because the source file did not contain Employee information.)"
                        End If
                    End If
                End If


                ' Follows the employee pattern without the numeric test. Existing company rows
                ' need a Yes, and an empty table imports without asking.
                If dbh.GetCompanyCount() > 0 Then
                    strMsg = "The current payroll file contains company information that will be permanently deleted and replaced if the company import is continued."
                    strMsg = strMsg & vbNewLine & vbNewLine & " Would you like to continue with the company import?"
                    intAnswer = MsgBox(strMsg, MsgBoxStyle.YesNo)
                    If intAnswer = MsgBoxResult.Yes Then
                        If ImportCompanyInfo(strSourceName) > 0 Then
                            strImportedTables = strImportedTables & vbNewLine & "- Company"
                        Else
                            strImportedTables = strImportedTables & vbNewLine & "- Company (Update was not performed because the source file did not contain Comapny information.)"
                        End If
                    End If
                Else
                    If ImportCompanyInfo(strSourceName) > 0 Then
                        strImportedTables = strImportedTables & vbNewLine & "- Company"
                    Else
                        strImportedTables = strImportedTables & vbNewLine & "- Company (Update was not performed because the source file did not contain Comapny information.)"
                    End If
                End If


                ' Deduction and wage setups are imported only into empty tables and never replace
                ' existing rows. No question is asked, and a result of zero or -1 adds no line to
                ' the summary.
                If dbh.GetUDPayrollDeductionsCount() = 0 Then
                    If ImportDeductionInfo(strSourceName) > 0 Then
                        strImportedTables = strImportedTables & vbNewLine & "- Payroll Deduction Setup"
                    End If
                End If

                If dbh.GetUDPayrollWagesCount() = 0 Then
                    If ImportWageInfo(strSourceName) > 0 Then
                        strImportedTables = strImportedTables & vbNewLine & "- Payroll Wage Setup"
                    End If
                End If


                ' Each entry begins with a line break, so the summary shows one table per line.
                ' The string was never assigned when nothing ran, and Len of it is 0, which gives
                ' the second message.
                If Len(strImportedTables) > 0 Then
                    MsgBox("The following data was successfully imported: " & strImportedTables, MsgBoxStyle.OKOnly, "DorneVia")
                Else
                    MsgBox("No data was imported.", MsgBoxStyle.OKOnly, "DorneVia")
                End If
                Return True

            Catch ex As Exception
                MsgBox("Program was unable to update the database.", MsgBoxStyle.OKOnly, "DorneVia")
                Return False
            End Try

        Else
            MsgBox("Data import has been canceled.", MsgBoxStyle.OKOnly, "DorneVia")
            Return False
        End If

    End Function


    ''' <summary>
    ''' Replaces every row of the current Employee table with the rows of the chosen file. Source
    ''' and target are both read first. Only source columns whose caption also exists in the target
    ''' are written, so extra source columns are dropped and target columns absent from the source
    ''' are left out of the INSERT.
    ''' </summary>
    Protected Friend Function ImportEmployeeInfo(ByVal strSourceName As String) As Integer
        Dim strSQL As String
        Dim dtblSource As New DataTable
        Dim dtblTarget As New DataTable
        Dim strSourceColumn As String
        Dim strDestinationColumnList As String
        Dim strDestinationValueList As String
        Dim strValue As String
        Dim strDataType As String
        Dim rowCount As Integer
        Dim colCount As Integer

        Dim arrValue(), arrName() As String
        ' A separate connection to the current database, opened only when there are rows to write.
        ' The DELETE and every INSERT run on it under one transaction.
        Dim cnnPayroll As New OleDb.OleDbConnection(dbh.strCnnPayroll)
        Dim trnPayroll As OleDb.OleDbTransaction

        Try

            strSQL = "SELECT * FROM Employee"
            ' The source table is read using the value dbh yields for the chosen path, passed
            ' where the next line passes the current connection string.
            dbh.GetTable(dtblSource, strSQL, CStr(dbh(strSourceName)))
            ' Only the target's column set is used from this read; its rows are not.
            dbh.GetTable(dtblTarget, strSQL, CStr(dbh.strCnnPayroll))

            ' An empty source leaves the current rows as they are. Otherwise they are deleted and
            ' the source rows inserted in one transaction, so a failed insert changes nothing.
            If dtblSource.Rows.Count > 0 Then
                cnnPayroll.Open()
                trnPayroll = cnnPayroll.BeginTransaction()
                ' The DELETE runs inside the transaction before any INSERT, so the old rows remain
                ' until Commit.
                strSQL = "DELETE * FROM Employee"
                Call New OleDb.OleDbCommand(strSQL, cnnPayroll, trnPayroll).ExecuteNonQuery()

                With dtblSource
                    ' The name and value buffers are sized once to the source column count and
                    ' overwritten for each row.
                    ReDim arrName(.Columns.Count - 1)
                    ReDim arrValue(.Columns.Count - 1)

                    ' Each row builds its own statement. The column list and value list grow side
                    ' by side, so their entries stay in the same order.
                    For rowCount = 0 To .Rows.Count - 1
                        strDestinationColumnList = "INSERT INTO Employee ("
                        strDestinationValueList = " Values("

                        For colCount = 0 To .Columns.Count - 1

                            ' The caption equals the column name unless set otherwise, and it is
                            ' the key for matching a target column.
                            arrName(colCount) = .Columns(colCount).Caption


                            If dtblTarget.Columns.Contains(arrName(colCount)) Then
                                ' Null fields are skipped, column and value alike, so each
                                ' statement lists only the columns that hold data in that row.
                                If Not IsDBNull(.Rows(rowCount)(colCount)) Then
                                    ' The invariant culture keeps numbers in one form whatever the
                                    ' machine's locale, for example 12.5 stays 12.5 rather than
                                    ' 12,5.
                                    arrValue(colCount) = Convert.ToString(.Rows(rowCount)(colCount), Globalization.CultureInfo.InvariantCulture)
                                    strDataType = .Columns(colCount).DataType.ToString

                                    ' A list still ending in ( has no column yet, which decides
                                    ' whether a comma goes before this entry. Example: a row with
                                    ' a text column Name holding A'B and a Decimal column Rate of
                                    ' 12.5 builds INSERT INTO Employee (Name,Rate)  Values(
                                    ' 'A''B',12.5).
                                    If Right(strDestinationColumnList, 1) = "(" Then
                                        strDestinationColumnList = strDestinationColumnList & arrName(colCount)
                                        ' The value form depends on the column type. Text is
                                        ' quoted with each single quote doubled, a DateTime goes
                                        ' between # signs as a date literal, and any other type is
                                        ' written bare as its invariant text.
                                        If strDataType = "System.String" Then
                                            strDestinationValueList = strDestinationValueList & " '" & Replace(arrValue(colCount), "'", "''") & "'"
                                        ElseIf strDataType = "System.DateTime" Then
                                            strDestinationValueList = strDestinationValueList & " #" & arrValue(colCount) & "#"
                                        Else
                                            strDestinationValueList = strDestinationValueList & " " & arrValue(colCount)
                                        End If
                                    Else
                                        strDestinationColumnList = strDestinationColumnList & "," & arrName(colCount)
                                        If strDataType = "System.String" Then
                                            strDestinationValueList = strDestinationValueList & ",'" & Replace(arrValue(colCount), "'", "''") & "'"
                                        ElseIf strDataType = "System.DateTime" Then
                                            strDestinationValueList = strDestinationValueList & ",#" & arrValue(colCount) & "#"
                                        Else
                                            strDestinationValueList = strDestinationValueList & "," & arrValue(colCount)
                                        End If
                                    End If
                                End If
                            End If
                        Next

                        ' Both lists are closed only after every column has been looked at, so the
                        ' statement always has matching parentheses.
                        strDestinationColumnList = strDestinationColumnList & ")"
                        strDestinationValueList = strDestinationValueList & ")"

                        ' One INSERT runs per source row. An error on any row ends the loop and
                        ' returns -1; the transaction is not committed, so no row is changed.
                        strSQL = strDestinationColumnList & " " & strDestinationValueList
                        Call New OleDb.OleDbCommand(strSQL, cnnPayroll, trnPayroll).ExecuteNonQuery()

                    Next

                End With

                ' Commit makes the delete and all inserts permanent together. The connection is
                ' closed only here and in the Catch.
                trnPayroll.Commit()
                cnnPayroll.Close()
            End If
            ' For an empty source this is 0, and no connection was opened.
            Return dtblSource.Rows.Count
        Catch ex As Exception
            ' Closing the connection rolls back the transaction that was not committed.
            cnnPayroll.Close()
            MsgBox("Program was unable to update Employee Information.", MsgBoxStyle.OKOnly, "DorneVia")
            Return -1
        End Try

    End Function


    ''' <summary>
    ''' Does for the Company table what ImportEmployeeInfo does for Employee. It has the same return
    ''' values, column matching, null skipping and quoting rules; only the table name and message
    ''' differ.
    ''' </summary>
    Protected Friend Function ImportCompanyInfo(ByVal strSourceName As String) As Integer
        Dim strSQL As String
        Dim dtblSource As New DataTable
        Dim dtblTarget As New DataTable
        Dim strSourceColumn As String
        Dim strDestinationColumnList As String
        Dim strDestinationValueList As String
        Dim strValue As String
        Dim strDataType As String
        Dim rowCount As Integer
        Dim colCount As Integer

        Dim arrValue(), arrName() As String
        Dim cnnPayroll As New OleDb.OleDbConnection(dbh.strCnnPayroll)
        Dim trnPayroll As OleDb.OleDbTransaction

        Try

            strSQL = "SELECT * FROM Company"
            dbh.GetTable(dtblSource, strSQL, CStr(dbh(strSourceName)))
            ' As with employees, only the target's columns matter from this read.
            dbh.GetTable(dtblTarget, strSQL, CStr(dbh.strCnnPayroll))

            ' An empty source leaves the current rows as they are. Otherwise they are deleted and
            ' the source rows inserted in one transaction, so a failed insert changes nothing.
            If dtblSource.Rows.Count > 0 Then
                cnnPayroll.Open()
                trnPayroll = cnnPayroll.BeginTransaction()
                ' The old company rows are removed inside the transaction and stay in place until
                ' Commit.
                strSQL = "DELETE * FROM Company"
                Call New OleDb.OleDbCommand(strSQL, cnnPayroll, trnPayroll).ExecuteNonQuery()

                With dtblSource
                    ReDim arrName(.Columns.Count - 1)
                    ReDim arrValue(.Columns.Count - 1)

                    For rowCount = 0 To .Rows.Count - 1
                        strDestinationColumnList = "INSERT INTO Company("
                        strDestinationValueList = " Values("
                        For colCount = 0 To .Columns.Count - 1

                            arrName(colCount) = .Columns(colCount).Caption

                            ' A source column with no same-named target column is never added to
                            ' either list.
                            If dtblTarget.Columns.Contains(arrName(colCount)) Then
                                If Not IsDBNull(.Rows(rowCount)(colCount)) Then
                                    arrValue(colCount) = Convert.ToString(.Rows(rowCount)(colCount), Globalization.CultureInfo.InvariantCulture)
                                    strDataType = .Columns(colCount).DataType.ToString

                                    If Right(strDestinationColumnList, 1) = "(" Then
                                        strDestinationColumnList = strDestinationColumnList & arrName(colCount)
                                        If strDataType = "System.String" Then
                                            ' Text values are quoted with single quotes doubled;
                                            ' dates and other types follow the same forms as the
                                            ' employee import.
                                            strDestinationValueList = strDestinationValueList & "'" & Replace(arrValue(colCount), "'", "''") & "'"
                                        ElseIf strDataType = "System.DateTime" Then
                                            strDestinationValueList = strDestinationValueList & " #" & arrValue(colCount) & "#"
                                        Else
                                            strDestinationValueList = strDestinationValueList & " " & arrValue(colCount)
                                        End If
                                    Else
                                        strDestinationColumnList = strDestinationColumnList & "," & arrName(colCount)
                                        If strDataType = "System.String" Then
                                            strDestinationValueList = strDestinationValueList & ",'" & Replace(arrValue(colCount), "'", "''") & "'"
                                        ElseIf strDataType = "System.DateTime" Then
                                            strDestinationValueList = strDestinationValueList & ",#" & arrValue(colCount) & "#"
                                        Else
                                            strDestinationValueList = strDestinationValueList & "," & arrValue(colCount)
                                        End If
                                    End If
                                End If
                            End If

                        Next

                        strDestinationColumnList = strDestinationColumnList & ")"
                        strDestinationValueList = strDestinationValueList & ")"

                        strSQL = strDestinationColumnList & " " & strDestinationValueList
                        ' An error on any row jumps to the Catch before Commit, so the DELETE is
                        ' undone along with the inserts already run.
                        Call New OleDb.OleDbCommand(strSQL, cnnPayroll, trnPayroll).ExecuteNonQuery()

                    Next

                End With

                ' Both steps take effect only here, together.
                trnPayroll.Commit()
                cnnPayroll.Close()
            End If
            Return dtblSource.Rows.Count
        Catch ex As Exception
            ' Closing the connection rolls back the transaction that was not committed.
            cnnPayroll.Close()
            MsgBox("Program was unable to update Company Information.", MsgBoxStyle.OKOnly, "DorneVia")
            Return -1
        End Try

    End Function


    ''' <summary>
    ''' Gives UDPayrollDeductions the same all-or-nothing replacement as the other imports, with the
    ''' same return values. ImportUserInfo calls it only when the current table is empty.
    ''' </summary>
    Protected Friend Function ImportDeductionInfo(ByVal strSourceName As String) As Integer
        Dim strSQL As String
        Dim dtblSource As New DataTable
        Dim dtblTarget As New DataTable
        Dim strSourceColumn As String
        Dim strDestinationColumnList As String
        Dim strDestinationValueList As String
        Dim strValue As String
        Dim strDataType As String
        Dim rowCount As Integer
        Dim colCount As Integer

        Dim arrValue(), arrName() As String
        Dim cnnPayroll As New OleDb.OleDbConnection(dbh.strCnnPayroll)
        Dim trnPayroll As OleDb.OleDbTransaction

        Try

            strSQL = "SELECT * FROM UDPayrollDeductions"
            dbh.GetTable(dtblSource, strSQL, CStr(dbh(strSourceName)))
            dbh.GetTable(dtblTarget, strSQL, CStr(dbh.strCnnPayroll))

            ' An empty source leaves the current rows as they are. Otherwise they are deleted and
            ' the source rows inserted in one transaction, so a failed insert changes nothing.
            If dtblSource.Rows.Count > 0 Then
                cnnPayroll.Open()
                trnPayroll = cnnPayroll.BeginTransaction()
                strSQL = "DELETE * FROM UDPayrollDeductions"
                ' Runs before the inserts inside the transaction, like the other imports.
                Call New OleDb.OleDbCommand(strSQL, cnnPayroll, trnPayroll).ExecuteNonQuery()

                With dtblSource
                    ReDim arrName(.Columns.Count - 1)
                    ReDim arrValue(.Columns.Count - 1)

                    For rowCount = 0 To .Rows.Count - 1
                        strDestinationColumnList = "INSERT INTO UDPayrollDeductions("
                        strDestinationValueList = " Values("
                        For colCount = 0 To .Columns.Count - 1

                            arrName(colCount) = .Columns(colCount).Caption

                            ' The column match and the null test form one AndAlso condition, so a
                            ' row field is read only for columns the target also has.
                            If dtblTarget.Columns.Contains(arrName(colCount)) AndAlso Not IsDBNull(.Rows(rowCount)(colCount)) Then
                                arrValue(colCount) = Convert.ToString(.Rows(rowCount)(colCount), Globalization.CultureInfo.InvariantCulture)
                                strDataType = .Columns(colCount).DataType.ToString


                                If Right(strDestinationColumnList, 1) = "(" Then
                                    strDestinationColumnList = strDestinationColumnList & arrName(colCount)
                                    If strDataType = "System.String" Then
                                        strDestinationValueList = strDestinationValueList & " '" & Replace(arrValue(colCount), "'", "''") & "'"
                                    ElseIf strDataType = "System.DateTime" Then
                                        strDestinationValueList = strDestinationValueList & " #" & arrValue(colCount) & "#"
                                    Else
                                        strDestinationValueList = strDestinationValueList & " " & arrValue(colCount)
                                    End If
                                Else
                                    strDestinationColumnList = strDestinationColumnList & "," & arrName(colCount)
                                    If strDataType = "System.String" Then
                                        strDestinationValueList = strDestinationValueList & ",'" & Replace(arrValue(colCount), "'", "''") & "'"
                                    ElseIf strDataType = "System.DateTime" Then
                                        strDestinationValueList = strDestinationValueList & ",#" & arrValue(colCount) & "#"
                                    Else
                                        strDestinationValueList = strDestinationValueList & "," & arrValue(colCount)
                                    End If
                                End If
                            End If
                        Next

                        strDestinationColumnList = strDestinationColumnList & ")"
                        strDestinationValueList = strDestinationValueList & ")"

                        strSQL = strDestinationColumnList & " " & strDestinationValueList
                        ' One INSERT per source row. A failure on any row leaves the transaction
                        ' uncommitted.
                        Call New OleDb.OleDbCommand(strSQL, cnnPayroll, trnPayroll).ExecuteNonQuery()

                    Next
                End With

                ' Commit makes the delete and all inserts permanent in one step.
                trnPayroll.Commit()
                cnnPayroll.Close()
            End If
            Return dtblSource.Rows.Count
        Catch ex As Exception
            ' Closing the connection rolls back the transaction that was not committed.
            cnnPayroll.Close()
            MsgBox("Program was unable to update Payroll Deduction Setup Information.", MsgBoxStyle.OKOnly, "DorneVia")
            Return -1
        End Try

    End Function

    ''' <summary>
    ''' Gives UDPayrollWages the same all-or-nothing replacement as the other imports.
    ''' ImportUserInfo calls it only when the current table is empty.
    ''' </summary>
    Protected Friend Function ImportWageInfo(ByVal strSourceName As String) As Integer
        Dim strSQL As String
        Dim dtblSource As New DataTable
        Dim dtblTarget As New DataTable
        Dim strSourceColumn As String
        Dim strDestinationColumnList As String
        Dim strDestinationValueList As String
        Dim strValue As String
        Dim strDataType As String
        Dim rowCount As Integer
        Dim colCount As Integer

        Dim arrValue(), arrName() As String
        Dim cnnPayroll As New OleDb.OleDbConnection(dbh.strCnnPayroll)
        Dim trnPayroll As OleDb.OleDbTransaction

        Try


            strSQL = "SELECT * FROM UDPayrollWages"
            dbh.GetTable(dtblSource, strSQL, CStr(dbh(strSourceName)))
            dbh.GetTable(dtblTarget, strSQL, CStr(dbh.strCnnPayroll))

            ' An empty source leaves the current rows as they are. Otherwise they are deleted and
            ' the source rows inserted in one transaction, so a failed insert changes nothing.
            If dtblSource.Rows.Count > 0 Then
                cnnPayroll.Open()
                trnPayroll = cnnPayroll.BeginTransaction()
                strSQL = "DELETE * FROM UDPayrollWages"
                ' The old wage setup rows are deleted under the transaction and kept until Commit.
                Call New OleDb.OleDbCommand(strSQL, cnnPayroll, trnPayroll).ExecuteNonQuery()

                With dtblSource
                    ReDim arrName(.Columns.Count - 1)
                    ReDim arrValue(.Columns.Count - 1)

                    For rowCount = 0 To .Rows.Count - 1
                        strDestinationColumnList = "INSERT INTO UDPayrollWages("
                        strDestinationValueList = " Values("
                        For colCount = 0 To .Columns.Count - 1

                            arrName(colCount) = .Columns(colCount).Caption

                            ' Columns the target lacks, and null fields, are left out of the
                            ' statement for that row.
                            If dtblTarget.Columns.Contains(arrName(colCount)) AndAlso Not IsDBNull(.Rows(rowCount)(colCount)) Then
                                arrValue(colCount) = Convert.ToString(.Rows(rowCount)(colCount), Globalization.CultureInfo.InvariantCulture)
                                strDataType = .Columns(colCount).DataType.ToString


                                If Right(strDestinationColumnList, 1) = "(" Then
                                    strDestinationColumnList = strDestinationColumnList & arrName(colCount)
                                    If strDataType = "System.String" Then
                                        strDestinationValueList = strDestinationValueList & " '" & Replace(arrValue(colCount), "'", "''") & "'"
                                    ElseIf strDataType = "System.DateTime" Then
                                        strDestinationValueList = strDestinationValueList & " #" & arrValue(colCount) & "#"
                                    Else
                                        strDestinationValueList = strDestinationValueList & " " & arrValue(colCount)
                                    End If
                                Else
                                    strDestinationColumnList = strDestinationColumnList & "," & arrName(colCount)
                                    If strDataType = "System.String" Then
                                        strDestinationValueList = strDestinationValueList & ",'" & Replace(arrValue(colCount), "'", "''") & "'"
                                    ElseIf strDataType = "System.DateTime" Then
                                        strDestinationValueList = strDestinationValueList & ",#" & arrValue(colCount) & "#"
                                    Else
                                        strDestinationValueList = strDestinationValueList & "," & arrValue(colCount)
                                    End If
                                End If
                            End If
                        Next

                        strDestinationColumnList = strDestinationColumnList & ")"
                        strDestinationValueList = strDestinationValueList & ")"

                        strSQL = strDestinationColumnList & " " & strDestinationValueList
                        ' An error here goes to the Catch before Commit.
                        Call New OleDb.OleDbCommand(strSQL, cnnPayroll, trnPayroll).ExecuteNonQuery()

                    Next
                End With

                ' The delete and inserts take effect only on this path.
                trnPayroll.Commit()
                cnnPayroll.Close()
            End If
            Return dtblSource.Rows.Count
        Catch ex As Exception
            ' Closing the connection rolls back the transaction that was not committed.
            cnnPayroll.Close()
            MsgBox("Program was unable to update Payroll Wage Setup Information.", MsgBoxStyle.OKOnly, "DorneVia")
            Return -1
        End Try

    End Function


    ''' <summary>
    ''' Copies the BlankPayroll template under a new name the user picks and stores that name in
    ''' ModuleMain.strPath. Cancel, an existing name or a failed copy returns False.
    ''' </summary>
    Protected Friend Function CreateNewPayrollFile() As Boolean

        Dim strSourceName, strPath As String
        Dim strTargetName As String

        Dim strError As String


        strPath = dbh.AppDataPath & "\UserDataBase"

        With SaveFileDialog1
            .FileName = ""
            .Title = "Create New Payroll File"
            ' With extension mde this shows mde files (*.mde) and lists *.mde, and DefaultExt adds
            ' .mde to a name typed without one.
            .Filter = dbh.DBExtension & " files (*." & dbh.DBExtension & ")|*." & dbh.DBExtension
            .DefaultExt = dbh.DBExtension
            .InitialDirectory = IO.Path.GetFullPath(Replace(strPath, "\", "/"))
            ' The overwrite prompt is off because an existing file is refused outright below.
            .OverwritePrompt = False
        End With

        If SaveFileDialog1.ShowDialog() <> DialogResult.OK Then
            Return False
        End If

        With SaveFileDialog1
            ' Exit Function here returns False after the message, leaving the existing file as it
            ' is.
            If Dir(.FileName) <> "" Then
                MsgBox(.FileName & " already exists. " & vbNewLine & "This file can not be overwritten. Please enter another name for your file.", MsgBoxStyle.OKOnly, "DorneVia")
                Exit Function
            Else
                strTargetName = .FileName
            End If
        End With

        ' The template has no extension; FileCopy writes its contents under the chosen name.
        strSourceName = dbh.AppPath & "\ProgramDataBase\BlankPayroll"

        Try
            FileCopy(strSourceName, strTargetName)
        Catch ex As Exception
            strError = "Program was unable to create a new payroll file" & vbNewLine & Err.Description
            MsgBox(strError, MsgBoxStyle.OKOnly, "DorneVia")
            Return False
        End Try


        ' ModuleMain.strPath changes only after a successful copy, so a failed create leaves the
        ' stored path as it was.
        ModuleMain.strPath = strTargetName
        Return True
    End Function

    ''' <summary>
    ''' Creates Payroll.mde in the user data folder from the template only when that file is absent.
    ''' It returns True after a copy, and False with a message after a failed copy. When the file
    ''' already exists it returns False with no message and copies nothing.
    ''' </summary>
    Protected Friend Function CreateNewPayrollFileAfterInstall() As Boolean

        Dim strSourceName, strTargetName As String
        Dim strError As String

        ' The name is fixed with the mde extension rather than taken from DBExtension.
        strTargetName = dbh.AppDataPath & "\UserDataBase\Payroll.mde"
        strSourceName = dbh.AppPath & "\ProgramDataBase\BlankPayroll"

        If Dir(strTargetName) = "" Then
            Try
                FileCopy(strSourceName, strTargetName)
                strPath = strTargetName

                Return True
            Catch ex As Exception
                strError = "Program was unable to create a new payroll file" & vbNewLine & Err.Description
                MsgBox(strError, MsgBoxStyle.OKOnly, "DorneVia")
                Return False
            End Try
        End If
    End Function

    ''' <summary>
    ''' Lets the user pick a payroll file and checks it with PayrollTablesVerify. When the file
    ''' passes, its path is stored in ModuleMain.strPath. Cancel returns False through the default
    ''' result, as does a failed check, and the stored path changes only on success.
    ''' </summary>
    Protected Friend Function SelectPayrollFileToOpen() As Boolean

        Dim strPath, strSourceName, strTargetName As String
        Dim dtbl As DataTable
        Dim strError As String
        Dim blnSuccess As Boolean

        strPath = dbh.AppDataPath & "\UserDataBase"

        With OpenFileDialog1
            .FileName = ""
            .InitialDirectory = IO.Path.GetFullPath(Replace(strPath, "\", "/"))
            .Title = "Select file to be opened"
            .Filter = dbh.DBExtension & " files (*." & dbh.DBExtension & ")|*" & dbh.DBExtension
            .DefaultExt = dbh.DBExtension
        End With

        dtbl = New DataTable

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then

            strSourceName = OpenFileDialog1.FileName

            Try
                ' An exception from the check is caught and shown below. A plain False result
                ' returns with no message from this function.
                blnSuccess = dbh.PayrollTablesVerify(strSourceName)
                If blnSuccess = False Then Return False
            Catch ex As Exception
                strError = "Program was unable to open payroll file." & vbNewLine & Err.Description
                MsgBox(strError, MsgBoxStyle.OKOnly, "DorneVia")
                Return False
            End Try

            ModuleMain.strPath = strSourceName

            Return True
        End If

    End Function

    ''' <summary>
    ''' Compacts the current payroll database and copies it to a name the user picks. The copy
    ''' source is the current database path, wherever the file is.
    ''' </summary>
    Protected Friend Function CreateBackupPayrollFile() As Boolean

        ' Returns True only after the copy succeeds. Cancel returns False silently, and a failed
        ' copy returns False after a message.
        Dim blnSuccess As Boolean
        Dim strSourceName, strPath As String
        Dim strTargetName As String

        strSourceName = dbh.PayrollFileName()
        strPath = ModuleMain.strPath
        strTargetName = dbh.AppDataPath & "\UserDataBase"

        With SaveFileDialog1
            .Title = "Enter backup file name. (No Extention)"
            .Filter = dbh.DBExtension & " files (*." & dbh.DBExtension & ")|*." & dbh.DBExtension
            .DefaultExt = dbh.DBExtension
            .InitialDirectory = IO.Path.GetFullPath(Replace(strTargetName, "\", "/"))
            ' The default name is the value of PayrollFileName plus _Backup. DefaultExt then adds
            ' the extension, which is why the title asks for none.
            .FileName = strSourceName & "_Backup"
            .OverwritePrompt = True
        End With

        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then

            With SaveFileDialog1
                strTargetName = .FileName
            End With

            ' Compaction runs before the copy, so the backup holds the compacted file. It sits
            ' outside the Try, so an error there reaches the caller.
            dbh.CompactPayrollDB()

            Try

                FileCopy(strPath, strTargetName)
                Return True

            Catch ex As Exception
                MsgBox("Backup Failed." & vbNewLine & Err.Description, MsgBoxStyle.OKOnly, "DorneVia")
            End Try
        End If

    End Function

    ''' <summary>
    ''' Returns the PayrollDBPath field of the first settings row, or an empty string when the table
    ''' has no rows. An absent settings file also gives an empty string, because ReadUserXMLFile
    ''' then supplies a fresh row of empty strings.
    ''' </summary>
    Protected Friend Function ReadPayrollDBPath() As String
        Dim dtblProgramSettings As DataTable
        Dim strPayrollDBPath As String

        Try

            ' ReadUserXMLFile runs twice here, so the file is read twice; the row count is checked
            ' on the second result and the value taken from the first.
            dtblProgramSettings = ReadUserXMLFile.Tables("UserSettings")
            If ReadUserXMLFile.Tables("UserSettings").Rows.Count > 0 Then
                ' A file written by WriteXml without a schema reads back with text columns,
                ' matching the String result.
                strPayrollDBPath = dtblProgramSettings.Rows(0)("PayrollDBPath")
            Else
                strPayrollDBPath = ""
            End If
            dtblProgramSettings = Nothing

            Return strPayrollDBPath


        Catch ex As Exception
            strPayrollDBPath = 1
            Return strPayrollDBPath
        End Try

    End Function

    ''' <summary>
    ''' Uses the same lookup as ReadPayrollDBPath for the CheckPrint_TopAdjust field. It returns an
    ''' empty string when the table has no rows.
    ''' </summary>
    Protected Friend Function ReadCheckPrint_TopAdjust() As String
        Dim dtblProgramSettings As DataTable
        Dim strCheckPrint_TopAdjust As String

        Try

            dtblProgramSettings = ReadUserXMLFile.Tables("UserSettings")
            If ReadUserXMLFile.Tables("UserSettings").Rows.Count > 0 Then
                ' Only row 0 is read, the same row the writers change.
                strCheckPrint_TopAdjust = dtblProgramSettings.Rows(0)("CheckPrint_TopAdjust")
            Else
                strCheckPrint_TopAdjust = ""
            End If
            dtblProgramSettings = Nothing

            Return strCheckPrint_TopAdjust

        Catch ex As Exception
            strCheckPrint_TopAdjust = 1
            Return strCheckPrint_TopAdjust
        End Try

    End Function

    ''' <summary>
    ''' Uses the same lookup as ReadPayrollDBPath for the CheckPrint_LeftAdjust field. It returns an
    ''' empty string when the table has no rows.
    ''' </summary>
    Protected Friend Function ReadCheckPrint_LeftAdjust() As String
        Dim dtblProgramSettings As DataTable
        Dim strCheckPrint_LeftAdjust As String

        Try
            dtblProgramSettings = ReadUserXMLFile.Tables("UserSettings")
            If ReadUserXMLFile.Tables("UserSettings").Rows.Count > 0 Then
                ' The value is returned as stored text; no conversion to a number happens here.
                strCheckPrint_LeftAdjust = dtblProgramSettings.Rows(0)("CheckPrint_LeftAdjust")
            Else
                strCheckPrint_LeftAdjust = ""
            End If
            dtblProgramSettings = Nothing

            Return strCheckPrint_LeftAdjust

        Catch ex As Exception
            strCheckPrint_LeftAdjust = 1
            Return strCheckPrint_LeftAdjust
        End Try

    End Function

    ''' <summary>
    ''' Loads the settings through CreateUserSettingDataSet, so other fields are kept and missing
    ''' columns are added. It sets only PayrollDBPath on the first row and then rewrites the whole
    ''' file. A write failure shows a message and is not rethrown, while a failure while loading is
    ''' outside the Try and reaches the caller.
    ''' </summary>
    Protected Friend Sub WritePayrollDBPathToXMLFile(ByVal strPayrollDBPath As String)

        Dim strTargetName As String
        Dim dtstProgramSettings As New DataSet

        ' This is the same path ReadUserXMLFile reads, so the readers see what is written here.
        strTargetName = dbh.AppPath & "\ProgramDataBase\UserSettings.xml"


        dtstProgramSettings = CreateUserSettingDataSet(strTargetName)
        dtstProgramSettings.Tables("UserSettings").Rows(0)("PayrollDBPath") = strPayrollDBPath

        Try
            ' WriteXml replaces the whole file with the data alone, without a schema.
            dtstProgramSettings.WriteXml(strTargetName)
        Catch
            MsgBox("Unable to save program settings." & vbCrLf & Err.Description, vbOKOnly, "DorneVia")
        Finally
            dtstProgramSettings = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Stores both check print offsets in one write, following the same load, change and rewrite
    ''' order as WritePayrollDBPathToXMLFile.
    ''' </summary>
    Protected Friend Sub WriteCheckPrintAdjustToXMLFile(ByVal strTopAdjust As String, ByVal strLeftAdjust As String)

        Dim strTargetName As String
        Dim dtstProgramSettings As New DataSet

        strTargetName = dbh.AppPath & "\ProgramDataBase\UserSettings.xml"


        ' Loading first keeps PayrollDBPath as it was in the file.
        dtstProgramSettings = CreateUserSettingDataSet(strTargetName)
        dtstProgramSettings.Tables("UserSettings").Rows(0)("CheckPrint_TopAdjust") = strTopAdjust
        dtstProgramSettings.Tables("UserSettings").Rows(0)("CheckPrint_LeftAdjust") = strLeftAdjust

        Try
            dtstProgramSettings.WriteXml(strTargetName)
        Catch
            MsgBox("Unable to save program settings." & vbCrLf & Err.Description, vbOKOnly, "DorneVia")
        Finally
            dtstProgramSettings = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Returns the settings file as read when it exists and parses. Otherwise it returns the
    ''' DataSet built by CreateUserSettingDataSet, which for an absent file is a new one-row table
    ''' of empty strings. A successful read here adds no missing columns.
    ''' </summary>
    Private Function ReadUserXMLFile() As DataSet

        Dim dstProgramSettings As New DataSet
        Dim strTargetName As String

        strTargetName = dbh.AppPath & "\ProgramDataBase\UserSettings.xml"

        If Dir(strTargetName) <> "" Then

            Try
                dstProgramSettings.ReadXml(strTargetName)
                Return dstProgramSettings
            Catch
                Return CreateUserSettingDataSet(strTargetName)
            End Try

        Else

            Return CreateUserSettingDataSet(strTargetName)

        End If


    End Function

    ''' <summary>
    ''' Builds the settings DataSet that the writers change. For an existing file it holds the
    ''' file's contents plus any of the three columns the file lacks, each set to an empty string on
    ''' the first row. For an absent file it is a new UserSettings table with the three columns and
    ''' one row of empty strings.
    ''' </summary>
    Private Function CreateUserSettingDataSet(ByVal strSourceName As String) As DataSet
        Dim dstProgramSettings As New DataSet
        Dim dtblNew As DataTable
        Dim dtCols As DataColumnCollection
        Dim drowNew As DataRow

        ' An existing file must contain a UserSettings table with at least one row, since row 0 is
        ' used here without a check. Every other method also reads or writes only row 0.
        If Dir(strSourceName) <> "" Then
            dstProgramSettings.ReadXml(strSourceName)
            With dstProgramSettings
                If IsNothing(.Tables("UserSettings").Columns("PayrollDBPath")) Then
                    With .Tables("UserSettings")
                        .Columns.Add("PayrollDBPath", GetType(System.String))
                        ' The first row, the one read and written, takes an empty value in the
                        ' newly added column.
                        .Rows(0)("PayrollDBPath") = ""
                    End With
                End If

                ' Each column is checked separately, so a file holding only some of the settings
                ' gains just the missing ones.
                If IsNothing(.Tables("UserSettings").Columns("CheckPrint_TopAdjust")) Then
                    With .Tables("UserSettings")
                        .Columns.Add("CheckPrint_TopAdjust", GetType(System.String))
                        .Rows(0)("CheckPrint_TopAdjust") = ""
                    End With
                End If


                If IsNothing(.Tables("UserSettings").Columns("CheckPrint_LeftAdjust")) Then
                    With .Tables("UserSettings")
                        .Columns.Add("CheckPrint_LeftAdjust", GetType(System.String))
                        .Rows(0)("CheckPrint_LeftAdjust") = ""
                    End With
                End If
            End With
        Else
            ' The table must be named UserSettings, the name every reader and writer looks up.
            dtblNew = New DataTable("UserSettings")
            dtCols = dtblNew.Columns
            dtCols.Add("PayrollDBPath", GetType(System.String))
            dtCols.Add("CheckPrint_LeftAdjust", GetType(System.String))
            dtCols.Add("CheckPrint_TopAdjust", GetType(System.String))
            dstProgramSettings.Tables.Add(dtblNew)
            drowNew = dtblNew.NewRow()
            drowNew("PayrollDBPath") = ""
            drowNew("CheckPrint_LeftAdjust") = ""
            drowNew("CheckPrint_TopAdjust") = ""
            ' Adding exactly one row gives the writers a row 0 to fill on first use.
            dtblNew.Rows.Add(drowNew)
        End If

        Return dstProgramSettings
    End Function

End Class
