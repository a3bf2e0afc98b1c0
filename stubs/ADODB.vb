' Stands in for ADODB (ActiveX Data Objects): the Recordset that EmployeeInfo opens and a plain
' Connection, handing on to the OleDb stand-in (the rows are read into a DataTable).
Imports System.Data.OleDb

Namespace Global.ADODB

    Public Enum CursorTypeEnum
        adOpenDynamic = 2
    End Enum

    Public Class Connection
        Public Property ConnectionString As String
        Friend OleDb As OleDbConnection

        Public Sub Open()
            OleDb = New OleDbConnection(ConnectionString)
            OleDb.Open()
        End Sub

        Public Sub Close()
            OleDb.Close()
        End Sub
    End Class

    Public Class Field
        Public ReadOnly Property Value As Object

        Friend Sub New(ByVal fieldValue As Object)
            Value = fieldValue
        End Sub
    End Class

    Public Class Recordset
        ' An open Connection or a connection string.
        Public Property ActiveConnection As Object
        Public Property CursorType As CursorTypeEnum
        Private mRows As DataTable
        Private mPosition As Integer

        Public Sub Open(ByVal Source As String)
            Dim cnn As OleDbConnection
            If TypeOf ActiveConnection Is Connection Then
                cnn = DirectCast(ActiveConnection, Connection).OleDb
            Else
                cnn = New OleDbConnection(CStr(ActiveConnection))
            End If
            mRows = New DataTable
            Dim da As New OleDbDataAdapter(Source, cnn)
            da.Fill(mRows)
            mPosition = 0
        End Sub

        Public ReadOnly Property RecordCount As Integer
            Get
                Return mRows.Rows.Count
            End Get
        End Property

        Public Sub MoveFirst()
            mPosition = 0
        End Sub

        ' Past the last row (no rows) this raises an error, as ADO does at EOF.
        Public ReadOnly Property Fields(ByVal Name As String) As Field
            Get
                Return New Field(mRows.Rows(mPosition)(Name))
            End Get
        End Property

        Public Sub Close()
            mRows = Nothing
        End Sub
    End Class

End Namespace
