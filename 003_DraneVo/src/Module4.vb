' Draws the fixed layout of an in-home care service fee bill or receipt onto a print page: the
' ruled table, the field and column labels, the billing month and the issue date. The caller
' passes the page event, the top-left corner x,y of the table and sw, which picks one of four
' titles and whether the receipt-only stamp box appears. Lines are ruled first with three pens,
' then each label is placed through DrawMidStr, DrawLeftStr and DrawRightStr at offsets from the
' same corner, so changing x,y moves the whole form. Width comes from the shared Xrange;
' PreviewFlag, CurrentYear, NowMonth, MakeYear, MakeMonth and MakeDay are the other shared values
' read.
Option Strict Off
Option Explicit On

Module Module4
    Public Sub DrawHeader03(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal x As Single, ByVal y As Single, ByVal sw As Integer)
        ' hp rules thin lines, vp rules thicker section borders, and gryp is the fine dashed pen
        ' used only for the stamp box.
        Dim hp As New System.Drawing.Pen(System.Drawing.Color.Black, 0.1F)
        Dim vp As New System.Drawing.Pen(System.Drawing.Color.Black, 0.3F)
        Dim gryp As New System.Drawing.Pen(System.Drawing.Color.Black, 0.05F)
        ' Preview gets a coarser dash pattern than the printed page.
        If PreviewFlag = True Then
            Dim p() As Single = {4, 4}
            gryp.DashPattern = p
        Else
            Dim p() As Single = {1, 1}
            gryp.DashPattern = p
        End If
        hp.DashStyle = Drawing2D.DashStyle.Solid
        vp.DashStyle = Drawing2D.DashStyle.Solid

        Dim hx, hy, length As Single
        Dim wy As Single

        '罫線
        hx = x : hy = y : length = Xrange : wy = 200
        ' The outer frame is Xrange wide and 200 high; every ruled line below stays inside it.
        e.Graphics.DrawRectangle(vp, hx, hy, length, wy)
        hy = y + 10 : wy = hy : e.Graphics.DrawLine(hp, hx, hy, hx + length, wy)
        hy = y + 30 : wy = hy : e.Graphics.DrawLine(hp, hx, hy, hx + length, wy)
        ' The thick pair at y+45 and y+55 encloses the column-heading row.
        hy = y + 45 : wy = hy : e.Graphics.DrawLine(vp, hx, hy, hx + length, wy)
        hy = y + 55 : wy = hy : e.Graphics.DrawLine(vp, hx, hy, hx + length, wy)
        ' i = 0 to 7 puts thin rules at y+65, 75 … 135, giving detail rows 10 high between the
        ' headings and the thick border at y+145.
        For i As Integer = 0 To 7
            hy = y + (i * 10.0F) + 65 : wy = hy
            e.Graphics.DrawLine(hp, hx, hy, hx + length, wy)
        Next i
        hy = y + 145 : wy = hy : e.Graphics.DrawLine(vp, hx, hy, hx + length, wy)
        hy = y + 155 : wy = hy : e.Graphics.DrawLine(vp, hx, hy, hx + length, wy)
        ' Thin rules at y+165 and y+175 split the band between y+155 and the thick border at
        ' y+185.
        For i As Integer = 0 To 1
            hy = y + (i * 10.0F) + 165 : wy = hy
            e.Graphics.DrawLine(hp, hx, hy, hx + length, wy)
        Next i
        hy = y + 185 : wy = hy : e.Graphics.DrawLine(vp, hx, hy, hx + length, wy)
        hx = x + 33 : length = hx
        ' The x+33 divider runs through the whole upper block (y to y+45); the dividers from x+72
        ' to x+159 only split the first row (y to y+10), matching the name and relationship cells
        ' drawn later.
        hy = y : wy = y + 45 : e.Graphics.DrawLine(hp, hx, hy, hx, wy)
        wy = y + 10 : hx = x + 72 : e.Graphics.DrawLine(hp, hx, hy, hx, wy)
        hx = x + 105 : e.Graphics.DrawLine(hp, hx, hy, hx, wy)
        hx = x + 144 : e.Graphics.DrawLine(hp, hx, hy, hx, wy)
        hx = x + 159 : e.Graphics.DrawLine(hp, hx, hy, hx, wy)
        ' Column dividers for No, service, unit price and count run from y+45 to y+185; the x+134
        ' divider continues to y+200 to split the total row as well.
        hy = y + 45 : wy = y + 185 : hx = x + 10 : e.Graphics.DrawLine(hp, hx, hy, hx, wy)
        hx = x + 98 : e.Graphics.DrawLine(hp, hx, hy, hx, wy)
        hx = x + 118 : e.Graphics.DrawLine(hp, hx, hy, hx, wy)
        wy = y + 200 : hx = x + 134 : e.Graphics.DrawLine(hp, hx, hy, hx, wy)
        ' These short dividers at x+42 and x+90 split only the bottom total row.
        hy = y + 185 : wy = y + 200 : hx = x + 42 : e.Graphics.DrawLine(hp, hx, hy, hx, wy)
        hx = x + 90 : e.Graphics.DrawLine(hp, hx, hy, hx, wy)

        ' sw 2 and 3 are the receipt forms, which alone get the dashed stamp box below the table.
        If sw > 1 Then
            hx = x + 155 : hy = y + 214 : length = 10 : wy = 10
            e.Graphics.DrawRectangle(gryp, hx, hy, length, wy)
        End If

        '文字列
        Dim head As String
        Dim fontSize As Integer
        Dim fontStyle As Integer = 0
        Dim rotate As Single = 0
        ' sw 0 and 1 are the bill and its copy, sw 2 and 3 the receipt and its copy.
        Select Case sw
            Case 0
                head = "居宅サービス利用料請求書"
            Case 1
                head = "居宅サービス利用料請求書（控）"
            Case 2
                head = "居宅サービス利用料領収書"
            Case 3
                head = "居宅サービス利用料領収書（控）"
        End Select
        ' The title is centred over the full table width, 16 units above the frame.
        hx = x : hy = y - 16 : length = Xrange : wy = 0
        fontSize = 16
        DrawMidStr(e, head, hx, hy, rotate, length, wy, fontSize, fontStyle, 1)

        fontSize = 11
        head = "平成"
        hx = x + 138 : hy = y - 6 : rotate = 0 : wy = 0
        DrawLeftStr(e, head, hx, hy, rotate, wy, fontSize, fontStyle, 1)
        head = "年"
        hx = x + 155
        DrawLeftStr(e, head, hx, hy, rotate, wy, fontSize, fontStyle, 1)
        head = "月分"
        hx = x + 166
        DrawLeftStr(e, head, hx, hy, rotate, wy, fontSize, fontStyle, 1)

        ' Subtracting 1988 from a Western year gives the Heisei era year, so the era's first year
        ' prints as 1.
        head = Format((CurrentYear - 1988), "#0")
        hx = x + 155 : rotate = 0 : wy = 0
        ' The era year is drawn at x+155, the same x where 年 begins, so the number sits just
        ' before that character.
        DrawRightStr(e, head, hx, hy, rotate, wy, fontSize, fontStyle, 1)
        head = Format(NowMonth, "#0")
        hx = x + 166
        DrawRightStr(e, head, hx, hy, rotate, wy, fontSize, fontStyle, 1)

        rotate = 0
        head = "利用者氏名"
        ' Name labels are fitted to the first row: y+1 plus a height of 9 stays within the rule at
        ' y+10.
        hx = x : hy = y + 1.0 : length = 33 : wy = 9
        DrawMidStr(e, head, hx, hy, rotate, length, wy, fontSize, fontStyle, 1)
        fontSize = 12
        head = "様"
        hx = x + 72 : rotate = 2
        DrawRightStr(e, head, hx, hy, rotate, wy, fontSize, fontStyle, 1)

        fontSize = 11
        rotate = 0
        head = "費用負担者氏名"
        hx = x + 72 : length = 33
        DrawMidStr(e, head, hx, hy, rotate, length, wy, fontSize, fontStyle, 1)
        fontSize = 11
        head = "続柄"
        hx = x + 144 : length = 15
        DrawMidStr(e, head, hx, hy, rotate, length, wy, fontSize, fontStyle, 1)

        head = "事業所名"
        hx = x : hy = y + 16 : length = 33 : wy = 5
        DrawMidStr(e, head, hx, hy, rotate, length, wy, fontSize, fontStyle, 1)
        head = "及び住所等"
        hy = y + 21
        DrawMidStr(e, head, hx, hy, rotate, length, wy, fontSize, fontStyle, 1)

        head = "印"
        hx = x + Xrange : hy = y + 12 : rotate = 12.5F
        wy = 18
        DrawRightStr(e, head, hx, hy, rotate, wy, fontSize, fontStyle, 1)

        fontSize = 10
        rotate = 0
        head = "居宅サービス計画"
        ' Splitting the 11-unit band from y+32 into three rows of 33/9 each fits the three-line
        ' label between the rules at y+30 and y+45.
        hx = x : hy = y + 32 : length = 33 : wy = 33.0F / 9
        DrawMidStr(e, head, hx, hy, rotate, length, wy, fontSize, fontStyle, 1)
        head = "を作成した居宅"
        hy = y + 32 + 33.0F / 9
        DrawMidStr(e, head, hx, hy, rotate, length, wy, fontSize, fontStyle, 1)
        head = "介護支援事業者名"
        hy = y + 32 + 33.0F / 9 * 2
        DrawMidStr(e, head, hx, hy, rotate, length, wy, fontSize, fontStyle, 1)

        fontSize = 11
        head = "No"
        ' Heading widths match the divider spacing: 10, 88, 20, 16 and 48 start at x, x+10, x+98,
        ' x+118 and x+134.
        hx = x : hy = y + 46 : length = 10 : wy = 9
        DrawMidStr(e, head, hx, hy, rotate, length, wy, fontSize, fontStyle, 1)
        head = "介護サービス内容／種類"
        hx = x + 10 : length = 88
        DrawMidStr(e, head, hx, hy, rotate, length, wy, fontSize, fontStyle, 1)
        head = "単価"
        hx = x + 98 : length = 20
        DrawMidStr(e, head, hx, hy, rotate, length, wy, fontSize, fontStyle, 1)
        head = "回数"
        hx = x + 118 : length = 16
        DrawMidStr(e, head, hx, hy, rotate, length, wy, fontSize, fontStyle, 1)
        fontSize = 10
        head = "利用者負担額(保険対象分)"
        hx = x + 134 : length = 48
        DrawMidStr(e, head, hx, hy, rotate, length, wy, fontSize, fontStyle, 1)

        fontSize = 11
        head = "請求金額"
        ' The total label spans the x to x+42 cell of the bottom row, 13 high from y+187.
        hx = x : hy = y + 187 : length = 42 : wy = 13
        DrawMidStr(e, head, hx, hy, rotate, length, wy, fontSize, fontStyle, 1)
        head = "円"
        hx = x + 80
        DrawLeftStr(e, head, hx, hy, rotate, wy, fontSize, fontStyle, 1)
        hx = x + 172
        DrawLeftStr(e, head, hx, hy, rotate, wy, fontSize, fontStyle, 1)
        head = "うち医療費控除の"
        ' Two rows of 4.5 starting at y+189 and y+193.5 stack the medical expense deduction label
        ' inside the x+90 to x+134 cell.
        hx = x + 90 : hy = y + 189 : length = 44 : wy = 4.5F
        DrawMidStr(e, head, hx, hy, rotate, length, wy, fontSize, fontStyle, 1)
        head = "対象となる金額"
        hy = y + 193.5F
        DrawMidStr(e, head, hx, hy, rotate, length, wy, fontSize, fontStyle, 1)
        fontSize = 12
        ' Bills print a request sentence below the table; receipts print a received-date caption
        ' in the same spot.
        Select Case sw
            Case 0, 1
                head = "上記の通り、ご請求申し上げます。"
            Case 2, 3
                head = "領収年月日"
        End Select
        hx = x + 87 : hy = y + 204 : wy = 0
        DrawLeftStr(e, head, hx, hy, rotate, wy, fontSize, fontStyle, 1)

        fontSize = 11
        head = "平成"
        hx = x + 98 : hy = y + 214.5F
        DrawLeftStr(e, head, hx, hy, rotate, wy, fontSize, fontStyle, 1)
        head = "年"
        hx = x + 116
        DrawLeftStr(e, head, hx, hy, rotate, wy, fontSize, fontStyle, 1)
        head = "月"
        hx = x + 130
        DrawLeftStr(e, head, hx, hy, rotate, wy, fontSize, fontStyle, 1)
        head = "日"
        hx = x + 144
        DrawLeftStr(e, head, hx, hy, rotate, wy, fontSize, fontStyle, 1)

        ' The issue date uses MakeYear, MakeMonth and MakeDay, independent of the billing month
        ' shown above the table.
        head = Format((MakeYear - 1988), "#0")
        hx = x + 116 : rotate = 0 : wy = 0
        DrawRightStr(e, head, hx, hy, rotate, wy, fontSize, fontStyle, 1)
        head = Format(MakeMonth, "#0")
        hx = x + 130
        DrawRightStr(e, head, hx, hy, rotate, wy, fontSize, fontStyle, 1)
        head = Format(MakeDay, "#0")
        hx = x + 144
        DrawRightStr(e, head, hx, hy, rotate, wy, fontSize, fontStyle, 1)

        ' The stamp label shares the dashed box's position and size so it is centred inside it.
        If sw > 1 Then
            fontSize = 8
            head = "印紙"
            hx = x + 155 : hy = y + 214 : length = 10 : wy = 10
            DrawMidStr(e, head, hx, hy, rotate, length, wy, fontSize, fontStyle, 1)
        End If

        ' The pens are created on every call, so they are disposed here once drawing is done.
        hp.Dispose()
        vp.Dispose()
        gryp.Dispose()
    End Sub

End Module
