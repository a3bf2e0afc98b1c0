' Stand-in for the Crystal Reports runtime (CrystalDecisions.CrystalReports.Engine,
' CrystalDecisions.Shared, CrystalDecisions.Windows.Forms), which cannot be had here. Only the
' members the program calls. A report holds a data source (a DataSet or DataTable) and formula
' fields; the viewer shows them in a grid under a label; PrintToPrinter, the stand-in for the
' printer, writes the page as text to <temp folder>\<report name>.txt.
Imports System.IO
Imports System.Text

Namespace Global.CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Private mDataSource As Object
        Private mDataDefinition As New DataDefinition
        Private mPrintOptions As New PrintOptions

        ' Each name given becomes a formula field with empty text.
        Public Sub New(ByVal ParamArray formulaNames() As String)
            For Each strName As String In formulaNames
                Dim fld As New FormulaFieldDefinition
                fld.Name = strName
                mDataDefinition.FormulaFields.Add(fld)
            Next
        End Sub

        ' The report's name is its class name, e.g. rptRetirePayLiability.
        Public ReadOnly Property Name() As String
            Get
                Return Me.GetType().Name
            End Get
        End Property

        Public ReadOnly Property DataDefinition() As DataDefinition
            Get
                Return mDataDefinition
            End Get
        End Property

        Public ReadOnly Property PrintOptions() As PrintOptions
            Get
                Return mPrintOptions
            End Get
        End Property

        ' dataSet is a DataSet (its first table is shown) or a DataTable.
        Public Sub SetDataSource(ByVal dataSet As Object)
            mDataSource = dataSet
        End Sub

        ' The table the report shows, or Nothing.
        Friend Function DataTable() As DataTable
            If TypeOf mDataSource Is DataSet Then
                If CType(mDataSource, DataSet).Tables.Count > 0 Then Return CType(mDataSource, DataSet).Tables(0)
                Return Nothing
            End If
            Return TryCast(mDataSource, DataTable)
        End Function

        ' The report's one page: name, formula values, column names and rows, tab separated.
        Friend Function PageLines() As List(Of String)
            Dim strLines As New List(Of String)
            Dim tbl As DataTable = DataTable()
            strLines.Add(Name)
            For Each fld As FormulaFieldDefinition In mDataDefinition.FormulaFields
                strLines.Add(fld.Name & ": " & fld.Value)
            Next
            If tbl IsNot Nothing Then
                Dim strCols As New List(Of String)
                For Each col As DataColumn In tbl.Columns
                    strCols.Add(col.ColumnName)
                Next
                strLines.Add(String.Join(vbTab, strCols.ToArray()))
                For Each row As DataRow In tbl.Rows
                    Dim strValues As New List(Of String)
                    For Each value As Object In row.ItemArray
                        strValues.Add(Convert.ToString(value))
                    Next
                    strLines.Add(String.Join(vbTab, strValues.ToArray()))
                Next
            End If
            Return strLines
        End Function

        ' The report is one page, so startPageN and endPageN are not used. The page is written
        ' nCopies times, shifted right and down by the page margins (in twips; the text page has
        ' 10 characters and 6 lines to the inch).
        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            Dim sb As New StringBuilder
            Dim strIndent As New String(" "c, Math.Max(0, mPrintOptions.PageMargins.leftMargin \ 144))
            For intCopy As Integer = 1 To Math.Max(1, nCopies)
                For intLine As Integer = 1 To mPrintOptions.PageMargins.topMargin \ 240
                    sb.AppendLine()
                Next
                For Each strLine As String In PageLines()
                    sb.AppendLine(strIndent & strLine)
                Next
            Next
            File.WriteAllText(Path.Combine(Path.GetTempPath(), Name & ".txt"), sb.ToString())
        End Sub
    End Class

    Public Class ReportClass
        Inherits ReportDocument

        Public Sub New(ByVal ParamArray formulaNames() As String)
            MyBase.New(formulaNames)
        End Sub
    End Class

    Public Class PrintOptions
        Private mMargins As CrystalDecisions.Shared.PageMargins

        Public ReadOnly Property PageMargins() As CrystalDecisions.Shared.PageMargins
            Get
                Return mMargins
            End Get
        End Property

        Public Sub ApplyPageMargins(ByVal margins As CrystalDecisions.Shared.PageMargins)
            mMargins = margins
        End Sub
    End Class

    Public Class DataDefinition
        Private mFormulaFields As New FormulaFieldDefinitions

        Public ReadOnly Property FormulaFields() As FormulaFieldDefinitions
            Get
                Return mFormulaFields
            End Get
        End Property
    End Class

    Public Class FormulaFieldDefinitions
        Inherits List(Of FormulaFieldDefinition)
    End Class

    Public Class FormulaFieldDefinition
        Public Name As String
        Public Text As String = ""

        ' A formula that is a string literal ('...' or "...") has the text inside the quotes as
        ' its value; any other formula is shown as written.
        Friend Function Value() As String
            If Text.Length >= 2 AndAlso (Text.StartsWith("'") AndAlso Text.EndsWith("'") OrElse Text.StartsWith("""") AndAlso Text.EndsWith("""")) Then
                Return Text.Substring(1, Text.Length - 2)
            End If
            Return Text
        End Function
    End Class

    ' Report objects the designer declares; nothing is done with them.
    Public Class Groups
    End Class

    Public Class Section
    End Class

    Public Class FieldObject
    End Class

End Namespace

Namespace Global.CrystalDecisions.[Shared]

    Public Class ConnectionInfo
        Public ServerName As String
        Public DatabaseName As String
        Public UserID As String
        Public Password As String
    End Class

    Public Class ParameterValues
    End Class

    Public Class ParameterDiscreteValue
    End Class

    ' Page margins in twips (1440 to the inch).
    Public Structure PageMargins
        Public leftMargin As Integer
        Public topMargin As Integer
        Public rightMargin As Integer
        Public bottomMargin As Integer

        Public Sub New(ByVal leftMargin As Integer, ByVal topMargin As Integer, ByVal rightMargin As Integer, ByVal bottomMargin As Integer)
            Me.leftMargin = leftMargin
            Me.topMargin = topMargin
            Me.rightMargin = rightMargin
            Me.bottomMargin = bottomMargin
        End Sub
    End Structure

End Namespace

Namespace Global.CrystalDecisions.Windows.Forms

    ' Shows the report's name and formula values in a label above a grid of its data.
    Public Class CrystalReportViewer
        Inherits UserControl

        Private mReportSource As Object
        Private lblReport As New Label
        Private dgvData As New DataGridView

        Public Sub New()
            lblReport.Dock = DockStyle.Top
            lblReport.AutoSize = True
            dgvData.Dock = DockStyle.Fill
            dgvData.ReadOnly = True
            dgvData.AllowUserToAddRows = False
            Me.Controls.Add(dgvData)
            Me.Controls.Add(lblReport)
        End Sub

        Public Property ReportSource() As Object
            Get
                Return mReportSource
            End Get
            Set(ByVal value As Object)
                mReportSource = value
                Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = TryCast(value, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                If rpt Is Nothing Then
                    lblReport.Text = ""
                    dgvData.DataSource = Nothing
                Else
                    Dim strText As String = rpt.Name
                    For Each fld As CrystalDecisions.CrystalReports.Engine.FormulaFieldDefinition In rpt.DataDefinition.FormulaFields
                        strText &= vbCrLf & fld.Name & ": " & fld.Value
                    Next
                    lblReport.Text = strText
                    dgvData.DataSource = rpt.DataTable()
                End If
            End Set
        End Property
    End Class

End Namespace
