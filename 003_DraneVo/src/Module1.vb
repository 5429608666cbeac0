''' <summary>
''' Holds the program's shared state as public module fields, saves and restores the settings part
''' of it to a line-based text file, checks for a default printer, and draws text and round shapes
''' on printed pages. SysSave and SysLoad must stay in step: SysLoad reads back, by position,
''' exactly the lines SysSave writes, and both use file number 1. The Draw*Str routines take the
''' PrintPageEventArgs of a PrintPage handler and fill text outlines built by TextPath, so their
''' text follows the page unit of e.Graphics.
''' </summary>
Module Module1

    Public Const SOFT_NAME As String = "訪問介護システム DraneVo "     'ソフト名称
    Public Const VERSION_NO As String = "Version 1.6.2"            'ソフトバージョン
    Public Const SYSPATH As String = "DATA\SYSDATA\"         'システムファイルフォルダーパス
    ''' <summary>
    ''' A relative path: FileOpen in SysSave and SysLoad resolves it against the current directory,
    ''' so the program must run with the folder holding DATA as its working directory.
    ''' </summary>
    Public Const SYSFILEPATH As String = "DATA\SYSDATA\SYSDATA.DAT" 'システムファイルパス
    Public Const DBCONNECT As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=DATA\DraneVo.mdb" 'データベース接続文字列
    Public Const NULSTR As String = ""
    'レジストリテーブル
    Public Const REGISTRY01 As String = "Software\DraneVo"
    Public Const REGISTRY02 As String = "Software\GS301\DayCnt"
    Public Const REGISTRY01NAME As String = "LisenceKey"
    Public Const KEIKANISSU As Integer = 60 '予定経過日数

    ''' <summary>
    ''' Upper bound 14, so 15 Holiday entries, indices 0 to 14.
    ''' </summary>
    Public HolidayArr(14) As Holiday        '祭日データ
    Public Const XOFFSET As Single = 25.2
    Public Const YOFFSET As Single = 10

    Public ID As Integer = 0                'ライセンスID
    ''' <summary>
    ''' New Integer(63) gives 64 elements, indices 0 to 63, all zero until something writes them.
    ''' </summary>
    Public SubID() As Integer = New Integer(63) {}  'ライセンスサブID

    ''' <summary>
    ''' Sixteen colours, indices 0 to 15; any index outside that range throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Public TileCol() As Color = {Color.Azure, Color.LightYellow,
                                 Color.PaleGreen, Color.SeaShell, Color.PaleTurquoise,
                                 Color.LemonChiffon, Color.LightGreen, Color.MistyRose,
                                 Color.LightSkyBlue, Color.Yellow, Color.SpringGreen,
                                 Color.Salmon, Color.DeepSkyBlue, Color.Gold, Color.Lime,
                                 Color.IndianRed}
    ''' <summary>
    ''' Indexed by the c argument of the Draw*Str routines: 0 black, 1 blue, 2 red; any other c
    ''' throws when the brush is made.
    ''' </summary>
    Public FontColor() As Color = {Color.Black, Color.Blue, Color.Red}
    ''' <summary>
    ''' Index 0 is Sunday, the same order as the numeric values of System.DayOfWeek, so
    ''' CInt(someDate.DayOfWeek) indexes it directly.
    ''' </summary>
    Public Youbi() As String = {"日", "月", "火", "水", "木", "金", "土"}
    Public RunMode As Integer               '実行モード（0:通常、1:キーボードチェック）
    Public InputPassWord As String          'パスワード入力値
    Public NowMonth As Integer              '表示月
    Public MakeYear As Integer              '作成年
    Public MakeMonth As Integer             '作成月
    Public MakeDay As Integer               '作成日
    Public DayMax As Integer                '当月の最大日付
    Public StartCal As Integer              '月初の曜日
    Public CurrentYear As Integer           '現在の年
    Public CurrentMonth As Integer          '現在の月
    Public CurrentDay As Integer            '現在の日
    Public StartUser As Integer             '表示開始利用者番号
    Public EndUser As Integer               '表示終了利用者番号
    Public StartHelper As Integer           '表示開始ヘルパー番号
    Public EndHelper As Integer             '表示終了ヘルパー番号
    Public DoublePrintFlag As Boolean       '両面印刷フラグ（True:有効　False:無効）
    Public CurrentPrinterName As String     '現在設定されているプリンター名
    Public PassWord As String               'パスワード文字列
    Public Shouhizei As Single              '消費税率(実数)
    Public ShouhizeiSekou As String         '消費税施行日(文字列)
    Public OldShouhizei As Single           '旧消費税率
    Public KaishaJigyouNum As Integer       '会社
    Public KaishaName As String             '会社名
    Public MailNumber As String             '郵便番号
    Public KaishaAddress1 As String         '住所１
    Public KaishaAddress2 As String         '住所２
    Public KaishaTelephon As String         '電話番号
    Public KaishaFax As String              'FAX番号
    Public KaishaShienNum As String         '行政独自処理支援番号
    Public KaishaTantouNum As Integer       '会社担当者番号
    Public KaishaTantouName As String       '会社担当者名
    Public KaishaSMTP As String             ' SMTPサーバー
    Public KaishaMailNumber As String       ' 会社メールアドレス
    Public KaishaMailSubject As String      ' 標題
    Public KaishaMailHeader As String       ' お客様情報
    Public KaishaMailFooter As String       ' フッター
    Public TimeCalcUnit As Integer          '時間計算の単位(分)
    Public TimeCalcRound As Integer         '時間計算の端数処理方法(0:端数切上 1:切下)
    Public KinmukeitaiOutputFlag As Integer '勤務形態出力区分(0:出力しない 1:出力する 2:しない)
    Public NarabekaeSW As Integer           '合計の表示順(0:勤務時間表 1:介護報酬内訳書)
    Public AddRule As Integer               '加算ルール(0:四捨五入 1:切上 2:切下)
    Public DataBackupPath As String         'バックアップ先フォルダー

    Public TopMargin As Single              '用紙の上マージン
    Public LeftMargin As Single             '用紙の左マージン
    Public BottomMargin As Single           '用紙の下マージン
    Public RightMargin As Single            '用紙の右マージン
    Public LMargin As Single
    Public RMargin As Single
    Public TMargin As Single
    Public BMargin As Single
    Public Xrange As Single                 '横ブロック幅
    Public Ystep As Single                  '縦行幅
    Public YLineMax As Integer              '縦行の最大数
    Public PreviewFlag As Boolean           'プレビューフラグ
    Public PrintSwitch1 As Boolean          'プリントモード120件
    Public PrintSwitch2 As Boolean          'プリントモード程表
    Public PrintSwitch3 As Boolean          'データバックアップ
    '共通部分クラス
    Public CommonLineNum As Integer
    Public CommonKind As Integer
    Public CommonItem As Integer            '項目
    Public CommonService As String          'サービス種別
    Public CommonUnit As Integer            'サービス単位数
    Public CommonKaigoUmu As Integer        '介護ロボット有無
    Public CommonKaigo1 As Integer          '加算１(0:減算なし 1:-5% 2:-10%)
    Public CommonKaigo2 As Integer          '加算２
    Public CommonCalcGroup As Integer       '計算単位(0:時間数 1:連続10分 2:4時間未満1回 3:4～6時間未満1回 4:6時間以上1回)
    Public CommonCalcUnit As Integer        '計算方法単位(0:分単位 1:15分単位 2:30分単位 3:1時間単位 4:時間特別 5:距離)
    Public CommonCareRatio As String        '介護度率（実数）
    Public CommonKaigoKind As Integer       '介護度適用区分（0:車椅子 1:一般）
    Public CommonKotsuhi As Integer         '加算５交通費
    Public CommonKyujitsuhi As Integer      '加算６休日加算
    Public CommonUserStartTime As String    '利用者開始時間文字列
    Public CommonUserEndTime As String      '利用者終了時間文字列
    Public CommonCompanyNum As Integer      '事業所番号
    Public CommonCompanyName As String      '事業所名
    Public CommonStaffNum As Integer        '担当者コード
    Public CommonStaffName As String        '担当者名
    Public CommonUserNum As Integer         '利用者番号
    Public CommonUserName As String         '利用者名
    Public CommonUserPlan As Integer        '計画書有無
    Public CommonPlanStartTime As String    '計画書開始時間
    Public CommonPlanEndTime As String      '計画書終了時間
    Public CommonPlanHelperNum As Integer   '計画書ヘルパー番号
    Public CommonPlanHelperName As String   '計画書ヘルパー名
    Public CommonPlan As Integer            '計画有無
    Public CommonResultStartTime As String  '実績開始時間
    Public CommonResultEndTime As String    '実績終了時間
    Public CommonResultHelperNum As Integer '実績ヘルパー番号
    Public CommonResultHelperName As String '実績ヘルパー名
    Public CommonResult As Integer          '実績有無
    Public CommonMRnumber As Integer        '有資格者区分
    Public CommonResultSW As Integer        '実績表示スイッチ
    Public CommonScheduleSW As Integer      '予定・実績スイッチ
    Public CommonChangeFlag As Boolean      '計画書開始時間変更フラグ
    Public CurrentPositionX As Integer      '現在プロットX座標
    Public CurrentPositionY As Integer      '現在プロットY座標
    ''' <summary>
    ''' SysSave adds the entry at the same position to each password character; past the sixth
    ''' character the entries start again from the first.
    ''' </summary>
    Public CONVSTR() As Integer = {18, 14, 13, 15, 17, 12}  'パスワードコンバート用

    '祭日構造体を定義
    Structure Holiday
        ''' <summary>
        ''' Dim inside a Structure declares a Public field, so all five members are visible wherever
        ''' a Holiday is used.
        ''' </summary>
        Dim yy As Integer
        Dim mm As Integer
        Dim dd As Integer
        Dim week As String
        Dim nm As String
    End Structure

    ''' <summary>
    ''' Five era names in chronological order from index 0.
    ''' </summary>
    Public NENGOMEI() As String = {"明治", "大正", "昭和", "平成", "令和"}       '年号

    ''' <summary>
    ''' Bounds (1, 3, 1) give 2 × 4 × 2 = 16 strings; SysSave stores them as eight lines of two
    ''' comma-separated values, outer index first.
    ''' </summary>
    Public WorkTimeTable(1, 3, 1) As String '実績利用介護保険用
    ''' <summary>
    ''' 47 entries, indices 0 to 46, kept on a single comma-separated line of the settings file.
    ''' </summary>
    Public SelectKenTBL(46) As Integer      '県テーブル
    ''' <summary>
    ''' 23 entries, like TopOffset; SysSave writes index i of both arrays on one line as left,top.
    ''' </summary>
    Public LeftOffset(22) As Single         '左オフセット
    Public TopOffset(22) As Single          '上オフセット


    ''' <summary>
    ''' Overwrites the settings file with the current field values, one value per line except the
    ''' offset, work-time and SelectKenTBL tables, which are comma-separated rows. SysLoad reads the
    ''' lines back by position, so a field added, removed or moved here must change there in the
    ''' same place. The file is opened as number 1, which must not already be open when this runs.
    ''' </summary>
    Public Sub SysSave()
        Dim i As Integer
        Dim j As Integer
        Dim k As Integer
        Dim pwd As String = ""
        Dim cnt As Integer
        'パスワードのキャラクタを変換する
        cnt = Len(PassWord)
        ' Shifts each character code up by the CONVSTR entry for its position; an empty password
        ' skips the loop and an empty line is written.
        For i = 1 To cnt
            pwd = pwd & Chr(Asc(Mid(PassWord, i, 1)) + CONVSTR((i - 1) Mod CONVSTR.Length))
        Next
        ' OpenMode.Output creates the file or truncates an existing one; the SYSPATH folder must
        ' already exist, since FileOpen does not create folders.
        FileOpen(1, SYSFILEPATH, OpenMode.Output)      'システムファイルへ設定データを書き込む
        ' PrintLine writes the value's text followed by a line break, giving one line per value.
        PrintLine(1, CurrentYear)
        PrintLine(1, CurrentMonth)
        PrintLine(1, pwd)
        PrintLine(1, Shouhizei)
        PrintLine(1, ShouhizeiSekou)
        PrintLine(1, OldShouhizei)
        PrintLine(1, KaishaJigyouNum)
        PrintLine(1, KaishaName)                             '会社名
        PrintLine(1, MailNumber)                             '郵便番号
        PrintLine(1, KaishaAddress1)                         '住所１
        PrintLine(1, KaishaAddress2)                         '住所２
        PrintLine(1, KaishaTelephon)                         '電話番号
        PrintLine(1, KaishaFax)                              'FAX番号
        PrintLine(1, KaishaShienNum)                         '行政独自処理支援番号
        PrintLine(1, KaishaTantouNum)                        '会社担当者番号
        PrintLine(1, KaishaTantouName)                       '会社担当者名
        PrintLine(1, CurrentPrinterName)                     '現在設定されているプリンター名
        For i = 0 To 22
            ' Print adds no line break, so left, comma and top share a line that the PrintLine(1)
            ' below ends; SysLoad parses both parts with Val, which skips any blanks Print puts
            ' around numbers.
            Print(1, LeftOffset(i))
            Print(1, ",")
            Print(1, TopOffset(i))
            PrintLine(1)
        Next
        For i = 0 To 1
            For j = 0 To 3
                For k = 0 To 1
                    ' The comma is printed only after k = 0, so each of the eight rows reads
                    ' value,value.
                    Print(1, WorkTimeTable(i, j, k))
                    If k < 1 Then
                        Print(1, ",")
                    End If
                Next
                PrintLine(1)
            Next
        Next
        PrintLine(1, TimeCalcUnit)                           '時間計算の単位(分)
        PrintLine(1, TimeCalcRound)                          '時間計算の端数処理方法(0:端数切上 1:切下)
        ' All 47 values go on one line: a comma follows every value except index 46, and
        ' PrintLine(1) then ends the row.
        For i = 0 To 46
            Print(1, SelectKenTBL(i))
            If i < 46 Then
                Print(1, ",")
            End If
        Next
        PrintLine(1)
        PrintLine(1, KinmukeitaiOutputFlag)                  '勤務形態出力区分(0:出力しない 1:出力する 2:しない)
        PrintLine(1, NarabekaeSW)                            '合計の表示順(0:勤務時間表 1:介護報酬内訳書)
        PrintLine(1, AddRule)                                '加算ルール(0:四捨五入 1:切上 2:切下)
        PrintLine(1, KaishaSMTP)                             '会社SMTPサーバー
        PrintLine(1, KaishaMailNumber)                       ' 会社メールアドレス
        PrintLine(1, KaishaMailSubject)                      ' 標題
        PrintLine(1, KaishaMailHeader)                       ' 宛先-敬称
        PrintLine(1, KaishaMailFooter)                       ' フッター
        PrintLine(1, DataBackupPath)                         'バックアップ先フォルダーパス
        ' Closing flushes the written lines to the file and frees file number 1 for SysLoad or the
        ' next save.
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Reads the settings file written by SysSave, line by line in the same order, and undoes the
    ''' password conversion.
    ''' </summary>
    Public Sub SysLoad()
        Dim i As Integer
        Dim j As Integer
        Dim w() As String
        Dim pwd As String

        ' Opens the file as number 1 for reading; a missing file throws before any field changes.
        ' Each SysLine call consumes the next line, and a file with fewer lines than SysSave
        ' writes makes LineInput throw at end of file, after the fields read so far have already
        ' been replaced.
        FileOpen(1, SYSFILEPATH, OpenMode.Input)      'システムファイルから設定データを読み込む
        ' Val reads the leading number and stops at the first character it cannot use: "2024x"
        ' becomes 2024, and text not starting with a number becomes 0.
        CurrentYear = CInt(Val(SysLine()))
        CurrentMonth = CInt(Val(SysLine()))
        pwd = SysLine()
        ' Cleared first because the loop below builds the password by appending to it.
        PassWord = ""
        For i = 1 To Len(pwd)
            ' Subtracts the same entry SysSave added at this position, so for the 7th character
            ' both sides use index (7 - 1) Mod 6 = 0 and the shift cancels exactly.
            PassWord = PassWord & Chr(Asc(Mid(pwd, i, 1)) - CONVSTR((i - 1) Mod CONVSTR.Length))
        Next
        Shouhizei = CSng(Val(SysLine()))
        ShouhizeiSekou = SysLine()
        OldShouhizei = CSng(Val(SysLine()))
        KaishaJigyouNum = CInt(Val(SysLine()))
        KaishaName = SysLine()                               '会社名
        MailNumber = SysLine()                               '郵便番号
        KaishaAddress1 = SysLine()                           '住所１
        KaishaAddress2 = SysLine()                           '住所２
        KaishaTelephon = SysLine()                           '電話番号
        KaishaFax = SysLine()                                'FAX番号
        KaishaShienNum = SysLine()                           '行政独自処理支援番号
        KaishaTantouNum = CInt(Val(SysLine()))               '会社担当者番号
        KaishaTantouName = SysLine()                         '会社担当者名
        CurrentPrinterName = SysLine()                       '現在設定されているプリンター名
        For i = 0 To 22
            ' Each offset line must hold a comma; without one Split returns a single element and
            ' w(1) throws IndexOutOfRangeException.
            w = Split(SysLine(), ",")
            LeftOffset(i) = CSng(Val(w(0)))
            TopOffset(i) = CSng(Val(w(1)))
        Next
        For i = 0 To 1
            For j = 0 To 3
                w = Split(SysLine(), ",")
                ' Trimmed so blanks around the comma do not stay in the strings; a stored value
                ' that itself contained a comma would be cut at it, and the part after it lost.
                WorkTimeTable(i, j, 0) = Trim(w(0))
                WorkTimeTable(i, j, 1) = Trim(w(1))
            Next
        Next
        TimeCalcUnit = CInt(Val(SysLine()))                  '時間計算の単位
        TimeCalcRound = CInt(Val(SysLine()))                 '時間計算の端数処理方法
        ' The whole table comes from one line, which must split into at least 47 parts; fewer
        ' makes w(i) throw.
        w = Split(SysLine(), ",")
        For i = 0 To 46
            SelectKenTBL(i) = CInt(Val(w(i)))
        Next
        KinmukeitaiOutputFlag = CInt(Val(SysLine()))         '勤務形態出力区分
        NarabekaeSW = CInt(Val(SysLine()))                   '合計の表示順
        AddRule = CInt(Val(SysLine()))                       '加算ルール
        KaishaSMTP = SysLine()                               '会社SMTPサーバー
        KaishaMailNumber = SysLine()                         ' 会社メールアドレス
        KaishaMailSubject = SysLine()                        ' 標題
        KaishaMailHeader = SysLine()                         ' 宛先-敬称
        KaishaMailFooter = SysLine()                         ' フッター
        DataBackupPath = SysLine()                           'バックアップ先フォルダーパス
        ' Closing frees file number 1 so SysSave can open it again.
        FileClose(1)
    End Sub

    ''' <summary>
    ''' Reads the next line of file number 1 and trims its ends, so every value SysLoad reads, text
    ''' fields included, loses leading and trailing spaces on the way back.
    ''' </summary>
    Private Function SysLine() As String
        SysLine = Trim(LineInput(1))
    End Function

    ''' <summary>
    ''' Returns True and puts the default printer's name in prt when one is set; returns False and
    ''' sets prt to an empty string when the name equals the literal tested below. Only that exact
    ''' text counts as no printer, so any other wording is taken as a printer name.
    ''' </summary>
    Public Function PrinterCondition(ByRef prt As String) As Boolean
        Dim ps As String            'プリンタ名
        Dim ok As Boolean
        ' A new PrintDocument starts with PrinterSettings pointing at the system's default
        ' printer, which is why PrinterName gives the default name here.
        Dim p As New Printing.PrintDocument

        ps = p.PrinterSettings.PrinterName          '既定のプリンタ名
        ok = True
        If ps = "<既定のプリンタなし>" Then
            ok = False
            prt = ""
        Else
            prt = ps
        End If
        PrinterCondition = ok
    End Function

    ''' <summary>
    ''' Only shows the warning and returns once it is closed; stopping the work the message
    ''' announces is up to the caller.
    ''' </summary>
    Public Sub NotSetPrinter()
        Dim msg As Integer

        msg = MsgBox("プリンタードライバーがインストールされてない可能性があります。作業を中止します。", MsgBoxStyle.Exclamation, "エラー！")
    End Sub

    ''' <summary>
    ''' Draws str left-aligned, starting ofs to the right of x0, and centred vertically in a band of
    ''' height h from y0. n is the size, c indexes FontColor, f = 0 selects the gothic font and any
    ''' other value the mincho font. With h = 0 the text's top edge sits at y0 instead.
    ''' </summary>
    Public Sub DrawLeftStr(ByVal e As Printing.PrintPageEventArgs, ByVal str As String,
                           ByVal x0 As Single, ByVal y0 As Single, ByVal ofs As Single, ByVal h As Single,
                           ByVal n As Integer, ByVal c As Integer, ByVal f As Integer)
        '文字列の描画（左寄せ）
        Dim ft As Font          '文字フォント
        Dim sb As SolidBrush    '文字カラー
        Dim hg As Single        '描画要素の高さ/2
        Dim ot As Single        '文字の高さ

        sb = New SolidBrush(FontColor(c))
        Dim fontName As String
        If f = 0 Then
            fontName = "MS UI Gothic"
        Else
            fontName = "ＭＳ 明朝"
        End If
        ' The Font constructor without a unit argument takes n as points.
        ft = New Font(fontName, n, FontStyle.Regular)
        hg = h / 2
        If h = 0 Then
            ot = 0
        Else
            ' Half the font's line height in the page units of e.Graphics. Example: h = 10 and a
            ' line height of 4 put the text top at y0 + 5 - 2 = y0 + 3, so the line is centred in
            ' the band.
            ot = ft.GetHeight(e.Graphics) / 2
        End If
        ' TextPath lays out the text with its box at this point, so the point is the text's
        ' top-left corner.
        e.Graphics.FillPath(sb, TextPath(e.Graphics, str, ft, x0 + ofs, y0 + hg - ot))
    End Sub

    ''' <summary>
    ''' Works like DrawLeftStr but centres str across a box of width w starting at x0, then moves it
    ''' by ofs. Example: x0 = 10, w = 40, ofs = 0 and a measured width of 12 give x = 10 + 20 - 6 +
    ''' 0 = 24.
    ''' </summary>
    Public Sub DrawMidStr(ByVal e As Printing.PrintPageEventArgs, ByVal str As String,
                          ByVal x0 As Single, ByVal y0 As Single, ByVal ofs As Single, ByVal w As Single, ByVal h As Single,
                          ByVal n As Integer, ByVal c As Integer, ByVal f As Integer)
        '文字列の描画（中央寄せ）
        Dim ft As Font
        Dim ot As Single
        Dim Sb As SolidBrush
        Dim sz As SizeF
        Dim fontName As String

        sz = New SizeF
        Sb = New SolidBrush(FontColor(c))
        If f = 0 Then
            fontName = "MS UI Gothic"
        Else
            fontName = "ＭＳ 明朝"
        End If
        ft = New Font(fontName, n, FontStyle.Regular)
        If h = 0 Then
            ot = 0
        Else
            ot = ft.GetHeight(e.Graphics) / 2
        End If
        ' The width is measured from the outline itself, built at the origin, so it is in the same
        ' page units as the drawing.
        sz = TextPath(e.Graphics, str, ft, 0, 0).GetBounds().Size
        e.Graphics.FillPath(Sb, TextPath(e.Graphics, str, ft, x0 + w / 2 - sz.Width / 2 + ofs, y0 + h / 2 - ot))
    End Sub

    ''' <summary>
    ''' Right-aligns str so its right edge falls ofs to the left of x0; vertical placement is as in
    ''' DrawLeftStr. Unlike the left and middle versions, ofs is subtracted here. Example: x0 = 100,
    ''' width 20, ofs = 2 give x = 100 - 20 - 2 = 78.
    ''' </summary>
    Public Sub DrawRightStr(ByVal e As Printing.PrintPageEventArgs, ByVal str As String,
                          ByVal x0 As Single, ByVal y0 As Single, ByVal ofs As Single, ByVal h As Single,
                          ByVal n As Integer, ByVal c As Integer, ByVal f As Integer)
        '文字列の描画（右寄せ）
        Dim ft As Font
        Dim ot As Single        '文字の高さ
        Dim Sb As SolidBrush    '文字カラー
        Dim sz As SizeF         '描画した文字列のサイズ
        Dim fontName As String

        sz = New SizeF
        Sb = New SolidBrush(FontColor(c))
        If f = 0 Then
            fontName = "MS UI Gothic"
        Else
            fontName = "ＭＳ 明朝"
        End If
        ft = New Font(fontName, n, FontStyle.Regular)
        If h = 0 Then
            ot = 0
        Else
            ot = ft.GetHeight(e.Graphics) / 2
        End If
        sz = TextPath(e.Graphics, str, ft, 0, 0).GetBounds().Size
        e.Graphics.FillPath(Sb, TextPath(e.Graphics, str, ft, x0 - sz.Width - ofs, y0 + h / 2 - ot))
    End Sub

    ''' <summary>
    ''' Centres str on the point (x0, y0) in both directions, with no band or offset; half the line
    ''' height is always subtracted, since there is no h to test.
    ''' </summary>
    Public Sub DrawCenterStr(ByVal e As Printing.PrintPageEventArgs, ByVal str As String,
                          ByVal x0 As Single, ByVal y0 As Single,
                          ByVal n As Integer, ByVal c As Integer, ByVal f As Integer)
        '文字列の描画（中央寄せ）
        Dim ft As Font
        Dim ot As Single
        Dim Sb As SolidBrush
        Dim sz As SizeF
        Dim g As Single
        Dim fontName As String

        sz = New SizeF
        Sb = New SolidBrush(FontColor(c))
        If f = 0 Then
            fontName = "MS UI Gothic"
        Else
            fontName = "ＭＳ 明朝"
        End If
        ft = New Font(fontName, n, FontStyle.Regular)
        ot = ft.GetHeight(e.Graphics) / 2
        sz = TextPath(e.Graphics, str, ft, 0, 0).GetBounds().Size
        ' Example: x0 = 50 and a measured width of 16 start the text at x = 42.
        g = x0 - sz.Width / 2
        Dim h As Single = y0 - ot
        e.Graphics.FillPath(Sb, TextPath(e.Graphics, str, ft, g, h))
    End Sub

    ''' <summary>
    ''' Draws a full circle outline centred on (x0, y0) with pen width f. r is used as the diameter:
    ''' the bounding square is r by r, so r = 10 gives a circle of radius 5 whose square starts at
    ''' x0 - 5, y0 - 5.
    ''' </summary>
    Public Sub DrawCircle(ByVal e As Printing.PrintPageEventArgs,
                          ByVal x0 As Single, ByVal y0 As Single, ByVal r As Single, ByVal f As Single)
        '円の描画
        Dim pn As New Pen(Color.Black, f)
        Dim x As Single
        Dim y As Single
        Dim s As Single
        Dim t As Single

        x = x0 - r / 2
        y = y0 - r / 2
        s = 0
        t = 360
        ' A sweep of 360 degrees closes the curve, drawing the same outline as DrawEllipse would.
        e.Graphics.DrawArc(pn, x, y, r, r, s, t)
    End Sub

    ''' <summary>
    ''' Draws a rounded-end outline centred on (x0, y0): two horizontal lines of length l at y0 -
    ''' r/2 and y0 + r/2, joined by half circles of diameter r. The total width is l + r; for l = 20
    ''' and r = 10 it spans x0 - 15 to x0 + 15.
    ''' </summary>
    Public Sub DrawLongCircle(ByVal e As Printing.PrintPageEventArgs,
                          ByVal x0 As Single, ByVal y0 As Single, ByVal r As Single, ByVal l As Single, ByVal f As Single)
        '長円の描画
        Dim pn As New Pen(Color.Black, f)
        Dim x As Single
        Dim y As Single
        Dim x1 As Single
        Dim y1 As Single
        Dim s As Single
        Dim t As Single

        x = x0 - l / 2
        y = y0 - r / 2
        x1 = x0 + l / 2
        y1 = y
        e.Graphics.DrawLine(pn, x, y, x1, y1)
        y = y0 + r / 2
        y1 = y
        e.Graphics.DrawLine(pn, x, y, x1, y1)
        x = x0 - l / 2 - r / 2
        y = y0 - r / 2
        s = 90
        t = 180
        ' GDI+ angles run clockwise from the positive x axis with y pointing down, so sweeping
        ' from 90 (bottom) through 180 (left) to 270 (top) draws the left cap.
        e.Graphics.DrawArc(pn, x, y, r, r, s, t)
        x = x0 + l / 2 - r / 2
        s = 270
        ' Same box size moved to the right end; starting at 270 (top) and sweeping 180 through 0
        ' ends at the bottom, drawing the right cap.
        e.Graphics.DrawArc(pn, x, y, r, r, s, t)
    End Sub

    ''' <summary>
    ''' The outline of str in font ft with its layout box at (x, y), in the page units of g. Mono's
    ''' libgdiplus places DrawString text and measures MeasureString in device units whatever the
    ''' PageUnit, so the printed pages (in millimetres) draw and measure their text as outlines,
    ''' which follow the page unit (filled by winding, as glyphs overlap). The em size is the font's
    ''' in page units, from its line height.
    ''' </summary>
    Public Function TextPath(ByVal g As Graphics, ByVal str As String, ByVal ft As Font, ByVal x As Single, ByVal y As Single) As Drawing2D.GraphicsPath
        ' GetHeight gives the line spacing in g's page units; scaling it by em height over line
        ' spacing, both in design units, leaves the em size in page units. Example: an em height
        ' of 2048, a line spacing of 2355 and a line height of 5 give em = 5 × 2048 / 2355 ≈ 4.35.
        Dim em As Single = ft.GetHeight(g) * ft.FontFamily.GetEmHeight(ft.Style) / ft.FontFamily.GetLineSpacing(ft.Style)
        ' Each call returns a new path, which the caller fills and then drops.
        TextPath = New Drawing2D.GraphicsPath(Drawing2D.FillMode.Winding)
        ' Made 100 times larger and scaled down: libgdiplus hints a small outline out of shape.
        TextPath.AddString(str & "", ft.FontFamily, ft.Style, em * 100, New PointF(x * 100, y * 100), StringFormat.GenericDefault)
        ' The matrix scales x and y by 0.01 about the origin and adds no translation.
        TextPath.Transform(New Drawing2D.Matrix(0.01, 0, 0, 0.01, 0, 0))
    End Function
End Module
