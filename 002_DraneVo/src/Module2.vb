' Draws the fixed, pre-printed part of a monthly service form onto a print page: frames, ruled
' lines and label text. Every coordinate is an offset from the x and y origin passed in.
' DrawHeader01 first draws all lines and rectangles with three pens it creates itself. It then
' writes the labels through the DrawMidStr, DrawCenterStr, DrawLeftStr and DrawRightStr helpers,
' reusing a small set of position and size variables that each block overwrites before its calls.
' The sw argument picks one of two layouts, 0 or 1, which differ in the title, the top-right box
' and the limit block; module-level values such as Xrange, Ystep, YLineMax, DayMax, StartCal,
' PreviewFlag and the year, month and day values feed the grid size and the printed text.
Imports System.Drawing
Imports System.Drawing.Printing
Imports System

Module Module2

    '表題の描画
    Public Sub DrawHeader01(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal x As Single, ByVal y As Single, ByVal sw As Integer)

        ' Three pens are created on each call and disposed at the end: Pn for thin solid rules,
        ' PnW for heavier frames and Pnd for dotted lines. Their widths are in whatever page units
        ' the caller's Graphics uses.
        Dim Pn As Pen = New Pen(Color.Black, 0.1F)       '細ペン
        Dim PnW As Pen = New Pen(Color.Black, 0.3F)      '太ペン
        Dim Pnd As Pen = New Pen(Color.Black, 0.05F)     '細点線
        Dim Buf As String
        Dim StartWYouby, p As Integer
        Dim Youby As Integer
        Dim StartRow As Integer                         'スタート行番号1～
        Dim var As Single
        ' Throughout the method, h is used as the width and var as the height, the order
        ' DrawRectangle takes them; the text helpers receive the same pair.
        Dim h As Single
        Dim Margin As Single
        Dim Xstart, Xend, Ystart, Yend As Single

        '点線のスタイルを設定
        If PreviewFlag = True Then
            'プレビューの時にはプレビュー用に設定した点線を使う
            Dim PnEx As Single() = {4, 4}
            ' GDI+ measures dash and gap lengths in multiples of the pen width, so on the
            ' 0.05-wide pen this gives 0.2-unit dashes and gaps for screen preview, while printing
            ' uses the finer {1, 1}.
            Pnd.DashPattern = PnEx
        Else
            Dim PnEx As Single() = {1, 1}
            Pnd.DashPattern = PnEx
        End If

        '実線のスタイルを設定
        Pn.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid
        PnW.DashStyle = System.Drawing.Drawing2D.DashStyle.Solid

        '被保険者番号の記入枠
        Xstart = x : Ystart = y : h = 47 : var = 6
        ' The top-left number box is 47 wide and 6 high at the origin; the header frame below
        ' starts 2 units lower, at y + 8.
        e.Graphics.DrawRectangle(PnW, Xstart, Ystart, h, var)

        '保険者番号
        Ystart = y : var = 6
        ' Both layouts end this box at x + 273 (226 + 47 and 213 + 60), so layout 1 only widens it
        ' to the left to fit the longer label written into it further down.
        If sw = 0 Then
            Xstart = x + 226.0F : h = 47
        ElseIf sw = 1 Then
            Xstart = x + 213.0F : h = 60
        End If
        e.Graphics.DrawRectangle(PnW, Xstart, Ystart, h, var)

        '左上部の枠
        Xstart = x : Ystart = y + 8.0F : h = Xrange : var = 34
        ' The header frame spans the full width Xrange and is 34 high, from y + 8 to y + 42; the
        ' two full-width rules that follow, at y + 18 and y + 28, split it into three bands.
        e.Graphics.DrawRectangle(PnW, Xstart, Ystart, h, var)

        '横の罫線
        Xend = x + Xrange : Ystart = y + 18.0F : Yend = Ystart
        e.Graphics.DrawLine(Pn, Xstart, Ystart, Xend, Yend)
        Xend = x + Xrange : Ystart = y + 28.0F : Yend = Ystart
        e.Graphics.DrawLine(Pn, Xstart, Ystart, Xend, Yend)

        '横の罫線
        Xstart = x + 90.0F : Xend = x + 127.0F : Ystart = y + 22.0F : Yend = Ystart
        e.Graphics.DrawLine(Pnd, Xstart, Ystart, Xend, Yend)
        Ystart = y + 38.0F : Yend = Ystart
        e.Graphics.DrawLine(Pn, Xstart, Ystart, Xend, Yend)
        Xstart = x + 66.0F : Xend = x + 127.0F : Ystart = y + 33.0F : Yend = Ystart
        e.Graphics.DrawLine(Pn, Xstart, Ystart, Xend, Yend)

        ' Only layout 1 splits the limit area from x + 127 to x + 240 at y + 34, giving it the
        ' upper and lower label rows written later for that layout.
        If sw = 1 Then
            Xstart = x + 127.0F : Xend = x + 240.0F : Ystart = y + 34.0F : Yend = Ystart
            e.Graphics.DrawLine(Pn, Xstart, Ystart, Xend, Yend)
        End If

        '内枠
        Xstart = x + 16.0F : Xend = Xstart : Ystart = y + 8.0F : Yend = y + 42.0F
        e.Graphics.DrawLine(Pn, Xstart, Ystart, Xend, Yend)            '縦
        Xstart = x + 66.0F : Xend = Xstart
        e.Graphics.DrawLine(Pn, Xstart, Ystart, Xend, Yend)            '縦
        Xstart = x + 90.0F : Xend = Xstart
        e.Graphics.DrawLine(Pn, Xstart, Ystart, Xend, Yend)            '縦
        Xstart = x + 127.0F : Xend = Xstart
        e.Graphics.DrawLine(Pn, Xstart, Ystart, Xend, Yend)            '縦
        Xstart = x + 204.0F : Xend = Xstart
        e.Graphics.DrawLine(Pn, Xstart, Ystart, Xend, Yend)            '縦
        Xstart = x + 66.0F : Xend = Xstart
        e.Graphics.DrawLine(Pn, Xstart, Ystart, Xend, Yend)            '縦

        ' These dividers cover only the top band, y + 8 to y + 18.
        Xstart = x + 36.0F : Xend = Xstart : Ystart = y + 8.0F : Yend = y + 18.0F
        e.Graphics.DrawLine(Pn, Xstart, Ystart, Xend, Yend)
        Xstart = x + 255.0F : Xend = Xstart
        e.Graphics.DrawLine(Pn, Xstart, Ystart, Xend, Yend)
        Xstart = x + 260.0F : Xend = Xstart
        e.Graphics.DrawLine(Pn, Xstart, Ystart, Xend, Yend)

        ' These dividers cover the top two bands, y + 8 to y + 28.
        Xstart = x + 152.0F : Xend = Xstart : Ystart = y + 8.0F : Yend = y + 28.0F
        e.Graphics.DrawLine(Pn, Xstart, Ystart, Xend, Yend)
        Xstart = x + 222.0F : Xend = Xstart
        e.Graphics.DrawLine(Pn, Xstart, Ystart, Xend, Yend)

        ' These dividers cover only the bottom band, y + 28 to y + 42.
        Xstart = x + 41.0F : Xend = Xstart : Ystart = y + 28.0F : Yend = y + 42.0F
        e.Graphics.DrawLine(Pn, Xstart, Ystart, Xend, Yend)
        Xstart = x + 51.0F : Xend = Xstart
        e.Graphics.DrawLine(Pn, Xstart, Ystart, Xend, Yend)
        Xstart = x + 146.0F : Xend = Xstart
        e.Graphics.DrawLine(Pn, Xstart, Ystart, Xend, Yend)
        Xstart = x + 184.0F : Xend = Xstart
        e.Graphics.DrawLine(Pn, Xstart, Ystart, Xend, Yend)
        Xstart = x + 240.0F : Xend = Xstart
        e.Graphics.DrawLine(Pn, Xstart, Ystart, Xend, Yend)
        Xstart = x + 256.0F : Xend = Xstart
        e.Graphics.DrawLine(Pn, Xstart, Ystart, Xend, Yend)

        '短い点線
        Ystart = y + 18.0F : Yend = y + 28.0F
        ' p = 0 To 3 puts dotted ticks at x + 21, 26, 31 and 36 in the middle band only, splitting
        ' it into 5-unit cells after the solid divider at x + 16.
        For p = 0 To 3
            Xstart = x + p * 5 + 21.0F : Xend = Xstart
            e.Graphics.DrawLine(Pnd, Xstart, Ystart, Xend, Yend)
        Next
        Ystart = y + 8.0F : Yend = y + 28.0F
        ' p = 0 To 4 puts dotted ticks at x + 41 through x + 61, again 5 apart, across the top two
        ' bands.
        For p = 0 To 4
            Xstart = x + p * 5 + 41.0F : Xend = Xstart
            e.Graphics.DrawLine(Pnd, Xstart, Ystart, Xend, Yend)
        Next

        '郡枠
        Xstart = x : Ystart = y + 43.5F : h = Xrange : var = 13.5F * 11
        e.Graphics.DrawRectangle(PnW, Xstart, Ystart, h, var)

        '横線
        '一番上
        Xstart = x + 104.0F : Xend = x + Xrange : Ystart = y + 48.0F : Yend = Ystart
        e.Graphics.DrawLine(Pn, Xstart, Ystart, Xend, Yend)
        '合計上
        Xend = x + 266.0F : Ystart = y + 52.5F : Yend = Ystart
        e.Graphics.DrawLine(Pnd, Xstart, Ystart, Xend, Yend)

        '残り
        Xend = x + Xrange
        For p = 0 To 14
            Ystart = y + p * Ystep + 61.5F : Yend = Ystart
            e.Graphics.DrawLine(Pnd, Xstart, Ystart, Xend, Yend)
        Next p

        'メイン枠上線
        Xstart = x : Xend = x + Xrange : Ystart = y + 57.0F : Yend = Ystart
        ' The p = 0 band top is drawn heavy here, so the next loop starts at 1 and draws the
        ' remaining 14 band tops thin.
        e.Graphics.DrawLine(PnW, Xstart, Ystart, Xend, Yend)

        For p = 1 To 14
            Ystart = y + p * Ystep + 57.0F : Yend = Ystart
            e.Graphics.DrawLine(Pn, Xstart, Ystart, Xend, Yend)
        Next p

        '縦線

        Xstart = x + 18.0F : Xend = Xstart : Ystart = y + 43.5F : Yend = y + Ystep * YLineMax + 57.0F
        e.Graphics.DrawLine(Pn, Xstart, Ystart, Xend, Yend)
        Xstart = x + 66.0F : Xend = Xstart
        e.Graphics.DrawLine(Pn, Xstart, Ystart, Xend, Yend)
        Xstart = x + 111.0F : Xend = Xstart
        e.Graphics.DrawLine(Pn, Xstart, Ystart, Xend, Yend)

        'メイン枠左線
        Xstart = x + 104.0F : Xend = Xstart : Ystart = y + 48.0F
        e.Graphics.DrawLine(Pn, Xstart, Ystart, Xend, Yend)
        ' p = 0 To 30 draws 31 lines from x + 116 to x + 266 (116 + 30 × 5). Day cells start at x
        ' + 111 and are 5 wide, so day 1 spans 111–116 and day 31 ends at 266, where the total
        ' column starts.
        For p = 0 To 30
            Xstart = x + p * 5 + 116.0F : Xend = Xstart
            e.Graphics.DrawLine(Pn, Xstart, Ystart, Xend, Yend)
        Next p

        ' StartWYouby stays 0 for every helper call in this method.
        StartWYouby = 0
        Select Case sw
            Case 0
                ' The year is printed as CurrentYear minus 1988 after the era label, joined in as
                ' a number with no padding; NowMonth is appended the same way.
                Buf = "平成" & (CurrentYear - 1988) & "年" & NowMonth & "月分　サービス利用票（兼居宅サービス計画）"
            Case 1
                Buf = "平成" & (CurrentYear - 1988) & "年" & NowMonth & "月分　サービス提供票"
        End Select

        ' The title box spans the full width Xrange with a height of 0 at the origin, and uses
        ' StartRow 12, the largest value passed in this method.
        Xstart = x : Ystart = y : Margin = 0 : h = Xrange : var = 0
        StartRow = 12                                   'スタート行番号1～
        DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)
        ' Every helper call reads the current StartRow, Margin, h and var. Each block sets only
        ' the values it needs to change, and the others carry over from earlier blocks, so
        ' reordering blocks can shift text.
        StartRow = 9                                    'スタート行番号1～
        Buf = "認定済"
        Xstart = x + 16.0F : Ystart = y + 3.0F
        ' DrawCenterStr is given only a point, with no width or height, unlike DrawMidStr.
        DrawCenterStr(e, Buf, Xstart, Ystart, StartRow, StartWYouby, 0)
        Buf = "申請中"
        Xstart = x + 31.0F
        DrawCenterStr(e, Buf, Xstart, Ystart, StartRow, StartWYouby, 0)
        Buf = "・"
        Xstart = x + 23.5F
        ' The separating dot at x + 23.5 sits exactly midway between the two words placed at x +
        ' 16 and x + 31.
        DrawCenterStr(e, Buf, Xstart, Ystart, StartRow, StartWYouby, 0)

        StartRow = 8                                    'スタート行番号1～
        ' These are the same positions and widths as the top-right rectangle for each sw, so the
        ' label lands inside the box drawn for that layout.
        Ystart = y : var = 6
        Select Case sw
            Case 0
                Buf = "居宅介護支援事業者→利用者"
                Xstart = x + 226.0F : h = 47
            Case 1
                Buf = "居宅介護支援事業者→サービス事業者"
                Xstart = x + 213.0F : h = 60
        End Select
        DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)

        StartRow = 9 : Buf = "保険者"                               'スタート行番号1～
        ' This is a two-line label: both halves use the same 16-wide, 4-high box, and the second
        ' half is moved down 4, to y + 13.
        Xstart = x : Ystart = y + 9.0F : h = 16 : var = 4
        DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)
        Buf = "番号"
        Ystart = y + 13.0F
        DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)
        Buf = "保険者名"
        Xstart = x + 66.0F : Ystart = y + 8.0F : h = 24 : var = 10
        DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)

        StartRow = 8                                    'スタート行番号1～
        Buf = "居宅介護支援"
        ' The three label lines are stacked 3 units apart in a 25-wide box starting at the x + 127
        ' divider.
        Xstart = x + 127.0F : Ystart = y + 8.5F : h = 25 : var = 3
        DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)
        Buf = "事業者事業所名"
        Ystart = y + 11.5F
        DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)
        Buf = "担当者名"
        Ystart = y + 14.5F
        DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)


        StartRow = 8                                    'スタート行番号1～
        Buf = "作成年月日"
        Xstart = x + 204.0F : Ystart = y + 8.0F : h = 18 : var = 10
        DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)

        Buf = "平成"
        ' A Margin of 1.5 is used only for the era label and is reset to 0 for the unit characters
        ' that follow.
        Xstart = x + 222.0F : Ystart = y + 9.0F : Margin = 1.5F : var = 3
        DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)

        Buf = "年"
        Xstart = x + 232.0F : Ystart = y + 12.0F : Margin = 0 : var = 6
        DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)
        Buf = "月"
        Xstart = x + 241.0F
        DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)
        Buf = "日"
        Xstart = x + 250.0F
        DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)

        StartRow = 9                                    'スタート行番号1～
        Ystart = y + 11.8F
        ' Format with "#0" prints at least one digit and no leading zero, so 3 shows as 3 and 0
        ' still shows as 0; the year shown is MakeYear minus 1988.
        Buf = Format((MakeYear - 1988), "#0")
        Xstart = x + 233.0F : Margin = 0.5F
        DrawRightStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)
        Buf = Format(MakeMonth, "#0")
        Xstart = x + 242.0F
        DrawRightStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)
        Buf = Format(MakeDay, "#0")
        Xstart = x + 251.0F
        DrawRightStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)

        '確認印を書く
        StartRow = 8                                    'スタート行番号1～
        Margin = 0 : Buf = "確"
        ' The two characters are stacked in the 5-wide cell between the top-band dividers at x +
        ' 255 and x + 260.
        Xstart = x + 255.0F : Ystart = y + 9.0F : h = 5 : var = 4
        DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)
        Buf = "認"
        Ystart = y + 13.0F
        DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)

        StartRow = 9 : Buf = "被保険者"                               'スタート行番号1～
        Xstart = x : Ystart = y + 19.0F : h = 16 : var = 4
        DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)
        Buf = "番号"
        Ystart = y + 23.0F
        DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)
        Buf = "フリガナ"
        Xstart = x + 66.0F : Ystart = y + 19.0F : h = 24 : var = 3
        DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)
        Buf = "被保険者氏名"
        Ystart = y + 23.0F : var = 4
        DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)

        StartRow = 8                                    'スタート行番号1～
        Buf = "保険者確認印"
        Xstart = x + 127.0F : Ystart = y + 18.0F : h = 25 : var = 10
        DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)

        ' This row uses the same pattern as the creation-date row, moved down 10, but no digits
        ' are written into it.
        Buf = "届出年月日"
        Xstart = x + 204.0F : Ystart = y + 18.0F : h = 18 : var = 10
        DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)

        Buf = "平成"
        Xstart = x + 222.0F : Ystart = y + 19.0F : Margin = 1.5F : var = 3
        DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)

        Buf = "年"
        Xstart = x + 232.0F : Ystart = y + 22.0F : Margin = 0 : var = 6
        DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)
        Buf = "月"
        Xstart = x + 241.0F
        DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)
        Buf = "日"
        Xstart = x + 250.0F
        DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)


        StartRow = 9                                    'スタート行番号1～
        Buf = "生年月日"
        Xstart = x : Ystart = y + 28.0F : h = 16 : var = 14
        DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)
        Buf = "明"
        ' The era choices and their separating dots are placed every 3.5 units, from x + 21.5 to x
        ' + 35.5.
        Xstart = x + 21.5F : Ystart = y + 32.0F
        DrawCenterStr(e, Buf, Xstart, Ystart, StartRow, StartWYouby, 0)
        Buf = "・"
        Xstart = x + 25.0F
        DrawCenterStr(e, Buf, Xstart, Ystart, StartRow, StartWYouby, 0)

        Buf = "大"
        Xstart = x + 28.5F
        DrawCenterStr(e, Buf, Xstart, Ystart, StartRow, StartWYouby, 0)
        Buf = "・"
        Xstart = x + 32.0F
        DrawCenterStr(e, Buf, Xstart, Ystart, StartRow, StartWYouby, 0)

        Buf = "昭"
        Xstart = x + 35.5F
        DrawCenterStr(e, Buf, Xstart, Ystart, StartRow, StartWYouby, 0)

        StartRow = 8                                    'スタート行番号1～
        Buf = "年"
        Xstart = x + 22.5F : Ystart = y + 35.0F : Margin = 0 : var = 7
        DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)
        Buf = "月"
        Xstart = x + 29.5F
        DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)
        Buf = "日"
        Xstart = x + 36.5F
        DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)

        StartRow = 9                                    'スタート行番号1～
        Buf = "性別"
        Xstart = x + 41.0F : Ystart = y + 28.0F : h = 10 : var = 14
        DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)
        Buf = "男"
        ' The two choices and the dot sit at x + 55, 58.5 and 62, again 3.5 apart.
        Xstart = x + 55.0F : Ystart = y + 35.0F
        DrawCenterStr(e, Buf, Xstart, Ystart, StartRow, StartWYouby, 0)
        Buf = "・"
        Xstart = x + 58.5F
        DrawCenterStr(e, Buf, Xstart, Ystart, StartRow, StartWYouby, 0)

        Buf = "女"
        Xstart = x + 62.0F
        DrawCenterStr(e, Buf, Xstart, Ystart, StartRow, StartWYouby, 0)

        StartRow = 7                                    'スタート行番号1～
        Buf = "要介護状態区分"
        Xstart = x + 66.0F : Ystart = y + 28.0F : h = 24 : var = 5
        DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)
        Buf = "変更後要介護状態"
        Ystart = y + 33.7F : var = 3.8F
        DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)
        Buf = "区分変更日"
        Ystart = y + 37.5F
        DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)

        Buf = "経過的要介護"
        ' The same text is written twice, at y + 28 and at y + 33, with a Margin of 0.5.
        Xstart = x + 90.0F : Ystart = y + 28.0F : Margin = 0.5F : var = 5
        DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)
        Ystart = y + 33.0F
        DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)

        ' Five digits at 3.5-unit steps, from x + 110.5 to x + 124.5, form a choice row; the block
        ' is repeated 5 units lower, at y + 35.5.
        Buf = "1"
        Xstart = x + 110.5F : Ystart = y + 30.5F
        DrawCenterStr(e, Buf, Xstart, Ystart, StartRow, StartWYouby, 0)
        Buf = "2"
        Xstart = x + 114.0F
        DrawCenterStr(e, Buf, Xstart, Ystart, StartRow, StartWYouby, 0)
        Buf = "3"
        Xstart = x + 117.5F
        DrawCenterStr(e, Buf, Xstart, Ystart, StartRow, StartWYouby, 0)
        Buf = "4"
        Xstart = x + 121.0F
        DrawCenterStr(e, Buf, Xstart, Ystart, StartRow, StartWYouby, 0)
        Buf = "5"
        Xstart = x + 124.5F
        DrawCenterStr(e, Buf, Xstart, Ystart, StartRow, StartWYouby, 0)

        Buf = "1"
        Xstart = x + 110.5F : Ystart = y + 35.5F
        DrawCenterStr(e, Buf, Xstart, Ystart, StartRow, StartWYouby, 0)
        Buf = "2"
        Xstart = x + 114.0F
        DrawCenterStr(e, Buf, Xstart, Ystart, StartRow, StartWYouby, 0)
        Buf = "3"
        Xstart = x + 117.5F
        DrawCenterStr(e, Buf, Xstart, Ystart, StartRow, StartWYouby, 0)
        Buf = "4"
        Xstart = x + 121.0F
        DrawCenterStr(e, Buf, Xstart, Ystart, StartRow, StartWYouby, 0)
        Buf = "5"
        Xstart = x + 124.5F
        DrawCenterStr(e, Buf, Xstart, Ystart, StartRow, StartWYouby, 0)


        Buf = "平成"
        Xstart = x + 95.0F : Ystart = y + 38.0F : Margin = 0 : var = 4
        DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)
        Buf = "年"
        Xstart = x + 106.0F
        DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)
        Buf = "月"
        Xstart = x + 114.0F
        DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)
        Buf = "日"
        Xstart = x + 122.0F
        DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)

        ' Layout 0 writes one limit amount with one applicable period. Layout 1 writes two limit
        ' amounts, each with its own from/to period rows, using the y + 34 rule drawn only for
        ' that layout.
        Select Case sw
            Case 0
                StartRow = 8                                    'スタート行番号1～
                Buf = "区分支給"
                Xstart = x + 127.0F : Ystart = y + 30.0F : h = 19 : var = 5
                DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)
                Buf = "限度基準額"
                Ystart = y + 35.0F
                DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)

                StartRow = 7                                    'スタート行番号1～
                Buf = "単位／月"
                Xstart = x + 170.0F : Ystart = y + 28.0F : Margin = 0 : var = 14
                DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)

                StartRow = 8                                    'スタート行番号1～
                Buf = "限度額"
                Xstart = x + 184.0F : Ystart = y + 30.0F : h = 20 : var = 5
                DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)
                Buf = "適用期間"
                Ystart = y + 35.0F
                DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)

                Buf = "平成"
                Xstart = x + 209.0F : Ystart = y + 29.0F : Margin = 0 : var = 6
                DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)
                Buf = "年"
                Xstart = x + 220.0F
                DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)
                Buf = "月から"
                Xstart = x + 228.5F
                DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)

                Buf = "平成"
                Xstart = x + 209.0F : Ystart = y + 35.0F
                DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)
                Buf = "年"
                Xstart = x + 220.0F
                DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)
                Buf = "月まで"
                Xstart = x + 228.5F
                DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)
            Case 1

                StartRow = 7                                    'スタート行番号1～
                Buf = "訪問通所支給"
                Xstart = x + 127.0F : Ystart = y + 28.3F : h = 19 : var = 3
                DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)
                Buf = "限度基準額"
                Ystart = y + 31.0F
                DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)

                Buf = "単位／月"
                ' The unit text is right-aligned against the x + 184 divider with a Margin of 0.5.
                Xstart = x + 184.0F : Ystart = y + 28.0F : Margin = 0.5F : var = 6
                DrawRightStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)

                Buf = "限度額適用"
                Xstart = x + 127.0F : Ystart = y + 34.5F : var = 3.5F
                DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)
                Buf = "期限"
                Ystart = y + 38.0F
                DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)

                Buf = "平成"
                ' From a base of x + 151, the year and month labels sit at +11 and +19.5; the
                ' second period block repeats the same offsets from a base of x + 209.
                Xstart = x + 151.0F : Ystart = y + 34.5F : Margin = 0 : var = 3.5F
                DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)
                Buf = "年"
                Xstart = x + 151.0F + 11.0F
                DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)
                Buf = "月から"
                Xstart = x + 151.0F + 19.5F
                DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)
                Buf = "平成"
                Xstart = x + 151.0F : Ystart = y + 38.0F
                DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)
                Buf = "年"
                Xstart = x + 151.0F + 11.0F
                DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)
                Buf = "月まで"
                Xstart = x + 151.0F + 19.5F
                DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)
                ' Margin is reset here because the right-aligned call above left it at 0.5.
                Margin = 0
                Buf = "短期入所支給"
                Xstart = x + 184.0F : Ystart = y + 28.3F : h = 20 : var = 3
                DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)
                Buf = "限度基準額"
                Ystart = y + 31.0F
                DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)
                Buf = "限度額管理"
                Ystart = y + 34.5F : var = 3.5F
                DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)
                Buf = "期間"
                Ystart = y + 38.0F
                DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)


                Buf = "日／期間"
                ' This is right-aligned against the x + 240 divider, the left edge of the
                ' previous-days block.
                Xstart = x + 184.0F + 56.0F : Ystart = y + 28.0F : Margin = 0.5F : var = 6
                DrawRightStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)

                Buf = "平成"
                Xstart = x + 209.0F : Ystart = y + 34.5F : Margin = 0 : var = 3.5F
                DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)
                Buf = "年"
                Xstart = x + 209.0F + 11.0F
                DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)
                Buf = "月から"
                Xstart = x + 209.0F + 19.5F
                DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)
                Buf = "平成"
                Xstart = x + 209.0F : Ystart = y + 38.0F
                DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)
                Buf = "年"
                Xstart = x + 209.0F + 11.0F
                DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)
                Buf = "月まで"
                Xstart = x + 209.0F + 19.5F
                DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)
        End Select

        StartRow = 7                                    'スタート行番号1～
        ' The three stacked lines share the 11 units from y + 29.5 to y + 40.5, each 11/3 ≈ 3.67
        ' high. The later Ystart values add one and two of those heights.
        Margin = 0 : Buf = "前月までの" : Xstart = x + 240.0F : Ystart = y + 29.5F : h = 16 : var = 11.0F / 3.0F
        DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)
        Buf = "短期入所" : Ystart = y + 29.5F + 11.0F / 3.0F
        DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)
        Buf = "利用日数" : Ystart = y + 29.5F + 11.0F / 3.0F * 2.0F
        DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)

        StartRow = 8 : Buf = "日" : Xstart = x + 267.0F : Ystart = y + 37.0F : Margin = 0 : var = 0
        DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)

        StartRow = 8                                    'スタート行番号1～
        Buf = "提供時間帯"
        ' The column headings fill the 13.5 units from y + 43.5 down to y + 57, where the heavy
        ' first band line is drawn.
        Xstart = x : Ystart = y + 43.5F : h = 18.0F : var = 13.5F
        DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)
        Buf = "サービス内容"
        ' A width of 48 spans from the x + 18 divider to the x + 66 divider.
        Xstart = x + 18.0F : h = 18.0F + 30.0F
        DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)

        Buf = "サービス"
        ' The three label lines step down 3.5 each, with a Margin of 2.5 from the x + 66 divider.
        Xstart = x + 66.0F : Ystart = y + 45.0F : Margin = 2.5F : var = 3.5F
        DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)
        Buf = "事業者"
        Ystart = y + 45.0F + 3.5F
        DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)
        Buf = "事業所名"
        Ystart = y + 45.0F + 7.0F
        DrawLeftStr(e, Buf, Xstart, Ystart, Margin, var, StartRow, StartWYouby, 0)


        Margin = 0
        Buf = "月間サービス計画及び実績の記録"
        ' The caption spans 162 units, x + 111 to x + 273, and its 4.3 height ends exactly at the
        ' y + 48 rule.
        Xstart = x + 111.0F : Ystart = y + 43.7F : h = 162 : var = 4.3F
        DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)

        StartRow = 7                                    'スタート行番号1～
        Buf = "日付"
        Xstart = x + 104.0F : Ystart = y + 48.0F : h = 7.0F : var = 4.5F
        DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)
        Buf = "曜日"
        Ystart = y + 52.5F
        DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)

        h = 5.0F : var = 4.5F
        ' Youby is a 1-based weekday counter seeded from StartCal, and Youbi is indexed with Youby
        ' - 1. The counter wraps from 8 back to 1, so with StartCal 6, days 1, 2 and 3 read
        ' Youbi(5), Youbi(6) and Youbi(0).
        Youby = StartCal

        ' DayMax sets how many day columns get labels, while the grid lines above are always drawn
        ' for 31 days.
        For p = 0 To DayMax - 1
            ' Assigning the Integer p + 1 to the String Buf converts it to its decimal text.
            Buf = p + 1
            Xstart = x + CSng(p * 5) + 111.0F
            Ystart = y + 48.0F
            DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)

            Buf = Youbi(Youby - 1)
            Ystart = y + 52.5F
            DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)

            Youby = Youby + 1
            If Youby = 8 Then Youby = 1
        Next p

        Buf = "合計"
        ' 合計 and 回数 are stacked 3.5 apart in the 7-wide column starting at x + 266.
        Xstart = x + 266.0F : Ystart = y + 49.0F
        h = 7.0F : var = 3.5F
        DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)

        Buf = "回数"
        Ystart = y + 52.5F
        DrawMidStr(e, Buf, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)

        ' Xstart and h return to the 7-wide label column, which runs from x + 104 to where the day
        ' cells begin at x + 111.
        Xstart = x + 104.0F : h = 7.0F : var = 4.5F
        Dim yotei, jisseki As String

        yotei = "予定"
        jisseki = "実績"
        ' Each of the 15 bands gets 予定 in its upper 4.5 and 実績 below it, aligned with the solid
        ' and dotted rules drawn earlier. The count 15 matches those rule loops, not YLineMax.
        For p = 0 To 14

            Ystart = y + p * Ystep + 57.0F
            DrawMidStr(e, yotei, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)      '予定

            Ystart = y + p * Ystep + 57.0F + 4.5F
            DrawMidStr(e, jisseki, Xstart, Ystart, Margin, h, var, StartRow, StartWYouby, 0)      '実績
        Next

        ' The pens are created on each call, so they are disposed here, after the last drawing
        ' call, to release their GDI+ resources.
        Pn.Dispose()
        PnW.Dispose()
        Pnd.Dispose()
    End Sub
End Module
