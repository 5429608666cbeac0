' Part of the Mainte02 form that prints one record's detail block and page footer, checks the
' entry fields, generates a number for a new record, and closes pop-up pickers. DrawDetail reads
' the form-level Prt fields instead of parameters, so those fields must hold the record to print
' before a page is drawn. SetErrorMark and DataErrorCheck test the same conditions: one colours
' the fields and the other returns an error level, so a rule changed in one must be changed in the
' other. MakeNumber reads the rows in DataView101, and its scheme is chosen by AddRule.
Imports System.Data.SqlClient
Imports C1.Win.C1FlexGrid
Imports GrapeCity.Win.Input
Imports GrapeCity.Win.ElTabelle
Imports System.Drawing.Printing

Partial Public Class Mainte02
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Draws one record's detail block with its top-left corner at (wx, wy), using the same units
    ''' as the rest of the page. It has two columns. The left column holds eleven label/colon/value
    ''' rows. The right column holds four more label/value rows and then a 6x3 table of values from
    ''' PrtJikyu. The block ends with a horizontal rule.
    ''' </summary>
    Private Sub DrawDetail(ByVal e As PrintPageEventArgs, ByVal wx As Single, ByVal wy As Single)
        ' The font, brush and pen are created on every call and disposed at the end, so nothing is
        ' held between pages.
        Dim fontB As New Font("MS UI Gothic", 11, FontStyle.Regular)
        Dim fontBrush As New SolidBrush(Color.Black)
        Dim bodyPen As New Pen(Color.Black, 0.2)

        Dim i, j As Integer
        Dim prtstr As String
        Dim wsize As New SizeF
        Dim wspace As String = ":"

        ' Left column rows are 6 units apart, from wy+12 to wy+72. Each label starts at wx+6, the
        ' colon sits at wx+38 and the value at wx+42, so all colons and values line up whatever
        ' the label length.
        prtstr = "ヘルパー員番号"
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, prtstr, fontB, wx + 6, wy + 12))
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, wspace, fontB, wx + 38, wy + 12))
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, PrtHelperNum, fontB, wx + 42, wy + 12))
        prtstr = "ヘルパー員名"
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, prtstr, fontB, wx + 6, wy + 18))
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, wspace, fontB, wx + 38, wy + 18))
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, PrtHelperName, fontB, wx + 42, wy + 18))
        prtstr = "ヘルパー員カナ"
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, prtstr, fontB, wx + 6, wy + 24))
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, wspace, fontB, wx + 38, wy + 24))
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, PrtHelperKana, fontB, wx + 42, wy + 24))
        prtstr = "郵便番号"
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, prtstr, fontB, wx + 6, wy + 30))
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, wspace, fontB, wx + 38, wy + 30))
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, PrtMail, fontB, wx + 42, wy + 30))
        prtstr = "住所１"
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, prtstr, fontB, wx + 6, wy + 36))
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, wspace, fontB, wx + 38, wy + 36))
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, PrtAddress1, fontB, wx + 42, wy + 36))
        prtstr = "住所２"
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, prtstr, fontB, wx + 6, wy + 42))
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, wspace, fontB, wx + 38, wy + 42))
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, PrtAddress2, fontB, wx + 42, wy + 42))
        prtstr = "電話番号"
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, prtstr, fontB, wx + 6, wy + 48))
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, wspace, fontB, wx + 38, wy + 48))
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, PrtTel, fontB, wx + 42, wy + 48))
        prtstr = "緊急電話"
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, prtstr, fontB, wx + 6, wy + 54))
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, wspace, fontB, wx + 38, wy + 54))
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, PrtKinkyuTel, fontB, wx + 42, wy + 54))
        prtstr = "メールアドレス"
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, prtstr, fontB, wx + 6, wy + 60))
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, wspace, fontB, wx + 38, wy + 60))
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, PrtMailNumber, fontB, wx + 42, wy + 60))
        prtstr = "性別"
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, prtstr, fontB, wx + 6, wy + 66))
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, wspace, fontB, wx + 38, wy + 66))
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, PrtSex, fontB, wx + 42, wy + 66))
        prtstr = "生年月日"
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, prtstr, fontB, wx + 6, wy + 72))
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, wspace, fontB, wx + 38, wy + 72))
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, PrtBirthDay, fontB, wx + 42, wy + 72))
        prtstr = "入社日"
        ' The right column uses the same pattern shifted by 100 units: label at wx+106, colon at
        ' wx+138, value at wx+142. These rows fill wy+12 to wy+30, which leaves room for the table
        ' below.
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, prtstr, fontB, wx + 106, wy + 12))
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, wspace, fontB, wx + 138, wy + 12))
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, PrtNyusha, fontB, wx + 142, wy + 12))
        prtstr = "ヘルパー級"
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, prtstr, fontB, wx + 106, wy + 18))
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, wspace, fontB, wx + 138, wy + 18))
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, PrtKyu, fontB, wx + 142, wy + 18))
        prtstr = "職種名"
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, prtstr, fontB, wx + 106, wy + 24))
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, wspace, fontB, wx + 138, wy + 24))
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, PrtShokushu, fontB, wx + 142, wy + 24))
        prtstr = "勤務形態"
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, prtstr, fontB, wx + 106, wy + 30))
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, wspace, fontB, wx + 138, wy + 30))
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, PrtKeitai, fontB, wx + 142, wy + 30))
        prtstr = "通常"
        ' To right-align text, the path is first built at the origin to measure its width, then
        ' drawn again at the right edge minus that width. The three column headers end at wx+152,
        ' wx+167 and wx+182, which are 15 units apart.
        wsize = TextPath(e.Graphics, prtstr, fontB, 0, 0).GetBounds().Size
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, prtstr, fontB, wx + 152 - wsize.Width, wy + 36))
        prtstr = "夜間"
        wsize = TextPath(e.Graphics, prtstr, fontB, 0, 0).GetBounds().Size
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, prtstr, fontB, wx + 167 - wsize.Width, wy + 36))
        prtstr = "深夜"
        wsize = TextPath(e.Graphics, prtstr, fontB, 0, 0).GetBounds().Size
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, prtstr, fontB, wx + 182 - wsize.Width, wy + 36))
        prtstr = "予　防"
        ' These six row labels at wy+42 to wy+72 line up with the six rows of the PrtJikyu table
        ' drawn by the loop below.
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, prtstr, fontB, wx + 106, wy + 42))
        prtstr = "生活援助のみ"
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, prtstr, fontB, wx + 106, wy + 48))
        prtstr = "身体生活・生活主"
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, prtstr, fontB, wx + 106, wy + 54))
        prtstr = "身体生活・同等"
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, prtstr, fontB, wx + 106, wy + 60))
        prtstr = "身体生活・身体主"
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, prtstr, fontB, wx + 106, wy + 66))
        prtstr = "身体介護のみ"
        e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, prtstr, fontB, wx + 106, wy + 72))
        ' Each cell (i, j) is right-aligned to the matching header column and placed on the
        ' matching row label. For example, i=2, j=1 gives a right edge of wx+152+15 = wx+167
        ' (under the second header) and y = wy+42+12 = wy+54 (beside the third row label).
        For i = 0 To 5
            For j = 0 To 2
                prtstr = PrtJikyu(i, j)
                wsize = TextPath(e.Graphics, prtstr, fontB, 0, 0).GetBounds().Size
                e.Graphics.FillPath(fontBrush, TextPath(e.Graphics, prtstr, fontB, wx + 152 - wsize.Width + (15 * j), wy + 42 + (6 * i)))
            Next
        Next

        '罫線
        e.Graphics.DrawLine(bodyPen, wx, wy + 80, wx + Xrange, wy + 80)
        ' The rule at wy+80 runs the full Xrange width and sits just under the lowest text row at
        ' wy+72.
        bodyPen.Dispose()
        fontBrush.Dispose()
        fontB.Dispose()

    End Sub


    ''' <summary>
    ''' Prints the page counter near the bottom of the page, at wx+Xrange and wy+260. The actual
    ''' placement is left to DrawRightStr, with font size 12 and topAlign 0.
    ''' </summary>
    Private Sub DrawFooter(ByVal e As PrintPageEventArgs, ByVal wx As Single, ByVal wy As Single)
        Dim pstr As String
        Dim topAlign As Integer = 0
        Dim Xpoint As Single = 0
        Dim Ypoint As Single = 0
        Dim fontSize As Integer = 12

        ' Built from the page and pageMax fields. For example, page 2 of 5 prints as "2/5".
        pstr = CStr(page) & "/" & CStr(pageMax)
        DrawRightStr(e, pstr, wx + Xrange, wy + 260, Xpoint, Ypoint, fontSize, topAlign, 0)
    End Sub


    ''' <summary>
    ''' Colours each entry field to show which check it fails. MistyRose marks conditions that make
    ''' DataErrorCheck return 1, LightCyan marks those that give 2, and White clears the mark.
    ''' Fields that are not tested keep their current colour.
    ''' </summary>
    Private Sub SetErrorMark()
        Dim row As DataRow
        Dim cateid As Integer
        Dim kihonflag As Boolean
        Dim wval As Integer
        Dim wnum As Integer

        ' With no rows in DataView101 the method returns at once, so every field keeps whatever
        ' colour it already had.
        wnum = DataView101.Count
        If wnum = 0 Then
            Exit Sub
        End If

        If Number101.Value = 0 Then
            Number101.BackColor = Color.MistyRose
        Else
            Number101.BackColor = Color.White
        End If

        If Edit102.TextLength = 0 Then
            Edit102.BackColor = Color.MistyRose
        Else
            Edit102.BackColor = Color.White
        End If

        If Edit103.TextLength = 0 Then
            Edit103.BackColor = Color.MistyRose
        Else
            Edit103.BackColor = Color.White
        End If
        If Mask104.Value = "" Then
            Mask104.BackColor = Color.MistyRose
        Else
            Mask104.BackColor = Color.White
        End If

        If Edit105.TextLength = 0 Then
            Edit105.BackColor = Color.MistyRose
        Else
            Edit105.BackColor = Color.White
        End If


        ' These three text fields and Mask111 get LightCyan instead of MistyRose, matching the
        ' lower level 2 in DataErrorCheck.
        If Edit107.TextLength = 0 Then
            Edit107.BackColor = Color.LightCyan
        Else
            Edit107.BackColor = Color.White
        End If
        If Edit108.TextLength = 0 Then
            Edit108.BackColor = Color.LightCyan
        Else
            Edit108.BackColor = Color.White
        End If
        If Edit109.TextLength = 0 Then
            Edit109.BackColor = Color.LightCyan
        Else
            Edit109.BackColor = Color.White
        End If
        ' "00000000" and "00000101" are treated the same as an empty mask value here and in
        ' DataErrorCheck.
        If Mask111.Value = "" Or Mask111.Value = "00000000" Or Mask111.Value = "00000101" Then
            Mask111.BackColor = Color.LightCyan
        Else
            Mask111.BackColor = Color.White
        End If
        If Mask114.Value = "" Or Mask114.Value = "00000000" Or Mask114.Value = "00000101" Then
            Mask114.BackColor = Color.MistyRose
        Else
            Mask114.BackColor = Color.White
        End If
        ' Only 1, 2 and 3 are accepted. Zero, negative values and 4 or more are marked.
        wval = Number117.Value
        If wval > 0 And wval < 4 Then
            Number117.BackColor = Color.White
        Else
            Number117.BackColor = Color.MistyRose
        End If

        cateid = Number118.Value
        ' The value is looked up by primary key in the category table, and any value with no
        ' matching row is marked. DataRowCollection.Find needs the table to have a primary key.
        row = dsCategory.ヘルパー職種.Rows.Find(cateid)
        If row IsNot Nothing Then
            Number118.BackColor = Color.White
        Else
            Number118.BackColor = Color.MistyRose
        End If

        ' The four radio buttons are checked only when KinmukeitaiOutputFlag is 1. Otherwise their
        ' text colour is left unchanged. When none of them is selected, all four turn red
        ' together.
        If KinmukeitaiOutputFlag = 1 Then
            If RadioButton120.Checked = False And RadioButton121.Checked = False And RadioButton122.Checked = False And RadioButton123.Checked = False Then
                RadioButton120.ForeColor = Color.Red
                RadioButton121.ForeColor = Color.Red
                RadioButton122.ForeColor = Color.Red
                RadioButton123.ForeColor = Color.Red
            Else
                RadioButton120.ForeColor = Color.Black
                RadioButton121.ForeColor = Color.Black
                RadioButton122.ForeColor = Color.Black
                RadioButton123.ForeColor = Color.Black

            End If
        End If
        '基本単価のエラーチェック
        kihonflag = True
        ' Each of the eighteen fields from Number124 to Number141 must be non-zero. Each field is
        ' marked on its own, while DataErrorCheck folds them into a single result.
        If Number124.Value = 0 Then
            Number124.BackColor = Color.MistyRose
        Else
            Number124.BackColor = Color.White
        End If
        If Number125.Value = 0 Then
            Number125.BackColor = Color.MistyRose
        Else
            Number125.BackColor = Color.White
        End If
        If Number126.Value = 0 Then
            Number126.BackColor = Color.MistyRose
        Else
            Number126.BackColor = Color.White
        End If

        If Number127.Value = 0 Then
            Number127.BackColor = Color.MistyRose
        Else
            Number127.BackColor = Color.White
        End If
        If Number128.Value = 0 Then
            Number128.BackColor = Color.MistyRose
        Else
            Number128.BackColor = Color.White
        End If
        If Number129.Value = 0 Then
            Number129.BackColor = Color.MistyRose
        Else
            Number129.BackColor = Color.White
        End If

        If Number130.Value = 0 Then
            Number130.BackColor = Color.MistyRose
        Else
            Number130.BackColor = Color.White
        End If
        If Number131.Value = 0 Then
            Number131.BackColor = Color.MistyRose
        Else
            Number131.BackColor = Color.White
        End If
        If Number132.Value = 0 Then
            Number132.BackColor = Color.MistyRose
        Else
            Number132.BackColor = Color.White
        End If

        If Number133.Value = 0 Then
            Number133.BackColor = Color.MistyRose
        Else
            Number133.BackColor = Color.White
        End If
        If Number134.Value = 0 Then
            Number134.BackColor = Color.MistyRose
        Else
            Number134.BackColor = Color.White
        End If
        If Number135.Value = 0 Then
            Number135.BackColor = Color.MistyRose
        Else
            Number135.BackColor = Color.White
        End If

        If Number136.Value = 0 Then
            Number136.BackColor = Color.MistyRose
        Else
            Number136.BackColor = Color.White
        End If
        If Number137.Value = 0 Then
            Number137.BackColor = Color.MistyRose
        Else
            Number137.BackColor = Color.White
        End If
        If Number138.Value = 0 Then
            Number138.BackColor = Color.MistyRose
        Else
            Number138.BackColor = Color.White
        End If

        If Number139.Value = 0 Then
            Number139.BackColor = Color.MistyRose
        Else
            Number139.BackColor = Color.White
        End If
        If Number140.Value = 0 Then
            Number140.BackColor = Color.MistyRose
        Else
            Number140.BackColor = Color.White
        End If
        If Number141.Value = 0 Then
            Number141.BackColor = Color.MistyRose
        Else
            Number141.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Returns 0 when every check passes, 2 when only the LightCyan-level conditions fail, and 1
    ''' when any MistyRose-level condition fails. It also returns 0 when DataView101 has no rows.
    ''' </summary>
    Private Function DataErrorCheck() As Integer
        Dim row As DataRow
        Dim cateid As Integer
        Dim kihonflag As Boolean
        Dim wnum As Integer
        Dim wval As Integer
        Dim errflag As Integer = 0

        wnum = DataView101.Count
        If wnum = 0 Then
            Return errflag
        End If

        If Number101.Value = 0 Then errflag = 1
        If Edit102.TextLength = 0 Then errflag = 1
        If Edit103.TextLength = 0 Then errflag = 1
        If Mask104.Value = "" Then errflag = 1 '変更
        If Edit105.TextLength = 0 Then errflag = 1

        ' Level 2 is set only while errflag is still 0, and later checks can still raise it to 1,
        ' so 1 always wins whatever the order. For example, an empty Edit107 sets 2, and then an
        ' empty Mask114 makes the result 1.
        If Edit107.TextLength = 0 AndAlso errflag = 0 Then errflag = 2
        If Edit108.TextLength = 0 AndAlso errflag = 0 Then errflag = 2
        If Edit109.TextLength = 0 AndAlso errflag = 0 Then errflag = 2

        If (Mask111.Value = "" Or Mask111.Value = "00000000" Or Mask111.Value = "00000101") AndAlso errflag = 0 Then errflag = 2
        ' Unlike Mask111, this date field counts as a hard error (level 1).
        If Mask114.Value = "" Or Mask114.Value = "00000000" Or Mask114.Value = "00000101" Then errflag = 1
        wval = Number117.Value
        If wval < 1 Or wval > 3 Then errflag = 1
        cateid = Number118.Value
        row = dsCategory.ヘルパー職種.Rows.Find(cateid)
        If row Is Nothing Then errflag = 1
        If KinmukeitaiOutputFlag = 1 Then
            If RadioButton120.Checked = False And RadioButton121.Checked = False And RadioButton122.Checked = False And RadioButton123.Checked = False Then
                errflag = 1
            End If
        End If

        '基本単価のエラーチェック
        kihonflag = True
        ' kihonflag starts True and drops to False if any of the eighteen values is zero. A single
        ' zero is enough to return 1.
        If Number124.Value = 0 Then kihonflag = False
        If Number125.Value = 0 Then kihonflag = False
        If Number126.Value = 0 Then kihonflag = False

        If Number127.Value = 0 Then kihonflag = False
        If Number128.Value = 0 Then kihonflag = False
        If Number129.Value = 0 Then kihonflag = False

        If Number130.Value = 0 Then kihonflag = False
        If Number131.Value = 0 Then kihonflag = False
        If Number132.Value = 0 Then kihonflag = False

        If Number133.Value = 0 Then kihonflag = False
        If Number134.Value = 0 Then kihonflag = False
        If Number135.Value = 0 Then kihonflag = False

        If Number136.Value = 0 Then kihonflag = False
        If Number137.Value = 0 Then kihonflag = False
        If Number138.Value = 0 Then kihonflag = False

        If Number139.Value = 0 Then kihonflag = False
        If Number140.Value = 0 Then kihonflag = False
        If Number141.Value = 0 Then kihonflag = False

        If kihonflag = False Then
            errflag = 1
        End If

        Return errflag

    End Function

    ''' <summary>
    ''' Returns a number for a new record based on the existing values in the ヘルパー員番号 column. With
    ''' no rows it returns 1, and for an AddRule other than 0 or 1 it returns 0. Null values are
    ''' skipped in both rules.
    ''' </summary>
    Private Function MakeNumber() As Integer
        Dim wnum As Integer
        Dim i, j, k As Integer
        Dim icheck() As Integer

        wnum = DataView101.Count      '変更前の行数を取得
        If wnum < 1 Then
            Return 1
        End If
        ' ReDim takes an upper bound, so the array has indices 0 to wnum*2. This lets icheck(k) be
        ' set for any k from 0 to wnum*2 without going out of range.
        ReDim icheck(wnum * 2)
        Select Case AddRule
            ' Rule 0 returns the highest existing number plus one. For example, 3, 7 and 5 give 8.
            ' Because j starts at 0, negative numbers or all-null rows give 1.
            Case 0
                j = 0
                For i = 0 To wnum - 1
                    If IsDBNull(DataView101.Item(i).Item("ヘルパー員番号")) = False Then
                        k = CInt(DataView101.Item(i).Item("ヘルパー員番号"))
                        If k > j Then
                            j = k
                        End If
                    End If
                Next
                Return j + 1
            ' Rule 1 returns the smallest unused number from 1 to wnum*2, ignoring numbers outside
            ' 0 to wnum*2. For example, with wnum=3 and the numbers 1, 2 and 5, slots 1, 2 and 5
            ' are marked and 3 is returned.
            Case 1
                For i = 0 To wnum - 1
                    If IsDBNull(DataView101.Item(i).Item("ヘルパー員番号")) = False Then
                        k = CInt(DataView101.Item(i).Item("ヘルパー員番号"))
                        If k >= 0 AndAlso k <= wnum * 2 Then
                            icheck(k) = 1
                        End If
                    End If
                Next
                For i = 1 To wnum * 2
                    If icheck(i) = 0 Then
                        Return i
                    End If
                Next
                ' wnum rows can fill at most wnum of the wnum*2 slots, so the loop above always
                ' finds a free slot and returns before reaching this line.
                Return i
        End Select

        Return 0

    End Function

    ''' <summary>
    ''' A click on the form itself or on Panel101 hides the calendar and the list box and resets
    ''' both display flags to 0.
    ''' </summary>
    Private Sub Mainte02_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click, Panel101.Click
        CalendarFlag = 0
        ListBoxFlag = 0
        Calendar301.Visible = False
        ListBox302.Visible = False
    End Sub

End Class
