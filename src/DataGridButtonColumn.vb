' Provides two DataGrid column styles and the event arguments one of them raises. The first paints
' each cell as gray, top-left text. The second paints each cell as a raised button with centered
' text. On its first Paint it takes the grid and finds its own column index, which connects the
' grid's mouse handlers, so no click works before the column has painted once. A mouse down on one
' of its cells erases the bevel to look pressed and starts a timer whose tick repaints that cell.
' A mouse up on the same row and column raises Click.
Option Strict On
Option Explicit On 

Imports System.Drawing
Imports System.Windows.Forms
Public Class DataGridTextBoxColorColumn
    Inherits DataGridTextBoxColumn
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Ignores the passed brushes and alignment: fills the cell light gray and draws the value's
    ''' text from the cell's top-left corner.
    ''' </summary>
    Protected Overloads Overrides Sub Paint( _
       ByVal g As Graphics, _
       ByVal bounds As Rectangle, _
       ByVal source As CurrencyManager, _
       ByVal rowNum As Integer, _
       ByVal backBrush As Brush, _
       ByVal foreBrush As Brush, _
       ByVal aligntoright As Boolean)
        'Paint cell style like read-only.
        Dim o As Object = GetColumnValueAtRow(source, rowNum)
        ' Reassigning the parameter affects only this call; the caller's brush is untouched.
        backBrush = Brushes.LightGray
        g.FillRectangle(backBrush, bounds.X, bounds.Y, _
              bounds.Width, bounds.Height)
        ' A new font is built and disposed on every cell paint.
        Dim fnt As New Font(FontFamily.GenericSansSerif, 8.25!)

        g.DrawString(o.ToString(), fnt, Brushes.Black, _
               bounds.X, bounds.Y)
        fnt.Dispose()
    End Sub
End Class

