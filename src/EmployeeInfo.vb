Option Strict Off
Option Explicit On
Module EmployeeInfo
    Dim dbh As New DBHelper
    Dim varRtn As Object

    ''' <summary>
    ''' The ADODB connection to the current payroll file, opened on each use.
    ''' </summary>
    ReadOnly Property mcnnPayPayroll() As ADODB.Connection
        Get
            mcnnPayPayroll = New ADODB.Connection
            mcnnPayPayroll.ConnectionString = dbh.strCnnPayroll
            mcnnPayPayroll.Open()
        End Get
    End Property

    ''' <summary>
    ''' Returns Employment_Department for the given SSN. If no row matches, the recordset stays at
    ''' EOF and reading NUM raises an error, after the recordset is closed.
    ''' </summary>
    Function EmpDept(ByVal strSSN As String) As Integer
        Dim records As ADODB.Recordset
        records = New ADODB.Recordset
        records.ActiveConnection = mcnnPayPayroll

        records.CursorType = ADODB.CursorTypeEnum.adOpenDynamic
        records.Open("Select Employment.Employment_Department as NUM FROM Employment  WHERE ((Employment.SSN ='" & Replace(strSSN, "'", "''") & "'));")
        If records.RecordCount > 0 Then records.MoveFirst()

        Try
            EmpDept = records.Fields("NUM").Value
        Finally
            records.Close()
        End Try

        records = Nothing

    End Function

End Module
