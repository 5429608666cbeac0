' Stand-in for the GrapeCity.Win.Input control library (a commercial WinForms library that no
' registry serves): thin subclasses of the WinForms controls with only the members the program calls.
' The format, option and enum types the designers set are in Options.vb.
Namespace Global.GrapeCity.Win.Input

    ' A text box. Format (the kinds of character allowed) and TextVAlign are only kept.
    Public Class Edit
        Inherits TextBox
        Implements System.ComponentModel.ISupportInitialize

        Public Property Format As String
        Public Property TextVAlign As AlignVertical
        Public Property ExitOnLastChar As Boolean
        Public Property ExitOnLeftRightKey As ExitOnLeftRightKey
        Public Property AllowSpace As AllowSpace
        Public ReadOnly Property Shortcuts As New Shortcuts
        Public ReadOnly Property Ime As New ImeHandler

        Public WriteOnly Property TextHAlign As AlignHorizontal
            Set(ByVal v As AlignHorizontal)
                TextAlign = CType(v, HorizontalAlignment)
            End Set
        End Property

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            Return Shortcuts.Run(Me, keyData) OrElse MyBase.ProcessCmdKey(msg, keyData)
        End Function

        ' Left at the start or Right at the end of the text moves to the previous or next control.
        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If ExitOnLeftRightKey <> ExitOnLeftRightKey.Both OrElse SelectionLength > 0 Then Return
            If (e.KeyData = Keys.Left AndAlso SelectionStart = 0) OrElse (e.KeyData = Keys.Right AndAlso SelectionStart = TextLength) Then
                Shortcuts.MoveFocus(Me, e.KeyData = Keys.Right)
                e.Handled = True
            End If
        End Sub

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If AllowSpace = AllowSpace.None AndAlso (e.KeyChar = " "c OrElse e.KeyChar = ChrW(&H3000)) Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub

        ' With ExitOnLastChar, typing the last character that MaxLength allows moves to the next control.
        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If ExitOnLastChar AndAlso Focused AndAlso TextLength >= MaxLength Then Shortcuts.MoveFocus(Me, True)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ' A number box. Value is Nothing while the box is empty, else a Decimal within MinValue..MaxValue.
    ' The text shows Value in Format while the box has the focus and in DisplayFormat otherwise;
    ' typing sets Value at once (whole numbers: every format the program gives is one). The drop-down,
    ' calculator and spin settings are only kept.
    Public Class Number
        Inherits TextBox
        Implements System.ComponentModel.ISupportInitialize

        Private mValue As Object
        Private mShowing As Boolean
        Public Event ValueChanged As EventHandler
        Public Property Format As NumberFormat
        Public Property DisplayFormat As NumberFormat
        Public Property MaxValue As Decimal = Decimal.MaxValue
        Public Property MinValue As Decimal = Decimal.MinValue
        Public Property DropDown As DropDown
        Public ReadOnly Property DropDownCalculator As New DropDownCalculator
        Public Property Spin As Spin
        Public Property TextVAlign As AlignVertical
        Public ReadOnly Property Shortcuts As New Shortcuts

        Public WriteOnly Property TextHAlign As AlignHorizontal
            Set(ByVal v As AlignHorizontal)
                TextAlign = CType(v, HorizontalAlignment)
            End Set
        End Property

        Public Property Value As Object
            Get
                Return mValue
            End Get
            Set(ByVal v As Object)
                If v Is Nothing OrElse IsDBNull(v) Then v = Nothing Else v = Math.Min(MaxValue, Math.Max(MinValue, CDec(v)))
                SetValue(v)
                ShowValue(Focused)
            End Set
        End Property

        Private Sub SetValue(ByVal v As Object)
            If Object.Equals(v, mValue) Then Return
            mValue = v
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Private Sub ShowValue(ByVal editing As Boolean)
            Dim f As NumberFormat = If(editing, Format, DisplayFormat)
            mShowing = True
            If mValue Is Nothing Then
                Text = ""
            ElseIf f Is Nothing Then
                Text = CDec(mValue).ToString(System.Globalization.CultureInfo.InvariantCulture)
            Else
                Text = f.Show(CDec(mValue))
            End If
            mShowing = False
        End Sub

        ' Reads a text as the box's value: True with v = Nothing for a blank (or a lone minus sign
        ' where negatives are allowed), True with the Decimal for a whole number within range, else False.
        Private Function TryRead(ByVal t As String, ByRef v As Object) As Boolean
            Dim d As Decimal
            t = t.Replace(",", "").Trim()
            v = Nothing
            If t = "" OrElse (t = "-" AndAlso MinValue < 0) Then Return True
            If Not Decimal.TryParse(t, System.Globalization.NumberStyles.AllowLeadingSign, System.Globalization.CultureInfo.InvariantCulture, d) OrElse d > MaxValue OrElse d < MinValue Then Return False
            v = d
            Return True
        End Function

        ' A key that would make the text no number within range is refused.
        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Char.IsControl(e.KeyChar) Then Return
            Dim v As Object = Nothing
            If Not TryRead(Text.Remove(SelectionStart, SelectionLength).Insert(SelectionStart, e.KeyChar), v) Then e.Handled = True
        End Sub

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            Dim v As Object = Nothing
            If Not mShowing AndAlso TryRead(Text, v) Then SetValue(v)
            MyBase.OnTextChanged(e)
        End Sub

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            ShowValue(True)
            MyBase.OnEnter(e)
        End Sub

        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            ShowValue(False)
            MyBase.OnLeave(e)
        End Sub

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            Return Shortcuts.Run(Me, keyData) OrElse MyBase.ProcessCmdKey(msg, keyData)
        End Function

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ' A masked box. With a Format, Text is the whole mask with its literals and PromptChar in the
    ' places not filled ("2024/03/  "), or "" while none is filled, and Value the characters entered
    ' without the literals ("202403"); setting either fills the places in order. Without a Format
    ' both are the plain text.
    Public Class Mask
        Inherits MaskedTextBox
        Implements System.ComponentModel.ISupportInitialize

        Private mFormat As MaskFormat
        Private mValue As String = ""
        Public Event ValueChanged As EventHandler
        Public Property TextVAlign As AlignVertical
        Public ReadOnly Property Shortcuts As New Shortcuts

        ' A box with a Format has fixed places (dates, times, postal codes): a typed key takes the
        ' place at the caret, as in a filled box that has no room to insert.
        Public WriteOnly Property Format As MaskFormat
            Set(ByVal v As MaskFormat)
                mFormat = v
                MyBase.Mask = v.ToMask()
                InsertKeyMode = InsertKeyMode.Overwrite
            End Set
        End Property

        Public WriteOnly Property TextHAlign As AlignHorizontal
            Set(ByVal v As AlignHorizontal)
                TextAlign = CType(v, HorizontalAlignment)
            End Set
        End Property

        ' The callers cut this text by position, so it keeps the trailing blank places that the
        ' base class's Text leaves off; an empty box's is "", as its data's. Shadows, not Overrides:
        ' the base class reads its own Text while it sets it.
        Public Shadows Property Text As String
            Get
                If mFormat Is Nothing OrElse Value = "" Then Return Value
                Return MaskedTextProvider.ToString(True, True)
            End Get
            Set(ByVal v As String)
                MyBase.Text = v
            End Set
        End Property

        Public Property Value As String
            Get
                If mFormat Is Nothing Then Return MyBase.Text
                Return MaskedTextProvider.ToString(False, False)
            End Get
            Set(ByVal v As String)
                MyBase.Text = v
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If Value = mValue Then Return
            mValue = Value
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        ' Typing into an empty box, entered by key or click, starts at its first place; Mono's box
        ' keeps the caret where the last typing ended or the click fell, and drops or scatters the keys.
        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            If Value = "" Then [Select](0, 0)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If Value = "" Then [Select](0, 0)
        End Sub

        ' Mono's box takes each key itself once a mask is set and raises no KeyPress: the event
        ' comes first, and a key its handler takes goes no further.
        Public Shadows Event KeyPress As KeyPressEventHandler

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            RaiseEvent KeyPress(Me, e)
            If Not e.Handled Then MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            Return Shortcuts.Run(Me, keyData) OrElse MyBase.ProcessCmdKey(msg, keyData)
        End Function

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ' A combo box whose Value is its text; setting Value selects the item with that text, if any.
    ' Format, PromptChar and the alignments are only kept.
    Public Class Combo
        Inherits ComboBox
        Implements System.ComponentModel.ISupportInitialize

        Private mValue As String = ""
        Public Event ValueChanged As EventHandler
        Public Shadows Property Format As MaskFormat
        Public Property PromptChar As Char
        Public Property TextHAlign As AlignHorizontal
        Public Property TextVAlign As AlignVertical

        Public Property Value As String
            Get
                Return Text
            End Get
            Set(ByVal v As String)
                Dim i As Integer = FindStringExact(v)
                SelectedIndex = i
                If Text <> v Then Text = v
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            MyBase.OnTextChanged(e)
            If Text = mValue Then Return
            mValue = Text
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ' A month calendar. SelectedDateChanged is raised when a date is picked, and SelectedDate is
    ' the date picked. The weekday styles and navigator settings are only kept.
    Public Class Calendar
        Inherits MonthCalendar
        Implements System.ComponentModel.ISupportInitialize

        Public Event SelectedDateChanged As EventHandler
        Public ReadOnly Property Weekdays As New Weekdays
        Public Property ShowNavigator As CalendarNavigators
        Public Property NavigatorOrientation As NavigatorOrientation

        Public ReadOnly Property SelectedDate As DateTimeEx
            Get
                Return New DateTimeEx(SelectionStart)
            End Get
        End Property

        Protected Overrides Sub OnDateSelected(ByVal e As DateRangeEventArgs)
            MyBase.OnDateSelected(e)
            RaiseEvent SelectedDateChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class

    ' Keys that move the focus: NextControl, FocusNext and Tab, the actions the program gives, all
    ' move it on to the next control in tab order.
    Public Class Shortcuts
        Private ReadOnly mKeys As New System.Collections.Generic.List(Of Keys)

        Public Sub Add(ByVal key As Keys, ByVal action As KeyActions)
            mKeys.Add(key)
        End Sub

        ' True when the key is one of these and the focus was moved.
        Friend Function Run(ByVal ctl As Control, ByVal key As Keys) As Boolean
            If Not mKeys.Contains(key) Then Return False
            MoveFocus(ctl, True)
            Return True
        End Function

        Friend Shared Sub MoveFocus(ByVal ctl As Control, ByVal forward As Boolean)
            Dim owner As Control = ctl.FindForm()
            If owner Is Nothing Then owner = ctl.Parent
            If owner IsNot Nothing Then owner.SelectNextControl(ctl, forward, True, True, True)
        End Sub
    End Class

    ' The reading an input method gives for converted text. No input method here reports one, so
    ' ResultString is never raised.
    Public Class ImeHandler
        Public Event ResultString(ByVal sender As Object, ByVal e As ResultStringEventArgs)
    End Class

    Public Class ResultStringEventArgs
        Inherits EventArgs
        Public ReadOnly Property ReadString As String
    End Class

End Namespace
