' Builds, for one helper and one month, the rows of a detailed statement. It reads the helper's
' row of DataView1 into a pay table, then walks that helper's visit rows in DataView3 grouped by
' client number. Each visit's start and finish times are rounded and handed, with the planned time
' bands, to CheckTimeRange. When the client number changes, the per-band buffers wKaisu, wKadou,
' wTanka and wKingaku are copied into the row arrays Kaisu, Kadou, Tanka and Kingaku, one row for
' each band with a non-zero amount. UserNum and Kinmu tag each row, UnameFlag marks each client
' block, LineCount counts the rows and Shokei holds the column totals. SetArray needs StartHelper,
' NowHelperCount, CurrentYear, NowMonth and the timing settings set, and HelperPayment, UserNum,
' UnameFlag and Shokei allocated, before it runs.
Partial Public Class CarePrint17
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One row per helper; SetArray reads the row at StartHelper + NowHelperCount - 1 for the
    ''' helper number, the 勤務形態 value and eighteen pay columns.
    ''' </summary>
    Friend WithEvents DataView1 As System.Data.DataView
    ''' <summary>
    ''' Visit rows; SetArray replaces its RowFilter and Sort on every call to narrow it to one
    ''' helper's month.
    ''' </summary>
    Friend WithEvents DataView3 As System.Data.DataView

    ''' <summary>
    ''' Pay table filled from the helper row. The first index 0, 1, 2 follows the column suffixes
    ''' 深夜, 夜間 and 通常, and the second index 0 to 5 follows the six column prefixes in the order they
    ''' are read.
    ''' </summary>
    Dim HelperPayment(,) As Long
    ''' <summary>
    ''' Number of filled rows in the row arrays; reset to 0 on each call, so a helper with no usable
    ''' visits leaves it 0.
    ''' </summary>
    Dim LineCount As Integer
    ''' <summary>
    ''' One-based position of the current helper, counted from StartHelper.
    ''' </summary>
    Dim NowHelperCount As Integer
    Dim HelperNum As Integer
    ''' <summary>
    ''' Indexed by the same row as Kaisu; every row of one client's block carries that client's
    ''' number.
    ''' </summary>
    Dim UserNum() As String                         '詳細明細書に表示する利用者番号
    ''' <summary>
    ''' The row arrays are indexed (row, kind) with kind 0 to 5. Rows are filled in client order
    ''' and, within a client, in band order 0, 1, 2.
    ''' </summary>
    Dim Kaisu(,) As Integer                         '回数
    Dim Kadou(,) As Single                          '稼働時間
    Dim Tanka(,) As Integer                         '単価
    Dim Kingaku(,) As Long                          '金額

    ''' <summary>
    ''' Holds the band index 0, 1 or 2 of the buffer column that a row was copied from.
    ''' </summary>
    Dim Kinmu() As Integer                          '勤務の種類（予防、介護、通常）
    ''' <summary>
    ''' Written at the row index just after a client's block: column 0 holds the number of bands
    ''' with amounts, and column 1 a flag derived from the sum of those band indexes. The next
    ''' client's first data row uses that same index.
    ''' </summary>
    Dim UnameFlag(,) As Integer                     '新しい利用者番号かを判断(勤務合計)  メンバー定数も兼ねてる
    ''' <summary>
    ''' Column totals of Kingaku over rows 0 to LineCount - 1, one per kind; left untouched when
    ''' LineCount is 0.
    ''' </summary>
    Dim Shokei() As Long                            '行ごとの支給額

    ''' <summary>
    ''' Buffers for the current client, indexed (kind, band) with kind 0 to 5 and band 0 to 2, the
    ''' reverse index order of the row arrays.
    ''' </summary>
    Dim wKaisu(,) As Integer                        '一時格納領域
    Dim wKadou(,) As Single                         '一時格納領域
    Dim wTanka(,) As Integer                        '一時格納領域
    Dim wKingaku(,) As Long                         '一時格納領域

    ''' <summary>
    ''' Erases and reallocates the row arrays on each call, so the rows of the previous helper are
    ''' lost.
    ''' </summary>
    Private Sub SetArray()
        Dim i As Integer
        Dim WorkStartTime As Integer                '開始時間
        Dim KaisHour As Integer                     '時間変換演算時間
        Dim WorkFinishTime As Integer               '終了時間
        Dim FinHour As Integer                      '時間変換演算時間
        Dim Sqls As String                          'Select SQL文字列
        ' Rounded start and finish in HHMM form; the finish may go past 2400.
        Dim PlanFss As Integer
        Dim PlanFfm As Integer

        Dim DaysWork As Integer                     '日数カウント用
        ' Four planned bands, each as (start, finish) in HHMM form.
        Dim WorkTime(3, 1) As Integer               '勤務時間(開始時間・終了時間）
        Dim cn As Integer                           '詳細訪問データの格納行
        ' Not reset between rows, so a row whose 実績 is null reuses the value from an earlier row,
        ' or 0 on the first.
        Dim IsAct As Integer                        '実績データの有無
        Dim uLN As Integer                          '訪問データの行数
        Dim wFN As String                           '前の利用者番号用
        Dim CkNinzu As Integer                      '勤務区分の合計を出すための変数
        Dim wCN As Integer                          '勤務区分用
        Dim wWorkField As Integer                   '勤務の種類の合計
        Dim wWorkKind As Integer
        Dim wCount As Integer
        Dim NowCounter As Integer
        Dim wHelperNum As Integer                   'ヘルパー員番号
        Dim Satr1 As Integer
        Dim wHour1 As Single
        Dim TimeMin1 As Single
        Dim RoundMin1 As Integer
        Dim wHour2 As Single
        Dim wMin2 As Single
        Dim RoundMin2 As Integer


        Dim NowNormalOfficeFlag As Integer
        Dim NowWorkDetailFlag As Integer

        LineCount = 0

        Erase Kaisu
        Erase Kadou
        Erase Tanka
        Erase Kingaku
        Erase Kinmu

        ' 71 rows (0 to 70) by six kinds; a helper needing more rows raises
        ' IndexOutOfRangeException.
        ReDim Kaisu(70, 5)
        ReDim Kadou(70, 5)
        ReDim Tanka(70, 5)
        ReDim Kingaku(70, 5)

        ReDim Kinmu(70)


        'ヘルパー員番号を取得
        Dim wRow As Integer
        ' For example, StartHelper 5 with NowHelperCount 1 reads row 5.
        wRow = StartHelper + NowHelperCount - 1
        ' A null helper number becomes 0, and the visit filter then selects rows with helper
        ' number 0.
        If IsDBNull(DataView1(wRow)("ヘルパー員番号")) = True Then
            wHelperNum = 0
        Else
            wHelperNum = DataView1(wRow)("ヘルパー員番号")
        End If

        '勤務形態を取得
        If IsDBNull(DataView1(wRow)("勤務形態")) = True Then
            NowNormalOfficeFlag = 0
        Else
            NowNormalOfficeFlag = DataView1(wRow)("勤務形態")
            ' Values 1 and 2 collapse to 1, while null, 0 and 3 or more become 0. The result picks
            ' the first index of WorkTimeTable.
            If NowNormalOfficeFlag > 0 And NowNormalOfficeFlag < 3 Then
                NowNormalOfficeFlag = 1
            Else
                NowNormalOfficeFlag = 0
            End If
        End If

        'ヘルパー支給額
        If IsDBNull(DataView1(wRow)("予防・深夜")) = True Then
            ' Each null pay column is stored as 0, so later arithmetic never meets DBNull.
            HelperPayment(0, 0) = 0
        Else
            HelperPayment(0, 0) = DataView1(wRow)("予防・深夜")
        End If
        '深夜
        If IsDBNull(DataView1(wRow)("生活援助・深夜")) = True Then
            HelperPayment(0, 1) = 0
        Else
            HelperPayment(0, 1) = DataView1(wRow)("生活援助・深夜")
        End If
        If IsDBNull(DataView1(wRow)("身体生活生活・深夜")) = True Then
            HelperPayment(0, 2) = 0
        Else
            HelperPayment(0, 2) = DataView1(wRow)("身体生活生活・深夜")
        End If
        If IsDBNull(DataView1(wRow)("身体生活同等・深夜")) = True Then
            HelperPayment(0, 3) = 0
        Else
            HelperPayment(0, 3) = DataView1(wRow)("身体生活同等・深夜")
        End If
        If IsDBNull(DataView1(wRow)("身体生活身体・深夜")) = True Then
            HelperPayment(0, 4) = 0
        Else
            HelperPayment(0, 4) = DataView1(wRow)("身体生活身体・深夜")
        End If
        If IsDBNull(DataView1(wRow)("身体介護・深夜")) = True Then
            HelperPayment(0, 5) = 0
        Else
            HelperPayment(0, 5) = DataView1(wRow)("身体介護・深夜")
        End If

        '夜間
        If IsDBNull(DataView1(wRow)("予防・夜間")) = True Then
            HelperPayment(1, 0) = 0
        Else
            HelperPayment(1, 0) = DataView1(wRow)("予防・夜間")
        End If
        If IsDBNull(DataView1(wRow)("生活援助・夜間")) = True Then
            HelperPayment(1, 1) = 0
        Else
            HelperPayment(1, 1) = DataView1(wRow)("生活援助・夜間")
        End If
        If IsDBNull(DataView1(wRow)("身体生活生活・夜間")) = True Then
            HelperPayment(1, 2) = 0
        Else
            HelperPayment(1, 2) = DataView1(wRow)("身体生活生活・夜間")
        End If
        If IsDBNull(DataView1(wRow)("身体生活同等・夜間")) = True Then
            HelperPayment(1, 3) = 0
        Else
            HelperPayment(1, 3) = DataView1(wRow)("身体生活同等・夜間")
        End If
        If IsDBNull(DataView1(wRow)("身体生活身体・夜間")) = True Then
            HelperPayment(1, 4) = 0
        Else
            HelperPayment(1, 4) = DataView1(wRow)("身体生活身体・夜間")
        End If
        If IsDBNull(DataView1(wRow)("身体介護・夜間")) = True Then
            HelperPayment(1, 5) = 0
        Else
            HelperPayment(1, 5) = DataView1(wRow)("身体介護・夜間")
        End If

        '通常
        If IsDBNull(DataView1(wRow)("予防・通常")) = True Then
            HelperPayment(2, 0) = 0
        Else
            HelperPayment(2, 0) = DataView1(wRow)("予防・通常")
        End If
        If IsDBNull(DataView1(wRow)("生活援助・通常")) = True Then
            HelperPayment(2, 1) = 0
        Else
            HelperPayment(2, 1) = DataView1(wRow)("生活援助・通常")
        End If
        If IsDBNull(DataView1(wRow)("身体生活生活・通常")) = True Then
            HelperPayment(2, 2) = 0
        Else
            HelperPayment(2, 2) = DataView1(wRow)("身体生活生活・通常")
        End If
        If IsDBNull(DataView1(wRow)("身体生活同等・通常")) = True Then
            HelperPayment(2, 3) = 0
        Else
            HelperPayment(2, 3) = DataView1(wRow)("身体生活同等・通常")
        End If
        If IsDBNull(DataView1(wRow)("身体生活身体・通常")) = True Then
            HelperPayment(2, 4) = 0
        Else
            HelperPayment(2, 4) = DataView1(wRow)("身体生活身体・通常")
        End If
        If IsDBNull(DataView1(wRow)("身体介護・通常")) = True Then
            HelperPayment(2, 5) = 0
        Else
            HelperPayment(2, 5) = DataView1(wRow)("身体介護・通常")
        End If

        HelperNum = wHelperNum


        ' The values are concatenated as numbers into a RowFilter expression.
        Sqls = "年 = " & CurrentYear & " And 月 = " & NowMonth & " And ヘルパー員番号 = " & wHelperNum

        DataView3.RowFilter = Sqls
        ' Sorting keeps each client's visits contiguous, which the change test below relies on.
        ' Without it, one client could be flushed into several separate blocks.
        DataView3.Sort = "利用者番号 ASC"
        uLN = DataView3.Count

        ' With no visit rows nothing is written, and LineCount stays 0.
        If uLN > 0 Then

            '初期化
            wFN = -1
            ' wFN starts at -1 to mean no client yet, so the first row only allocates the buffers.
            ' cn is the next free row in the row arrays.
            cn = 0

            For i = 0 To uLN - 1              'データの数繰り返す
                ' A null client number is treated as client 0.
                If IsDBNull(DataView3(i)("利用者番号")) = True Then
                    Satr1 = 0
                Else
                    Satr1 = DataView3(i)("利用者番号")
                End If
                '利用者が変わった場合
                If CBool(Satr1 <> wFN) = True Then
                    '初めの利用者IDならば
                    If CBool(wFN = -1) = True Then
                        wFN = Satr1
                        '勤務区分用の情報エリアの初期化 　　２６．１２．１６
                        Erase wKaisu
                        Erase wKadou
                        Erase wTanka
                        Erase wKingaku

                        ' (5, 2) gives six kinds by three bands, all zero after ReDim.
                        ReDim wKaisu(5, 2)          '一時格納領域
                        ReDim wKadou(5, 2)          '一時格納領域
                        ReDim wTanka(5, 2)          '一時格納領域
                        ReDim wKingaku(5, 2)        '一時格納領域


                    Else
                        ' The client number has changed, so the buffered bands of the previous
                        ' client are written to rows from cn, one for each band, before the
                        ' buffers are cleared for the new client.
                        CkNinzu = 0                 'カウントをクリア
                        wWorkField = 0
                        NowWorkDetailFlag = 0
                        Dim Gokei As Long
                        For wCN = 0 To 2                        '勤務区分の繰り返し      勤務区分ごとのデータをセットする
                            Gokei = 0
                            For wWorkKind = 0 To 5
                                Gokei = Gokei + wKingaku(wWorkKind, wCN)
                            Next
                            ' A band counts only when its six amounts add up to a non-zero value,
                            ' so a band whose amounts total 0 gives no row.
                            If Gokei <> 0 Then           'データがある場合
                                NowWorkDetailFlag = 1
                                CkNinzu = CkNinzu + 1       '勤務の種類をカウント
                                ' The band indexes are summed; for example, bands 0 and 2 give 2.
                                wWorkField = wWorkField + wCN       '勤務の種類の合計をカウント '26.8.18
                                For wCount = 0 To 5
                                    Kaisu(cn, wCount) = wKaisu(wCount, wCN)
                                    Kadou(cn, wCount) = wKadou(wCount, wCN)
                                    Tanka(cn, wCount) = wTanka(wCount, wCN)
                                    Kingaku(cn, wCount) = wKingaku(wCount, wCN)
                                Next
                                Kinmu(cn) = wCN
                                UserNum(cn) = wFN
                                cn = cn + 1                     '時間帯毎に次の行にいく
                            End If
                        Next

                        If NowWorkDetailFlag = 1 Then
                            ' Sum 0 comes only from band 0. Sum 1 comes from band 1 alone or bands
                            ' 0 and 1. Sums 2 and 3 need band 2, so any client with band 2 gets
                            ' flag 2.
                            Select Case wWorkField                  '勤務の種類の数を足した数を条件とする 26.8.18
                                Case 0                              '通常のみ
                                    UnameFlag(cn, 1) = 0            '単身
                                Case 1                              '夜間のみ
                                    UnameFlag(cn, 1) = 1            '同一夜間
                                Case 2, 3                     '深夜が入っている
                                    UnameFlag(cn, 1) = 2            '深夜
                            End Select
                            ' Column 0 holds how many bands had data. Column 1 holds the band
                            ' flag. Both are written, at the row after the client's rows, only
                            ' when the client produced a row.
                            UnameFlag(cn, 0) = CkNinzu      '勤務の種類をメンバー定数に入れる
                        End If
                        ' The buffers are reset so the new client's amounts start at zero.
                        wFN = Satr1
                        Erase wKaisu
                        Erase wKadou
                        Erase wTanka
                        Erase wKingaku

                        ReDim wKaisu(5, 2)          '一時格納領域
                        ReDim wKadou(5, 2)          '一時格納領域
                        ReDim wTanka(5, 2)          '一時格納領域
                        ReDim wKingaku(5, 2)        '一時格納領域

                    End If

                End If

                '計画時間を配列に
                For wWorkKind = 0 To 3
                    ' The planned bands depend only on the work form, so every row gets the same
                    ' four bands.
                    For NowCounter = 0 To 1
                        WorkTime(wWorkKind, NowCounter) = WorkTimeTable(NowNormalOfficeFlag, wWorkKind, NowCounter)
                    Next
                    ' A band that ends before it starts crosses midnight, so 2400 is added; for
                    ' example, 2200 to 0600 becomes 2200 to 3000.
                    If WorkTime(wWorkKind, 1) < WorkTime(wWorkKind, 0) Then
                        WorkTime(wWorkKind, 1) = WorkTime(wWorkKind, 1) + 2400
                    End If
                Next

                '介護上
                If IsDBNull(DataView3(i)("介護種類")) = True Then
                    DaysWork = 0
                Else
                    DaysWork = DataView3(i)("介護種類")
                End If

                ' Only 介護種類 values 1 to 6 are timed. Other values, null included, add nothing.
                If DaysWork > 0 And DaysWork < 7 Then

                    If IsDBNull(DataView3(i)("実績")) = False Then
                        IsAct = DataView3(i)("実績")
                    End If

                    ' Blank or null times become 0, read as 0000.
                    If IsDBNull(DataView3(i)("開始時間")) = True Then
                        WorkStartTime = 0
                    ElseIf DataView3(i)("開始時間") = "" Then
                        WorkStartTime = 0
                    Else
                        WorkStartTime = DataView3(i)("開始時間")
                    End If

                    If IsDBNull(DataView3(i)("終了時間")) = True Then
                        WorkFinishTime = 0
                    ElseIf DataView3(i)("終了時間") = "" Then
                        WorkFinishTime = 0
                    Else
                        WorkFinishTime = DataView3(i)("終了時間")
                    End If



                    ' The HHMM value is split by integer division; for example, 1352 gives hour 13
                    ' and minute 52.
                    wHour1 = WorkStartTime \ 100
                    TimeMin1 = WorkStartTime - (wHour1 * 100)
                    KaisHour = wHour1

                    ' TimeCalcRound 0 rounds minutes up, 1 to the nearest, and 2 down, to a
                    ' multiple of TimeCalcUnit. With a unit of 15 and minute 52 these give 60, 45
                    ' and 45.
                    Select Case TimeCalcRound
                        Case 0 : RoundMin1 = CInt(((TimeMin1 + (TimeCalcUnit - 1)) \ TimeCalcUnit) * TimeCalcUnit)
                        Case 1 : RoundMin1 = CInt(((TimeMin1 + (TimeCalcUnit \ 2)) \ TimeCalcUnit) * TimeCalcUnit)
                        Case 2 : RoundMin1 = CInt((TimeMin1 \ TimeCalcUnit) * TimeCalcUnit)
                    End Select
                    ' A round-up to 60 carries into the hour, so 1352 rounded up to 15 becomes
                    ' 1400.
                    If RoundMin1 = 60 Then
                        RoundMin1 = 0
                        KaisHour = KaisHour + 1
                    End If

                    wHour2 = WorkFinishTime \ 100
                    wMin2 = WorkFinishTime - (wHour2 * 100)
                    FinHour = wHour2

                    Select Case TimeCalcRound
                        Case 0 : RoundMin2 = CInt(((wMin2 + (TimeCalcUnit - 1)) \ TimeCalcUnit) * TimeCalcUnit)
                        Case 1 : RoundMin2 = CInt(((wMin2 + (TimeCalcUnit \ 2)) \ TimeCalcUnit) * TimeCalcUnit)
                        Case 2 : RoundMin2 = CInt((wMin2 \ TimeCalcUnit) * TimeCalcUnit)
                    End Select
                    If RoundMin2 = 60 Then
                        RoundMin2 = 0
                        FinHour = FinHour + 1
                    End If

                    ' Rebuilds HHMM from the rounded parts; after a carry the hour can reach 24,
                    ' so 2355 rounded up gives 2400.
                    PlanFss = CInt(KaisHour * 100 + RoundMin1)
                    PlanFfm = CInt(FinHour * 100 + RoundMin2)

                    ' A finish earlier than the start is taken as the next day: 2330 to 0030
                    ' becomes 2330 to 2430, matching the planned bands extended the same way.
                    If PlanFfm < PlanFss Then
                        PlanFfm = PlanFfm + 2400
                    End If

                    '勤務区分ごとに排他に代入

                    Call CheckTimeRange(PlanFss, PlanFfm, WorkTime, DaysWork, IsAct)

                End If

            Next

            '最後の人と同じ場合に枠内に入るはずなので
            CkNinzu = 0                 'カウントをクリア
            ' Flushes the last client, which the loop never flushes because no later client number
            ' follows it.
            wWorkField = 0
            NowWorkDetailFlag = 0
            Dim Gokei2 As Long
            Dim wCount2 As Integer
            Dim wWorkKind2 As Integer

            For wCN = 0 To 2                        '勤務区分の繰り返し      勤務区分ごとのデータをセットする
                Gokei2 = 0
                For wWorkKind2 = 0 To 5
                    Gokei2 = Gokei2 + wKingaku(wWorkKind2, wCN)
                Next
                If Gokei2 <> 0 Then           'データがある場合
                    NowWorkDetailFlag = 1
                    CkNinzu = CkNinzu + 1       '勤務の種類をカウント
                    wWorkField = wWorkField + wCN       '勤務の種類の合計をカウント '26.8.18
                    For wCount2 = 0 To 5
                        Kaisu(cn, wCount2) = wKaisu(wCount2, wCN)
                        Kadou(cn, wCount2) = wKadou(wCount2, wCN)
                        Tanka(cn, wCount2) = wTanka(wCount2, wCN)
                        Kingaku(cn, wCount2) = wKingaku(wCount2, wCN)
                    Next
                    Kinmu(cn) = wCN
                    UserNum(cn) = wFN
                    cn = cn + 1                     '時間帯毎に次の行にいく
                End If
            Next

            If NowWorkDetailFlag = 1 Then
                Select Case wWorkField                  '勤務の種類の数を足した数を条件とする
                    Case 0                              '通常のみ
                        UnameFlag(cn, 1) = 0            '単身
                    Case 1                              '夜間のみ
                        UnameFlag(cn, 1) = 1            '同一夜間
                    Case 2, 3                    '深夜が入っている
                        UnameFlag(cn, 1) = 2            '深夜
                End Select
                UnameFlag(cn, 0) = CkNinzu      '勤務の種類をメンバー定数に入れる
            End If
            ' cn stays 0 when every band of every client totals 0, and LineCount then stays 0.
            If cn > 0 Then          'データが一件以上ある場合
                LineCount = cn      'データの数をセット
            End If
        End If
        If LineCount > 0 Then
            '各勤務区分ごとの合計を求める
            For wCount = 0 To 5             'セットした行数まで合計金額を繰り返す 26.07.21
                Dim SobetuKei As Long
                Dim ws As Integer
                SobetuKei = 0
                ' Sums only the filled rows; rows past LineCount hold the zeros from ReDim.
                For ws = 0 To LineCount - 1             'セットした行数まで合計金額を繰り返す
                    SobetuKei = SobetuKei + Kingaku(ws, wCount)
                Next
                Shokei(wCount) = SobetuKei
            Next
        End If
    End Sub

End Class
