' Stand-in for the C1.Win.C1FlexGrid grid library (a commercial WinForms library that no registry
' serves): C1FlexGrid over DataGridView, bound to its DataSource, with only the members the program
' calls. As in the program's use, grid row 0 is the header row, so data row n is Rows(n + 1), and
' Cols(n) is the n-th column that ColumnInfo lists (or that the data gives when it lists none).
Namespace Global.C1.Win.C1FlexGrid

    Public Enum AllowDraggingEnum
        None
    End Enum

    Public Enum AllowSortingEnum
        None
    End Enum

    Public Enum SelectionModeEnum
        Row
    End Enum

    Public Enum TextAlignEnum
        CenterCenter
    End Enum

    Public Class CellStyle
        Public Property ForeColor As Color
        Public Property BackColor As Color
    End Class

    ' The designer's style text is kept as given; the program's own styles are added by name.
    Public Class CellStyleCollection
        Private ReadOnly mStyles As New System.Collections.Generic.Dictionary(Of String, CellStyle)
        Private ReadOnly mText As String

        Public Sub New(ByVal text As String)
            mText = text
        End Sub

        ' Adding a name that is there already gives the style that has it.
        Public Function Add(ByVal name As String) As CellStyle
            If Not mStyles.ContainsKey(name) Then mStyles(name) = New CellStyle()
            Return mStyles(name)
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As CellStyle
            Get
                Return mStyles(name)
            End Get
        End Property
    End Class

    Public Class CellRange
        Public r1 As Integer
    End Class

    Public Class Column
        Private ReadOnly mColumn As DataGridViewColumn

        Friend Sub New(ByVal column As DataGridViewColumn)
            mColumn = column
        End Sub

        Public Property Width() As Integer
            Get
                Return mColumn.Width
            End Get
            Set(ByVal value As Integer)
                mColumn.Width = value
            End Set
        End Property

        Public WriteOnly Property TextAlign() As TextAlignEnum
            Set(ByVal value As TextAlignEnum)
                mColumn.DefaultCellStyle.Alignment = C1FlexGrid.Alignment(value.ToString())
            End Set
        End Property

        Public Property Format() As String
            Get
                Return mColumn.DefaultCellStyle.Format
            End Get
            Set(ByVal value As String)
                mColumn.DefaultCellStyle.Format = value
            End Set
        End Property
    End Class

    Public Class ColumnCollection
        Private ReadOnly mGrid As DataGridView

        Friend Sub New(ByVal grid As DataGridView)
            mGrid = grid
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As Column
            Get
                Return New Column(mGrid.Columns(index))
            End Get
        End Property
    End Class

    Public Class Row
        Private ReadOnly mRow As DataGridViewRow

        Friend Sub New(ByVal row As DataGridViewRow)
            mRow = row
        End Sub

        Public Property Selected() As Boolean
            Get
                Return mRow.Selected
            End Get
            Set(ByVal value As Boolean)
                mRow.Selected = value
            End Set
        End Property

        Public WriteOnly Property Style() As CellStyle
            Set(ByVal value As CellStyle)
                mRow.DefaultCellStyle.ForeColor = value.ForeColor
                mRow.DefaultCellStyle.BackColor = value.BackColor
            End Set
        End Property
    End Class

    Public Class RowCollection
        Private ReadOnly mGrid As DataGridView

        Friend Sub New(ByVal grid As DataGridView)
            mGrid = grid
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As Row
            Get
                Return New Row(mGrid.Rows(index - 1))
            End Get
        End Property

        ' With the header row; a bound grid takes its rows from the data.
        Public Property Count() As Integer
            Get
                Return mGrid.RowCount + 1
            End Get
            Set(ByVal value As Integer)
                If mGrid.DataSource Is Nothing Then mGrid.RowCount = value - 1
            End Set
        End Property
    End Class

    Public Class C1FlexGrid
        Inherits System.Windows.Forms.DataGridView

        Private mColumnInfo As String
        Private mSelectionRow As Integer

        Public Property Styles As New CellStyleCollection("")
        Public Property AllowDragging As AllowDraggingEnum
        Public Property AllowSorting As AllowSortingEnum
        Public Property AutoResize As Boolean

        Public Sub New()
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            MultiSelect = False
        End Sub

        Public ReadOnly Property Cols() As ColumnCollection
            Get
                Return New ColumnCollection(Me)
            End Get
        End Property

        Public Shadows ReadOnly Property Rows() As RowCollection
            Get
                Return New RowCollection(Me)
            End Get
        End Property

        Public Property AllowEditing() As Boolean
            Get
                Return Not [ReadOnly]
            End Get
            Set(ByVal value As Boolean)
                [ReadOnly] = Not value
            End Set
        End Property

        Public Shadows Property SelectionMode() As SelectionModeEnum
            Get
                Return SelectionModeEnum.Row
            End Get
            Set(ByVal value As SelectionModeEnum)
                MyBase.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            End Set
        End Property

        ' Row r1 is the grid row last clicked, 0 for the header, or else the current row.
        Public ReadOnly Property Selection() As CellRange
            Get
                Return New CellRange() With {.r1 = mSelectionRow}
            End Get
        End Property

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            Dim hit As HitTestInfo = HitTest(e.X, e.Y)
            If hit.Type = DataGridViewHitTestType.ColumnHeader OrElse hit.Type = DataGridViewHitTestType.Cell Then mSelectionRow = hit.RowIndex + 1
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnCurrentCellChanged(ByVal e As EventArgs)
            MyBase.OnCurrentCellChanged(e)
            mSelectionRow = CurrentCellAddress.Y + 1
        End Sub

        Protected Overrides Sub OnColumnAdded(ByVal e As DataGridViewColumnEventArgs)
            MyBase.OnColumnAdded(e)
            e.Column.SortMode = DataGridViewColumnSortMode.NotSortable
        End Sub

        ' Mono's DataView reports a row added through AddNew once more when its edit ends, and the
        ' base grid then shows it twice: the grid is bound again whenever it shows more rows than
        ' the data holds.
        Protected Overrides Sub OnDataBindingComplete(ByVal e As DataGridViewBindingCompleteEventArgs)
            MyBase.OnDataBindingComplete(e)
            Dim cm As CurrencyManager = CType(BindingContext(DataSource, DataMember), CurrencyManager)
            RemoveHandler cm.ListChanged, AddressOf List_Changed
            AddHandler cm.ListChanged, AddressOf List_Changed
        End Sub

        Private Sub List_Changed(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs)
            If e.ListChangedType <> System.ComponentModel.ListChangedType.ItemAdded OrElse RowCount <= CType(sender, CurrencyManager).Count Then Return
            Dim s As Object = DataSource
            DataSource = Nothing
            DataSource = s
        End Sub

        ' The designer's column list: "count,...,Columns:0{Name:"field";Caption:"text";...;TextAlign:RightCenter;}"
        ' and so on, one entry a column. The grid then shows those fields, in that order.
        Public Property ColumnInfo() As String
            Get
                Return mColumnInfo
            End Get
            Set(ByVal value As String)
                mColumnInfo = value
                AutoGenerateColumns = False
                Columns.Clear()
                For Each entry As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(value, "\d+\{([^}]*)\}")
                    Dim col As New DataGridViewTextBoxColumn()
                    For Each pair As System.Text.RegularExpressions.Match In System.Text.RegularExpressions.Regex.Matches(entry.Groups(1).Value, "(\w+):""?([^"";]*)""?;")
                        Dim v As String = pair.Groups(2).Value
                        Select Case pair.Groups(1).Value
                            Case "Name"
                                col.Name = v
                                col.DataPropertyName = v
                            Case "Caption"
                                col.HeaderText = v
                            Case "TextAlign"
                                col.DefaultCellStyle.Alignment = Alignment(v)
                        End Select
                    Next
                    Columns.Add(col)
                Next
            End Set
        End Property

        Friend Shared Function Alignment(ByVal name As String) As DataGridViewContentAlignment
            Select Case name
                Case "CenterCenter"
                    Return DataGridViewContentAlignment.MiddleCenter
                Case "RightCenter"
                    Return DataGridViewContentAlignment.MiddleRight
                Case Else
                    Return DataGridViewContentAlignment.MiddleLeft
            End Select
        End Function
    End Class

End Namespace
