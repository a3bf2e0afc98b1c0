' Stands in for the Jet OLE DB provider (System.Data.OleDb): the classes and members the program
' calls, handing on to SQLite through Mono.Data.Sqlite. The file named by "Data Source=" in the Jet
' connection string is opened (it must exist; password and Jet options are ignored), and the Jet SQL
' the program writes is turned into SQLite SQL by JetSql.ToSqlite.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Sqlite As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Sqlite = New SqliteConnection("Data Source=" & JetSql.FileOf(connectionString) & ";FailIfMissing=True")
        End Sub

        Public Sub Open()
            Sqlite.Open()
        End Sub

        ' Closing the connection rolls back a transaction that was not committed.
        Public Sub Close()
            Sqlite.Close()
        End Sub

        Public Function BeginTransaction() As OleDbTransaction
            Return New OleDbTransaction(Sqlite.BeginTransaction())
        End Function
    End Class

    Public Class OleDbTransaction
        Friend ReadOnly Sqlite As SqliteTransaction

        Friend Sub New(ByVal transaction As SqliteTransaction)
            Sqlite = transaction
        End Sub

        Public Sub Commit()
            Sqlite.Commit()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        ' Jet binds the ? markers by position; the name is not used.
        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Values.Add(value)
        End Sub

        Public Sub Clear()
            Values.Clear()
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public Property Transaction As OleDbTransaction
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection, ByVal transaction As OleDbTransaction)
            Me.New(cmdText, connection)
            Me.Transaction = transaction
        End Sub

        Friend Function ToSqlite() As SqliteCommand
            Dim cmd As New SqliteCommand(JetSql.ToSqlite(CommandText), Connection.Sqlite)
            If Transaction IsNot Nothing Then cmd.Transaction = Transaction.Sqlite
            For Each value As Object In Parameters.Values
                cmd.Parameters.Add(New SqliteParameter With {.Value = value})
            Next
            Return cmd
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = ToSqlite()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(ToSqlite().ExecuteReader())
        End Function

        ' Nothing is held between calls: each Execute makes its own SQLite command.
        Public Sub Dispose()
        End Sub
    End Class

    Public Class OleDbDataReader
        Private ReadOnly mReader As SqliteDataReader

        Friend Sub New(ByVal reader As SqliteDataReader)
            mReader = reader
        End Sub

        Public Function Read() As Boolean
            Return mReader.Read()
        End Function

        Public Sub Close()
            mReader.Close()
        End Sub

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return mReader(name)
            End Get
        End Property
    End Class

    Public Class OleDbDataAdapter
        Friend ReadOnly Sqlite As SqliteDataAdapter

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            Sqlite = New SqliteDataAdapter(New SqliteCommand(JetSql.ToSqlite(selectCommandText), selectConnection.Sqlite))
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Sqlite = New SqliteDataAdapter(selectCommand.ToSqlite())
        End Sub

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return Sqlite.Fill(dataTable)
        End Function

        Public Function Update(ByVal dataTable As DataTable) As Integer
            Return Sqlite.Update(dataTable)
        End Function
    End Class

    Public Class OleDbCommandBuilder
        Private ReadOnly mBuilder As SqliteCommandBuilder

        ' Gives the adapter its INSERT, UPDATE and DELETE commands, made from its SELECT.
        Public Sub New(ByVal adapter As OleDbDataAdapter)
            mBuilder = New SqliteCommandBuilder(adapter.Sqlite)
        End Sub
    End Class

    Friend NotInheritable Class JetSql

        ' The file after "Data Source=" up to the next ";", with / for \.
        Friend Shared Function FileOf(ByVal connectionString As String) As String
            Return Regex.Match(connectionString, "Data Source\s*=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value.Trim().Replace("\", "/")
        End Function

        ' Jet SQL to SQLite SQL, only the forms the program writes. Quoted text and [names] are set
        ' aside first, so no rule below touches them; #date# literals are set aside as 'yyyy-MM-dd HH:mm:ss'
        ' text, the form in which dates are stored.
        Friend Shared Function ToSqlite(ByVal jet As String) As String
            Const Opt As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline
            Dim kept As New List(Of String)
            ' Format(x, 'mm/dd/yyyy') -> strftime('%m/%d/%Y', x)
            Dim sql As String = Regex.Replace(jet, "\bFormat\s*\(\s*([^,()]+?)\s*,\s*'([^']*)'\s*\)",
                Function(m) "strftime('" & m.Groups(2).Value.ToLower().Replace("yyyy", "%Y").Replace("mm", "%m").Replace("dd", "%d") & "', " & m.Groups(1).Value & ")", Opt)
            sql = Regex.Replace(sql, "'(?:[^']|'')*'|\[[^\]]*\]|#[^#']+#",
                Function(m)
                    Dim text As String = m.Value
                    If text.StartsWith("#") Then text = "'" & Date.Parse(text.Trim("#"c), CultureInfo.InvariantCulture).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & "'"
                    kept.Add(text)
                    Return ChrW(1) & (kept.Count - 1) & ChrW(2)
                End Function)
            sql = Regex.Replace(sql, "\bDELETE\s+\*\s*FROM\b", "DELETE FROM", Opt)
            sql = Regex.Replace(sql, "\bTrue\b", "1", Opt)
            sql = Regex.Replace(sql, "\bFalse\b", "0", Opt)
            ' A number run into a word ("2019AND") is two tokens to Jet, not to SQLite.
            sql = Regex.Replace(sql, "\b(?>\d+(?:\.\d+)?(?:E[-+]?\d+)?)(?=[A-Z_])", "$0 ", Opt)
            ' SELECT TOP n ... -> SELECT ... LIMIT n
            Dim top As Match = Regex.Match(sql, "^\s*SELECT\s+(?:DISTINCT\s+)?(TOP\s+(\d+)\s+)", Opt)
            If top.Success Then sql = sql.Remove(top.Groups(1).Index, top.Groups(1).Length).TrimEnd().TrimEnd(";"c) & " LIMIT " & top.Groups(2).Value
            ' Jet names a selected T.C column "T.C" when another selected column is also named C.
            Dim sel As Match = Regex.Match(sql, "^(\s*SELECT\s+(?:DISTINCT\s+)?)(.*?)(\s+FROM\b.*)$", Opt)
            If sel.Success Then
                Dim items() As String = sel.Groups(2).Value.Split(","c)
                Dim names = items.Select(Function(s) Regex.Match(s, "^\s*\w+\.(\w+)\s*$").Groups(1).Value.ToLower()).ToArray()
                For i As Integer = 0 To items.Length - 1
                    Dim name As String = names(i)
                    If name <> "" AndAlso names.Count(Function(n) n = name) > 1 Then items(i) &= " AS [" & items(i).Trim() & "]"
                Next
                sql = sel.Groups(1).Value & String.Join(",", items) & sel.Groups(3).Value
            End If
            ' Year(x) -> CAST(strftime('%Y', x) AS INTEGER)
            Dim fn As Match = Regex.Match(sql, "\bYear\s*\(", Opt)
            While fn.Success
                Dim start As Integer = fn.Index + fn.Length, close As Integer = start, depth As Integer = 1
                While depth > 0
                    If sql(close) = "("c Then depth += 1
                    If sql(close) = ")"c Then depth -= 1
                    close += 1
                End While
                sql = sql.Substring(0, fn.Index) & "CAST(strftime('%Y', " & sql.Substring(start, close - 1 - start) & ") AS INTEGER)" & sql.Substring(close)
                fn = Regex.Match(sql, "\bYear\s*\(", Opt)
            End While
            Return Regex.Replace(sql, "\x01(\d+)\x02", Function(m) kept(CInt(m.Groups(1).Value)))
        End Function
    End Class

End Namespace
