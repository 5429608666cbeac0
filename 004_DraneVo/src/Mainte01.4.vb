' Drives an edit form for a user master record held in DataView101. Date buttons open one shared
' calendar and a reading button opens a list under its field. Date masks are range-checked when
' focus leaves them, and a seven-digit postal code fills an empty address from a postal table.
' SetErrorMark and DataErrorCheck apply the same field rules: the first paints background colours
' and the second returns 0, 1 or 2. CalendarFlag records which field opened Calendar201, so the
' picked date is written back to that field. MakeNumber proposes a new user number under the rule
' chosen by AddRule.
Option Explicit On 
Imports System
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Data.SqlClient

Partial Public Class Mainte01
    Inherits System.Windows.Forms.Form

    '-------------------------
    Private Function AgeCalc(ByVal born As String) As Long
        ' Gives full years of age from a yyyymmdd string up to the current moment. Any conversion
        ' failure, such as a non-numeric part or an impossible date, jumps to L0 and returns 0.
        On Error GoTo L0
        ' An empty string is treated as 00000000. That value and 00000101 both mean an unset birth
        ' date and give 0; SetErrorMark and DataErrorCheck treat the same two values as empty.
        If Len(born) = 0 Then
            born = "00000000"
        End If

        If born = "00000000" Or born = "00000101" Then Return 0
        Dim y, m, d As Integer
        ' Parts are taken by fixed position: year from characters 1-4, month from 5-6, day from
        ' 7-8, so "19850412" gives y=1985, m=4, d=12.
        y = CInt(Microsoft.VisualBasic.Left(born, 4))
        m = CInt(Mid$(born, 5, 2))
        d = CInt(Mid$(born, 7, 2))

        Dim d1, d2 As Date
        Dim ret As Long

        ' The literal is built in month/day/year order, as a VB date literal requires, e.g.
        ' #4/12/1985#.
        d1 = CDate("#" & m & "/" & d & "/" & y & "#")
        d2 = CDate(Now)
        ' DateDiff by year counts year boundaries crossed, so a year whose birthday has not come
        ' yet is taken off again: a birth date of 19501231 gives 73 on 20240101.
        ret = DateDiff(DateInterval.Year, d1, d2)
        If d1.AddYears(CInt(ret)) > d2 Then ret = ret - 1
        Return ret
