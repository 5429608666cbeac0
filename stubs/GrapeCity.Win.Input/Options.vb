' Stand-in for the GrapeCity.Win.Input control library: the format, option and enum types that the
' designers set on the controls of Input.vb, with only the members the program calls.
Namespace Global.GrapeCity.Win.Input

    ' A number pattern such as "##,##0". The other texts the designers pass (the minus sign before
    ' a negative number, and empty ones) come out as the pattern writes them, so they are not kept.
    Public Class NumberFormat
        Private ReadOnly mPattern As String

        Public Sub New(ByVal pattern As String, ByVal ParamArray texts() As String)
            mPattern = pattern
        End Sub

        Friend Function Show(ByVal v As Decimal) As String
            Return v.ToString(mPattern, System.Globalization.CultureInfo.InvariantCulture)
        End Function
    End Class

    ' A mask pattern: \D{n} stands for n digits (\D alone for one), any other character for itself,
    ' as in "\D{4}/\D{2}/\D{2}". The other texts the designers pass are empty and not kept.
    Public Class MaskFormat
        Private ReadOnly mPattern As String

        Public Sub New(ByVal pattern As String, ByVal ParamArray texts() As String)
            mPattern = pattern
        End Sub

        ' The pattern as a MaskedTextBox mask, the literals escaped: "0000\/00\/00".
        Friend Function ToMask() As String
            Return System.Text.RegularExpressions.Regex.Replace(mPattern, "\\D(?:\{(\d+)\})?|.",
                Function(m) If(m.Value.StartsWith("\"), New String("0"c, If(m.Groups(1).Success, CInt(m.Groups(1).Value), 1)), "\" & m.Value))
        End Function
    End Class

    ' The drop-down button of a number box (not drawn).
    Public Class DropDown
        Public Sub New(ByVal position As ButtonPosition, ByVal flag As Boolean, ByVal shown As Visibility, ByVal style As FlatStyle)
        End Sub
    End Class

    ' The spin buttons of a number box (not drawn).
    Public Class Spin
        Public Sub New(ByVal align As Alignment, ByVal increment As Integer, ByVal flag1 As Boolean, ByVal flag2 As Boolean,
                       ByVal position As ButtonPosition, ByVal flag3 As Boolean, ByVal shown As Visibility, ByVal style As FlatStyle)
        End Sub
    End Class

    ' The look of a number box's drop-down calculator (not shown).
    Public Class DropDownCalculator
        Public Property BackColor As Color
        Public Property Size As Size
    End Class

    ' A date for Calendar's limits and selection.
    Public Class DateTimeEx
        Private ReadOnly mDate As Date

        Public Sub New(ByVal d As Date)
            mDate = d
        End Sub

        Public Function ToLongDateString() As String
            Return mDate.ToLongDateString()
        End Function

        Public Shared Widening Operator CType(ByVal d As DateTimeEx) As Date
            Return d.mDate
        End Operator
    End Class

    ' The styles a Calendar keeps for Sundays and Saturdays.
    Public Class Weekdays
        Public ReadOnly Property Sunday As New WeekdayStyle
        Public ReadOnly Property Saturday As New WeekdayStyle
    End Class

    Public Class WeekdayStyle
        Public Property ReflectToTitle As ReflectTitle
        Public Property WeekFlags As WeekFlags
        Public ReadOnly Property SubStyle As New SubStyle
    End Class

    Public Class SubStyle
        Public Property BackColor As Color
        Public Property ForeColor As Color
    End Class

    Public Enum KeyActions
        NextControl
        FocusNext
        Tab
    End Enum

    ' Numbered as HorizontalAlignment, which the text boxes take it as.
    Public Enum AlignHorizontal
        Left = 0
        Near = 0
        Right = 1
        Far = 1
        Center = 2
    End Enum

    Public Enum AlignVertical
        Middle
        Center
        Bottom
        Far
    End Enum

    ' 0, the default, keeps the focus in the box.
    Public Enum ExitOnLeftRightKey
        Both = 1
    End Enum

    ' 0, the default, lets spaces be typed.
    Public Enum AllowSpace
        None = 1
    End Enum

    Public Enum Visibility
        [Default]
        NotShown
        Hide
        Hidden
        Auto
        Automatic
        Always
        ShowAlways
        Show
        Visible
        [On]
    End Enum

    Public Enum ButtonPosition
        [Default]
        Right
        RightInner
        Left
        Near
    End Enum

    Public Enum Alignment
        Near
    End Enum

    Public Enum ReflectTitle
        Both
        WorkdayDefaultStyle
    End Enum

    Public Enum WeekFlags
        All
        Everyweek
    End Enum

    Public Enum NavigatorOrientation
        Left
    End Enum

    Public Enum CalendarNavigators
        Year
    End Enum

End Namespace
