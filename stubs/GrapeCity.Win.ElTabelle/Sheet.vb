' Stand-in for the GrapeCity.Win.ElTabelle spreadsheet library: Sheet, a grid of cells addressed as
' Sheet(column, row), with ranges, merges and borders, and a PrintDocument that prints it page by page.
Namespace Global.GrapeCity.Win.ElTabelle

    Public Class Sheet
        Inherits SheetBase

        Private mDocument As SheetDocument

        Public Property Data As SheetData
        Public Property CellRange As Range
        Public Property CellPosition As Position

        ' Raised for each printed page after the cells are drawn, for titles and page numbers.
        Public Event PrintPage As System.Drawing.Printing.PrintPageEventHandler

        Default Public Shadows ReadOnly Property Item(ByVal column As Integer, ByVal row As Integer) As Cell
            Get
                EnsureColumns(column)
                Return New Cell(Me, column, row)
            End Get
        End Property

        ' A sheet bound to a DataSource takes its rows and columns from the data.
        Public Property MaxRows() As Integer
            Get
                Return RowCount
            End Get
            Set(ByVal value As Integer)
                If DataSource IsNot Nothing Then Return
                EnsureColumns(0)
                Dim fewer As Boolean = value < RowCount
                RowCount = value
                ' Mono keeps its first row shown when rows go, which can leave the rows out of view:
                ' the current cell goes back to the top, which scrolls there.
                If fewer AndAlso value > 0 Then CurrentCell = Rows(0).Cells(0)
                Merges.RemoveAll(Function(m) m.Row2 >= value)
            End Set
        End Property

        Public Property MaxColumns() As Integer
            Get
                Return ColumnCount
            End Get
            Set(ByVal value As Integer)
                If DataSource Is Nothing Then ColumnCount = value
            End Set
        End Property

        ' Empties the cells of the range: values, colours, alignment, borders and merges.
        Public Sub Clear(ByVal range As Range, ByVal mode As DataTransferMode)
            For r As Integer = range.Row1 To Math.Min(range.Row2, RowCount - 1)
                For c As Integer = range.Column1 To Math.Min(range.Column2, ColumnCount - 1)
                    Dim cell As DataGridViewCell = Rows(r).Cells(c)
                    cell.Value = Nothing
                    cell.Style = New DataGridViewCellStyle()
                    cell.Tag = Nothing
                    cell.ReadOnly = False
                Next
            Next
            Merges.RemoveAll(Function(m) range.Contains(m.Column1, m.Row1) AndAlso range.Contains(m.Column2, m.Row2))
            Invalidate()
        End Sub

        Public Sub SetBorder(ByVal range As Range, ByVal line As BorderLine, ByVal borders As Borders)
            SetEdges(range, line, borders)
        End Sub

        ' The range shows as one cell with the value of its top left cell.
        Public Sub Merge(ByVal range As Range)
            EnsureColumns(range.Column2)
            Merges.RemoveAll(Function(m) Not (m.Column2 < range.Column1 OrElse m.Column1 > range.Column2 OrElse m.Row2 < range.Row1 OrElse m.Row1 > range.Row2))
            Merges.Add(range)
            Invalidate()
        End Sub

        ' Colours the cells of CellRange.
        Public WriteOnly Property CellBackColor() As Color
            Set(ByVal value As Color)
                EnsureColumns(CellRange.Column2)
                For r As Integer = CellRange.Row1 To Math.Min(CellRange.Row2, RowCount - 1)
                    For c As Integer = CellRange.Column1 To CellRange.Column2
                        Rows(r).Cells(c).Style.BackColor = value
                    Next
                Next
            End Set
        End Property

        ' Gives the cell at CellPosition the editor's display format.
        Public WriteOnly Property CellEditor() As Editors.NumberEditor
            Set(ByVal value As Editors.NumberEditor)
                EnsureColumns(CellPosition.Column)
                Rows(CellPosition.Row).Cells(CellPosition.Column).Style.Format = value.DisplayFormat.Pattern
            End Set
        End Property

        Public ReadOnly Property Document() As System.Drawing.Printing.PrintDocument
            Get
                If mDocument Is Nothing Then mDocument = New SheetDocument(Me)
                Return mDocument
            End Get
        End Property

        Friend Sub RaisePrintPage(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
            RaiseEvent PrintPage(Me, e)
        End Sub

        ' Draws the column captions across the top of a printed page when the sheet has any.
        Friend Function PrintHeaders(ByVal g As Graphics, ByVal xs() As Integer, ByVal draw As Boolean) As Integer
            Dim any As Boolean = False
            For Each col As DataGridViewColumn In Columns
                any = any OrElse col.HeaderText <> ""
            Next
            If Not ColumnHeadersVisible OrElse Not any Then Return 0
            If draw Then
                Using sf As New StringFormat(StringFormatFlags.NoWrap)
                    sf.Alignment = StringAlignment.Center
                    sf.LineAlignment = StringAlignment.Center
                    For c As Integer = 0 To ColumnCount - 1
                        If xs(c + 1) = xs(c) Then Continue For
                        Dim rc As New Rectangle(xs(c), 0, xs(c + 1) - xs(c) - 1, ColumnHeadersHeight - 1)
                        g.FillRectangle(SystemBrushes.Control, rc)
                        g.DrawRectangle(Pens.Gray, rc)
                        PageString(g, Columns(c).HeaderText, ColumnHeadersDefaultCellStyle.Font, Brushes.Black, rc, sf)
                    Next
                End Using
            End If
            Return ColumnHeadersHeight
        End Function
    End Class

    ' Prints the visible rows and columns inside the margins, scaled down to the page width when the
    ' sheet is wider, as many rows to a page as fit. PrinterSettings.MaximumPage holds the page count.
    Friend Class SheetDocument
        Inherits System.Drawing.Printing.PrintDocument

        Private ReadOnly mSheet As Sheet
        Private mPage As Integer

        Public Sub New(ByVal sheet As Sheet)
            mSheet = sheet
        End Sub

        ' The first row of each page, and the scale, for a page area of the given size.
        Private Function Pages(ByVal area As Rectangle, ByRef scale As Single) As System.Collections.Generic.List(Of Integer)
            Dim xs() As Integer = mSheet.ColumnXs(0)
            scale = Math.Min(1.0F, CSng(area.Width / Math.Max(1, xs(xs.Length - 1))))
            Dim height As Single = area.Height / scale - mSheet.PrintHeaders(Nothing, xs, False)
            Dim starts As New System.Collections.Generic.List(Of Integer)
            starts.Add(0)
            Dim y As Integer = 0
            For r As Integer = 0 To mSheet.RowCount - 1
                If y > 0 AndAlso y + mSheet.RowHeight(r) > height Then
                    starts.Add(r)
                    y = 0
                End If
                y += mSheet.RowHeight(r)
            Next
            Return starts
        End Function

        ' Mono's preview draws each page on the paper as it stands, portrait, even when Landscape is
        ' set, and its printer turns every page of a landscape job after the first: a landscape sheet
        ' is printed on the paper turned round instead.
        Protected Overrides Sub OnBeginPrint(ByVal e As System.Drawing.Printing.PrintEventArgs)
            MyBase.OnBeginPrint(e)
            mPage = 0
            Dim ps As System.Drawing.Printing.PageSettings = DefaultPageSettings
            If ps.Landscape Then
                If ps.PaperSize.Width < ps.PaperSize.Height Then ps.PaperSize = New System.Drawing.Printing.PaperSize(ps.PaperSize.PaperName, ps.PaperSize.Height, ps.PaperSize.Width)
                ps.Landscape = False
            End If
            ' The page area is that of PrintPageEventArgs.MarginBounds, from the paper and margins.
            Dim area As New Rectangle(0, 0, ps.PaperSize.Width - ps.Margins.Left - ps.Margins.Right, ps.PaperSize.Height - ps.Margins.Top - ps.Margins.Bottom)
            PrinterSettings.MaximumPage = Pages(area, 1.0F).Count
        End Sub

        Protected Overrides Sub OnPrintPage(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
            Dim scale As Single
            Dim starts As System.Collections.Generic.List(Of Integer) = Pages(e.MarginBounds, scale)
            Dim r0 As Integer = starts(Math.Min(mPage, starts.Count - 1))
            Dim r1 As Integer = If(mPage + 1 < starts.Count, starts(mPage + 1), mSheet.RowCount) - 1
            Dim g As Graphics = e.Graphics
            Dim saved As Drawing2D.GraphicsState = g.Save()
            g.TranslateTransform(e.MarginBounds.Left, e.MarginBounds.Top)
            g.ScaleTransform(scale, scale)
            Dim xs() As Integer = mSheet.ColumnXs(0)
            Dim top As Integer = mSheet.PrintHeaders(g, xs, True)
            g.SetClip(New Rectangle(0, top, xs(xs.Length - 1), CInt(e.MarginBounds.Height / scale) - top))
            If r1 >= r0 Then mSheet.DrawCells(g, xs, top, r0, r1, False)
            g.Restore(saved)
            mPage += 1
            e.HasMorePages = mPage < starts.Count
            MyBase.OnPrintPage(e)
            mSheet.RaisePrintPage(e)
        End Sub
    End Class

End Namespace