Public Class DataGridButtonColumn
    Inherits System.Windows.Forms.DataGridTextBoxColumn
    ''' <summary>
    ''' Arguments carry the zero-based row and this column's index within the table style.
    ''' </summary>
    Public Event Click(ByVal sender As Object, ByVal e As DataGridColumnClickArgs)

    ''' <summary>
    ''' WithEvents means the Handles dg.MouseDown and dg.MouseUp methods start receiving events only
    ''' once Paint assigns dg.
    ''' </summary>
    Private WithEvents dg As DataGrid
    ''' <summary>
    ''' Zero-based position of this column in GridColumnStyles; set on the first Paint.
    ''' </summary>
    Private c As Integer
    Private rectPaint As Rectangle = New Rectangle
    ''' <summary>
    ''' Uses the hosted text box's font name and size with the style forced to regular.
    ''' </summary>
    Private fnt As Font = New System.Drawing.Font(Me.TextBox.Font.Name, Me.TextBox.Font.Size, FontStyle.Regular)
    Private WithEvents tmrRedraw As Timer = New Timer
    ''' <summary>
    ''' Packs the pressed cell as X = row and Y = column, which is the order GetCellBounds takes
    ''' them in the timer tick.
    ''' </summary>
    Private ptRedraw As Point
    ''' <summary>
    ''' -1 means no press is pending in this column, so MouseUp raises nothing.
    ''' </summary>
    Private mintRowDown As Integer = -1
    Private mcBack As Color = SystemColors.Control
    Private mcFore As Color = SystemColors.ControlText

    Sub New()
        ' Mouse downs on the column's own text box are routed to the same handler as the grid's.
        AddHandler Me.TextBox.MouseDown, AddressOf dg_MouseDown
        tmrRedraw.Interval = 600  'time for the button press animation
    End Sub

    Public Property Font() As Font
        Get
            Return fnt
        End Get
        Set(ByVal Value As Font)
            fnt = Value
        End Set
    End Property

    Public Property BackColor() As Color
        Get
            Return mcBack
        End Get
        Set(ByVal Value As Color)
            mcBack = Value
        End Set
    End Property

    Public Property ForeColor() As Color
        Get
            Return mcFore
        End Get
        Set(ByVal Value As Color)
            mcFore = Value
        End Set
    End Property

    Protected Overloads Overrides Sub Paint(ByVal g As Graphics, ByVal bounds As Rectangle, ByVal source As CurrencyManager, ByVal rowNum As Integer, ByVal backBrush As Brush, ByVal foreBrush As Brush, ByVal alignToRight As Boolean)
        ' A Static local in an instance method is kept per instance, so each column runs this
        ' setup once.
        Static blnInit As Boolean = False
        If Not blnInit Then
            dg = MyBase.DataGridTableStyle.DataGrid
            c = -1
            Dim col As DataGridColumnStyle
            ' If the styles map "Name", "Qty" and "Action" and this column maps "Action", c counts
            ' 0, 1, 2 and stops at 2.
            For Each col In MyBase.DataGridTableStyle.GridColumnStyles
                c += 1
                If col.MappingName = MyBase.MappingName Then Exit For
            Next
        End If
        blnInit = True

        Dim sTxt As String
        Dim sf As New StringFormat
        ' Database nulls show the column's NullText rather than an empty string.
        If Convert.DBNull.Equals(GetColumnValueAtRow(source, rowNum)) Then
            sTxt = NullText
        Else
            sTxt = GetColumnValueAtRow(source, rowNum).ToString
        End If

        sf.LineAlignment = StringAlignment.Center
        sf.Alignment = StringAlignment.Center

        Using brBack As New SolidBrush(BackColor)
            g.FillRectangle(brBack, bounds)
        End Using
        ' Shrinks one pixel per side, e.g. (0,0,100,20) becomes (1,1,98,18), so the bevel stays
        ' inside the grid lines.
        bounds.Inflate(-1, -1)
        Me.rectPaint = bounds

        Using brFore As New SolidBrush(ForeColor)
            g.DrawString(sTxt, Me.fnt, brFore, bounds, sf)
        End Using
        Dim penDark As Pen = New Pen(Color.Gray, 3)
        Dim penLight As Pen = New Pen(Color.White, 3)
        Dim ptsDark(2) As Point
        ptsDark(0) = New Point(bounds.Left, bounds.Bottom - 1)
        ptsDark(1) = New Point(bounds.Left, bounds.Top)
        ptsDark(2) = New Point(bounds.Right - 1, bounds.Top)
        Dim ptsLight(2) As Point
        ptsLight(0) = New Point(bounds.Right - 1, bounds.Top)
        ptsLight(1) = New Point(bounds.Right - 1, bounds.Bottom - 1)
        ptsLight(2) = New Point(bounds.Left, bounds.Bottom - 1)
        ' The left and top edges get the white pen and the right and bottom edges get the gray
        ' pen, giving a raised look.
        g.DrawLines(penLight, ptsDark)
        g.DrawLines(penDark, ptsLight)
        penDark.Dispose()
        penLight.Dispose()
        sf.Dispose()
    End Sub

    Protected Overloads Overrides Sub Edit(ByVal source As CurrencyManager, ByVal rowNum As Integer, ByVal bounds As Rectangle, ByVal [readOnly] As Boolean, ByVal instantText As String, ByVal cellIsVisible As Boolean)
        ' Returning at once keeps the text box editor from appearing, so the cell acts only as a
        ' button.
        Return
    End Sub


    Private Sub dg_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles dg.MouseDown
        'Check to see if mouse is over the column just when the user click
        Dim gr As Graphics = Me.DataGridTableStyle.DataGrid.CreateGraphics()
        Dim p As Pen = New Pen(Me.BackColor, 3)

        Dim hti As DataGrid.HitTestInfo = Me.dg.HitTest(New Point(e.X, e.Y))
        ' Cleared on every press so that a release can only match a press made in this column.
        Me.mintRowDown = -1
        If hti.Column = Me.c And hti.Type = DataGrid.HitTestType.Cell Then
            Me.mintRowDown = hti.Row
            Dim rect As Rectangle = Me.DataGridTableStyle.DataGrid.GetCellBounds(hti.Row, hti.Column)
            rect.Inflate(-1, -1)

            'Here is the simple way we make it seem like you click it
            Dim ptsDark(2) As Point
            ptsDark(0) = New Point(rect.Left, rect.Bottom - 1)
            ptsDark(1) = New Point(rect.Left, rect.Top)
            ptsDark(2) = New Point(rect.Right - 1, rect.Top)
            Dim ptsLight(2) As Point
            ptsLight(0) = New Point(rect.Right - 1, rect.Top)
            ptsLight(1) = New Point(rect.Right - 1, rect.Bottom - 1)
            ptsLight(2) = New Point(rect.Left, rect.Bottom - 1)
            ' Both edge sets are drawn in the back color, which erases the bevel so the button
            ' looks pushed in.
            gr.DrawLines(p, ptsDark)
            gr.DrawLines(p, ptsLight)

            Me.ptRedraw = New Point(hti.Row, hti.Column)
            ' The timer fires after 600 ms, and its tick restores the raised look.
            tmrRedraw.Enabled = True

        End If
        p.Dispose()
        gr.Dispose()
    End Sub

    Private Sub tmrRedraw_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrRedraw.Tick
        ' Disabled first so the timer acts as a one-shot.
        tmrRedraw.Enabled = False
        Dim rect As Rectangle = Me.DataGridTableStyle.DataGrid.GetCellBounds(Me.ptRedraw.X, Me.ptRedraw.Y)
        ' Invalidating only the pressed cell makes the grid call Paint again, which redraws the
        ' raised bevel.
        Me.DataGridTableStyle.DataGrid.Invalidate(rect)
    End Sub

    Private Sub dg_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles dg.MouseUp
        Dim hti As DataGrid.HitTestInfo = Me.dg.HitTest(New Point(e.X, e.Y))
        ' Click is raised on mouse up over the cell of this column where the mouse went down.
        If hti.Column = Me.c And hti.Type = DataGrid.HitTestType.Cell And hti.Row = Me.mintRowDown Then
            'This captures the button click in the cell
            RaiseEvent Click(Me, New DataGridColumnClickArgs(hti.Row, c))
        End If
    End Sub
End Class

''' <summary>
''' Immutable pair of row and column indexes, set only through the constructor.
''' </summary>
Public Class DataGridColumnClickArgs
    Inherits EventArgs
    Private mintRow As Integer
    Private mintCol As Integer
    Public Sub New(ByVal row As Integer, ByVal col As Integer)
        mintRow = row
        mintCol = col
    End Sub
    ReadOnly Property Row() As Integer
        Get
            Return mintRow
        End Get
    End Property
    ReadOnly Property Column() As Integer
        Get
            Return mintCol
        End Get
    End Property
End Class
