' Stand-in for the GrapeCity.Win.ElTabelle spreadsheet library (a commercial WinForms library that
' no registry serves): the workbook, positions, ranges, border lines, editors and event arguments
' the program uses. The sheets are in SheetBase.vb, Sheet.vb and MultiRowSheet.vb, over DataGridView.
Namespace Global.GrapeCity.Win.ElTabelle

    ' Holds the sheets the designers add to its Controls and shows the active one.
    Public Class WorkBook
        Inherits System.Windows.Forms.Panel
        Implements System.ComponentModel.ISupportInitialize

        Private mActiveSheet As Sheet

        Public Property ShowTabs As Boolean = True
        Public Property TabFont As Font

        Public Property ActiveSheet() As Sheet
            Get
                Return mActiveSheet
            End Get
            Set(ByVal value As Sheet)
                mActiveSheet = value
                For Each c As Control In Controls
                    c.Visible = c Is value
                Next
            End Set
        End Property

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ' The saved layout a designer loads from its resources; none ships with the program.
    <Serializable()> Public Class SheetData
    End Class

    Public Class Position
        Public Property Column As Integer
        Public Property Row As Integer

        Public Sub New(ByVal column As Integer, ByVal row As Integer)
            Me.Column = column
            Me.Row = row
        End Sub
    End Class

    ' A cell of a MultiRowSheet: record (MRow), column, and row within the record.
    Public Class MPosition
        Public Property MRow As Integer
        Public Property Column As Integer
        Public Property Row As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal mrow As Integer, ByVal column As Integer, ByVal row As Integer)
            Me.MRow = mrow
            Me.Column = column
            Me.Row = row
        End Sub
    End Class

    ' The cells from (Column1, Row1) to (Column2, Row2), both included.
    Public Class Range
        Public ReadOnly Property Column1 As Integer
        Public ReadOnly Property Row1 As Integer
        Public ReadOnly Property Column2 As Integer
        Public ReadOnly Property Row2 As Integer

        Public Sub New(ByVal column1 As Integer, ByVal row1 As Integer, ByVal column2 As Integer, ByVal row2 As Integer)
            Me.Column1 = Math.Min(column1, column2)
            Me.Row1 = Math.Min(row1, row2)
            Me.Column2 = Math.Max(column1, column2)
            Me.Row2 = Math.Max(row1, row2)
        End Sub

        Friend Function Contains(ByVal column As Integer, ByVal row As Integer) As Boolean
            Return column >= Column1 AndAlso column <= Column2 AndAlso row >= Row1 AndAlso row <= Row2
        End Function
    End Class

    ' The numbers are those the program casts to (Thin 7, Double 12, DotDash 3, DotDashDot 2).
    Public Enum BorderLineStyle
        Hair = 1
        DotDashDot = 2
        DotDash = 3
        Dot = 4
        Dotted = 5
        Thin = 7
        Thick = 9
        [Double] = 12
    End Enum

    Public Class BorderLine
        Public ReadOnly Property Color As Color
        Public ReadOnly Property Style As BorderLineStyle

        Public Sub New(ByVal color As Color, ByVal style As BorderLineStyle)
            Me.Color = color
            Me.Style = style
        End Sub
    End Class

    ' Edges of a range (the program also uses the numbers 2, 4, 8 and 15). A range's edge is drawn
    ' along its outside: Left down its first column, Bottom under its last row, and so on.
    <Flags()> Public Enum Borders
        Top = 1
        Left = 2
        Right = 4
        Bottom = 8
        All = 15
        OutsideLeft = 2
        OutsideRight = 4
    End Enum

    Public Enum AlignHorizontal
        Left
        Right
    End Enum

    Public Enum DataTransferMode
        Formatted
    End Enum

    ' LeaveCell comes before the active cell moves; the handler may cancel or set ActivePosition.
    Public Class MLeaveCellEventArgs
        Inherits System.ComponentModel.CancelEventArgs

        Public ReadOnly Property Position As MPosition
        Public ReadOnly Property NewPosition As MPosition

        Public Sub New(ByVal position As MPosition, ByVal newPosition As MPosition)
            Me.Position = position
            Me.NewPosition = newPosition
        End Sub
    End Class

    Public Class MCellValueChangedEventArgs
        Inherits EventArgs

        Public ReadOnly Property Position As MPosition

        Public Sub New(ByVal position As MPosition)
            Me.Position = position
        End Sub
    End Class

End Namespace

Namespace Global.GrapeCity.Win.ElTabelle.Editors

    ' A number pattern; the further strings the program passes (signs and affixes) are not used.
    Public Class NumberFormat
        Public ReadOnly Property Pattern As String

        Public Sub New(ByVal pattern As String, ByVal ParamArray affixes() As String)
            Me.Pattern = pattern
        End Sub
    End Class

    Public Enum Visibility
        SheetDefault
    End Enum

    ' Given to Sheet.CellEditor: the cell then shows its number in DisplayFormat.
    Public Class NumberEditor
        Public Property Format As NumberFormat
        Public Property DisplayFormat As NumberFormat
        Public Property ShowDropDown As Visibility
    End Class

End Namespace
