' Stand-in for the GrapeCity.Win.ElTabelle spreadsheet library: what Sheet and MultiRowSheet share.
' A DataGridView that keeps, per cell, the value, colours, alignment, borders and whether it may be
' entered, keeps merged ranges, and paints all of it itself (on screen and on the printed page).
Namespace Global.GrapeCity.Win.ElTabelle

    ' What a cell keeps besides its value and style: its four edges and whether it can be entered.
    Friend Class CellExtra
        Public Edges(3) As BorderLine       ' top, left, right, bottom (the bits 1, 2, 4, 8 of Borders)
        Public CanActivate As Boolean = True
        Public Enabled As Boolean = True
    End Class

    Public Class Cell
        Private ReadOnly mSheet As SheetBase
        Private ReadOnly mColumn As Integer
        Private ReadOnly mRow As Integer

        Friend Sub New(ByVal sheet As SheetBase, ByVal column As Integer, ByVal row As Integer)
            mSheet = sheet
            mColumn = column
            mRow = row
        End Sub

        Private ReadOnly Property GridCell() As DataGridViewCell
            Get
                Return mSheet.Rows(mRow).Cells(mColumn)
            End Get
        End Property

        ' An empty database field reads as Nothing, as an empty cell does. A check box cell holds
        ' True or False, which the program reads and sets as its column's TrueValue and FalseValue.
        Public Property Value() As Object
            Get
                Dim v As Object = GridCell.Value
                If TypeOf v Is DBNull Then Return Nothing
                Dim cb As DataGridViewCheckBoxCell = TryCast(GridCell, DataGridViewCheckBoxCell)
                If cb IsNot Nothing AndAlso TypeOf v Is Boolean Then Return If(CBool(v), cb.TrueValue, cb.FalseValue)
                Return v
            End Get
            Set(ByVal value As Object)
                Dim cb As DataGridViewCheckBoxCell = TryCast(GridCell, DataGridViewCheckBoxCell)
                If cb IsNot Nothing AndAlso value IsNot Nothing Then value = Object.Equals(value, cb.TrueValue)
                If Object.Equals(GridCell.Value, value) Then Return
                mSheet.Setting = True
                Try
                    GridCell.Value = value
                Finally
                    mSheet.Setting = False
                End Try
            End Set
        End Property

        Public Property Enabled() As Boolean
            Get
                Return mSheet.Extra(mColumn, mRow).Enabled
            End Get
            Set(ByVal value As Boolean)
                mSheet.Extra(mColumn, mRow).Enabled = value
                GridCell.ReadOnly = Not value
                mSheet.Invalidate()
            End Set
        End Property

        Public Property CanActivate() As Boolean
            Get
                Return mSheet.Extra(mColumn, mRow).CanActivate
            End Get
            Set(ByVal value As Boolean)
                mSheet.Extra(mColumn, mRow).CanActivate = value
            End Set
        End Property

        Public Property ForeColor() As Color
            Get
                Return GridCell.Style.ForeColor
            End Get
            Set(ByVal value As Color)
                GridCell.Style.ForeColor = value
            End Set
        End Property

        Public Property AlignHorizontal() As AlignHorizontal
            Get
                If GridCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight Then Return AlignHorizontal.Right
                Return AlignHorizontal.Left
            End Get
            Set(ByVal value As AlignHorizontal)
                If value = AlignHorizontal.Right Then
                    GridCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
                Else
                    GridCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                End If
            End Set
        End Property

        Public Sub SetBorder(ByVal line As BorderLine, ByVal borders As Borders)
            mSheet.SetEdges(New Range(mColumn, mRow, mColumn, mRow), line, borders)
        End Sub
    End Class

    Public Class SheetRowHeaders
        Private ReadOnly mSheet As SheetBase

        Friend Sub New(ByVal sheet As SheetBase)
            mSheet = sheet
        End Sub

        Public Property Visible() As Boolean
            Get
                Return mSheet.RowHeadersVisible
            End Get
            Set(ByVal value As Boolean)
                mSheet.RowHeadersVisible = value
            End Set
        End Property
    End Class

    Public Class SheetBase
        Inherits System.Windows.Forms.DataGridView

        Private mRedraw As Boolean = True
        Friend ReadOnly Merges As New System.Collections.Generic.List(Of Range)
        ' True while the program sets a cell's value: only a value the user enters is reported.
        Friend Setting As Boolean

        Public Property AllowCellOverflow As Boolean
        Public Property DisabledBackColor As Color

        Public Sub New()
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        End Sub

        Public ReadOnly Property RowHeaders() As SheetRowHeaders
            Get
                Return New SheetRowHeaders(Me)
            End Get
        End Property

        ' False holds back painting while the program fills the sheet; True paints it again.
        Public Property Redraw() As Boolean
            Get
                Return mRedraw
            End Get
            Set(ByVal value As Boolean)
                mRedraw = value
                If value Then Invalidate()
            End Set
        End Property

        ' The layout grows to the columns the program addresses.
        Friend Sub EnsureColumns(ByVal column As Integer)
            If DataSource Is Nothing AndAlso column >= ColumnCount Then ColumnCount = column + 1
        End Sub

        Friend Function Extra(ByVal column As Integer, ByVal row As Integer) As CellExtra
            Dim c As DataGridViewCell = Rows(row).Cells(column)
            If c.Tag Is Nothing Then c.Tag = New CellExtra()
            Return CType(c.Tag, CellExtra)
        End Function

        Friend Function Activatable(ByVal column As Integer, ByVal row As Integer) As Boolean
            Dim x As CellExtra = TryCast(Rows(row).Cells(column).Tag, CellExtra)
            Return x Is Nothing OrElse (x.CanActivate AndAlso x.Enabled)
        End Function

        ' Each edge named in borders is set along the outside of the range.
        Friend Sub SetEdges(ByVal range As Range, ByVal line As BorderLine, ByVal borders As Borders)
            EnsureColumns(range.Column2)
            For r As Integer = range.Row1 To Math.Min(range.Row2, RowCount - 1)
                For c As Integer = range.Column1 To range.Column2
                    Dim onEdge() As Boolean = {r = range.Row1, c = range.Column1, c = range.Column2, r = range.Row2}
                    For i As Integer = 0 To 3
                        If onEdge(i) AndAlso (borders And CType(1 << i, Borders)) <> 0 Then Extra(c, r).Edges(i) = line
                    Next
                Next
            Next
            Invalidate()
        End Sub

        Friend Function MergeAt(ByVal column As Integer, ByVal row As Integer) As Range
            For Each m As Range In Merges
                If m.Contains(column, row) Then Return m
            Next
            Return Nothing
        End Function

        Friend Function RowHeight(ByVal row As Integer) As Integer
            Dim r As DataGridViewRow = Rows(row)
            Return If(r.Visible, r.Height, 0)
        End Function

        ' Left edge of each column from x0, hidden columns taking no width; one more entry for the end.
        Friend Function ColumnXs(ByVal x0 As Integer) As Integer()
            Dim xs(ColumnCount) As Integer
            xs(0) = x0
            For c As Integer = 0 To ColumnCount - 1
                xs(c + 1) = xs(c) + If(Columns(c).Visible, Columns(c).Width, 0)
            Next
            Return xs
        End Function

        Protected Overrides Sub OnColumnAdded(ByVal e As DataGridViewColumnEventArgs)
            MyBase.OnColumnAdded(e)
            e.Column.SortMode = DataGridViewColumnSortMode.NotSortable
        End Sub

        Protected Overrides Sub OnCellValueChanged(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellValueChanged(e)
            If AllowCellOverflow Then Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            If Not mRedraw Then Return
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim left As Integer = If(RowHeadersVisible, RowHeadersWidth, 0)
            Dim top As Integer = If(ColumnHeadersVisible, ColumnHeadersHeight, 0)
            Dim right As Integer = ClientSize.Width - If(VerticalScrollBar.Visible, VerticalScrollBar.Width, 0)
            Dim bottom As Integer = ClientSize.Height - If(HorizontalScrollBar.Visible, HorizontalScrollBar.Height, 0)
            Dim xs() As Integer = ColumnXs(left - HorizontalScrollingOffset)
            g.SetClip(Rectangle.FromLTRB(left, 0, right, bottom))
            PaintColumnHeaders(g, xs)
            g.SetClip(Rectangle.FromLTRB(left, top, right, bottom))
            ' The rows scrolled up out of view are passed over: the grid scrolls by whole rows, and
            ' the first one shown is the one at the top left (Mono's VerticalScrollingOffset and
            ' FirstDisplayedScrollingRowIndex do not follow its scrolling).
            Dim y0 As Integer = top
            Dim r0 As Integer = Math.Max(0, HitTest(left + 1, top + 1).RowIndex)
            If RowCount > 0 Then
                Dim r1 As Integer = r0
                Dim y As Integer = y0 + RowHeight(r0)
                Do While r1 < RowCount - 1 AndAlso y < bottom
                    r1 += 1
                    y += RowHeight(r1)
                Loop
                DrawCells(g, xs, y0, r0, r1, True)
            End If
            g.ResetClip()
        End Sub

        ' MultiRowSheet draws its header rows here.
        Protected Overridable Sub PaintColumnHeaders(ByVal g As Graphics, ByVal xs() As Integer)
        End Sub

        ' Paints rows r0 to r1 from y0 down, the columns starting at xs: first each cell's (or merged
        ' range's) background and grid lines, then the text, which runs on over empty cells to the
        ' right where AllowCellOverflow is set, then the borders. Cells of other kinds than text
        ' (a column a designer swapped for check boxes) paint themselves on screen.
        Friend Sub DrawCells(ByVal g As Graphics, ByVal xs() As Integer, ByVal y0 As Integer, ByVal r0 As Integer, ByVal r1 As Integer, ByVal screen As Boolean)
            Dim ys(r1 - r0 + 1) As Integer
            ys(0) = y0
            For r As Integer = r0 To r1
                ys(r - r0 + 1) = ys(r - r0) + RowHeight(r)
            Next
            Dim done As New System.Collections.Generic.List(Of Range)
            Dim texts As New System.Collections.Generic.List(Of Tuple(Of DataGridViewCell, Rectangle, Color, Boolean))
            Dim cur As Point = CurrentCellAddress
            Dim frame As Rectangle = Rectangle.Empty
            Using grid As New Pen(GridColor)
                For r As Integer = r0 To r1
                    For c As Integer = 0 To ColumnCount - 1
                        Dim cell As DataGridViewCell = Rows(r).Cells(c)
                        Dim rc As Rectangle = Rectangle.FromLTRB(xs(c), ys(r - r0), xs(c + 1), ys(r - r0 + 1))
                        If rc.Width = 0 OrElse rc.Height = 0 OrElse Not TypeOf cell Is DataGridViewTextBoxCell Then Continue For
                        Dim m As Range = MergeAt(c, r)
                        If m IsNot Nothing Then
                            If done.Contains(m) Then Continue For
                            done.Add(m)
                            cell = Rows(m.Row1).Cells(m.Column1)
                            rc = Rectangle.FromLTRB(xs(m.Column1), RowY(m.Row1, r0, y0), xs(m.Column2 + 1), RowY(m.Row2 + 1, r0, y0))
                        End If
                        Dim current As Boolean = screen AndAlso If(m Is Nothing, c = cur.X AndAlso r = cur.Y, m.Contains(cur.X, cur.Y))
                        If current Then frame = rc
                        Dim style As DataGridViewCellStyle = cell.InheritedStyle
                        Dim back As Color = style.BackColor
                        Dim fore As Color = style.ForeColor
                        Dim x As CellExtra = TryCast(cell.Tag, CellExtra)
                        If x IsNot Nothing AndAlso Not x.Enabled Then back = If(DisabledBackColor.IsEmpty, SystemColors.Control, DisabledBackColor)
                        If screen AndAlso cell.Selected AndAlso Not current Then
                            back = style.SelectionBackColor
                            fore = style.SelectionForeColor
                        End If
                        Using b As New SolidBrush(back)
                            g.FillRectangle(b, rc)
                        End Using
                        g.DrawLine(grid, rc.Right - 1, rc.Top, rc.Right - 1, rc.Bottom - 1)
                        g.DrawLine(grid, rc.Left, rc.Bottom - 1, rc.Right - 1, rc.Bottom - 1)
                        Dim text As String = Convert.ToString(cell.FormattedValue)
                        If text <> "" Then texts.Add(Tuple.Create(cell, rc, fore, m Is Nothing))
                    Next
                Next
            End Using
            For Each t As Tuple(Of DataGridViewCell, Rectangle, Color, Boolean) In texts
                DrawText(g, t.Item1, t.Item2, t.Item3, t.Item4, xs, screen)
            Next
            For r As Integer = r0 To r1
                For c As Integer = 0 To ColumnCount - 1
                    Dim x As CellExtra = TryCast(Rows(r).Cells(c).Tag, CellExtra)
                    If x Is Nothing OrElse ys(r - r0 + 1) = ys(r - r0) OrElse xs(c + 1) = xs(c) Then Continue For
                    Dim rc As Rectangle = Rectangle.FromLTRB(xs(c) - 1, ys(r - r0) - 1, xs(c + 1) - 1, ys(r - r0 + 1) - 1)
                    DrawEdge(g, x.Edges(0), rc.Left, rc.Top, rc.Right, rc.Top)
                    DrawEdge(g, x.Edges(1), rc.Left, rc.Top, rc.Left, rc.Bottom)
                    DrawEdge(g, x.Edges(2), rc.Right, rc.Top, rc.Right, rc.Bottom)
                    DrawEdge(g, x.Edges(3), rc.Left, rc.Bottom, rc.Right, rc.Bottom)
                Next
            Next
            ' The active cell is framed.
            If Not frame.IsEmpty Then
                Using p As New Pen(SystemColors.Highlight, 2)
                    g.DrawRectangle(p, frame.X + 1, frame.Y + 1, frame.Width - 3, frame.Height - 3)
                End Using
            End If
        End Sub

        ' Top of a row that may lie outside r0 to r1 (a merged range reaching beyond the drawn rows).
        Private Function RowY(ByVal row As Integer, ByVal r0 As Integer, ByVal y0 As Integer) As Integer
            For k As Integer = Math.Min(row, r0) To Math.Max(row, r0) - 1
                If k < RowCount Then y0 += If(row < r0, -1, 1) * RowHeight(k)
            Next
            Return y0
        End Function

        ' alone: the cell is not merged, so its text may run on to the right.
        Private Sub DrawText(ByVal g As Graphics, ByVal cell As DataGridViewCell, ByVal rc As Rectangle, ByVal fore As Color, ByVal alone As Boolean, ByVal xs() As Integer, ByVal screen As Boolean)
            Dim text As String = Convert.ToString(cell.FormattedValue)
            Dim style As DataGridViewCellStyle = cell.InheritedStyle
            Dim align As Integer = CInt(style.Alignment)
            Using sf As New StringFormat(StringFormatFlags.NoWrap), b As New SolidBrush(fore)
                sf.LineAlignment = StringAlignment.Center
                If (align And &H222) <> 0 Then
                    sf.Alignment = StringAlignment.Center
                ElseIf (align And &H444) <> 0 Then
                    sf.Alignment = StringAlignment.Far
                ElseIf alone AndAlso AllowCellOverflow Then
                    Dim need As Single = g.MeasureString(text, style.Font).Width + 4
                    Dim c As Integer = cell.ColumnIndex + 1
                    Do While rc.Width < need AndAlso c < ColumnCount
                        If Convert.ToString(Rows(cell.RowIndex).Cells(c).FormattedValue) <> "" OrElse MergeAt(c, cell.RowIndex) IsNot Nothing Then Exit Do
                        rc.Width = xs(c + 1) - rc.Left
                        c += 1
                    Loop
                End If
                If screen Then
                    g.DrawString(text, style.Font, b, New RectangleF(rc.X + 2, rc.Y, rc.Width - 4, rc.Height), sf)
                Else
                    PageString(g, text, style.Font, b, New RectangleF(rc.X + 2, rc.Y, rc.Width - 4, rc.Height), sf)
                End If
            End Using
        End Sub

        ' Text on a page. On a printer's page libgdiplus places DrawString text in device units
        ' whatever the page unit, so the text goes on as outlines, which follow the page unit and
        ' the transforms; made 100 times larger and scaled down, as libgdiplus hints small outlines
        ' out of shape.
        Friend Shared Sub PageString(ByVal g As Graphics, ByVal text As String, ByVal font As Font, ByVal b As Brush, ByVal layout As RectangleF, ByVal sf As StringFormat)
            Dim em As Single = font.GetHeight(g) * font.FontFamily.GetEmHeight(font.Style) / font.FontFamily.GetLineSpacing(font.Style)
            Using p As New Drawing2D.GraphicsPath(Drawing2D.FillMode.Winding)
                p.AddString(text, font.FontFamily, font.Style, em * 100, New RectangleF(layout.X * 100, layout.Y * 100, layout.Width * 100, layout.Height * 100), sf)
                p.Transform(New Drawing2D.Matrix(0.01, 0, 0, 0.01, 0, 0))
                g.FillPath(b, p)
            End Using
        End Sub

        Private Shared Sub DrawEdge(ByVal g As Graphics, ByVal line As BorderLine, ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
            If line Is Nothing Then Return
            Using p As New Pen(line.Color, If(line.Style = BorderLineStyle.Thick, 2, 1))
                Select Case line.Style
                    Case BorderLineStyle.Hair
                        p.Width = 0
                    Case BorderLineStyle.Dot
                        p.DashStyle = Drawing2D.DashStyle.Dot
                    Case BorderLineStyle.Dotted
                        p.DashPattern = New Single() {1, 2}
                    Case BorderLineStyle.DotDash
                        p.DashStyle = Drawing2D.DashStyle.DashDot
                    Case BorderLineStyle.DotDashDot
                        p.DashStyle = Drawing2D.DashStyle.DashDotDot
                End Select
                If line.Style = BorderLineStyle.Double Then
                    Dim dx As Integer = If(x1 = x2, 1, 0)
                    Dim dy As Integer = 1 - dx
                    g.DrawLine(p, x1 - dx, y1 - dy, x2 - dx, y2 - dy)
                    g.DrawLine(p, x1 + dx, y1 + dy, x2 + dx, y2 + dy)
                Else
                    g.DrawLine(p, x1, y1, x2, y2)
                End If
            End Using
        End Sub

    End Class

End Namespace
