' Part of a maintenance form that gathers office details, a staff member, a block of masked and
' numeric entries and three either-or options, and tracks which of them are still missing. Picking
' a row in either pop-up list box copies that row of a DataView into shared variables and then
' into the edit controls. Every edit, including those the pick causes, runs SetErrorMark to
' recolour the inputs. DataErrorCheck applies the same conditions but returns a 0/1/2 code instead
' of colours. The radio-button pairs write their choice straight into shared variables, and
' clicking the form background or a group box dismisses both lists.
Option Strict Off
Option Explicit On
Partial Public Class Mainte111
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gates for the two list boxes: a selection change is applied only while the matching flag is
    ''' True, and each handler clears it so later index changes are ignored until the flag is set
    ''' again.
    ''' </summary>
    Dim List1Flag As Boolean
    Dim List2Flag As Boolean

    '事業所
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' Setting SelectedIndex while the list is being filled or hidden also raises this event,
        ' so the flag keeps such changes from overwriting the fields.
        If List1Flag = False Then Exit Sub

        ListBox1.Visible = False
        List1Flag = False

        ' The list index is used directly as a row index into DataView2, so the list items must be
        ' in the same order as the view's rows.
        Dim x As Integer = ListBox1.SelectedIndex

        ' Each column is read with a DBNull check, so an empty database value becomes 0 for the
        ' number or "" for text instead of failing the assignment.
        If IsDBNull(DataView2(x)("居宅支援事業所番号")) Then
            KaishaJigyouNum = 0
        Else
            KaishaJigyouNum = DataView2(x)("居宅支援事業所番号")
        End If

        If IsDBNull(DataView2(x)("居宅支援事業所名")) Then
            KaishaName = ""
        Else
            KaishaName = DataView2(x)("居宅支援事業所名")
        End If

        If IsDBNull(DataView2(x)("郵便番号")) Then
            MailNumber = ""
        Else
            MailNumber = DataView2(x)("郵便番号")
        End If

        If IsDBNull(DataView2(x)("住所１")) Then
            KaishaAddress1 = ""
        Else
            KaishaAddress1 = DataView2(x)("住所１")
        End If

        If IsDBNull(DataView2(x)("住所２")) Then
            KaishaAddress2 = ""
        Else
            KaishaAddress2 = DataView2(x)("住所２")
        End If

        If IsDBNull(DataView2(x)("電話番号")) Then
            KaishaTelephon = ""
        Else
            KaishaTelephon = DataView2(x)("電話番号")
        End If

        If IsDBNull(DataView2(x)("ＦＡＸ")) Then
            KaishaFax = ""
        Else
            KaishaFax = DataView2(x)("ＦＡＸ")
        End If

        If IsDBNull(DataView2(x)("支援事業所番号")) Then
            KaishaShienNum = ""
        Else
            KaishaShienNum = DataView2(x)("支援事業所番号")
        End If

        ' Writing the controls raises their change events, so MixedControl_TextChanged recolours
        ' the required fields right after a pick.
        Number101.Value = KaishaJigyouNum
        Edit102.Text = KaishaName
        Mask103.Text = MailNumber
        Edit104.Text = KaishaAddress1
        Edit105.Text = KaishaAddress2
        Edit106.Text = KaishaTelephon
        Edit107.Text = KaishaFax
        Edit108.Text = KaishaShienNum

    End Sub

    '担当者
    Private Sub ListBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox2.SelectedIndexChanged
        ' Same pattern as the office list, but reads from DataView1 and fills only the staff
        ' number and name.
        If List2Flag = False Then Exit Sub

        ListBox2.Visible = False
        List2Flag = False

        Dim x As Integer = ListBox2.SelectedIndex

        If IsDBNull(DataView1(x)("番号")) Then
            KaishaTantouNum = 0
        Else
            KaishaTantouNum = DataView1(x)("番号")
        End If

        If IsDBNull(DataView1(x)("社員名")) Then
            KaishaTantouName = ""
        Else
            KaishaTantouName = DataView1(x)("社員名")
        End If

        Number109.Value = KaishaTantouNum
        Edit110.Text = KaishaTantouName

    End Sub

    '請求書送付日
    Private Sub Mask128_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Mask128.Leave
        Dim Year, Month, Day, Wrong As Integer

        ' An empty value or all zeros means no date has been entered, so there is nothing to
        ' correct; SetErrorMark and DataErrorCheck treat the same two values as missing.
        If Mask128.Value = "" Or Mask128.Value = "00000000" Then Exit Sub

        ' The text is read as yyyy/MM/dd: four year digits, the month at position 6 and the last
        ' two characters as the day. Prefixing "0" lets a blank piece convert to 0 instead of
        ' raising an error.
        Year = CInt("0" & Microsoft.VisualBasic.Left(Mask128.Text, 4))
        Month = CInt("0" & Mid(Mask128.Text, 6, 2))
        Day = CInt("0" & Microsoft.VisualBasic.Right(Mask128.Text, 2))
        Wrong = 0

        ' Example: yyyy/13/31 gives Month 13, so Month becomes 1 and the text becomes yyyy/01/31
        ' before the day check runs.
        If Month < 1 Or Month > 12 Then
            Month = 1
            Mask128.Text = Microsoft.VisualBasic.Right("0000" & CStr(Year), 4) & "/" & Microsoft.VisualBasic.Right("00" & CStr(Month), 2) & "/" & Microsoft.VisualBasic.Right("00" & CStr(Day), 2)
            Wrong = 1
        End If
        ' This rebuild runs after the month fix and uses the corrected Month, so a bad month and a
        ' bad day are both repaired; the day is checked against the length of the month.
        If Day < 1 Or Day > 31 Or (Year > 0 AndAlso Day > Date.DaysInMonth(Year, Month)) Then
            ' The Year > 0 guard keeps DaysInMonth from being called with year 0, which it
            ' rejects. For month 02 with day 30 in any year, the day is reset to 01.
            Day = 1
            Mask128.Text = Microsoft.VisualBasic.Right("0000" & CStr(Year), 4) & "/" & Microsoft.VisualBasic.Right("00" & CStr(Month), 2) & "/" & Microsoft.VisualBasic.Right("00" & CStr(Day), 2)
            Wrong = 1
        End If
        ' Returning focus to the field keeps the user on the corrected date so they can see it and
        ' edit it.
        If Wrong = 1 Then Mask128.Focus()

    End Sub

    '勤務表
    Private Sub RadioButton132_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton132.CheckedChanged
        ' Both buttons of a pair write the same variable with opposite values. When the selection
        ' moves, both handlers fire and agree: checking 132 sets 1 here, and 133 becoming
        ' unchecked also sets 1.
        If RadioButton132.Checked = True Then
            KinmukeitaiOutputFlag = 1
        Else
            KinmukeitaiOutputFlag = 0
        End If
    End Sub
    Private Sub RadioButton133_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton133.CheckedChanged
        If RadioButton133.Checked = True Then
            KinmukeitaiOutputFlag = 0
        Else
            KinmukeitaiOutputFlag = 1
        End If
    End Sub

    '同月複数回
    Private Sub RadioButton134_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton134.CheckedChanged
        ' Same paired scheme for NarabekaeSW: 134 means 0 and 135 means 1.
        If RadioButton134.Checked = True Then
            NarabekaeSW = 0
        Else
            NarabekaeSW = 1
        End If
    End Sub
    Private Sub RadioButton135_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton135.CheckedChanged
        If RadioButton135.Checked = True Then
            NarabekaeSW = 1
        Else
            NarabekaeSW = 0
        End If
    End Sub

    '利用料の端数処理
    Private Sub RadioButton136_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton136.CheckedChanged
        ' Same paired scheme for AddRule: 136 means 0 and 137 means 1.
        If RadioButton136.Checked = True Then
            AddRule = 0
        Else
            AddRule = 1
        End If
    End Sub
    Private Sub RadioButton137_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton137.CheckedChanged
        If RadioButton137.Checked = True Then
            AddRule = 1
        Else
            AddRule = 0
        End If
    End Sub

    ''' <summary>
    ''' One handler for nearly every input, so the missing-field colours refresh on each keystroke
    ''' or value change. The radio buttons raise this event and their own handlers as well.
    ''' </summary>
    Private Sub MixedControl_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
 Handles Edit102.TextChanged, Edit104.TextChanged, Edit106.TextChanged, _
        Edit108.TextChanged, Number109.ValueChanged, Edit110.TextChanged, _
        Mask111.TextChanged, Mask112.TextChanged, Mask113.TextChanged, _
        Mask114.TextChanged, Mask115.TextChanged, Mask116.TextChanged, _
        Mask117.TextChanged, Mask118.TextChanged, Mask119.TextChanged, _
        Mask120.TextChanged, Mask121.TextChanged, Mask122.TextChanged, _
        Mask123.TextChanged, Mask124.TextChanged, Mask125.TextChanged, Mask126.TextChanged, Number127.ValueChanged, _
        Mask128.TextChanged, Number129.ValueChanged, Number130.ValueChanged, Combo131.TextChanged, _
        RadioButton132.CheckedChanged, RadioButton133.CheckedChanged, RadioButton134.CheckedChanged, RadioButton135.CheckedChanged, _
        RadioButton136.CheckedChanged, RadioButton137.CheckedChanged, Edit138.TextChanged, Edit139.TextChanged, _
        Number101.ValueChanged, Mask103.TextChanged, Edit107.TextChanged
        SetErrorMark()
    End Sub

    ''' <summary>
    ''' MistyRose marks an empty required field, LightCyan an empty optional one (Edit107, Edit138,
    ''' Edit139) and White a filled one. The conditions must match DataErrorCheck field for field,
    ''' or the colours and the returned code will disagree.
    ''' </summary>
    Private Sub SetErrorMark()

        If Number101.Value = 0 Then Number101.BackColor = System.Drawing.Color.MistyRose Else Number101.BackColor = System.Drawing.Color.White

        If Edit102.TextLength = 0 Then Edit102.BackColor = System.Drawing.Color.MistyRose Else Edit102.BackColor = System.Drawing.Color.White

        If Mask103.Value = "" Then Mask103.BackColor = System.Drawing.Color.MistyRose Else Mask103.BackColor = System.Drawing.Color.White

        If Edit104.TextLength = 0 Then Edit104.BackColor = System.Drawing.Color.MistyRose Else Edit104.BackColor = System.Drawing.Color.White

        If Edit106.TextLength = 0 Then Edit106.BackColor = System.Drawing.Color.MistyRose Else Edit106.BackColor = System.Drawing.Color.White

        If Edit107.TextLength = 0 Then Edit107.BackColor = System.Drawing.Color.LightCyan Else Edit107.BackColor = System.Drawing.Color.White

        If Edit108.TextLength = 0 Then Edit108.BackColor = System.Drawing.Color.MistyRose Else Edit108.BackColor = System.Drawing.Color.White

        If Number109.Value = 0 Then Number109.BackColor = System.Drawing.Color.MistyRose Else Number109.BackColor = System.Drawing.Color.White

        If Edit110.TextLength = 0 Then Edit110.BackColor = System.Drawing.Color.MistyRose Else Edit110.BackColor = System.Drawing.Color.White

        If Mask111.Value = "" Then Mask111.BackColor = System.Drawing.Color.MistyRose Else Mask111.BackColor = System.Drawing.Color.White

        If Mask112.Value = "" Then Mask112.BackColor = System.Drawing.Color.MistyRose Else Mask112.BackColor = System.Drawing.Color.White

        If Mask113.Value = "" Then Mask113.BackColor = System.Drawing.Color.MistyRose Else Mask113.BackColor = System.Drawing.Color.White

        If Mask114.Value = "" Then Mask114.BackColor = System.Drawing.Color.MistyRose Else Mask114.BackColor = System.Drawing.Color.White

        If Mask115.Value = "" Then Mask115.BackColor = System.Drawing.Color.MistyRose Else Mask115.BackColor = System.Drawing.Color.White

        If Mask116.Value = "" Then Mask116.BackColor = System.Drawing.Color.MistyRose Else Mask116.BackColor = System.Drawing.Color.White

        If Mask117.Value = "" Then Mask117.BackColor = System.Drawing.Color.MistyRose Else Mask117.BackColor = System.Drawing.Color.White

        If Mask118.Value = "" Then Mask118.BackColor = System.Drawing.Color.MistyRose Else Mask118.BackColor = System.Drawing.Color.White

        If Mask119.Value = "" Then Mask119.BackColor = System.Drawing.Color.MistyRose Else Mask119.BackColor = System.Drawing.Color.White

        If Mask120.Value = "" Then Mask120.BackColor = System.Drawing.Color.MistyRose Else Mask120.BackColor = System.Drawing.Color.White

        If Mask121.Value = "" Then Mask121.BackColor = System.Drawing.Color.MistyRose Else Mask121.BackColor = System.Drawing.Color.White

        If Mask122.Value = "" Then Mask122.BackColor = System.Drawing.Color.MistyRose Else Mask122.BackColor = System.Drawing.Color.White

        If Mask123.Value = "" Then Mask123.BackColor = System.Drawing.Color.MistyRose Else Mask123.BackColor = System.Drawing.Color.White

        If Mask124.Value = "" Then Mask124.BackColor = System.Drawing.Color.MistyRose Else Mask124.BackColor = System.Drawing.Color.White

        If Mask125.Value = "" Then Mask125.BackColor = System.Drawing.Color.MistyRose Else Mask125.BackColor = System.Drawing.Color.White

        If Mask126.Value = "" Then Mask126.BackColor = System.Drawing.Color.MistyRose Else Mask126.BackColor = System.Drawing.Color.White

        If Number127.Value = 0 Then Number127.BackColor = System.Drawing.Color.MistyRose Else Number127.BackColor = System.Drawing.Color.White

        If Mask128.Value = "" Or Mask128.Value = "00000000" Then Mask128.BackColor = System.Drawing.Color.MistyRose Else Mask128.BackColor = System.Drawing.Color.White

        If Number129.Value = 0 Then Number129.BackColor = System.Drawing.Color.MistyRose Else Number129.BackColor = System.Drawing.Color.White

        If Number130.Value = 0 Then Number130.BackColor = System.Drawing.Color.MistyRose Else Number130.BackColor = System.Drawing.Color.White

        ' Only these three exact strings count as a valid choice; any other text, even one that
        ' differs only by spacing, is marked.
        If Combo131.Text = "切り上げ" Or Combo131.Text = "四捨五入" Or Combo131.Text = "切り捨て" Then Combo131.BackColor = System.Drawing.Color.White Else Combo131.BackColor = System.Drawing.Color.MistyRose

        ' A pair with neither button checked has no choice yet, so both captions turn red.
        If RadioButton132.Checked = False And RadioButton133.Checked = False Then
            RadioButton132.ForeColor = System.Drawing.Color.Red
            RadioButton133.ForeColor = System.Drawing.Color.Red
        Else
            RadioButton132.ForeColor = System.Drawing.Color.Black
            RadioButton133.ForeColor = System.Drawing.Color.Black
        End If

        If RadioButton134.Checked = False And RadioButton135.Checked = False Then
            RadioButton134.ForeColor = System.Drawing.Color.Red
            RadioButton135.ForeColor = System.Drawing.Color.Red
        Else
            RadioButton134.ForeColor = System.Drawing.Color.Black
            RadioButton135.ForeColor = System.Drawing.Color.Black
        End If

        If RadioButton136.Checked = False And RadioButton137.Checked = False Then
            RadioButton136.ForeColor = System.Drawing.Color.Red
            RadioButton137.ForeColor = System.Drawing.Color.Red
        Else
            RadioButton136.ForeColor = System.Drawing.Color.Black
            RadioButton137.ForeColor = System.Drawing.Color.Black
        End If

        If Edit138.TextLength = 0 Then Edit138.BackColor = System.Drawing.Color.LightCyan Else Edit138.BackColor = System.Drawing.Color.White

        If Edit139.TextLength = 0 Then Edit139.BackColor = System.Drawing.Color.LightCyan Else Edit139.BackColor = System.Drawing.Color.White

    End Sub

    ''' <summary>
    ''' Returns 0 when everything is filled, 1 when any required field is missing and 2 when only
    ''' optional fields are empty.
    ''' </summary>
    Private Function DataErrorCheck() As Integer

        Dim ErrFlag As Integer = 0

        If Number101.Value = 0 Then ErrFlag = 1
        If Edit102.TextLength = 0 Then ErrFlag = 1
        If Mask103.Value = "" Then ErrFlag = 1
        If Edit104.TextLength = 0 Then ErrFlag = 1
        If Edit106.TextLength = 0 Then ErrFlag = 1
        ' An optional field sets 2 only while no required error has been seen, so an earlier 1 is
        ' never downgraded. A later required failure still overwrites a 2 with 1. Example: Edit107
        ' empty gives 2, then an empty Mask111 makes it 1.
        If Edit107.TextLength = 0 Then If ErrFlag = 0 Then ErrFlag = 2
        If Edit108.TextLength = 0 Then ErrFlag = 1
        If Number109.Value = 0 Then ErrFlag = 1
        If Edit110.TextLength = 0 Then ErrFlag = 1
        If Mask111.Value = "" Then ErrFlag = 1
        If Mask112.Value = "" Then ErrFlag = 1
        If Mask113.Value = "" Then ErrFlag = 1
        If Mask114.Value = "" Then ErrFlag = 1
        If Mask115.Value = "" Then ErrFlag = 1
        If Mask116.Value = "" Then ErrFlag = 1
        If Mask117.Value = "" Then ErrFlag = 1
        If Mask118.Value = "" Then ErrFlag = 1
        If Mask119.Value = "" Then ErrFlag = 1
        If Mask120.Value = "" Then ErrFlag = 1
        If Mask121.Value = "" Then ErrFlag = 1
        If Mask122.Value = "" Then ErrFlag = 1
        If Mask123.Value = "" Then ErrFlag = 1
        If Mask124.Value = "" Then ErrFlag = 1
        If Mask125.Value = "" Then ErrFlag = 1
        If Mask126.Value = "" Then ErrFlag = 1
        If Number127.Value = 0 Then ErrFlag = 1
        If Mask128.Value = "" Or Mask128.Value = "00000000" Then ErrFlag = 1
        If Number129.Value = 0 Then ErrFlag = 1
        If Number130.Value = 0 Then ErrFlag = 1

        ' The empty Then branch accepts the three valid texts; anything else is a required error.
        If Combo131.Text = "切り上げ" Or Combo131.Text = "四捨五入" Or Combo131.Text = "切り捨て" Then
        Else
            ErrFlag = 1
        End If

        ' Each radio pair counts as missing only when neither of its buttons is checked.
        If RadioButton132.Checked = False And RadioButton133.Checked = False Then ErrFlag = 1
        If RadioButton134.Checked = False And RadioButton135.Checked = False Then ErrFlag = 1
        If RadioButton136.Checked = False And RadioButton137.Checked = False Then ErrFlag = 1

        ' Edit138 and Edit139 are optional like Edit107, so an empty one only raises the result to
        ' 2 when it is still 0.
        If Edit138.TextLength = 0 Then
            If ErrFlag = 0 Then ErrFlag = 2
        End If

        If Edit139.TextLength = 0 Then If ErrFlag = 0 Then ErrFlag = 2

        DataErrorCheck = ErrFlag

    End Function

    ''' <summary>
    ''' Clicking the form or a group box closes any open list and clears both gates, so selection
    ''' changes made while a list is hidden are not applied.
    ''' </summary>
    Private Sub MixedControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Click, GroupBox2.Click, GroupBox3.Click, GroupBox4.Click
        List1Flag = False
        List2Flag = False
        ListBox1.Visible = False
        ListBox2.Visible = False
    End Sub


End Class
