' Stand-in for the GrapeCity.Win.ElTabelle spreadsheet library: MultiRowSheet, a grid whose records
' (MRows) each span several display rows, addressed as sheet(mrow, column, row). Its layout grows to
' the columns, rows and header rows the program addresses. It raises LeaveCell before the active
' cell moves and CellValueChanged after the user changes a value (not after the program sets one),
' and it can show a DataView: each cell given a DataField shows and edits that field of the record's
' row.
Namespace Global.GrapeCity.Win.ElTabelle

    Public Class MultiRowSheet
        Inherits SheetBase

        Private mRowsPerRecord As Integer = 1
        Private mMRows As Integer
        Private mHeaderRows As Integer = 1
        Private ReadOnly mHeaders As New System.Collections.Generic.Dictionary(Of Point, HeaderCell)
        Private ReadOnly mFields As New System.Collections.Generic.Dictionary(Of Point, String)
        Private mSource As Object
        Private mView As DataView
        Private mLoading As Boolean
        Private mLeaving As Boolean
        Private mPending As Point
        Private mMoving As Boolean
        Private mResizing As Boolean

        Public Event LeaveCell As EventHandler(Of MLeaveCellEventArgs)
        Public Shadows Event CellValueChanged As EventHandler(Of MCellValueChangedEventArgs)

        Default Public Shadows ReadOnly Property Item(ByVal mrow As Integer, ByVal column As Integer, ByVal row As Integer) As Cell
            Get
                EnsureLayout(column, row)
                Return New Cell(Me, column, mrow * mRowsPerRecord + row)
            End Get
        End Property

        Public Property MaxMRows() As Integer
            Get
                Return mMRows
            End Get
            Set(ByVal value As Integer)
                EnsureColumns(0)
                mMRows = value
                mResizing = True
                Try
                    ' Mono leaves its current cell on a row that goes.
                    If CurrentCellAddress.Y >= value * mRowsPerRecord Then CurrentCell = Nothing
                    RowCount = value * mRowsPerRecord
                Finally
                    mResizing = False
                End Try
            End Set
        End Property

        ' The template is widened to the column and lengthened to the row; each record gets the new rows.
        Private Sub EnsureLayout(ByVal column As Integer, ByVal row As Integer)
            EnsureColumns(column)
            If row < mRowsPerRecord Then Return
            Dim active As Point = CurrentCellAddress
            mResizing = True
            Try
                For m As Integer = mMRows - 1 To 0 Step -1
                    Rows.Insert((m + 1) * mRowsPerRecord, row + 1 - mRowsPerRecord)
                Next
                ' The active cell stays on its record's row.
                If active.Y >= 0 Then CurrentCell = Rows((active.Y \ mRowsPerRecord) * (row + 1) + active.Y Mod mRowsPerRecord).Cells(active.X)
            Finally
                mResizing = False
            End Try
            mRowsPerRecord = row + 1
        End Sub

        Private Function ToMPosition(ByVal p As Point) As MPosition
            If p.X < 0 OrElse p.Y < 0 Then Return New MPosition()
            Return New MPosition(p.Y \ mRowsPerRecord, p.X, p.Y Mod mRowsPerRecord)
        End Function

        Public Property ActivePosition() As MPosition
            Get
                Return ToMPosition(CurrentCellAddress)
            End Get
            Set(ByVal value As MPosition)
                EnsureLayout(value.Column, value.Row)
                Dim target As New Point(value.Column, value.MRow * mRowsPerRecord + value.Row)
                If mLeaving Then
                    mPending = target
                ElseIf Rows(target.Y).Visible AndAlso Columns(target.X).Visible Then
                    mMoving = True
                    Try
                        CurrentCell = Rows(target.Y).Cells(target.X)
                    Finally
                        mMoving = False
                    End Try
                End If
            End Set
        End Property

        Public Function GetMRow(ByVal mrow As Integer) As MultiRow
            Return New MultiRow(Me, mrow)
        End Function

        Friend Function GridRow(ByVal mrow As Integer, ByVal row As Integer) As DataGridViewRow
            EnsureLayout(0, row)
            Return Rows(mrow * mRowsPerRecord + row)
        End Function

        ' A width of 0 hides the column.
        Public Sub SetColumnWidth(ByVal column As Integer, ByVal width As Integer)
            EnsureColumns(column)
            Columns(column).Visible = width > 0
            If width > 0 Then Columns(column).Width = width
        End Sub

        Public ReadOnly Property ColumnHeaders(ByVal column As Integer, ByVal row As Integer) As HeaderCell
            Get
                EnsureColumns(column)
                If row >= mHeaderRows Then
                    mHeaderRows = row + 1
                    ColumnHeadersHeight = 20 * mHeaderRows
                End If
                Dim key As New Point(column, row)
                If Not mHeaders.ContainsKey(key) Then mHeaders(key) = New HeaderCell(Me)
                Return mHeaders(key)
            End Get
        End Property

        Protected Overrides Sub PaintColumnHeaders(ByVal g As Graphics, ByVal xs() As Integer)
            If Not ColumnHeadersVisible Then Return
            Dim h As Integer = ColumnHeadersHeight \ mHeaderRows
            Using sf As New StringFormat(StringFormatFlags.NoWrap)
                sf.Alignment = StringAlignment.Center
                sf.LineAlignment = StringAlignment.Center
                For c As Integer = 0 To ColumnCount - 1
                    For r As Integer = 0 To mHeaderRows - 1
                        Dim rc As New Rectangle(xs(c), r * h, xs(c + 1) - xs(c) - 1, h - 1)
                        If rc.Width <= 0 Then Continue For
                        g.FillRectangle(SystemBrushes.Control, rc)
                        g.DrawRectangle(SystemPens.ControlDark, rc)
                        Dim hc As HeaderCell = Nothing
                        If mHeaders.TryGetValue(New Point(c, r), hc) Then
                            Using b As New SolidBrush(If(hc.ForeColor.IsEmpty, SystemColors.ControlText, hc.ForeColor))
                                g.DrawString(hc.Caption, ColumnHeadersDefaultCellStyle.Font, b, rc, sf)
                            End Using
                        End If
                    Next
                Next
            End Using
        End Sub

        ' The records follow the rows of a DataView (or a DataTable's default view).
        Public Shadows Property DataSource() As Object
            Get
                Return mSource
            End Get
            Set(ByVal value As Object)
                If mView IsNot Nothing Then RemoveHandler mView.ListChanged, AddressOf SourceChanged
                mSource = value
                mView = TryCast(value, DataView)
                If mView Is Nothing AndAlso TypeOf value Is DataTable Then mView = CType(value, DataTable).DefaultView
                If mView IsNot Nothing Then AddHandler mView.ListChanged, AddressOf SourceChanged
                LoadSource()
            End Set
        End Property

        ' The field of the DataSource's rows that the cell (column, row) of every record shows.
        Public Property DataField(ByVal column As Integer, ByVal row As Integer) As String
            Get
                Dim f As String = Nothing
                mFields.TryGetValue(New Point(column, row), f)
                Return f
            End Get
            Set(ByVal value As String)
                EnsureLayout(column, row)
                mFields(New Point(column, row)) = value
                LoadSource()
            End Set
        End Property

        ' A reset (a new filter or sort) makes the records afresh, with the cells' settings cleared.
        Private Sub SourceChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs)
            If mLoading Then Return
            If e.ListChangedType = System.ComponentModel.ListChangedType.Reset Then MaxMRows = 0
            LoadSource()
        End Sub

        Private Sub LoadSource()
            If mView Is Nothing Then Return
            mLoading = True
            Try
                MaxMRows = mView.Count
                For Each f As System.Collections.Generic.KeyValuePair(Of Point, String) In mFields
                    For m As Integer = 0 To mMRows - 1
                        Rows(m * mRowsPerRecord + f.Key.Y).Cells(f.Key.X).Value = mView(m)(f.Value)
                    Next
                Next
            Finally
                mLoading = False
            End Try
            Invalidate()
        End Sub

        ' A value typed or set in a bound cell goes to its field; one the field cannot take is undone.
        Protected Overrides Sub OnCellValueChanged(ByVal e As DataGridViewCellEventArgs)
            MyBase.OnCellValueChanged(e)
            If mLoading OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim p As MPosition = ToMPosition(New Point(e.ColumnIndex, e.RowIndex))
            Dim field As String = DataField(p.Column, p.Row)
            If field IsNot Nothing AndAlso mView IsNot Nothing AndAlso p.MRow < mView.Count Then
                Dim v As Object = Rows(e.RowIndex).Cells(e.ColumnIndex).Value
                If v Is Nothing OrElse (TypeOf v Is String AndAlso CStr(v) = "") Then v = DBNull.Value
                mLoading = True
                Try
                    mView(p.MRow).Row(field) = v
                Catch ex As ArgumentException
                    mLoading = False
                    LoadSource()
                    Return
                Finally
                    mLoading = False
                End Try
            End If
            If Not Setting Then RaiseEvent CellValueChanged(Me, New MCellValueChangedEventArgs(p))
        End Sub

        ' Every move of the active cell passes here: the edit is committed, LeaveCell is raised (its
        ' handler may cancel, or set ActivePosition to go elsewhere), and keys and clicks skip cells
        ' that cannot be entered. Moves forced by adding or removing rows raise nothing.
        Protected Overrides Function SetCurrentCellAddressCore(ByVal columnIndex As Integer, ByVal rowIndex As Integer, ByVal setAnchorCellAddress As Boolean, ByVal validateCurrentCell As Boolean, ByVal throughMouseClick As Boolean) As Boolean
            Dim cur As Point = CurrentCellAddress
            ' A click on the active cell starts no edit (a key does), so that a double-click comes
            ' to the sheet's DoubleClick, not to the edit box (whose double-click fails in Mono).
            If cur.X = columnIndex AndAlso cur.Y = rowIndex Then throughMouseClick = False
            If mLeaving OrElse mResizing OrElse columnIndex < 0 OrElse rowIndex < 0 OrElse cur.X < 0 OrElse (cur.X = columnIndex AndAlso cur.Y = rowIndex) Then
                Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
            End If
            If Not mMoving AndAlso Not Activatable(columnIndex, rowIndex) Then
                If throughMouseClick Then Return False
                Dim p As Point = NextActivatable(cur, New Point(columnIndex, rowIndex))
                If p.X < 0 Then Return False
                columnIndex = p.X
                rowIndex = p.Y
            End If
            If IsCurrentCellInEditMode AndAlso Not EndEdit() Then Return False
            Dim e As New MLeaveCellEventArgs(ToMPosition(cur), ToMPosition(New Point(columnIndex, rowIndex)))
            mPending = New Point(-1, -1)
            mLeaving = True
            Try
                RaiseEvent LeaveCell(Me, e)
            Finally
                mLeaving = False
            End Try
            If e.Cancel Then Return False
            If mPending.X >= 0 AndAlso Rows(mPending.Y).Visible AndAlso Columns(mPending.X).Visible Then
                columnIndex = mPending.X
                rowIndex = mPending.Y
            End If
            Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
        End Function

        ' Goes on from the target in the direction of the move (left to right, row by row, when the
        ' move changes both) to the first visible cell that can be entered; (-1, -1) when none.
        Private Function NextActivatable(ByVal from As Point, ByVal target As Point) As Point
            Dim dx As Integer = Math.Sign(target.X - from.X)
            Dim dy As Integer = Math.Sign(target.Y - from.Y)
            Dim forward As Boolean = dy > 0 OrElse (dy = 0 AndAlso dx > 0)
            Dim p As Point = target
            Do
                If dx <> 0 AndAlso dy <> 0 Then
                    p.X += If(forward, 1, -1)
                    If p.X >= ColumnCount Then p = New Point(0, p.Y + 1)
                    If p.X < 0 Then p = New Point(ColumnCount - 1, p.Y - 1)
                Else
                    p.Offset(dx, dy)
                End If
                If p.X < 0 OrElse p.Y < 0 OrElse p.X >= ColumnCount OrElse p.Y >= RowCount Then Return New Point(-1, -1)
                If Rows(p.Y).Visible AndAlso Columns(p.X).Visible AndAlso Activatable(p.X, p.Y) Then Return p
            Loop
        End Function

        ' A click takes the focus, so that keys typed next (Enter, Delete) come to the sheet.
        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            If Not Focused Then Focus()
            MyBase.OnMouseDown(e)
        End Sub

        ' Enter does not move the active cell: it ends the edit and comes to KeyPress as a carriage
        ' return, and the forms move the cell themselves.
        Protected Overrides Function ProcessDialogKey(ByVal keyData As Keys) As Boolean
            If keyData = Keys.Enter Then
                EndEdit()
                OnKeyPress(New KeyPressEventArgs(ChrW(13)))
                Return True
            End If
            Return MyBase.ProcessDialogKey(keyData)
        End Function

        Protected Overrides Function ProcessDataGridViewKey(ByVal e As KeyEventArgs) As Boolean
            If e.KeyData = Keys.Enter Then Return True
            Return MyBase.ProcessDataGridViewKey(e)
        End Function
    End Class

    ' One record of a MultiRowSheet; a row height of 0 hides that row of the record.
    Public Class MultiRow
        Private ReadOnly mSheet As MultiRowSheet
        Private ReadOnly mMRow As Integer

        Friend Sub New(ByVal sheet As MultiRowSheet, ByVal mrow As Integer)
            mSheet = sheet
            mMRow = mrow
        End Sub

        Public Function GetRowHeight(ByVal row As Integer) As Integer
            Dim r As DataGridViewRow = mSheet.GridRow(mMRow, row)
            Return If(r.Visible, r.Height, 0)
        End Function

        Public Sub SetRowHeight(ByVal row As Integer, ByVal height As Integer)
            Dim r As DataGridViewRow = mSheet.GridRow(mMRow, row)
            If height > 0 Then r.Height = height
            If r.Visible = (height > 0) Then Return
            ' The active cell cannot stay on a row that is hidden: it moves to the nearest shown row above.
            If height = 0 AndAlso mSheet.CurrentCellAddress.Y = r.Index Then
                Dim k As Integer = r.Index - 1
                Do While k >= 0 AndAlso Not mSheet.Rows(k).Visible
                    k -= 1
                Loop
                mSheet.CurrentCell = If(k >= 0, mSheet.Rows(k).Cells(mSheet.CurrentCellAddress.X), Nothing)
            End If
            r.Visible = height > 0
        End Sub
    End Class

    Public Class HeaderCell
        Private ReadOnly mSheet As MultiRowSheet
        Private mCaption As String = ""
        Private mForeColor As Color

        Friend Sub New(ByVal sheet As MultiRowSheet)
            mSheet = sheet
        End Sub

        Public Property Caption() As String
            Get
                Return mCaption
            End Get
            Set(ByVal value As String)
                mCaption = value
                mSheet.Invalidate()
            End Set
        End Property

        Public Property ForeColor() As Color
            Get
                Return mForeColor
            End Get
            Set(ByVal value As Color)
                mForeColor = value
                mSheet.Invalidate()
            End Set
        End Property
    End Class

End Namespace
