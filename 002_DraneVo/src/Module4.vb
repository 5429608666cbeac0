''' <summary>
''' Prints a fixed form onto a print page for a home-service usage fee bill or receipt, or its copy,
''' with every position given as an offset from the origin (x, y). DrawHeader03 first draws all
''' frame lines and rules with three pens, disposes them, and then places every label and number
''' through the shared helpers DrawMidStr, DrawLeftStr and DrawRightStr. sw picks one of four title
''' variants and, when above 1, adds a dashed stamp box. The form's width comes from Xrange, and the
''' era year, month and creation date come from CurrentYear, CurrentMonth and
''' MakeYear/MakeMonth/MakeDay.
''' </summary>
Module Module4

    Public Sub DrawHeader03(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal x As Single, ByVal y As Single, ByVal sw As Integer)
        ' Three widths: thin rules (0.1), heavy borders and section separators (0.3), and a very
        ' thin pen that is dashed below for the stamp box.
        Dim p16 As New Pen(Color.Black, 0.1)
        Dim p16b As New Pen(Color.Black, 0.3)
        Dim p16p As New Pen(Color.Black, 0.05)

        ' The preview dash pattern {4,4} gives longer dashes and gaps than the printed one {1,1},
        ' so the same box looks different on screen and on paper.
        If PreviewFlag = True Then
            '破線
            Dim DashPattern() As Single = {4, 4}
            p16p.DashPattern = DashPattern
        Else
            Dim DashPattern() As Single = {1, 1}
            p16p.DashPattern = DashPattern
        End If

        p16.DashStyle = Drawing2D.DashStyle.Solid
        p16b.DashStyle = Drawing2D.DashStyle.Solid
        ''外枠
        Dim xx, yy As Single
        Dim ww, hh As Single
        xx = x
        yy = y
        ww = Xrange
        hh = 200
        ' The outer frame is Xrange wide and 200 high. Every horizontal rule below spans the same
        ' width, from xx to x + Xrange.
        e.Graphics.DrawRectangle(p16b, xx, yy, ww, hh)
        '横線
        Dim x1, y1 As Single
        Dim x2, y2 As Single
        Dim i As Integer
        x1 = x + Xrange
        y1 = y + 10
        y2 = y1
        e.Graphics.DrawLine(p16, xx, y1, x1, y2)

        y1 = y + 30
        y2 = y1
        e.Graphics.DrawLine(p16, xx, y1, x1, y2)

        y1 = y + 45
        y2 = y1
        ' Heavy rules at +45 and +55 enclose the column-title row of the first item table.
        e.Graphics.DrawLine(p16b, xx, y1, x1, y2)

        y1 = y + 55
        y2 = y1
        e.Graphics.DrawLine(p16b, xx, y1, x1, y2)

        ' i = 0..7 puts thin rules at +65, +75 … +135. With the heavy rules at +55 and +145, that
        ' makes nine 10-high item rows.
        For i = 0 To 7
            y1 = y + (10 * i) + 65
            y2 = y1
            e.Graphics.DrawLine(p16, xx, y1, x1, y2)
        Next


        y1 = y + 145
        y2 = y1
        ' A second table header sits between heavy rules at +145 and +155. The loop below adds
        ' thin rules at +165 and +175, giving three rows that close at the heavy rule at +185.
        e.Graphics.DrawLine(p16b, xx, y1, x1, y2)

        y1 = y + 155
        y2 = y1
        e.Graphics.DrawLine(p16b, xx, y1, x1, y2)

        For i = 0 To 1
            y1 = y + (10 * i) + 165
            y2 = y1
            e.Graphics.DrawLine(p16, xx, y1, x1, y2)
        Next

        y1 = y + 185
        y2 = y1
        e.Graphics.DrawLine(p16b, xx, y1, x1, y2)

        ''縦線

        x1 = x + 33
        x2 = x1
        y1 = y
        y2 = y + 45
        ' The divider at +33 separates the label column from the values across the top 45 units
        ' (name row and office rows).
        e.Graphics.DrawLine(p16, x1, y1, x2, y2)

        ' The dividers at +72, +105, +144 and +159 run only through the first 10-high row, where
        ' they split off the user name, payer label, payer and relationship cells.
        y2 = y + 10
        x1 = x + 72
        x2 = x1
        e.Graphics.DrawLine(p16, x1, y1, x2, y2)

        x1 = x + 105
        x2 = x1
        e.Graphics.DrawLine(p16, x1, y1, x2, y2)

        x1 = x + 144
        x2 = x1
        e.Graphics.DrawLine(p16, x1, y1, x2, y2)

        x1 = x + 159
        x2 = x1
        e.Graphics.DrawLine(p16, x1, y1, x2, y2)


        ' The item-table columns (No, content, unit price, count, amount) run from +45 to +185 and
        ' cover both tables. Only the +134 divider continues to +200 so it also splits the totals
        ' row.
        y1 = y + 45
        y2 = y + 185
        x1 = x + 10
        x2 = x1
        e.Graphics.DrawLine(p16, x1, y1, x2, y2)

        x1 = x + 98
        x2 = x1
        e.Graphics.DrawLine(p16, x1, y1, x2, y2)

        x1 = x + 118
        x2 = x1
        e.Graphics.DrawLine(p16, x1, y1, x2, y2)

        y2 = y + 200
        x1 = x + 134
        x2 = x1
        e.Graphics.DrawLine(p16, x1, y1, x2, y2)

        ' Dividers at +42 and +90 split the bottom totals band (+185 to +200) into the amount
        ' label, the amount, and the deduction label.
        y1 = y + 185
        y2 = y + 200
        x1 = x + 42
        x2 = x1
        e.Graphics.DrawLine(p16, x1, y1, x2, y2)

        x1 = x + 90
        x2 = x1
        e.Graphics.DrawLine(p16, x1, y1, x2, y2)

        '領収書時印紙枠

        If sw > 1 Then
            ' The stamp box is drawn below the frame only for receipts (sw 2 or 3), using the
            ' dashed pen.
            x1 = x + 155
            y1 = y + 214
            ww = 10
            hh = 10
            e.Graphics.DrawRectangle(p16p, x1, y1, ww, hh)
        End If
        ' All line drawing is done by this point, so the pens are released before the text pass,
        ' which uses none of them.
        p16.Dispose()
        p16b.Dispose()
        p16p.Dispose()


        Dim Title As String
        Dim y0, a0 As Single
        Dim sz As Integer

        a0 = 0

        '#### 1段目 ####
        Dim c0 As Integer
        c0 = 0
        y0 = 0
        ' Only sw values 0 to 3 set a title: 0 bill, 1 bill copy, 2 receipt, 3 receipt copy.
        Select Case sw
            Case 0
                Title = "居宅サービス利用料請求書"
            Case 1
                Title = "居宅サービス利用料請求書（控）"
            Case 2
                Title = "居宅サービス利用料領収書"
            Case 3
                Title = "居宅サービス利用料領収書（控）"
        End Select

        ' The title is placed 16 units above the frame and spread over the full Xrange width at
        ' size 16.
        x1 = x
        y1 = y - 16
        ww = Xrange
        hh = 0
        sz = 16
        DrawMidStr(e, Title, x1, y1, y0, ww, hh, sz, c0, 1)

        '年月分
        sz = 11
        ' The era label, 年 and 月分 go to the left of fixed x positions. The numbers below are drawn
        ' right-aligned to the same x values (+155, +166), so each digit ends just before its
        ' unit.
        Title = "平成"
        x1 = x + 138
        y1 = y - 6
        y0 = 0
        hh = 0
        DrawLeftStr(e, Title, x1, y1, y0, hh, sz, c0, 1)

        Title = "年"
        x1 = x + 155
        DrawLeftStr(e, Title, x1, y1, y0, hh, sz, c0, 1)

        Title = "月分"
        x1 = x + 166
        DrawLeftStr(e, Title, x1, y1, y0, hh, sz, c0, 1)

        '西暦/12年生まれ対応 H20/12/01
        Title = Format(CurrentYear - 1988, "#0")
        x1 = x + 155
        y0 = 0
        hh = 0
        ' CurrentYear - 1988 turns a Western year into the Heisei year number shown after the era
        ' label. "#0" prints it without leading zeros.
        DrawRightStr(e, Title, x1, y1, y0, hh, sz, c0, 1)
        Title = Format(CurrentMonth, "#0")
        x1 = x + 166
        DrawRightStr(e, Title, x1, y1, y0, hh, sz, c0, 1)

        y0 = 0

        '利用者氏名
        Title = "利用者氏名"
        x1 = x
        y1 = y
        ww = 33
        hh = 10
        DrawMidStr(e, Title, x1, y1, y0, ww, hh, sz, c0, 1)

        '様 H20/08/12
        sz = 12
        ' 様 is drawn at a larger size, with a y0 of 2, right-aligned against the +72 divider so it
        ' follows the user's name.
        Title = "様"
        x1 = x + 72
        y0 = 2
        DrawRightStr(e, Title, x1, y1, y0, hh, sz, c0, 1)

        sz = 11
        y0 = 0
        '費用負担者氏名
        Title = "費用負担者氏名"
        x1 = x + 72
        ww = 33
        DrawMidStr(e, Title, x1, y1, y0, ww, hh, sz, c0, 1)

        '本人 H20/08/12
        sz = 12
        Title = "本人"
        x1 = x + 105
        ww = 39
        DrawMidStr(e, Title, x1, y1, y0, ww, hh, sz, c0, 1)

        sz = 11
        '続柄
        Title = "続柄"
        x1 = x + 144
        ww = 15
        DrawMidStr(e, Title, x1, y1, y0, ww, hh, sz, c0, 1)

        '事業所名 及び住所等
        Title = "事業所名"
        x1 = x
        y1 = y + 15
        ww = 33
        hh = 5
        DrawMidStr(e, Title, x1, y1, y0, ww, hh, sz, c0, 1)

        Title = "及び住所等"
        y1 = y + 20
        DrawMidStr(e, Title, x1, y1, y0, ww, hh, sz, c0, 1)

        '印 H20/08/12
        Title = "印"
        ' 印 is right-aligned to the frame's right edge inside the 20-high office band (+10 to
        ' +30), with a y0 of 12.5.
        x1 = x + Xrange
        y1 = y + 10
        y0 = 12.5
        hh = 20
        DrawRightStr(e, Title, x1, y1, y0, hh, sz, c0, 1)

        sz = 10
        y0 = 0
        '居宅サービス計画
        Title = "居宅サービス計画"
        x1 = x
        y1 = y + 32
        ww = 33
        ' The 11-high band from +32 to +43 holds three lines, each 11/3 high. The second line
        ' starts at y+32+hh (about y+35.67) and the third at y+32+2·hh (about y+39.33).
        hh = 11 / 3
        DrawMidStr(e, Title, x1, y1, y0, ww, hh, sz, c0, 1)

        'を作成した居宅 
        Title = "を作成した居宅"
        y1 = y + 32 + hh
        DrawMidStr(e, Title, x1, y1, y0, ww, hh, sz, c0, 1)
        '介護支援事業者名 
        Title = "介護支援事業者名"
        y1 = y + 32 + hh * 2
        DrawMidStr(e, Title, x1, y1, y0, ww, hh, sz, c0, 1)

        sz = 11
        y0 = 0
        '項目タイトル
        '-No
        Title = "No"
        x1 = x
        y1 = y + 45
        ww = 10
        hh = 10
        DrawMidStr(e, Title, x1, y1, y0, ww, hh, sz, c0, 1)

        ' The same column titles are repeated in the second table's header row at +145.
        y1 = y + 145
        DrawMidStr(e, Title, x1, y1, y0, ww, hh, sz, c0, 1)

        ''-介護サービス内容/種類
        Title = "介護サービス内容／種類"
        x1 = x + 10
        y1 = y + 45
        ww = 88
        DrawMidStr(e, Title, x1, y1, y0, ww, hh, sz, c0, 1)

        y1 = y + 145
        DrawMidStr(e, Title, x1, y1, y0, ww, hh, sz, c0, 1)

        '-単価
        Title = "単価"
        x1 = x + 98
        y1 = y + 45
        ww = 20
        DrawMidStr(e, Title, x1, y1, y0, ww, hh, sz, c0, 1)

        y1 = y + 145
        DrawMidStr(e, Title, x1, y1, y0, ww, hh, sz, c0, 1)

        '-回数
        Title = "回数"
        x1 = x + 118
        y1 = y + 45
        ww = 16
        DrawMidStr(e, Title, x1, y1, y0, ww, hh, sz, c0, 1)

        y1 = y + 145
        DrawMidStr(e, Title, x1, y1, y0, ww, hh, sz, c0, 1)

        '利用者負担額 	(保険対象分) 
        Title = "利用者負担額(保険対象分)"
        ' This title is set smaller (10) than the others to fit the 48-wide amount column. sz goes
        ' back to 11 before the totals row.
        sz = 10
        x1 = x + 134
        y1 = y + 45
        ww = 48
        DrawMidStr(e, Title, x1, y1, y0, ww, hh, sz, c0, 1)

        y1 = y + 145
        DrawMidStr(e, Title, x1, y1, y0, ww, hh, sz, c0, 1)

        ''請求金額円
        sz = 11

        Title = "請求金額"
        x1 = x
        y1 = y + 185
        ww = 42
        hh = 15
        DrawMidStr(e, Title, x1, y1, y0, ww, hh, sz, c0, 1)

        Title = "円"
        x1 = x + 80
        ' 円 follows the billed amount at +80 and the deduction amount at +172.
        DrawLeftStr(e, Title, x1, y1, y0, hh, sz, c0, 1)

        x1 = x + 172
        DrawLeftStr(e, Title, x1, y1, y0, hh, sz, c0, 1)
        '--H19.12.04追加(上下別サイズ) 
        Title = "うち医療費控除の"
        x1 = x + 90
        y1 = y + 188
        ww = 44
        ' The deduction label is split into two lines of 4.5 each, starting at +188, so both fit
        ' the 15-high totals band.
        hh = 9 / 2
        DrawMidStr(e, Title, x1, y1, y0, ww, hh, sz, c0, 1)
        Title = "対象となる金額"
        y1 = y + 188 + hh
        DrawMidStr(e, Title, x1, y1, y0, ww, hh, sz, c0, 1)


        '上記の通り、ご請求申し上げます。
        sz = 12
        ' Below the frame, bills (0, 1) print the request sentence and receipts (2, 3) print the
        ' receipt-date label. The date row below prints for both.
        Select Case sw
            Case 0, 1
                Title = "上記の通り、ご請求申し上げます。" 'H20/08/12 改行
            Case 2, 3
                Title = "領収年月日"
        End Select
        x1 = x + 87
        y1 = y + 204
        hh = 0
        DrawLeftStr(e, Title, x1, y1, y0, hh, sz, c0, 1)

        sz = 11
        Title = "平成"
        x1 = x + 98
        y1 = y + 214.5 'H20/08/12 つなぎ間隔開ける
        DrawLeftStr(e, Title, x1, y1, y0, hh, sz, c0, 1)

        Title = "年"
        x1 = x + 98 + 18
        DrawLeftStr(e, Title, x1, y1, y0, hh, sz, c0, 1)

        Title = "月"
        x1 = x + 98 + 32
        DrawLeftStr(e, Title, x1, y1, y0, hh, sz, c0, 1)

        Title = "日"
        x1 = x + 98 + 46
        DrawLeftStr(e, Title, x1, y1, y0, hh, sz, c0, 1)

        '作成年月日の数値
        '西暦/12年生まれ対応 H20/12/01
        Title = Format(MakeYear - 1988, "#0")
        x1 = x + 98 + 18
        y0 = 0
        hh = 0
        ' The creation date is converted to the era year the same way as the header year and
        ' right-aligned against +116, +130 and +144, matching the 年/月/日 labels.
        DrawRightStr(e, Title, x1, y1, y0, hh, sz, c0, 1)

        Title = Format(MakeMonth, "#0")
        x1 = x + 98 + 32
        DrawRightStr(e, Title, x1, y1, y0, hh, sz, c0, 1)

        Title = Format(MakeDay, "#0")
        x1 = x + 98 + 46
        DrawRightStr(e, Title, x1, y1, y0, hh, sz, c0, 1)

        '領収書時印紙枠
        If sw > 1 Then
            sz = 8
            ' For receipts, the 印紙 label is written inside the dashed box drawn earlier, using the
            ' same 10×10 cell at +155, +214.
            Title = "印紙"
            x1 = x + 155
            y1 = y + 214
            ww = 10
            hh = 10
            DrawMidStr(e, Title, x1, y1, y0, ww, hh, sz, c0, 1)

        End If
    End Sub

End Module
