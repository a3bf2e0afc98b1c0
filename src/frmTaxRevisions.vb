' Shows a read-only grid of the state withholding publications recorded in the Updates table of
' the tax-table database. The constructor takes the connection string from DBHelper. Load then
' sets the description label and calls FormData_Initilize, which reads the rows ordered by State,
' copies them into a second table for the grid and calls DataGrid_Load to bind and style it. Any
' failure while loading shows the error text and closes the form.
Option Strict Off
Option Explicit On
Public Class frmTaxRevisions

    ''' <summary>
    ''' Set once in the constructor and used for the query on this form.
    ''' </summary>
    Private mstrCnnTaxtable As String
    Private mdtTaxUpdates As DataTable = New DataTable
    ''' <summary>
    ''' The grid's own copy of the query result, which is replaced by a new copy on each load rather
    ''' than refilled.
    ''' </summary>
    Private mdtTaxUpdatesDG As DataTable = New DataTable
    Dim dbh As DBHelper = New DBHelper
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        mstrCnnTaxtable = dbh.strCnnTaxtable
    End Sub

    Private Sub frmTaxRevisions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim lstrDescription As String
        ' lstrDescription starts as Nothing, which the first concatenation treats as an empty
        ' string.
        lstrDescription &= "The table below summarizes state withholding publications available at the time this program was released. "
        lstrDescription &= "Payroll calculations are based on information provided in these publications."
        lblDescription.Text = lstrDescription
        FormData_Initilize()
    End Sub
    Protected Sub FormData_Initilize()

        Try
            Dim lstrSQL As String = "SELECT *  FROM Updates Order By State"
            mdtTaxUpdates.Clear()
            dbh.GetTable(mdtTaxUpdates, lstrSQL, mstrCnnTaxtable)

            mdtTaxUpdatesDG.Clear()
            ' Copy keeps the table name of mdtTaxUpdates, so the table style mapped to that name
            ' in DataGrid_Load applies to this copy.
            mdtTaxUpdatesDG = mdtTaxUpdates.Copy

            Me.Refresh()
            DataGrid_Load()
        Catch
            ' Err.Description gives the message of the exception caught by this unfiltered Catch.
            MsgBox("Unable to load this screen." & vbCrLf & Err.Description, vbOKOnly, "DorneVia")
            Close()

        End Try
    End Sub

    Private Function DataGrid_Load() As Boolean
        Dim iDGWidth As Integer

        ' Hides the grid's blank row for adding records.
        mdtTaxUpdatesDG.DefaultView.AllowNew = False

        ' Bound even with no rows: an unbound grid fails when it loses the focus.
        dgTaxUpdates.DataSource = mdtTaxUpdatesDG

        ' With no rows the grid is left unstyled, and the function returns False.
        If mdtTaxUpdatesDG.Rows.Count > 0 Then

            'Setup Grid Table Styles

            Dim dgTSTaxUpdates As New DataGridTableStyle

            dgTSTaxUpdates.MappingName = mdtTaxUpdates.TableName

            'Short State Name
            Dim dgcStateAbbr As New DataGridTextBoxColumn
            With dgcStateAbbr
                .MappingName = "StateAbbr"
                .HeaderText = "State Abbr"
                .Width = 30
                .Alignment = HorizontalAlignment.Left
                iDGWidth += .Width
                .ReadOnly = True
                dgTSTaxUpdates.GridColumnStyles.Add(dgcStateAbbr)
            End With

            'State Name
            Dim dgcState As New DataGridTextBoxColumn
            With dgcState
                .MappingName = "State"
                .HeaderText = "State"
                .Width = 170
                .Alignment = HorizontalAlignment.Left
                iDGWidth += .Width
                .ReadOnly = True
                dgTSTaxUpdates.GridColumnStyles.Add(dgcState)
            End With

            'Last Revision Date
            Dim dgcLastRevision As New DataGridTextBoxColumn
            With dgcLastRevision
                ' The mapping name contains spaces and must match the query's column name exactly
                ' for the column to show.
                .MappingName = "Last Rev Date"
                .HeaderText = "Last Revision"
                .Width = 135
                .Alignment = HorizontalAlignment.Left
                iDGWidth += .Width
                .ReadOnly = True
                dgTSTaxUpdates.GridColumnStyles.Add(dgcLastRevision)
            End With

            With dgTaxUpdates
                ' The grid width is the three column widths plus 60 of margin, so 30 + 170 + 135 +
                ' 60 = 395, capped at 800.
                .Width = iDGWidth + 60
                If .Width > 800 Then
                    .Width = 800
                End If

                ' Old styles are removed first so a repeated load does not add a second style with
                ' the same mapping name.
                .TableStyles.Clear()
                .TableStyles.Add(dgTSTaxUpdates)
            End With
            Return True
        End If
        Return False
    End Function


    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Sub lblTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblTitle.Click

    End Sub

    Private Sub dgTaxUpdates_Navigate(ByVal sender As Object, ByVal ne As System.Windows.Forms.NavigateEventArgs) Handles dgTaxUpdates.Navigate

    End Sub
End Class
