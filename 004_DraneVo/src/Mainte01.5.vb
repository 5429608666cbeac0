' Copies one row of DataView101 into a set of Prt* print fields and draws one page of the user
' list from them: a header with title, date and rule, a block of label/colon/value rows, and a
' footer with the page count. SetArray picks the row from the shared page counter and must run
' before DrawDetail, because DrawDetail only reads the Prt* fields and never touches the data
' view. DrawHeader, DrawDetail and DrawFooter all place text relative to the same wx/wy origin and
' the shared Xrange width. The remaining handlers move focus on Enter and close the calendar and
' list-box popups when the form or Panel101 is clicked.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports GrapeCity.Win.Input

Partial Public Class Mainte01
  Inherits System.Windows.Forms.Form

  '帳票用の変数

  Private Sub SetArray()
    ' SetArray reads row page-1 of DataView101, so page counts from 1 (page 1 reads row 0) and
    ' must not exceed the row count or the indexer fails. Each column is turned into display text
    ' in a Prt* field. A DBNull column becomes an empty string, or a zero placeholder for dates,
    ' so the drawing code never has to test for nulls.
    Dim Age As Long
    Dim Hutan As Integer

    '利用者情報に値を設定する
    If IsDBNull(DataView101(page - 1).Item("利用者番号")) = True Then
      ' A missing user number is stored as 0 rather than an empty string, so it prints as "0"
      ' instead of staying blank.
      PrtUserNum = 0
    Else
      PrtUserNum = DataView101(page - 1).Item("利用者番号")
    End If

    If IsDBNull(DataView101(page - 1).Item("利用者名・漢字")) = True Then
      PrtUserName = ""
    Else
      PrtUserName = DataView101(page - 1).Item("利用者名・漢字")
    End If

    If IsDBNull(DataView101.Item(page - 1).Item("利用者名・カナ")) = True Then
      PrtUserKana = ""
    Else
      PrtUserKana = DataView101.Item(page - 1).Item("利用者名・カナ")
    End If

    If IsDBNull(DataView101.Item(page - 1).Item("郵便番号")) = True Then
      PrtMail = ""
    Else
      PrtMail = DataView101.Item(page - 1).Item("郵便番号")
    End If

    If IsDBNull(DataView101.Item(page - 1).Item("住所１")) = True Then
      PrtAddress1 = ""
    Else
      PrtAddress1 = DataView101.Item(page - 1).Item("住所１")
    End If

    If IsDBNull(DataView101.Item(page - 1).Item("住所２")) = True Then
      PrtAddress2 = ""
    Else
      PrtAddress2 = DataView101.Item(page - 1).Item("住所２")
    End If

    If IsDBNull(DataView101.Item(page - 1).Item("電話番号")) = True Then
      PrtTel = ""
    Else
      PrtTel = DataView101.Item(page - 1).Item("電話番号")
    End If

    ' Each emergency phone number and its contact name are kept in separate fields; DrawDetail
    ' prints both on the same row.
    If IsDBNull(DataView101.Item(page - 1).Item("緊急電話１")) = True Then
      PrtKinkyuTel1 = ""
    Else
      PrtKinkyuTel1 = DataView101.Item(page - 1).Item("緊急電話１")
    End If

    If IsDBNull(DataView101.Item(page - 1).Item("緊急電話先１")) = True Then
      PrtKinkyu1 = ""
    Else
      PrtKinkyu1 = DataView101.Item(page - 1).Item("緊急電話先１")
    End If

    If IsDBNull(DataView101.Item(page - 1).Item("緊急電話２")) = True Then
      PrtKinkyuTel2 = ""
    Else
      PrtKinkyuTel2 = DataView101.Item(page - 1).Item("緊急電話２")
    End If

    If IsDBNull(DataView101.Item(page - 1).Item("緊急電話先２")) = True Then
      PrtKinkyu2 = ""
    Else
      PrtKinkyu2 = DataView101.Item(page - 1).Item("緊急電話先２")
    End If

    Dim Kaigo As Integer
    Dim Sex As Integer
    If IsDBNull(DataView101.Item(page - 1).Item("性別")) = True Then
      PrtSex = ""
    Else
      Sex = DataView101.Item(page - 1).Item("性別")
      ' Only codes 1 and 2 index SexName, at code-1 (code 2 gives SexName(1)). Any other value,
      ' including 0, prints blank.
      If Sex > 0 And Sex < 3 Then
        PrtSex = SexName(Sex - 1)
      Else
        PrtSex = ""
      End If
    End If

    If IsDBNull(DataView101.Item(page - 1).Item("生年月日")) = True Then
      ' A null birth date becomes the placeholder "0000/00/00" so the slicing below still receives
      ' a string of the expected yyyy/mm/dd shape.
      PrtBirthDay = "0000/00/00"
    Else
      PrtBirthDay = DataView101.Item(page - 1).Item("生年月日")
    End If

    Dim Bir As String
    ' Takes the first four characters, characters 6-7 and the last two, which drops the
    ' separators: "1950/03/15" becomes "19500315". This relies on the stored value being in
    ' yyyy/mm/dd form.
    Bir = Microsoft.VisualBasic.Left(PrtBirthDay, 4) & Mid(PrtBirthDay, 6, 2) & Microsoft.VisualBasic.Right(PrtBirthDay, 2)
    ' The converted text is printed beside the birth date in DrawDetail, and the age beside that.
    PrtWareki = WarekiConv(Bir, 2)
    Age = AgeCalc(Bir)
    ' An age of 0 prints blank; any other value gets the unit appended, so 72 prints as "72 歳".
    If Age = 0 Then
      PrtAge = ""
    Else
      PrtAge = Age & " 歳"
    End If

    Dim Kind As Integer
    If IsDBNull(DataView101.Item(page - 1).Item("保険種類")) = True Then
      PrtHokenKind = ""
    Else
      Kind = DataView101.Item(page - 1).Item("保険種類")
      ' Insurance kinds 1 to 3 map to HokenName(kind-1); out-of-range codes print blank, the same
      ' as null.
      If Kind > 0 And Kind < 4 Then
        PrtHokenKind = HokenName(Kind - 1)
      Else
        PrtHokenKind = ""
      End If
    End If

    If IsDBNull(DataView101.Item(page - 1).Item("本人負担率")) = True Then
      Hutan = 0
    Else
      Hutan = DataView101.Item(page - 1).Item("本人負担率")
    End If
    ' A null rate is folded into 0 and 0 prints blank, so a stored 0% cannot be told apart from a
    ' missing rate. A rate of 10 prints as "10 %".
    If Hutan = 0 Then
      PrtHutan = ""
    Else
      PrtHutan = Hutan & " %"
    End If

    If IsDBNull(DataView101.Item(page - 1).Item("保険者番号")) = True Then
      PrtHokenNum = ""
    Else
      PrtHokenNum = DataView101.Item(page - 1).Item("保険者番号")
    End If

    If IsDBNull(DataView101.Item(page - 1).Item("保険者名")) = True Then
      PrtHokensha = ""
    Else
      PrtHokensha = DataView101.Item(page - 1).Item("保険者名")
    End If

    If IsDBNull(DataView101.Item(page - 1).Item("被保険者番号")) = True Then
      PrtHiHokensha = ""
    Else
      PrtHiHokensha = DataView101.Item(page - 1).Item("被保険者番号")
    End If

    Dim Gendo As Long
    If IsDBNull(DataView101.Item(page - 1).Item("支給限度基準")) = True Then
      Gendo = 0
    Else
      Gendo = DataView101.Item(page - 1).Item("支給限度基準")
    End If
    If Gendo = 0 Then
      PrtGendo = ""
    Else
      ' Adds thousands separators with at least one digit, so 16692 prints as "16,692". A limit of
      ' 0 prints blank, as with null.
      PrtGendo = Format(Gendo, "###,##0")
    End If

    If IsDBNull(DataView101.Item(page - 1).Item("開始年月")) = True Then
      ' A null start or end month becomes "0000/00" and is printed as it stands.
      PrtStart = "0000/00"
    Else
      PrtStart = DataView101.Item(page - 1).Item("開始年月")
    End If

    If IsDBNull(DataView101.Item(page - 1).Item("終了年月")) = True Then
      PrtEnd = "0000/00"
    Else
      PrtEnd = DataView101.Item(page - 1).Item("終了年月")
    End If

    If IsDBNull(DataView101.Item(page - 1).Item("要介護状態")) = True Then
      PrtYouKaigo = ""
    Else
      Kaigo = DataView101.Item(page - 1).Item("要介護状態")
      ' Care-level codes 1 to 7 map to hkItem(code-1); code 7 reads hkItem(6). Any other code
      ' prints blank.
      If Kaigo > 0 And Kaigo < 8 Then
        PrtYouKaigo = hkItem(Kaigo - 1)
      Else
        PrtYouKaigo = ""
      End If
    End If

    If IsDBNull(DataView101.Item(page - 1).Item("サービス状況")) = True Then
      PrtService = ""
    Else
      Dim Service As Integer = DataView101.Item(page - 1).Item("サービス状況")
      ' Service status codes 1 to 3 map to ServiceName(code-1); anything else prints blank.
      If Service > 0 And Service < 4 Then
        PrtService = ServiceName(Service - 1)
      Else
        PrtService = ""
      End If
    End If

    If IsDBNull(DataView101.Item(page - 1).Item("負担者番号")) = True Then
      PrtHutanNum = ""
    Else
      PrtHutanNum = DataView101.Item(page - 1).Item("負担者番号")
    End If

    If IsDBNull(DataView101.Item(page - 1).Item("受給者番号")) = True Then
      PrtJyukyu = ""
    Else
      PrtJyukyu = DataView101.Item(page - 1).Item("受給者番号")
    End If

    If IsDBNull(DataView101.Item(page - 1).Item("生活保護介護券")) = True Then
      PrtHogo = ""
    Else
      PrtHogo = DataView101.Item(page - 1).Item("生活保護介護券")
    End If

    Dim kh As Integer

    If IsDBNull(DataView101.Item(page - 1).Item("領収書発行")) = True Then
      PrtHakko = ""
    Else
      kh = DataView101.Item(page - 1).Item("領収書発行")
      ' Only code 1 prints "する". Every other non-null code, including 0, prints "しない", while a
      ' null column prints blank.
      Select Case kh
        Case 1
          PrtHakko = "する"
        Case Else
          PrtHakko = "しない"
      End Select
    End If
  End Sub

  '印刷ページヘッダー部作成
  Private Sub DrawHeader(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal wx As Single, ByVal wy As Single)
    ' DrawHeader sets the title at size 16 across the full Xrange width, sets the creation date at
    ' size 12 against the right edge wx+Xrange slightly lower, then rules a line under both.
    Dim myPen As New Pen(Color.Black, 0.2)

    Dim al As Integer = 0
    Dim fp As Single 'X軸開始座標
    Dim ZenkakuSize As Single = 0
    Dim sz As Integer = 16
    Dim wstr As String

    'タイトル印字
    wstr = "利用者一覧表"
    Call DrawMidStr(e, wstr, wx, wy, ZenkakuSize, Xrange, 0, sz, al, 0)

    '日付表示
    wstr = Microsoft.VisualBasic.Right("0000" & MakeYear, 4) & "/" & Microsoft.VisualBasic.Right("00" & MakeMonth, 2) & "/" & Microsoft.VisualBasic.Right("00" & MakeDay, 2)
    ' The date was left-padded piece by piece with Right, so year 5, month 3, day 7 gives
    ' "0005/03/07".
    sz = 12
    Call DrawRightStr(e, wstr, wx + Xrange, wy + 4, ZenkakuSize, 0, sz, al, 0)

    '明細行の印字
    fp = wy + 10
    ' The rule sits at wy+10; DrawDetail starts its first row at wy+15, just below it.
    e.Graphics.DrawLine(myPen, wx, fp, wx + Xrange, fp)
  End Sub

  '印刷明細部作成
  Private Sub DrawDetail(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal wx As Single, ByVal wy As Single)
    ' DrawDetail prints each row with the label at wx+16, the colon at wx+48 and the value at
    ' wx+52. Rows are 7 units apart, from wy+15 down to wy+162. Text is drawn by filling the
    ' outline path from TextPath rather than with DrawString. Inserting a row means shifting the y
    ' offset of every row after it.
    Dim pFont As New Font("MS UI Gothic", 11, FontStyle.Regular)
    Dim PrtBrush As New SolidBrush(Color.Black)
    Dim wstr As String
    Dim wx1 As Single
    Dim wy1 As Single

    ' The same colon separator is drawn on every row at wx+48, lining the values up in one column.
    Dim con As String = ":"

    wstr = "利用者番号"
    wy1 = wy + 15
    wx1 = wx + 16
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, wstr, pFont, wx1, wy1))
    wx1 = wx + 48
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, con, pFont, wx1, wy1))
    wx1 = wx + 52
    ' The value is passed through the string wstr, so the numeric user number is printed as its
    ' text form.
    wstr = PrtUserNum
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, wstr, pFont, wx1, wy1))

    wstr = "利用者名・漢字"
    wy1 = wy + 22
    wx1 = wx + 16
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, wstr, pFont, wx1, wy1))
    wx1 = wx + 48
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, con, pFont, wx1, wy1))
    wx1 = wx + 52
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, PrtUserName, pFont, wx1, wy1))

    wstr = "利用者名・カナ"
    wy1 = wy + 29
    wx1 = wx + 16
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, wstr, pFont, wx1, wy1))
    wx1 = wx + 48
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, con, pFont, wx1, wy1))
    wx1 = wx + 52
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, PrtUserKana, pFont, wx1, wy1))

    wstr = "郵便番号"
    wy1 = wy + 36
    wx1 = wx + 16
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, wstr, pFont, wx1, wy1))
    wx1 = wx + 48
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, con, pFont, wx1, wy1))
    wx1 = wx + 52
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, PrtMail, pFont, wx1, wy1))

    wstr = "住所１"
    wy1 = wy + 43
    wx1 = wx + 16
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, wstr, pFont, wx1, wy1))
    wx1 = wx + 48
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, con, pFont, wx1, wy1))
    wx1 = wx + 52
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, PrtAddress1, pFont, wx1, wy1))

    wstr = "住所２"
    wy1 = wy + 50
    wx1 = wx + 16
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, wstr, pFont, wx1, wy1))
    wx1 = wx + 48
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, con, pFont, wx1, wy1))
    wx1 = wx + 52
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, PrtAddress2, pFont, wx1, wy1))

    wstr = "電話番号"
    wy1 = wy + 57
    wx1 = wx + 16
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, wstr, pFont, wx1, wy1))
    wx1 = wx + 48
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, con, pFont, wx1, wy1))
    wx1 = wx + 52
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, PrtTel, pFont, wx1, wy1))

    wstr = "緊急電話先１"
    wy1 = wy + 64
    wx1 = wx + 16
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, wstr, pFont, wx1, wy1))
    wx1 = wx + 48
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, con, pFont, wx1, wy1))
    wx1 = wx + 52
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, PrtKinkyuTel1, pFont, wx1, wy1))
    ' The contact name goes to a second column at wx+88, on the same line as the emergency number.
    wx1 = wx + 88
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, PrtKinkyu1, pFont, wx1, wy1))

    wstr = "緊急電話先２"
    wy1 = wy + 71
    wx1 = wx + 16
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, wstr, pFont, wx1, wy1))
    wx1 = wx + 48
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, con, pFont, wx1, wy1))
    wx1 = wx + 52
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, PrtKinkyuTel2, pFont, wx1, wy1))
    wx1 = wx + 88
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, PrtKinkyu2, pFont, wx1, wy1))

    wstr = "性別"
    wy1 = wy + 78
    wx1 = wx + 16
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, wstr, pFont, wx1, wy1))
    wx1 = wx + 48
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, con, pFont, wx1, wy1))
    wx1 = wx + 52
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, PrtSex, pFont, wx1, wy1))

    wstr = "生年月日"
    wy1 = wy + 85
    wx1 = wx + 16
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, wstr, pFont, wx1, wy1))
    wx1 = wx + 48
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, con, pFont, wx1, wy1))
    wx1 = wx + 52
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, PrtBirthDay, pFont, wx1, wy1))
    ' The converted birth date shares the wx+88 column used for emergency contact names; the age
    ' follows further right at wx+129.
    wx1 = wx + 88
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, PrtWareki, pFont, wx1, wy1))
    wx1 = wx + 129
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, PrtAge, pFont, wx1, wy1))

    wstr = "保険種類"
    wy1 = wy + 92
    wx1 = wx + 16
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, wstr, pFont, wx1, wy1))
    wx1 = wx + 48
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, con, pFont, wx1, wy1))
    wx1 = wx + 52
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, PrtHokenKind, pFont, wx1, wy1))

    wstr = "本人負担率"
    wy1 = wy + 99
    wx1 = wx + 16
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, wstr, pFont, wx1, wy1))
    wx1 = wx + 48
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, con, pFont, wx1, wy1))
    wx1 = wx + 52
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, PrtHutan, pFont, wx1, wy1))

    wstr = "保険者番号"
    wy1 = wy + 106
    wx1 = wx + 16
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, wstr, pFont, wx1, wy1))
    wx1 = wx + 48
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, con, pFont, wx1, wy1))
    wx1 = wx + 52
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, PrtHokenNum, pFont, wx1, wy1))

    wstr = "保険者名"
    wy1 = wy + 113
    wx1 = wx + 16
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, wstr, pFont, wx1, wy1))
    wx1 = wx + 48
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, con, pFont, wx1, wy1))
    wx1 = wx + 52
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, PrtHokensha, pFont, wx1, wy1))

    wstr = "被保険者番号"
    wy1 = wy + 120
    wx1 = wx + 16
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, wstr, pFont, wx1, wy1))
    wx1 = wx + 48
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, con, pFont, wx1, wy1))
    wx1 = wx + 52
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, PrtHiHokensha, pFont, wx1, wy1))

    wstr = "支給限度基準"
    wy1 = wy + 127
    wx1 = wx + 16
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, wstr, pFont, wx1, wy1))
    wx1 = wx + 48
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, con, pFont, wx1, wy1))
    wx1 = wx + 52
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, PrtGendo, pFont, wx1, wy1))

    wstr = "開始年月"
    wy1 = wy + 134
    wx1 = wx + 16
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, wstr, pFont, wx1, wy1))
    wx1 = wx + 48
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, con, pFont, wx1, wy1))
    wx1 = wx + 52
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, PrtStart, pFont, wx1, wy1))

    wstr = "終了年月"
    wy1 = wy + 141
    wx1 = wx + 16
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, wstr, pFont, wx1, wy1))
    wx1 = wx + 48
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, con, pFont, wx1, wy1))
    wx1 = wx + 52
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, PrtEnd, pFont, wx1, wy1))

    wstr = "要介護状態"
    wy1 = wy + 148
    wx1 = wx + 16
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, wstr, pFont, wx1, wy1))
    wx1 = wx + 48
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, con, pFont, wx1, wy1))
    wx1 = wx + 52
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, PrtYouKaigo, pFont, wx1, wy1))

    wstr = "サービス状況"
    wy1 = wy + 155
    wx1 = wx + 16
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, wstr, pFont, wx1, wy1))
    wx1 = wx + 48
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, con, pFont, wx1, wy1))
    wx1 = wx + 52
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, PrtService, pFont, wx1, wy1))

    wstr = "領収書発行"
    ' This is the last row, at wy+162; the footer prints far below at wy+260.
    wy1 = wy + 162
    wx1 = wx + 16
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, wstr, pFont, wx1, wy1))
    wx1 = wx + 48
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, con, pFont, wx1, wy1))
    wx1 = wx + 52
    e.Graphics.FillPath(PrtBrush, TextPath(e.Graphics, PrtHakko, pFont, wx1, wy1))
  End Sub

  '印刷ページフッター部作成
  Private Sub DrawFooter(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal wx As Single, ByVal wy As Single)
    ' DrawFooter prints "page/pageMax" (for example "2/5") at size 12, against the right edge
    ' wx+Xrange near the bottom at wy+260.
    Dim al As Integer = 0
    Dim sz As Integer
    Dim ZenkakuSize As Single
    Dim txsize As Single = 0

    ZenkakuSize = 0
    sz = 12
    Call DrawRightStr(e, page & "/" & pageMax, wx + Xrange, wy + 260, txsize, ZenkakuSize, sz, al, 0)
  End Sub

  Private Sub MixedControl_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Mask113.KeyPress, Mask104.KeyPress, Edit103.KeyPress, Edit102.KeyPress, Edit106.KeyPress, Edit105.KeyPress, Edit110.KeyPress, Edit108.KeyPress, _
       Edit109.KeyPress, Edit111.KeyPress, Number117.KeyPress, Edit119.KeyPress, Edit107.KeyPress, Edit120.KeyPress, Mask128.KeyPress, Mask122.KeyPress, Edit118.KeyPress, Edit133.KeyPress, Edit132.KeyPress, Edit131.KeyPress, _
       Mask124.KeyPress, ComboBox112.KeyPress, ComboBox116.KeyPress, ComboBox126.KeyPress, ComboBox127.KeyPress, Number101.KeyPress  'イベント (KeyPressイベント) の追加
    ' Enter is marked handled so the control does not act on it itself. SelectNextControl then
    ' moves forward in tab order, counting only tab stops, including nested controls and wrapping
    ' from the last control back to the first. This lets the listed edit, mask, number and combo
    ' controls be filled in order by pressing Enter.
    If e.KeyChar = vbCr Then
      e.Handled = True    '重要：キーが押されたことを示す
      Me.SelectNextControl(Me.ActiveControl, True, True, True, True) '重要：次のコントロールへフォーカスを移す
    End If
  End Sub

  Private Sub Mainte01_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
    ' A click on the form body closes the popup calendar and both list boxes. It also clears the
    ' flags that record whether they are open, so the visibility and the flags stay consistent.
    Calendar201.Visible = False
    ListBox301.Visible = False
    ListBox302.Visible = False
    CalendarFlag = 0
    ListFlag = False
    List302Flag = False
  End Sub

  ''' <summary>
  ''' Panel101 covers part of the form and takes its own clicks, so it repeats the form's
  ''' close-popups logic; a change to one handler should be made to both.
  ''' </summary>
  Private Sub Panel101_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel101.Click
    Calendar201.Visible = False
    ListBox301.Visible = False
    ListBox302.Visible = False
    CalendarFlag = 0
    ListFlag = False
    List302Flag = False
  End Sub

End Class
