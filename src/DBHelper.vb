Option Compare Text

Imports System.Data.OleDb
Friend Class DBHelper
    ''' <summary>
    ''' Password placed in the Jet OLEDB:Database Password setting of all three connection-string
    ''' properties and of both connection strings in CompactPayrollDB, so every database this class
    ''' opens must share it.
    ''' </summary>
    Dim strAccessPW As String = "YOUR_ACCESS_DB_PASSWORD"
    ''' <summary>
    ''' Extension used for the tax table path and for the _New and _Old files in CompactPayrollDB.
    ''' PayrollFileName cuts four characters off the payroll name, which matches only an extension
    ''' of this length plus its dot.
    ''' </summary>
    Dim strDBExtension As String = "mde"

    ''' <summary>
    ''' Returns the FileVersion of the executable file in AppPath, or an empty string when reading
    ''' it throws, for example when that file is missing. The function has no declared type, so
    ''' callers receive an Object.
    ''' </summary>
    Protected Friend Function AppVersion()
        Dim strAppName As Object = "DorneVia.exe"
        Dim strFullPathAndName As String
        Try
            ' AppPath ends without a separator, so one is put back before the file name.
            strFullPathAndName = AppPath() & "\" & strAppName
            AppVersion = FileVersionInfo.GetVersionInfo(strFullPathAndName).FileVersion
        Catch
            AppVersion = ""
        End Try
    End Function
    ''' <summary>
    ''' Name the runtime gives the current application domain.
    ''' </summary>
    Protected Friend Function AppName() As String
        AppName = (AppDomain.CurrentDomain.FriendlyName)
    End Function
    ''' <summary>
    ''' Application folder without its trailing separator, so "C:\App\" becomes "C:\App". Callers
    ''' append "\" and a name to it.
    ''' </summary>
    Protected Friend Function AppPath() As String
        Dim strBaseDir As String
        Dim intBaseDirLen As Integer
        strBaseDir = AppDomain.CurrentDomain.BaseDirectory
        intBaseDirLen = Len(strBaseDir)
        ' Left drops the last character on the rule that BaseDirectory ends with a separator. A
        ' base directory without one would lose the last letter of its folder name.
        AppPath = Left(strBaseDir, intBaseDirLen - 1)
    End Function
    ''' <summary>
    ''' Shared data folder chosen by operating system version. Major version 6 and above (Vista
    ''' onward) roots it under ProgramData, and 5 and below roots it under the All Users application
    ''' data folder. The two branches together cover every version, so strTempPath is always set.
    ''' </summary>
    Protected Friend Function AppDataPath() As String
        'VISTA: C:\ProgramData
        'WIN7, WIN8: C:\ProgramData
        'XP: C:\Documents and Settings\All Users\Application Data 
        Dim strTempPath As String
        ' The first three characters of the system directory give its drive root, so
        ' "C:\Windows\system32" gives "C:\" and the folder follows the drive Windows is on.
        Dim driveletter As String

        If System.Environment.OSVersion.Version.Major > 5 Then
            'VistA
            driveletter = Left(System.Environment.SystemDirectory, 3)
            strTempPath = driveletter & "ProgramData\VelteTo\DorneVia 2009"

        ElseIf System.Environment.OSVersion.Version.Major <= 5 Then
            'xp
            driveletter = Left(System.Environment.SystemDirectory, 3)
            strTempPath = driveletter & "Documents and Settings\All Users\Application Data\VelteTo\DorneVia 2009"
        End If


        ' Trim strips only spaces at the ends, and the assembled path has none.
        AppDataPath = Trim(strTempPath)
    End Function
    ''' <summary>
    ''' Returns the system directory itself, trimmed of surrounding spaces.
    ''' </summary>
    Protected Friend Function AppLICPath() As String
        Dim strTempPath As String = System.Environment.SystemDirectory
        AppLICPath = Trim(strTempPath)

    End Function

    ''' <summary>
    ''' Read-only in effect: the setter discards the value, so the extension stays the one held in
    ''' strDBExtension.
    ''' </summary>
    Public Property DBExtension()
        Set(ByVal value)

        End Set
        Get
            Return strDBExtension
        End Get
    End Property

    ''' <summary>
    ''' File name of the payroll database without folder or extension. Each pass of the loop drops
    ''' everything up to the first backslash. For example, "C:/Data/Pay.mde" becomes
    ''' "C:\Data\Pay.mde", then "Data\Pay.mde", then "Pay.mde". The final pass finds no backslash
    ''' (InStr gives 0), keeps the whole string and ends the loop.
    ''' </summary>
    Protected Friend Function PayrollFileName()
        Dim intlen As Integer
        Dim lngPos As Integer
        ' Forward slashes are turned into backslashes so that both kinds of separator split
        ' folders.
        Dim strPay As String = Replace(strPath, "/", "\")
        intlen = Len(strPay)    'lngPos holds revers order slash postions
        lngPos = 1              'intlen hold lenght of the Variant 
        Do While lngPos > 0
            intlen = Len(strPay)                            'getting lenght of the current variant part
            lngPos = InStr(strPay, "\")
            ' With lngPos at 0 this is Mid(strPay, 1, intlen), the whole string, so the last pass
            ' changes nothing.
            strPay = Mid(strPay, lngPos + 1, intlen - lngPos)   'getting next part of variant
        Loop

        ' Drops the last four characters, the dot and a three-letter extension, so "Pay.mde"
        ' becomes "Pay". A name shorter than four characters gives a negative length here, and Mid
        ' raises an error.
        strPay = Mid(strPay, 1, Len(strPay) - 4)

        PayrollFileName = strPay
    End Function

    'Payroll Database
    Public Property strCnnPayroll() 'Get connection string
        Set(ByVal value)

        End Set
        Get
            ' Built on each read from strPath, so the string always follows the currently selected
            ' payroll file, and the setter ignores its value. The options other than Data Source
            ' are the same in all three connection properties: shared mode, the class password and
            ' Jet engine type 5.
            Dim strPayrollPath As String = strPath
            Return "Provider=Microsoft.Jet.OLEDB.4.0;Password=''; " &
                "User ID=Admin;" &
                "Data Source=" & strPayrollPath & "; " &
                "Mode=Share Deny None;" &
                "Extended Properties='' ; " &
                "Jet OLEDB:System database=''; " &
                "Jet OLEDB:Registry Path=''; " &
                "Jet OLEDB:Database Password='" & strAccessPW & "'; " &
                "Jet OLEDB:Engine Type=5; " &
                "Jet OLEDB:Database Locking Mode=1; " &
                "Jet OLEDB:Global Partial Bulk Ops=2; " &
                "Jet OLEDB:Global Bulk Transactions=1; " &
                "Jet OLEDB:New Database Password=''; " &
                "Jet OLEDB:Create System Database=False; " &
                "Jet OLEDB:Encrypt Database=False; " &
                "Jet OLEDB:Don't Copy Locale on Compact=False; " &
                "Jet OLEDB:Compact Without Replica Repair=True; " &
                "Jet OLEDB:SFP=False"
        End Get
    End Property

    'Tax Table Database
    Public Property strCnnTaxtable() 'Get connection string
        Set(ByVal value)

        End Set
        Get
            ' Same location that TaxTablesFound checks: the ProgramDataBase subfolder of the
            ' application folder, file TaxTables with strDBExtension.
            Dim strPayrollPath As String = AppPath() & "\ProgramDataBase\TaxTables." & strDBExtension
            Return "Provider=Microsoft.Jet.OLEDB.4.0;Password=''; " &
                "User ID=Admin;" &
                "Data Source=" & strPayrollPath & "; " &
                "Mode=Share Deny None;" &
                "Extended Properties='' ; " &
                "Jet OLEDB:System database=''; " &
                "Jet OLEDB:Registry Path=''; " &
                "Jet OLEDB:Database Password='" & strAccessPW & "'; " &
                "Jet OLEDB:Engine Type=5; " &
                "Jet OLEDB:Database Locking Mode=1; " &
                "Jet OLEDB:Global Partial Bulk Ops=2; " &
                "Jet OLEDB:Global Bulk Transactions=1; " &
                "Jet OLEDB:New Database Password=''; " &
                "Jet OLEDB:Create System Database=False; " &
                "Jet OLEDB:Encrypt Database=False; " &
                "Jet OLEDB:Don't Copy Locale on Compact=False; " &
                "Jet OLEDB:Compact Without Replica Repair=True; " &
                "Jet OLEDB:SFP=False"
        End Get
    End Property

    'Generic Database
    Default Public Property strCnnGeneric(ByVal strpath As String) 'Get connection string
        Set(ByVal value)

        End Set
        Get
            ' Default property, so an instance indexed with a path gives a connection string for
            ' any file using the shared password. TaxTablesVerify and PayrollTablesVerify use it
            ' on files chosen by path.
            Return "Provider=Microsoft.Jet.OLEDB.4.0;Password=''; " &
                "User ID=Admin;" &
                "Data Source=" & strpath & "; " &
                "Mode=Share Deny None;" &
                "Extended Properties='' ; " &
                "Jet OLEDB:System database=''; " &
                "Jet OLEDB:Registry Path=''; " &
                "Jet OLEDB:Database Password='" & strAccessPW & "'; " &
                "Jet OLEDB:Engine Type=5; " &
                "Jet OLEDB:Database Locking Mode=1; " &
                "Jet OLEDB:Global Partial Bulk Ops=2; " &
                "Jet OLEDB:Global Bulk Transactions=1; " &
                "Jet OLEDB:New Database Password=''; " &
                "Jet OLEDB:Create System Database=False; " &
                "Jet OLEDB:Encrypt Database=False; " &
                "Jet OLEDB:Don't Copy Locale on Compact=False; " &
                "Jet OLEDB:Compact Without Replica Repair=True; " &
                "Jet OLEDB:SFP=False"
        End Get
    End Property

    ''' <summary>
    ''' Runs one statement on its own connection and closes it, returning True on success. On any
    ''' failure it closes the connection if one was created, shows the error in a message box and
    ''' falls out of the function, so the result is False. Errors never reach the caller, who sees
    ''' only the Boolean. The calls in this class all pass strCnnPayroll.
    ''' </summary>
    Protected Friend Shared Function DBExecuteNonQuery(ByVal strQuery As String, ByVal strCnn As String) As Boolean
        'Sub execute DDL type statement given as strQuery against database having connection string given as strCnn
        Dim cnnDB As OleDbConnection
        Dim cmdDB As OleDbCommand
        Try
            cnnDB = New OleDbConnection(strCnn)
            cmdDB = New OleDbCommand(strQuery, cnnDB)
            ' Opened through the command's Connection, which is cnnDB, so the Close below releases
            ' it.
            cmdDB.Connection.Open()
            cmdDB.ExecuteNonQuery()
            cnnDB.Close()
            Return True
        Catch
            If Not IsNothing(cnnDB) Then cnnDB.Close()
            MsgBox("Data update encountered problems" & vbCrLf & Err.Description, vbOKOnly, "DorneVia")
        End Try
    End Function

    ''' <summary>
    ''' Fill opens the closed connection itself and leaves it closed again. It appends to rows
    ''' already in tblData, so callers that reuse a table clear it first, as CheckFoundInArchive
    ''' does. A failed query shows a message and leaves tblData as it was, without raising. Callers
    ''' then see an empty table, which the verify methods read as an incompatible file.
    ''' </summary>
    Protected Friend Sub GetTable(ByRef tblData As DataTable, ByVal strQuery As String, ByVal strcnn As String)
        'Sub retrieves data from database with strCnn connection string, base on SQL statement strQuery
        'and put it into DataTable tblData
        Dim cnnDB As OleDbConnection
        Dim daDB As OleDbDataAdapter
        cnnDB = New OleDbConnection(strcnn)
        daDB = New OleDbDataAdapter(strQuery, cnnDB)
        Try
            daDB.Fill(tblData)
        Catch
            MsgBox("Unable to access data. " & vbCrLf & Err.Description, vbOKOnly, "DorneVia")
        End Try
        cnnDB.Close()
    End Sub

    ''' <summary>
    ''' Unlike GetTable, it never closes cnnDB, so the caller keeps ownership of the connection and
    ''' can run several queries over it.
    ''' </summary>
    Protected Friend Sub GetTableA(ByRef tblData As DataTable, ByVal strQuery As String, ByRef cnnDB As OleDbConnection)
        'This sub assumes that the connection is open
        'Sub retrieves data from database given as cnndb, base on SQL statement strQuery
        'and put it into DataTable tblData
        Dim daDB As OleDbDataAdapter
        daDB = New OleDbDataAdapter(strQuery, cnnDB)
        Try
            daDB.Fill(tblData)
        Catch
            MsgBox("Unable to access data. " & vbCrLf & Err.Description, vbOKOnly, "DorneVia")
        End Try
    End Sub

    ''' <summary>
    ''' The adapter, bound to strQuery and a new payroll connection, is handed back through daDB.
    ''' The returned table carries strTableName and is empty when the query fails, after the message
    ''' box.
    ''' </summary>
    Protected Friend Function FillTable(ByVal strTableName As String, ByVal strQuery As String, ByRef daDB As OleDbDataAdapter) As DataTable
        'Returns DataTable strTableName filled from the payroll database by SQL statement strQuery;
        'daDB returns the adapter that filled it
        FillTable = New DataTable(strTableName)
        daDB = New OleDbDataAdapter(strQuery, New OleDbConnection(strCnnPayroll))
        Try
            daDB.Fill(FillTable)
        Catch
            MsgBox("Unable to access data. " & vbCrLf & Err.Description, vbOKOnly, "DorneVia")
        End Try
    End Function

    ''' <summary>
    ''' Writes back the pending changes of tblSource. The command builder derives INSERT, UPDATE and
    ''' DELETE commands from the SELECT in strQuery, so that query has to name one table and return
    ''' its primary key for updates and deletes to be generated. Only rows whose RowState marks a
    ''' change are sent. Errors appear in a message box and are not raised, and rows written before
    ''' a failure stay written.
    ''' </summary>
    Protected Friend Sub SaveDataTableToDB(ByRef tblSource As DataTable, ByVal strQuery As String, ByVal strcnn As String)
        'Sub updates database with strCnn connection string, base on SQL statement strQuery
        'and put put data from tblData DataTable

        If IsNothing(tblSource) Then Exit Sub
        Dim cnnDB As OleDbConnection
        Dim daDB As OleDbDataAdapter
        Dim cbDB As OleDbCommandBuilder

        cnnDB = New OleDbConnection(strcnn)
        daDB = New OleDbDataAdapter(strQuery, cnnDB)

        ' The builder attaches to daDB when created, so Update uses its commands without the
        ' builder being referenced again.
        cbDB = New OleDbCommandBuilder(daDB)

        Try
            daDB.Update(tblSource)
        Catch
            MsgBox(Err.Description, vbOKOnly, "DorneVia")
        End Try
        cnnDB.Close()
    End Sub

    ''' <summary>
    ''' Sends one UPDATE per row through UpdateDB_WithDataRow, in row order, passing the keys on.
    ''' blnWriteNulls keeps its default of False, so null fields are left untouched. An empty table
    ''' sends nothing.
    ''' </summary>
    Protected Friend Sub UpdateDB_WithDataTable(ByVal dtSource As DataTable, ByVal strTableName As String, Optional ByVal strKey1 As String = "", Optional ByVal strKey2 As String = "", Optional ByVal strKey3 As String = "")
        'write a datatable to database updating each datarow
        Dim i, ii As Integer
        With dtSource
            If .Rows.Count > 0 Then
                For ii = 0 To .Rows.Count - 1
                    UpdateDB_WithDataRow(dtSource.Rows(ii), strTableName, strKey1, strKey2, strKey3)
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Builds and runs an UPDATE for one row, always against the payroll database and always
    ''' matched on the row's SSN column, which must exist. Each column with a non-blank value
    ''' becomes an assignment, and the column named strKey1 is left out of SET. Blank values are
    ''' skipped, or written as NULL when blnWriteNulls is set and the field is DBNull. Example: with
    ''' table Employee, key "SSN", SSN "123", LName "O'Neil" and Rate 12.5, the statement is UPDATE
    ''' Employee SET [LName]='O''Neil' ,[Rate]=12.5 Where SSN = '123'.
    ''' </summary>
    Protected Friend Sub UpdateDB_WithDataRow(ByVal dtSource As DataRow, ByVal strTableName As String, Optional ByVal strKey1 As String = "", Optional ByVal strKey2 As String = "", Optional ByVal strKey3 As String = "", Optional ByVal blnWriteNulls As Boolean = False)
        Dim strColumnName, StrColumnType As String
        Dim introw, i As Integer
        Dim strQuery As String
        Dim newrow As Boolean
        With dtSource.Table
            ' Position of the row in its own table, used for every lookup below. The row must
            ' already be added to that table, because a detached row gives -1 and the Rows(-1)
            ' lookups then fail.
            introw = .Rows.IndexOf(dtSource)
            If .Columns.Count > 0 Then
                strQuery = "UPDATE " & strTableName
                strQuery &= " SET "
                ' Stays True until the first assignment is written. It decides whether a comma
                ' goes before the next assignment and, at the end, whether there is anything to
                ' send.
                newrow = True
                For i = 0 To .Columns.Count - 1
                    strColumnName = .Columns.Item(i).ColumnName
                    StrColumnType = .Columns.Item(i).DataType.ToString
                    ' Skips the key column only when a key was given; with strKey1 empty, every
                    ' column is set, SSN included. Option Compare Text makes the name match
                    ' case-insensitive.
                    If Not (strColumnName = strKey1 And Not strKey1 = "") Then
                        ' DBNull turns into an empty string here, so null fields land in the
                        ' ElseIf below. Text made only of spaces is also skipped, but it is never
                        ' written as NULL because it is not DBNull.
                        If Len(Trim(.Rows(introw).Item(i).ToString)) <> 0 Then
                            If newrow Then
                                If StrColumnType = "System.String" Then
                                    ' Strings are quoted, and each single quote is doubled so the
                                    ' value stays one literal.
                                    strQuery &= "[" & strColumnName & "]=" & "'" & Replace(.Rows(introw).Item(strColumnName).ToString, "'", "''") & "' "
                                    newrow = False
                                ElseIf StrColumnType = "System.DateTime" Then
                                    ' Dates are written as their string form between # signs, the
                                    ' Jet date literal.
                                    strQuery &= "[" & strColumnName & "]=" & "#" & .Rows(introw).Item(strColumnName) & "# "
                                    newrow = False
                                Else
                                    ' Other types, such as numbers, go in as their string form
                                    ' without quotes.
                                    strQuery &= "[" & strColumnName & "]=" & .Rows(introw).Item(strColumnName) & " "
                                    newrow = False
                                End If
                            Else
                                If StrColumnType = "System.String" Then
                                    strQuery &= "," & "[" & strColumnName & "]=" & "'" & Replace(.Rows(introw).Item(strColumnName).ToString, "'", "''") & "' "
                                    newrow = False
                                ElseIf StrColumnType = "System.DateTime" Then
                                    strQuery &= "," & "[" & strColumnName & "]=" & "#" & .Rows(introw).Item(strColumnName) & "# "
                                    newrow = False
                                Else
                                    strQuery &= "," & "[" & strColumnName & "]=" & .Rows(introw).Item(strColumnName) & " "
                                    newrow = False
                                End If

                            End If
                        ElseIf blnWriteNulls And IsDBNull(.Rows(introw).Item(i)) Then
                            ' An empty value is written as no value, when the caller asks for it.
                            strQuery &= IIf(newrow, "", ",") & "[" & strColumnName & "]=NULL "
                            newrow = False
                        End If
                    End If
                Next
                ' The row's SSN picks the record to change, and quotes in it are doubled like
                ' other strings.
                strQuery &= "Where SSN = '" & Replace(.Rows(introw).Item("SSN").ToString, "'", "''") & "'"
                If Not newrow Then DBExecuteNonQuery(strQuery, strCnnPayroll) 'execute update if there is somthing to update
            End If
        End With
    End Sub

    ''' <summary>
    ''' True when the tax table file exists in the application's ProgramDataBase folder and passes
    ''' TaxTablesVerify. Any message boxes shown come from that check.
    ''' </summary>
    Protected Friend Function TaxTablesFound() As Boolean
        'return true if tax tbles are present

        Dim strQuery As String
        Dim strCnn As String
        Dim strPathandFile As String
        Dim tblPayroll As DataTable

        tblPayroll = New DataTable
        strPathandFile = AppPath() & "\ProgramDataBase\TaxTables." & strDBExtension
        Return TaxTablesVerify(strPathandFile)

    End Function

    ''' <summary>
    ''' Checks a tax table file by its Version table, and a missing file returns False quietly. A
    ''' Version table that could not be read (GetTable then yields no columns), or whose first
    ''' column is not TaxDBVersion, shows a message and falls out of the function as False.
    ''' Otherwise only the first row's TaxDBVersion counts: values from 4 up to but not including 5
    ''' pass. So 4 and 4.5 pass, while 3.9 and 5 fail.
    ''' </summary>
    Protected Friend Function TaxTablesVerify(ByVal strPathandFile As String) As Boolean
        Dim tblPayroll As DataTable
        Dim strQuery As String
        Dim strCnn As String
        Dim strErr As String
        Dim blnRetVal As Boolean

        tblPayroll = New DataTable
        ' Dir returns an empty string when no file matches the path.
        If Dir(strPathandFile) = "" Then
            Return False
        End If
        strCnn = strCnnGeneric(strPathandFile)
        'Verify version
        strQuery = "Select * from Version"
        GetTable(tblPayroll, strQuery, strCnn)

        With tblPayroll
            ' OrElse keeps Columns(0) from being read on a table with no columns.
            If .Columns.Count = 0 OrElse .Columns(0).ColumnName <> "TaxDBVersion" Then
                strErr = "The tax table file you selected is not compatable with this version of DorneVia."
                MsgBox(strErr, vbOKOnly, "DorneVia")
            ' The first row is read without a row count check, so the table must hold at least one
            ' row.
            ElseIf .Rows(0).Item("TaxDBVersion") < 4 Or .Rows(0).Item("TaxDBVersion") >= 5 Then
                strErr = "The tax table file you selected is not compatable with this version of DorneVia."
                MsgBox(strErr, vbOKOnly, "DorneVia")
                Return False
            Else
                Return True
            End If
        End With

    End Function

    ''' <summary>
    ''' Same check for a payroll file: the first column must be PayrollDBVersion, and the first
    ''' row's value must be at least 3 and below 4. Both failure branches show a message and end
    ''' without a Return, so the function yields False. A missing file returns False with no
    ''' message.
    ''' </summary>
    Protected Friend Function PayrollTablesVerify(ByVal strPathandFile As String) As Boolean
        Dim tblPayroll As DataTable
        Dim strQuery As String
        Dim strCnn As String
        Dim strErr As String
        Dim blnRetVal As Boolean

        tblPayroll = New DataTable
        If Dir(strPathandFile) = "" Then
            Return False
        End If
        strCnn = strCnnGeneric(strPathandFile)
        'Verify version
        strQuery = "Select * from Version"
        GetTable(tblPayroll, strQuery, strCnn)

        With tblPayroll
            If .Columns.Count = 0 OrElse .Columns(0).ColumnName <> "PayrollDBVersion" Then
                strErr = "This is not a valid payroll file. File operation has been canceled."
                MsgBox(strErr, vbOKOnly, "DorneVia")
            ElseIf .Rows(0).Item("PayrollDBVersion") < 3 Or .Rows(0).Item("PayrollDBVersion") >= 4 Then
                strErr = "The payroll file you selected is not compatable with this version of DorneVia.  File operation has been canceled."
                MsgBox(strErr, vbOKOnly, "DorneVia")
            Else
                Return True
            End If
        End With

    End Function

    ''' <summary>
    ''' Number of user-defined deduction rows that have a description. The Count query returns
    ''' exactly one row, so the loop runs once, and the value, read as text, is converted to Integer
    ''' on assignment. Rows with a Null description fail the &lt;&gt; '' test as well, so they are
    ''' not counted. Any error returns 0, the same as no rows.
    ''' </summary>
    Protected Friend Function GetUDPayrollDeductionsCount() As Integer
        Dim comPayroll As New OleDbCommand
        Dim cnnPayroll As OleDbConnection
        Dim drPayroll As OleDbDataReader
        Dim strQuery As String
        Dim lngItemCnt As Integer

        cnnPayroll = New OleDbConnection(strCnnPayroll)
        Try
            cnnPayroll.Open()
            comPayroll.Connection = cnnPayroll
            strQuery = "SELECT Count(*) as ItemCnt FROM UDPayrollDeductions WHERE Description <> ''"
            comPayroll.CommandText = strQuery
            drPayroll = comPayroll.ExecuteReader
            While drPayroll.Read
                lngItemCnt = drPayroll.Item("ItemCnt").ToString
            End While
            drPayroll.Close()
            cnnPayroll.Close()
            GetUDPayrollDeductionsCount = lngItemCnt
        Catch
            cnnPayroll.Close()
            GetUDPayrollDeductionsCount = 0
        End Try
    End Function
    ''' <summary>
    ''' Same count for user-defined wage rows, with the same 0 on error.
    ''' </summary>
    Protected Friend Function GetUDPayrollWagesCount() As Integer
        Dim comPayroll As New OleDbCommand
        Dim cnnPayroll As OleDbConnection
        Dim drPayroll As OleDbDataReader
        Dim strQuery As String
        Dim lngItemCnt As Integer

        cnnPayroll = New OleDbConnection(strCnnPayroll)
        Try
            cnnPayroll.Open()
            comPayroll.Connection = cnnPayroll
            strQuery = "SELECT Count(*) as ItemCnt FROM UDPayrollWages WHERE Description <> ''"
            comPayroll.CommandText = strQuery
            drPayroll = comPayroll.ExecuteReader
            While drPayroll.Read
                lngItemCnt = drPayroll.Item("ItemCnt").ToString
            End While
            drPayroll.Close()
            cnnPayroll.Close()
            GetUDPayrollWagesCount = lngItemCnt
        Catch
            cnnPayroll.Close()
            GetUDPayrollWagesCount = 0
        End Try
    End Function

    ''' <summary>
    ''' Reads the whole Company table over strCnn. GetTable catches its own errors, so a failure
    ''' normally shows GetTable's message and returns an empty table instead of reaching this Catch.
    ''' </summary>
    Protected Friend Function GetCompanyTable(ByVal strCnn As String) As DataTable
        'Read Company Table from database supplied Connection String
        Dim tblCompany As DataTable
        Dim strQuery As String
        Dim strCompanyCnn As String

        tblCompany = New DataTable
        strQuery = "SELECT * FROM Company"
        Try
            GetTable(tblCompany, strQuery, strCnn)
        Catch
            MsgBox("Unable to access data. " & vbCrLf & Err.Description, vbOKOnly, "DorneVia")
        End Try
        GetCompanyTable = tblCompany
    End Function

    ''' <summary>
    ''' Row count of Company in the payroll database, or 0 on any error. The reader is asked for
    ''' "Itemcnt" against the alias ItemCnt. Its name lookup falls back to a case-insensitive match,
    ''' so the column is found.
    ''' </summary>
    Protected Friend Function GetCompanyCount() As Integer
        Dim comPayroll As New OleDbCommand
        Dim cnnPayroll As OleDbConnection
        Dim drPayroll As OleDbDataReader
        Dim strQuery As String
        Dim lngCompanyCnt As Integer

        cnnPayroll = New OleDbConnection(strCnnPayroll)
        Try
            cnnPayroll.Open()
            comPayroll.Connection = cnnPayroll
            strQuery = "SELECT Count(*) as ItemCnt FROM Company"
            comPayroll.CommandText = strQuery
            drPayroll = comPayroll.ExecuteReader
            While drPayroll.Read
                lngCompanyCnt = drPayroll.Item("Itemcnt").ToString
            End While
            drPayroll.Close()
            cnnPayroll.Close()
            GetCompanyCount = lngCompanyCnt
        Catch
            cnnPayroll.Close()
            GetCompanyCount = 0
        End Try
    End Function

    ''' <summary>
    ''' All states sorted by StateName, read over the given connection; a failure gives an empty
    ''' table, as in GetCompanyTable.
    ''' </summary>
    Protected Friend Function GetStatesTable(ByVal strCnn As String) As DataTable
        'Read States Table from database supplied CheckRegister Connection String
        Dim tblCheck As DataTable
        Dim strQuery As String
        Dim strCheckCnn As String

        strQuery = "SELECT * FROM States ORDER BY [StateName]"
        tblCheck = New DataTable
        Try
            GetTable(tblCheck, strQuery, strCnn)
        Catch
            MsgBox("Unable to access data. " & vbCrLf & Err.Description, vbOKOnly, "DorneVia")
        End Try
        GetStatesTable = tblCheck
    End Function

    ''' <summary>
    ''' Fixed two-row lookup built in memory, with the code in StatusAbbr and the label in Status: S
    ''' Single and M Married.
    ''' </summary>
    Protected Friend Function GetMaritalStatusTable() As DataTable
        'Build marital status table
        Dim tblMaritalStatus As DataTable
        Dim col As New DataColumn
        Dim dr As DataRow

        tblMaritalStatus = New DataTable
        dr = tblMaritalStatus.NewRow
        tblMaritalStatus.Columns.Add("StatusAbbr", GetType(System.String))
        tblMaritalStatus.Columns.Add("Status", GetType(System.String))
        dr("StatusAbbr") = "S"
        dr("Status") = "Single"
        tblMaritalStatus.Rows.Add(dr)

        dr = dr.Table.NewRow
        dr("StatusAbbr") = "M"
        dr("Status") = "Married"
        tblMaritalStatus.Rows.Add(dr)

        GetMaritalStatusTable = tblMaritalStatus
    End Function

    ''' <summary>
    ''' Lookup holding only the statuses whose flag is True, always in the order O, S, H, M, B, M,
    ''' J. Married1Income and MarriedFileSeparate both use code M, so setting both gives two rows
    ''' with the same code and different labels. With every flag False, the table has its two
    ''' columns and no rows. For example, setting blnSingle and blnMarriedFileJoint gives rows S
    ''' Single and J Married (Filing Joint).
    ''' </summary>
    Protected Friend Function GetMaritalStatusStatesTable(ByVal blnZeroExemptions As Boolean, ByVal blnSingle As Boolean, ByVal blnHeadOfHousehold As Boolean, ByVal blnMarried1Income As Boolean, ByVal blnMarried2Income As Boolean, ByVal blnMarriedFileSeparate As Boolean, ByVal blnMarriedFileJoint As Boolean) As DataTable
        'only return requested status from state W4
        Dim tblMaritalStatus As DataTable
        Dim col As New DataColumn
        Dim dr As DataRow

        tblMaritalStatus = New DataTable
        ' This first row is never added, because each flag below starts from a fresh NewRow.
        dr = tblMaritalStatus.NewRow
        tblMaritalStatus.Columns.Add("StatusAbbr", GetType(System.String))
        tblMaritalStatus.Columns.Add("Status", GetType(System.String))

        If blnZeroExemptions = True Then
            dr = dr.Table.NewRow
            dr("StatusAbbr") = "O"
            dr("Status") = "Zero Exemptions"
            tblMaritalStatus.Rows.Add(dr)
        End If

        If blnSingle = True Then
            dr = dr.Table.NewRow
            dr("StatusAbbr") = "S"
            dr("Status") = "Single"
            tblMaritalStatus.Rows.Add(dr)
        End If

        If blnHeadOfHousehold = True Then
            dr = dr.Table.NewRow
            dr("StatusAbbr") = "H"
            dr("Status") = "Head of Houshold"
            tblMaritalStatus.Rows.Add(dr)
        End If

        If blnMarried1Income = True Then
            dr = dr.Table.NewRow
            dr("StatusAbbr") = "M"
            dr("Status") = "Married"
            tblMaritalStatus.Rows.Add(dr)
        End If

        If blnMarried2Income = True Then
            dr = dr.Table.NewRow
            dr("StatusAbbr") = "B"
            dr("Status") = "Married (Dual Incomes)"
            tblMaritalStatus.Rows.Add(dr)
        End If

        If blnMarriedFileSeparate = True Then
            dr = dr.Table.NewRow
            dr("StatusAbbr") = "M"
            dr("Status") = "Married (Filing Seperate)"
            tblMaritalStatus.Rows.Add(dr)
        End If

        If blnMarriedFileJoint = True Then
            dr = dr.Table.NewRow
            dr("StatusAbbr") = "J"
            dr("Status") = "Married (Filing Joint)"
            tblMaritalStatus.Rows.Add(dr)
        End If

        GetMaritalStatusStatesTable = tblMaritalStatus
    End Function
    ''' <summary>
    ''' Letter codes A to E always, plus F when blnAtoE is False. Code and label are the same
    ''' letter.
    ''' </summary>
    Protected Friend Function GetMaritalStatusStatesTable_Letters(ByVal blnAtoE As Boolean) As DataTable
        'only return requested status from state W4
        Dim tblMaritalStatus As DataTable
        Dim col As New DataColumn
        Dim dr As DataRow

        tblMaritalStatus = New DataTable
        dr = tblMaritalStatus.NewRow
        tblMaritalStatus.Columns.Add("StatusAbbr", GetType(System.String))
        tblMaritalStatus.Columns.Add("Status", GetType(System.String))

        dr("StatusAbbr") = "A"
        dr("Status") = "A"
        tblMaritalStatus.Rows.Add(dr)

        dr = dr.Table.NewRow
        dr("StatusAbbr") = "B"
        dr("Status") = "B"
        tblMaritalStatus.Rows.Add(dr)

        dr = dr.Table.NewRow
        dr("StatusAbbr") = "C"
        dr("Status") = "C"
        tblMaritalStatus.Rows.Add(dr)

        dr = dr.Table.NewRow
        dr("StatusAbbr") = "D"
        dr("Status") = "D"
        tblMaritalStatus.Rows.Add(dr)

        dr = dr.Table.NewRow
        dr("StatusAbbr") = "E"
        dr("Status") = "E"
        tblMaritalStatus.Rows.Add(dr)
        If blnAtoE = False Then
            dr = dr.Table.NewRow
            dr("StatusAbbr") = "F"
            dr("Status") = "F"
            tblMaritalStatus.Rows.Add(dr)
        End If

        GetMaritalStatusStatesTable_Letters = tblMaritalStatus
    End Function


    ''' <summary>
    ''' Fixed lookup of R Resident and N Non Resident, in the same two-column shape as the marital
    ''' status tables.
    ''' </summary>
    Protected Friend Function GetResidentStatusTable() As DataTable
        'Build resident status table
        Dim tblResident As DataTable
        Dim col As New DataColumn
        Dim dr As DataRow

        tblResident = New DataTable
        dr = tblResident.NewRow
        tblResident.Columns.Add("StatusAbbr", GetType(System.String))
        tblResident.Columns.Add("Status", GetType(System.String))
        dr("StatusAbbr") = "R"
        dr("Status") = "Resident"
        tblResident.Rows.Add(dr)

        dr = dr.Table.NewRow
        dr("StatusAbbr") = "N"
        dr("Status") = "Non Resident"
        tblResident.Rows.Add(dr)

        GetResidentStatusTable = tblResident
    End Function

    ''' <summary>
    ''' Returns True when the caller should not go ahead. Each row of strTableName is looked up in
    ''' PayrollArchive by SSN and by DateEndPeriod = strDate, so the table must have SSN, LName and
    ''' FName columns. Names with an archived match are gathered into one Yes/No/Cancel prompt, and
    ''' only Yes lets the submission proceed. Any exception also returns True, such as a Null name
    ''' that cannot become a String. No matches, or an empty table, return False without a prompt.
    ''' </summary>
    Protected Friend Function CheckFoundInArchive(ByVal strTableName As String, ByVal strDate As String) As Boolean
        'Tries to find checks posted with dates different from tod date or payroll date
        'To fix data entry errors

        CheckFoundInArchive = False

        Dim tblEmployee As DataTable
        tblEmployee = New DataTable
        Dim tblPayrollArchive As DataTable
        tblPayrollArchive = New DataTable
        Dim strLname, strFname, strSSN As String
        Dim strQuery As String
        Dim strCnn As String
        Dim strMsg As String
        Dim strTitle As String
        Dim strPrompt As String
        Dim intResponse As Integer
        Dim strFullname As String
        Dim strFoundName As String

        strQuery = "SELECT * FROM " & strTableName
        strCnn = strCnnPayroll
        Try
            tblEmployee.Clear()
            GetTable(tblEmployee, strQuery, strCnn)
            strFoundName = ""
            If tblEmployee.Rows.Count > 0 Then
                With tblEmployee
                    Dim i As Integer
                    For i = 0 To .Rows.Count - 1
                        'see if employee is already posted for this date
                        strSSN = .Rows(i).Item("SSN")
                        strLname = .Rows(i).Item("LName")
                        strFname = .Rows(i).Item("FName")
                        ' strDate goes straight into a # date literal, so it must be in a form Jet
                        ' reads as a date; SubmitPayroll passes MM/dd/yyyy.
                        strQuery = "SELECT * FROM PayrollArchive where SSN = '" & Replace(strSSN, "'", "''") & "' And DateEndPeriod =#" & strDate & "#"
                        ' Fill appends, so the archive table is emptied before each employee's
                        ' lookup. Otherwise one match would make every later employee look matched
                        ' too.
                        tblPayrollArchive.Clear()
                        GetTable(tblPayrollArchive, strQuery, strCnn)
                        If tblPayrollArchive.Rows.Count > 0 Then
                            ' Each match adds an indented block with the name and SSN, separated
                            ' from the previous block by a blank line.
                            strFoundName = strFoundName & vbCrLf & vbCrLf & Space(5) & strLname & ", " & strFname & vbCrLf & Space(5) & "SSN: " & strSSN
                        End If
                    Next
                End With
                If strFoundName <> "" Then
                    strTitle = "POTENTIAL DUPLICATE CHECKS!"
                    strTitle = strTitle & vbCrLf & ("Check(s) for the following employee(s) already exist in the payroll history for specified payroll date:")
                    strPrompt = "These item(s) could be duplicates checks. Please verify the payroll date is correct. "
                    strPrompt = strPrompt & vbCrLf & vbCrLf & "Are you sure you want to submit this data?"
                    strMsg = strTitle & strFoundName & vbCrLf & vbCrLf & strPrompt
                    intResponse = MsgBox(strMsg, vbYesNoCancel, "Submit Record")

                    ' No and Cancel both block the submission.
                    If intResponse <> vbYes Then
                        'User choose No, cancel add operation
                        CheckFoundInArchive = True
                    End If
                End If
            End If
        Catch
            CheckFoundInArchive = True
        End Try


    End Function

    ''' <summary>
    ''' Moves the payroll in progress into history. It refuses when TempWageData is empty or when
    ''' CheckFoundInArchive reports a possible duplicate. It then copies all TempWageData rows into
    ''' PayrollArchive in one INSERT ... SELECT stamped with the submit time, and only after that
    ''' empties TempWageData. An exception from the INSERT reaches the caller and leaves
    ''' TempWageData untouched.
    ''' </summary>
    Protected Friend Function SubmitPayroll() As Boolean
        'Copies the payroll in progress into PayrollArchive with the submit date and empties TempWageData
        Dim tblWage As New DataTable
        Dim strColumns As String
        Dim dtSubmitted As Date = Now
        Dim cnnPayroll As New OleDbConnection(strCnnPayroll)
        Dim cmdPayroll As OleDbCommand

        GetTable(tblWage, "SELECT * FROM TempWageData", strCnnPayroll)
        If tblWage.Rows.Count = 0 Then
            MsgBox("There is no payroll in progress to submit.", vbOKOnly, "DorneVia")
            Return False
        End If
        ' Only the first row's DateEndPeriod is checked, on the rule that every row in progress
        ' shares one pay period end date.
        If CheckFoundInArchive("TempWageData", Format(tblWage.Rows(0).Item("DateEndPeriod"), "MM/dd/yyyy")) Then Return False

        ' Column list of TempWageData without DateSubmitted, bracketed, such as "[SSN], [Gross]".
        ' The same list serves both the INSERT and the SELECT, so PayrollArchive must have every
        ' one of these columns.
        strColumns = String.Join(", ", (From col As DataColumn In tblWage.Columns Where col.ColumnName <> "DateSubmitted" Select "[" & col.ColumnName & "]").ToArray())
        ' The single ? is filled by position, as OleDb parameters are; the parameter name is only
        ' a label.
        cmdPayroll = New OleDbCommand("INSERT INTO PayrollArchive (DateSubmitted, " & strColumns & ") SELECT ?, " & strColumns & " FROM TempWageData", cnnPayroll)
        ' Removes the fraction of a second. At 10:15:30.750, 7,500,000 ticks lie past the whole
        ' second, and subtracting them leaves 10:15:30. All copied rows share this one stamp.
        cmdPayroll.Parameters.AddWithValue("DateSubmitted", dtSubmitted.AddTicks(-dtSubmitted.Ticks Mod TimeSpan.TicksPerSecond))
        cnnPayroll.Open()
        cmdPayroll.ExecuteNonQuery()
        cnnPayroll.Close()
        ' Runs only after the INSERT succeeded. DBExecuteNonQuery reports its own failure in a
        ' message box, and True is returned regardless.
        DBExecuteNonQuery("DELETE * FROM TempWageData", strCnnPayroll)
        Return True
    End Function

    ''' <summary>
    ''' Password stored as text in row 1 of UserPW in the payroll database. With no such row it
    ''' writes an empty entry through WriteDBPW and returns an empty string. GetTable swallows read
    ''' errors, so an unreadable table takes that path too. Only an exception raised here gives a
    ''' message and Nothing. The function has no declared type.
    ''' </summary>
    Protected Friend Function ReadDBPW()
        Try
            Dim strQuery As String
            Dim tblUserPW As DataTable

            Dim strPW As String
            tblUserPW = New DataTable
            strQuery = "SELECT * FROM UserPW Where ID=1"
            Call GetTable(tblUserPW, strQuery, strCnnPayroll)
            With tblUserPW
                If .Rows.Count > 0 Then
                    ' A Null PW, which WriteDBPW leaves for an empty password, reads back as an
                    ' empty string through ToString.
                    strPW = tblUserPW.Rows(0).Item("PW").ToString
                Else
                    Call WriteDBPW("")
                    strPW = ""
                End If

            End With
            ReadDBPW = strPW
        Catch
            MsgBox("Unable access database password" & vbCrLf & Err.Description, vbOKOnly, "DorneVia")
            ReadDBPW = Nothing
        End Try

    End Function

    ''' <summary>
    ''' PayPeriodDesc of the Company row with ID 1. With no such row the loop never assigns, so the
    ''' result is Nothing; a failure gives an empty string.
    ''' </summary>
    Protected Friend Function ReadPayPeriodDesc() As String
        Dim comPayroll As New OleDbCommand
        Dim cnnPayroll As OleDbConnection
        Dim drPayroll As OleDbDataReader
        Dim strQuery As String
        Dim varRetValue As String

        cnnPayroll = New OleDbConnection(strCnnPayroll)
        Try
            cnnPayroll.Open()

            'Retrieve pay period description
            comPayroll.Connection = cnnPayroll
            strQuery = "SELECT PayPerioddesc FROM Company Where ID=1"
            comPayroll.CommandText = strQuery
            drPayroll = comPayroll.ExecuteReader
            While drPayroll.Read
                varRetValue = drPayroll.Item("PayPeriodDesc").ToString
            End While
            drPayroll.Close()
            cnnPayroll.Close()
            ReadPayPeriodDesc = varRetValue
        Catch
            cnnPayroll.Close()
            ReadPayPeriodDesc = ""
        End Try
    End Function
    ''' <summary>
    ''' PayrollDBVersion, as text, from the Version row with the latest LastUpdate in the payroll
    ''' database. It gives Nothing when the table is empty and an empty string on error.
    ''' </summary>
    Protected Friend Function ReadUserdbVersion() As String
        Dim comPayroll As New OleDbCommand
        Dim cnnPayroll As OleDbConnection
        Dim drPayroll As OleDbDataReader
        Dim strQuery As String
        Dim varRetValue As String

        cnnPayroll = New OleDbConnection(strCnnPayroll)
        Try
            cnnPayroll.Open()

            'Retrieve Userdb Version
            comPayroll.Connection = cnnPayroll
            strQuery = "SELECT TOP 1 LastUpdate, PayrollDBVersion FROM Version  Order by LastUpdate Desc"
            comPayroll.CommandText = strQuery
            drPayroll = comPayroll.ExecuteReader
            While drPayroll.Read
                varRetValue = drPayroll.Item("PayrollDBVersion").ToString
            End While
            drPayroll.Close()
            cnnPayroll.Close()
            ReadUserdbVersion = varRetValue
        Catch
            cnnPayroll.Close()
            ReadUserdbVersion = ""
        End Try
    End Function

    ''' <summary>
    ''' Same read against the tax table database through strCnnTaxtable, returning TaxDBVersion.
    ''' </summary>
    Protected Friend Function ReadTaxTableDBVersion() As String
        Dim comPayroll As New OleDbCommand
        Dim cnnPayroll As OleDbConnection
        Dim drPayroll As OleDbDataReader
        Dim strQuery As String
        Dim varRetValue As String

        cnnPayroll = New OleDbConnection(strCnnTaxtable)
        Try
            cnnPayroll.Open()

            'Retrieve tax table db Version
            comPayroll.Connection = cnnPayroll
            strQuery = "SELECT TOP 1 LastUpdate, TaxDBVersion FROM Version  Order by LastUpdate Desc"
            comPayroll.CommandText = strQuery
            drPayroll = comPayroll.ExecuteReader
            While drPayroll.Read
                varRetValue = drPayroll.Item("TaxDBVersion").ToString
            End While
            drPayroll.Close()
            cnnPayroll.Close()
            ReadTaxTableDBVersion = varRetValue
        Catch
            cnnPayroll.Close()
            ReadTaxTableDBVersion = ""
        End Try
    End Function
    ''' <summary>
    ''' Latest Year in the tax table database's IncomeTaxRatesWeekly table. On error it returns
    ''' Nothing, which for an Integer is 0, the same as for an empty table.
    ''' </summary>
    Protected Friend Function ReadTaxTabledbYear() As Integer
        Dim comPayroll As New OleDbCommand
        Dim cnnPayroll As OleDbConnection
        Dim drPayroll As OleDbDataReader
        Dim strQuery As String
        Dim varRetValue As Integer

        cnnPayroll = New OleDbConnection(strCnnTaxtable)
        Try
            cnnPayroll.Open()

            'Retrieve tax table year
            comPayroll.Connection = cnnPayroll
            strQuery = "SELECT TOP 1 Year FROM IncomeTaxRatesWeekly  Order by Year Desc"
            comPayroll.CommandText = strQuery
            drPayroll = comPayroll.ExecuteReader
            While drPayroll.Read
                varRetValue = drPayroll.Item("Year")
            End While
            drPayroll.Close()
            cnnPayroll.Close()
            ReadTaxTabledbYear = varRetValue
        Catch
            cnnPayroll.Close()
            ReadTaxTabledbYear = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Employee row count, or 0 on any error. "Empcnt" finds the EmpCnt alias through the reader's
    ''' case-insensitive fallback.
    ''' </summary>
    Protected Friend Function GetEmployeeCount() As Integer
        Dim comPayroll As New OleDbCommand
        Dim cnnPayroll As OleDbConnection
        Dim drPayroll As OleDbDataReader
        Dim strQuery As String
        Dim lngEmpCnt As Integer

        cnnPayroll = New OleDbConnection(strCnnPayroll)
        Try
            cnnPayroll.Open()

            'Retrieve employee table
            comPayroll.Connection = cnnPayroll
            strQuery = "SELECT Count(*) as EmpCnt FROM Employee"
            comPayroll.CommandText = strQuery
            drPayroll = comPayroll.ExecuteReader
            While drPayroll.Read
                lngEmpCnt = drPayroll.Item("Empcnt").ToString
            End While
            drPayroll.Close()
            cnnPayroll.Close()
            GetEmployeeCount = lngEmpCnt
        Catch
            cnnPayroll.Close()
            GetEmployeeCount = 0
        End Try
    End Function

    ''' <summary>
    ''' Replaces the stored password. Every UserPW row is deleted, then row 1 is inserted with the
    ''' password, its quotes doubled. An empty password inserts ID 1 alone, leaving PW to whatever
    ''' the column gives an omitted value. The two statements run separately, so a failed insert
    ''' leaves UserPW empty, and each failure shows its own message box.
    ''' </summary>
    Protected Friend Sub WriteDBPW(ByVal strPassword)
        Dim strQuery
        Dim strPW As String

        strQuery = "Delete * from UserPW "
        DBExecuteNonQuery(strQuery, strCnnPayroll)
        strPW = strPassword
        If Len(strPW) = 0 Then
            strPW = " "
            strQuery = "INSERT INTO UserPW (ID) VALUES (1)"
        Else
            strQuery = "INSERT INTO UserPW ( ID, PW) VALUES (1 , '" & Replace(strPassword, "'", "''") & "')"
        End If

        DBExecuteNonQuery(strQuery, strCnnPayroll)

    End Sub

    ''' <summary>
    ''' Compacts the payroll file into a Name_New file beside it, then swaps the files. The current
    ''' file becomes Name_Old, Name_New takes the current name, and Name_Old is deleted. Because the
    ''' file is renamed, no connection should hold it open. A failed compact leaves the original
    ''' untouched. A failure during the swap shows a message and can leave the data only in the _Old
    ''' or _New file.
    ''' </summary>
    Protected Friend Sub CompactPayrollDB()
        'Compacts the payroll database
        Dim jrPayroll As New JRO.JetEngine
        Dim lngPayrollPathLen As Integer
        Dim strCompactedFile As String
        Dim strOldFile As String
        Dim strDestination As String
        Dim strSource As String

        ' Length of the folder part, keeping its trailing separator. "C:\Data\Pay.mde" is 15
        ' characters; subtracting 3 for "Pay", 3 for "mde" and 1 for the dot gives 8. The prefix
        ' is then "C:\Data\" and the new file "C:\Data\Pay_New.mde".
        lngPayrollPathLen = Len(ModuleMain.strPath) - Len(PayrollFileName) - Len(strDBExtension) - 1
        strCompactedFile = Left(ModuleMain.strPath, lngPayrollPathLen) & PayrollFileName & "_New." & strDBExtension
        Try
            'Clean-up file if present
            If Dir(strCompactedFile) <> "" Then Kill(strCompactedFile)

            ' Source and target both carry the shared password, so the compacted copy opens with
            ' the same connection strings. Engine Type 5 writes it in Jet 4 format.
            jrPayroll.CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strPath & ";Jet OLEDB:Database Password='" & strAccessPW & "';", _
                                      "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strCompactedFile & ";Jet OLEDB:Engine Type=5" & ";Jet OLEDB:Database Password='" & strAccessPW & "'")

        Catch
            MsgBox("Database Compact Failed! " & Err.Description, vbOKOnly, "DorneVia")
            Exit Sub
        End Try

        'Copy to source
        Try
            strOldFile = Left(ModuleMain.strPath, lngPayrollPathLen) & PayrollFileName & "_Old." & strDBExtension
            If Dir(strOldFile) <> "" Then Kill(strOldFile)
            ' Rename takes the existing name first, so here strDestination names the file being
            ' moved and strSource its new name.
            strDestination = strPath
            strSource = strOldFile
            If Dir(strDestination) <> "" Then Rename(strDestination, strSource)
            strDestination = strCompactedFile
            strSource = strPath
            ' Runs only if the compacted file exists, and moves it to the payroll path that the
            ' connection strings use.
            If Dir(strDestination) <> "" Then Rename(strDestination, strSource)
            If Dir(strOldFile) <> "" Then Kill(strOldFile)
        Catch
            MsgBox("Backup encountered problems. " & Err.Description, vbOKOnly, "DorneVia")
        End Try


    End Sub

    ''' <summary>
    ''' Returns the input unchanged when IsNumeric accepts it, so "12.5" comes back as the same
    ''' string, not a number. Anything else, Nothing and empty strings included, becomes the Integer
    ''' 0.
    ''' </summary>
    Protected Friend Function NumberCheck(ByVal varInput) As Object
        If IsNumeric(varInput) Then Return varInput
        Return 0
    End Function


End Class