L0:
        Return 0
    End Function

    ''' <summary>
    ''' The sender's TabIndex selects the case. Each case first hides the calendar and both list
    ''' boxes and clears their flags. If the calendar was already open from any field, the click
    ''' only closes it. Otherwise the calendar is placed under the owning field and CalendarFlag is
    ''' set to 1, 3, 4 or 6 to name that field.
    ''' </summary>
    Private Sub MixedContro_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonDown1.Click, ButtonDown2.Click, ButtonDown3.Click, ButtonDown4.Click, ButtonDown6.Click
        Select Case sender.tabindex

            Case 401    '	生年月日：ｶﾚﾝﾀﾞｰ表示 
                Calendar201.Visible = False
                ListBox301.Visible = False
                ListBox302.Visible = False
                ListFlag = False
                List302Flag = False
                If CalendarFlag <> 0 Then
                    CalendarFlag = 0
                Else
                    CalendarFlag = 1
                    Calendar201.Left = Mask113.Left
                    Calendar201.Top = Mask113.Top + Mask113.Height
                    Calendar201.BringToFront()
                    Calendar201.Visible = True
                End If

            ' Toggles ListBox301 under Edit119 using ListFlag. CalendarFlag is cleared here
            ' because the calendar has just been hidden.
            Case 402    '	利用者ふりがな用 
                Calendar201.Visible = False
                ListBox301.Visible = False
                ListBox302.Visible = False
                CalendarFlag = 0
                List302Flag = False
                If ListFlag Then
                    ListFlag = False
                Else
                    ListBox301.Left = Edit119.Left
                    ListBox301.Top = Edit119.Top + Edit119.Height
                    ListBox301.BringToFront()
                    ListBox301.Visible = True
                    ListFlag = True
                End If

            ' Opens the calendar for the year-month field Mask122 and tags it with flag 3.
            Case 403
                Calendar201.Visible = False
                ListBox301.Visible = False
                ListBox302.Visible = False
                ListFlag = False
                List302Flag = False
                If CalendarFlag <> 0 Then
                    CalendarFlag = 0
                Else
                    CalendarFlag = 3
                    Calendar201.Left = Mask122.Left
                    Calendar201.Top = Mask122.Top + Mask122.Height
                    Calendar201.BringToFront()
                    Calendar201.Visible = True
                End If

            ' Opens the calendar for the year-month field Mask124 and tags it with flag 4.
            Case 404
                Calendar201.Visible = False
                ListBox301.Visible = False
                ListBox302.Visible = False
                ListFlag = False
                List302Flag = False
                If CalendarFlag <> 0 Then
                    CalendarFlag = 0
                Else
                    CalendarFlag = 4
                    Calendar201.Left = Mask124.Left
                    Calendar201.Top = Mask124.Top + Mask124.Height
                    Calendar201.BringToFront()
                    Calendar201.Visible = True
                End If

            Case 406    '	終了年月：ｶﾚﾝﾀﾞｰ表示 
                Calendar201.Visible = False
                ListBox301.Visible = False
                ListBox302.Visible = False
                ListFlag = False
                List302Flag = False
                If CalendarFlag <> 0 Then
                    CalendarFlag = 0
                Else
                    CalendarFlag = 6
                    Calendar201.Left = Mask128.Left
                    Calendar201.Top = Mask128.Top + Mask128.Height
                    Calendar201.BringToFront()
                    Calendar201.Visible = True
                End If
        End Select

    End Sub

    ''' <summary>
    ''' The selected date is split into zero-padded parts, and CalendarFlag decides which field
    ''' receives it and where focus moves next. Flags 1 and 6 take yyyymmdd, while flags 3 and 4
    ''' take yyyymm with the day dropped.
    ''' </summary>
    Private Sub Calendar201_SelectedDateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Calendar201.SelectedDateChanged
        Dim yy As String
        Dim mm As String
        Dim dd As String

        If Not (Calendar201.SelectedDate Is Nothing) Then

            ' 文字列に変換 
            Dim d As Date
            d = CDate(Calendar201.SelectedDate.ToLongDateString)
            Dim y As Long = d.Year
            Dim m As Long = d.Month
            Dim da As Long = d.Day
            ' Padding keeps fixed widths: year 985 becomes "0985" and month 4 becomes "04".
            yy = Microsoft.VisualBasic.Right("0000" & CStr(y), 4)
            mm = Microsoft.VisualBasic.Right("00" & CStr(m), 2)
            dd = Microsoft.VisualBasic.Right("00" & CStr(da), 2)
            Select Case CalendarFlag
                Case 1  '	生年月日：ｶﾚﾝﾀﾞｰ表示 
                    Mask113.Value = yy & mm & dd
                    WarekiDisp()
                    ComboBox116.Focus()

                Case 3
                    Mask122.Value = yy & mm
                    Mask124.Focus()

                Case 4
                    Mask124.Value = yy & mm
                    ComboBox126.Focus()

                Case 6  '	終了年月：ｶﾚﾝﾀﾞｰ表示 
                    Mask128.Value = yy & mm & dd
                    Edit131.Focus()


            End Select

        End If
        ' The flag is reset after every selection, so the next button click opens the calendar
        ' again instead of only closing it.
        CalendarFlag = 0
        Calendar201.Visible = False
    End Sub

    ''' <summary>
    ''' Each reading returned by Furigana is appended to Edit103, so successive conversions add to
    ''' the text rather than replace it.
    ''' </summary>
    Private Sub Furigana_ResultString(ByVal sender As Object, ByVal e As GrapeCity.Win.Input.ResultStringEventArgs) Handles Furigana.ResultString
        ' 読み文字列
        Edit103.Text &= e.ReadString
    End Sub

    Private Sub Mask104_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mask104.Leave
        On Error GoTo L0
        ' The lookup runs only when the address box is empty and the code has exactly seven
        ' characters, so an address already typed is never overwritten. Errors during the lookup
        ' go to L0 and are ignored.
        If Edit105.TextLength = 0 And Len(Mask104.Value) = 7 Then
            Dim zipcode As String
            zipcode = Mask104.Value
            Dim rw As DataRow
            ' Rows.Find searches by the table's primary key. A found row supplies prefecture and
            ' address joined together; an unknown code gives an empty string.
            rw = dsMail.郵便番号テーブル.Rows.Find(zipcode)
            Dim str As String
            If Not (rw Is Nothing) Then
                str = CStr(rw("都道府県") + rw("住所"))
            Else
                str = ""
            End If
            ' The assignment is skipped when nothing would change, e.g. an unknown code while the
            ' box is already empty.
            If str <> Edit105.Text Then
                Edit105.Text = str
            End If
        End If
        Return
L0:
    End Sub

    ''' <summary>
    ''' An empty view gives 1. Under rule 0, 3, 7 and 5 in use give 8. Under rule 1, 1, 2 and 4 in
    ''' use give 3. Any other AddRule value leaves the result at its default of 0. Null numbers are
    ''' skipped by both rules.
    ''' </summary>
    Private Function MakeNumber() As Integer
        Dim wno As Integer
        Dim Count, i, wk As Integer
        Dim Ary() As Integer

        Count = DataView101.Count
        If Count < 1 Then
            MakeNumber = 1
            Exit Function
        End If
        ' Indices 0 to Count*2 exist. Count rows can mark at most Count of the slots 1 to Count*2,
        ' so the gap search always has an unmarked slot to find.
        ReDim Ary(Count * 2)
        Select Case AddRule
            Case 0  '追加方式＝「最大番号＋１」 

                wno = 0
                For i = 0 To Count - 1
                    If IsDBNull(DataView101(i)("利用者番号")) = False Then
                        wk = CInt(DataView101(i)("利用者番号"))
                        If wk > wno Then
                            wno = wk
                        End If
                    End If
                Next
                MakeNumber = wno + 1
            Case 1  '追加方式＝「歯抜け部分から採番」 

                For i = 0 To Count - 1
                    If IsDBNull(DataView101(i)("利用者番号")) = False Then
                        wk = CInt(DataView101(i)("利用者番号"))
                        ' Numbers outside 0 to Count*2 are not marked. They cannot affect the
                        ' search, which only scans up to Count*2.
                        If wk >= 0 And wk <= Count * 2 Then
                            Ary(wk) = 1
                        End If
                    End If
                Next
                For i = 1 To Count * 2
                    If Ary(i) = 0 Then
                        MakeNumber = i
                        Exit Function
                    End If
                Next
                MakeNumber = i
        End Select
    End Function

    Private Sub Number201_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Number201.ValueChanged
        ' Stores the spinner value as a Single in wLeftOffset.
        wLeftOffset = CSng(Number201.Value)

    End Sub

    Private Sub Number202_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Number202.ValueChanged
        ' Stores the spinner value as a Single in wTopOffset.
        wTopOffset = CSng(Number202.Value)
    End Sub

    Private Sub MixedControl_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Mask104.TextChanged, Edit102.TextChanged, Edit103.TextChanged, Edit105.TextChanged, Edit107.TextChanged, Edit108.TextChanged, Number101.ValueChanged, ComboBox126.TextChanged, ComboBox116.TextChanged, ComboBox112.TextChanged, Mask124.TextChanged, Edit118.TextChanged, Edit120.TextChanged, Number117.ValueChanged, Mask122.TextChanged
        ' Any edit in the listed fields recolours the whole form at once.
        SetErrorMark()
    End Sub

    Private Sub Mask113_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mask113.Leave
        Dim y, m, d As Integer
        ' The text is read as yyyy/mm/dd by position. The leading "0" makes an empty part convert
        ' to 0 instead of raising an error.
        y = CInt("0" & Microsoft.VisualBasic.Left(Mask113.Text, 4))
        m = CInt("0" & Mid$(Mask113.Text, 6, 2))
        d = CInt("0" & Microsoft.VisualBasic.Right(Mask113.Text, 2))
        Dim eflg As Integer = 0

        ' An out-of-range month is replaced by 1 and the text is rebuilt in the same slashed form;
        ' eflg remembers that a correction was made.
        If m < 1 Or m > 12 Then
            m = 1
            Mask113.Text = Microsoft.VisualBasic.Right("0000" & CStr(y), 4) & "/" & Microsoft.VisualBasic.Right("00" & CStr(m), 2) & "/" & Microsoft.VisualBasic.Right("00" & CStr(d), 2)
            eflg = 1
        End If
        ' The day is checked against the length of the given month; "2024/13/40" becomes
        ' "2024/01/01" and focus returns here.
        If d < 1 Or d > 31 Or (y > 0 AndAlso d > Date.DaysInMonth(y, m)) Then
            d = 1
            Mask113.Text = Microsoft.VisualBasic.Right("0000" & CStr(y), 4) & "/" & Microsoft.VisualBasic.Right("00" & CStr(m), 2) & "/" & Microsoft.VisualBasic.Right("00" & CStr(d), 2)
            eflg = 1
        End If
        ' Colours are refreshed on every leave. Focus is sent back only when a part was corrected.
        SetErrorMark()
        If eflg = 1 Then
            Mask113.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Only the month of this yyyy/mm field is checked, so "2024/00" becomes "2024/01". The year is
    ''' accepted as typed.
    ''' </summary>
    Private Sub Mask122_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mask122.Leave
        Dim y, m As Integer
        y = CInt("0" & Microsoft.VisualBasic.Left(Mask122.Text, 4))
        m = CInt("0" & Microsoft.VisualBasic.Right(Mask122.Text, 2))
        Dim eflg As Integer = 0

        If m < 1 Or m > 12 Then
            m = 1
            Mask122.Text = Microsoft.VisualBasic.Right("0000" & CStr(y), 4) & "/" & Microsoft.VisualBasic.Right("00" & CStr(m), 2)
            eflg = 1
        End If
        SetErrorMark()
        If eflg = 1 Then
            Mask122.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Same check as Mask122: only the month is corrected, so "2024/13" becomes "2024/01".
    ''' </summary>
    Private Sub Mask124_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mask124.Leave
        Dim y, m As Integer
        y = CInt("0" & Microsoft.VisualBasic.Left(Mask124.Text, 4))
        m = CInt("0" & Microsoft.VisualBasic.Right(Mask124.Text, 2))
        Dim eflg As Integer = 0

        If m < 1 Or m > 12 Then
            m = 1
            Mask124.Text = Microsoft.VisualBasic.Right("0000" & CStr(y), 4) & "/" & Microsoft.VisualBasic.Right("00" & CStr(m), 2)
            eflg = 1
        End If
        SetErrorMark()
        If eflg = 1 Then
            Mask124.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Same rules as Mask113. A bad month is reset first, so the day check then uses January's
    ''' length.
    ''' </summary>
    Private Sub Mask128_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mask128.Leave
        Dim y, m, d As Integer
        y = CInt("0" & Microsoft.VisualBasic.Left(Mask128.Text, 4))
        m = CInt("0" & Mid$(Mask128.Text, 6, 2))
        d = CInt("0" & Microsoft.VisualBasic.Right(Mask128.Text, 2))
        Dim eflg As Integer = 0

        If m < 1 Or m > 12 Then
            m = 1
            Mask128.Text = Microsoft.VisualBasic.Right("0000" & CStr(y), 4) & "/" & Microsoft.VisualBasic.Right("00" & CStr(m), 2) & "/" & Microsoft.VisualBasic.Right("00" & CStr(d), 2)
            eflg = 1
        End If
        If d < 1 Or d > 31 Or (y > 0 AndAlso d > Date.DaysInMonth(y, m)) Then
            d = 1
            Mask128.Text = Microsoft.VisualBasic.Right("0000" & CStr(y), 4) & "/" & Microsoft.VisualBasic.Right("00" & CStr(m), 2) & "/" & Microsoft.VisualBasic.Right("00" & CStr(d), 2)
            eflg = 1
        End If
        SetErrorMark()
        If eflg = 1 Then
            Mask128.Focus()
        End If

    End Sub
    ''' <summary>
    ''' Nothing is repainted when the view is empty. MistyRose marks the fields that DataErrorCheck
    ''' scores 1, and LightCyan marks those it scores 2.
    ''' </summary>
    Private Sub SetErrorMark()
        Dim Count As Integer
        Dim ix As Integer

        Count = DataView101.Count
        If Count = 0 Then Return

        '	ﾃﾞｰﾀ入力の色塗り
        '	利用者ﾏｽﾀｰ保守
        If Number101.Value = 0 Then Number101.BackColor = Color.MistyRose Else Number101.BackColor = Color.White
        If Edit102.TextLength = 0 Then Edit102.BackColor = Color.MistyRose Else Edit102.BackColor = Color.White
        If Edit103.TextLength = 0 Then Edit103.BackColor = Color.MistyRose Else Edit103.BackColor = Color.White
        If Mask104.Value = "" Then Mask104.BackColor = Color.LightCyan Else Mask104.BackColor = Color.White
        If Edit105.TextLength = 0 Then Edit105.BackColor = Color.LightCyan Else Edit105.BackColor = Color.White
        If Edit107.TextLength = 0 Then Edit107.BackColor = Color.LightCyan Else Edit107.BackColor = Color.White
        If Edit108.TextLength = 0 Then Edit108.BackColor = Color.LightCyan Else Edit108.BackColor = Color.White
        ' Only the exact texts 男 or 女 count as filled.
        If ComboBox112.Text = "男" Or ComboBox112.Text = "女" Then ComboBox112.BackColor = Color.White Else ComboBox112.BackColor = Color.LightCyan
        If Mask113.Value = "" Or Mask113.Value = "00000000" Or Mask113.Value = "00000101" Then Mask113.BackColor = Color.LightCyan Else Mask113.BackColor = Color.White
        If ComboBox116.Text = "一般" Or ComboBox116.Text = "生活保護" Or ComboBox116.Text = "低所得" Then ComboBox116.BackColor = Color.White Else ComboBox116.BackColor = Color.MistyRose
        If Number117.Value = 0 Then Number117.BackColor = Color.MistyRose Else Number117.BackColor = Color.White
        If Edit118.TextLength = 0 Then Edit118.BackColor = Color.MistyRose Else Edit118.BackColor = Color.White
        If Edit120.TextLength = 0 Then Edit120.BackColor = Color.MistyRose Else Edit120.BackColor = Color.White
        If Mask122.Value = "" Or Mask122.Value = "000000" Or Mask122.Value = "000001" Then Mask122.BackColor = Color.MistyRose Else Mask122.BackColor = Color.White
        If Mask124.Value = "" Or Mask124.Value = "000000" Or Mask124.Value = "000001" Then Mask124.BackColor = Color.MistyRose Else Mask124.BackColor = Color.White
        Dim bi As Boolean = False
        ' ComboBox126 is valid only when its text equals one of hkItem(0) to hkItem(6).
        For ix = 0 To 6
            If ComboBox126.Text = hkItem(ix) Then bi = True : Exit For
        Next
        If bi = False Then ComboBox126.BackColor = Color.MistyRose Else ComboBox126.BackColor = Color.White

    End Sub

    ''' <summary>
    ''' Returns 0 when the view is empty or every field passes. It returns 1 when any MistyRose-type
    ''' field fails, and 2 when only LightCyan-type fields fail.
    ''' </summary>
    Private Function DataErrorCheck() As Integer
        Dim Count As Integer
        Dim ix As Integer

        DataErrorCheck = 0

        Count = DataView101.Count
        If Count = 0 Then Return 0

        '	利用者ﾏｽﾀｰ保守
        If Number101.Value = 0 Then DataErrorCheck = 1
        If Edit102.TextLength = 0 Then DataErrorCheck = 1
        If Edit103.TextLength = 0 Then DataErrorCheck = 1
        ' Score 2 is set only while the result is still 0, so it never replaces a 1. A later
        ' unconditional 1, such as an empty Edit118, overrides an earlier 2.
        If Mask104.Value = "" And DataErrorCheck = 0 Then DataErrorCheck = 2
        If Edit105.TextLength = 0 And DataErrorCheck = 0 Then DataErrorCheck = 2
        If Edit107.TextLength = 0 And DataErrorCheck = 0 Then DataErrorCheck = 2
        If Edit108.TextLength = 0 And DataErrorCheck = 0 Then DataErrorCheck = 2
        If ComboBox112.Text = "男" Or ComboBox112.Text = "女" Then

        Else
            If DataErrorCheck = 0 Then DataErrorCheck = 2
        End If
        If Mask113.Value = "" Or Mask113.Value = "00000000" Or Mask113.Value = "00000101" Then
            If DataErrorCheck = 0 Then DataErrorCheck = 2
        End If

        If ComboBox116.Text = "一般" Or ComboBox116.Text = "生活保護" Or ComboBox116.Text = "低所得" Then

        Else
            ' A category text other than the three accepted values always scores 1.
            DataErrorCheck = 1
        End If
        If Number117.Value = 0 Then DataErrorCheck = 1
        If Edit118.TextLength = 0 Then DataErrorCheck = 1
        If Edit120.TextLength = 0 Then DataErrorCheck = 1
        If Mask122.Value = "" Or Mask122.Value = "000000" Or Mask122.Value = "000001" Then DataErrorCheck = 1
        If Mask124.Value = "" Or Mask124.Value = "000000" Or Mask124.Value = "000001" Then DataErrorCheck = 1
        Dim bi As Boolean = False
        For ix = 0 To 6
            If ComboBox126.Text = hkItem(ix) Then bi = True : Exit For
        Next
        If bi = False Then DataErrorCheck = 1

    End Function

End Class
