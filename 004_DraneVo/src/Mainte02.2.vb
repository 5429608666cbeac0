' Maintains helper-staff records on one form. Load fills the helper, category, postcode and
' hourly-pay datasets, sorts DataView101 by kana name or by helper number, and shows the first
' record. RecordPos is the shared index into the sorted DataView101: each move sets it, copies it
' to BindingContext(DataView101).Position, and highlights the fg101 row one below that index. Most
' handlers that change the current row then call SetSex, WarekiDisp, SetShokushu, SetKinmu and
' SetErrorMark to refresh the display. Save and the step buttons first run DataErrorCheck: 1
' blocks the action and 2 asks the user.
Imports System.Data.OleDb
Imports C1.Win.C1FlexGrid
Imports GrapeCity.Win.Input

Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class Mainte02
    Inherits System.Windows.Forms.Form

    'レコードがあれば登録されたときは、登録された後のポインタ位置をのこしておく

	Private Sub Mainte02_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		Dim i As Integer
		Dim wNow As DateTime

        ' The form stays hidden under a wait cursor until the setup below is done; it is shown
        ' again at the end of this method.
        Me.Visible = False
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        'デモ期間終了している場合ヘルパー員は新規追加禁止とする
        If RunMode = -1 Then
            Button109.Enabled = False
            Button114.Enabled = False
        End If

        'フォームのタイトル
        Me.Text = "ヘルパー員"

        ' フォームの表示位置をセット
        Me.Location = New System.Drawing.Point(CurrentPositionX, CurrentPositionY)

		'エンターキーでのタブ移動用
		Number101.Shortcuts.Add(System.Windows.Forms.Keys.Enter, GrapeCity.Win.Input.KeyActions.NextControl)
		Edit102.Shortcuts.Add(System.Windows.Forms.Keys.Enter, GrapeCity.Win.Input.KeyActions.NextControl)
		Edit103.Shortcuts.Add(System.Windows.Forms.Keys.Enter, GrapeCity.Win.Input.KeyActions.NextControl)
		Mask104.Shortcuts.Add(System.Windows.Forms.Keys.Enter, GrapeCity.Win.Input.KeyActions.NextControl)
		Edit105.Shortcuts.Add(System.Windows.Forms.Keys.Enter, GrapeCity.Win.Input.KeyActions.NextControl)
		Edit106.Shortcuts.Add(System.Windows.Forms.Keys.Enter, GrapeCity.Win.Input.KeyActions.NextControl)
		Edit107.Shortcuts.Add(System.Windows.Forms.Keys.Enter, GrapeCity.Win.Input.KeyActions.NextControl)
		Edit108.Shortcuts.Add(System.Windows.Forms.Keys.Enter, GrapeCity.Win.Input.KeyActions.NextControl)
		Edit109.Shortcuts.Add(System.Windows.Forms.Keys.Enter, GrapeCity.Win.Input.KeyActions.NextControl)
		Mask111.Shortcuts.Add(System.Windows.Forms.Keys.Enter, GrapeCity.Win.Input.KeyActions.NextControl)
		Mask114.Shortcuts.Add(System.Windows.Forms.Keys.Enter, GrapeCity.Win.Input.KeyActions.NextControl)
		Number124.Shortcuts.Add(System.Windows.Forms.Keys.Enter, GrapeCity.Win.Input.KeyActions.NextControl)
		Number125.Shortcuts.Add(System.Windows.Forms.Keys.Enter, GrapeCity.Win.Input.KeyActions.NextControl)
		Number126.Shortcuts.Add(System.Windows.Forms.Keys.Enter, GrapeCity.Win.Input.KeyActions.NextControl)
		Number127.Shortcuts.Add(System.Windows.Forms.Keys.Enter, GrapeCity.Win.Input.KeyActions.NextControl)
		Number128.Shortcuts.Add(System.Windows.Forms.Keys.Enter, GrapeCity.Win.Input.KeyActions.NextControl)
		Number129.Shortcuts.Add(System.Windows.Forms.Keys.Enter, GrapeCity.Win.Input.KeyActions.NextControl)
		Number130.Shortcuts.Add(System.Windows.Forms.Keys.Enter, GrapeCity.Win.Input.KeyActions.NextControl)
		Number131.Shortcuts.Add(System.Windows.Forms.Keys.Enter, GrapeCity.Win.Input.KeyActions.NextControl)
		Number132.Shortcuts.Add(System.Windows.Forms.Keys.Enter, GrapeCity.Win.Input.KeyActions.NextControl)
		Number133.Shortcuts.Add(System.Windows.Forms.Keys.Enter, GrapeCity.Win.Input.KeyActions.NextControl)
		Number134.Shortcuts.Add(System.Windows.Forms.Keys.Enter, GrapeCity.Win.Input.KeyActions.NextControl)
		Number135.Shortcuts.Add(System.Windows.Forms.Keys.Enter, GrapeCity.Win.Input.KeyActions.NextControl)
		Number136.Shortcuts.Add(System.Windows.Forms.Keys.Enter, GrapeCity.Win.Input.KeyActions.NextControl)
		Number137.Shortcuts.Add(System.Windows.Forms.Keys.Enter, GrapeCity.Win.Input.KeyActions.NextControl)
		Number138.Shortcuts.Add(System.Windows.Forms.Keys.Enter, GrapeCity.Win.Input.KeyActions.NextControl)
		Number139.Shortcuts.Add(System.Windows.Forms.Keys.Enter, GrapeCity.Win.Input.KeyActions.NextControl)
		Number140.Shortcuts.Add(System.Windows.Forms.Keys.Enter, GrapeCity.Win.Input.KeyActions.NextControl)
		Number141.Shortcuts.Add(System.Windows.Forms.Keys.Enter, GrapeCity.Win.Input.KeyActions.NextControl)

        'ツールチップを設定する
        Me.ToolTip1.SetToolTip(Button101, "前のデータ")
        Me.ToolTip1.SetToolTip(Button102, "次のデータ")
        Me.ToolTip1.SetToolTip(Button103, "１０件前のデータ")
        Me.ToolTip1.SetToolTip(Button104, "１０件次のデータ")
        Me.ToolTip1.SetToolTip(Button105, "新しいデータを追加する")
        Me.ToolTip1.SetToolTip(Button106, "表示しているデータをデータベースに書き込む")
        Me.ToolTip1.SetToolTip(Button107, "表示しているデータをデータベースから削除する")
        Me.ToolTip1.SetToolTip(Button108, "表示しているデータの変更を取り消す")
        Me.ToolTip1.SetToolTip(Button109, "データ一覧表を印刷する")
        Me.ToolTip1.SetToolTip(Button110, "マスターデータ管理メニュー画面に戻る")
        Me.ToolTip1.SetToolTip(Button111, "ヘルプ画面の表示")
        Me.ToolTip1.SetToolTip(Button112, "漢字名で検索する")
        Me.ToolTip1.SetToolTip(Button113, "カナ名で検索する")
        Me.ToolTip1.SetToolTip(Button114, "印刷プレビューの表示")
        Me.ToolTip1.SetToolTip(Button115, "テキストファイルの読み込み")

        Me.ToolTip1.SetToolTip(Button201, "カレンダー選択入力")
        Me.ToolTip1.SetToolTip(Button202, "カレンダー選択入力")
        Me.ToolTip1.SetToolTip(Button203, "職種コード選択入力")

        '勤務形態を分けての出力
        If KinmukeitaiOutputFlag = 1 Then
            GroupBox120.Visible = True
        Else
            GroupBox120.Visible = False
        End If

		'男女の定義をする
		SexName(0) = "女"
		SexName(1) = "男"

		ComboBox110.Items.Add(SexName(0))
		ComboBox110.Items.Add(SexName(1))

		'日曜日と土曜日は色を替える
		Calendar301.Weekdays.Sunday.ReflectToTitle = (GrapeCity.Win.Input.ReflectTitle.Both)
		Calendar301.Weekdays.Sunday.SubStyle.BackColor = System.Drawing.Color.WhiteSmoke
		Calendar301.Weekdays.Sunday.SubStyle.ForeColor = System.Drawing.Color.Red
		Calendar301.Weekdays.Sunday.WeekFlags = GrapeCity.Win.Input.WeekFlags.All
		Calendar301.Weekdays.Saturday.ReflectToTitle = (GrapeCity.Win.Input.ReflectTitle.Both)
		Calendar301.Weekdays.Saturday.SubStyle.BackColor = System.Drawing.Color.WhiteSmoke
		Calendar301.Weekdays.Saturday.SubStyle.ForeColor = System.Drawing.Color.Blue
		Calendar301.Weekdays.Saturday.WeekFlags = GrapeCity.Win.Input.WeekFlags.All

		'印刷のためのデータグリッドの設定
		fg101.Cols.Item(0).TextAlign = TextAlignEnum.CenterCenter
		fg101.Cols.Item(0).Width = 40
		fg101.Cols.Item(1).Width = 120
		fg101.Cols.Item(4).Width = 220

		'データベースに接続する
		odaHelper.Fill(dsHelper, "ヘルパー")
		odaCategory.Fill(dsCategory, "ヘルパー職種")
		odaMail.Fill(dsMail, "郵便番号テーブル")
		odaPayment.Fill(dsPayment, "ヘルパー時給")

		'整序順序を決めるラジオボタン
		If NarabekaeSW = 0 Then
			DataView101.Sort = "ヘルパー員カナ名 ASC"
			RadioButton301.Checked = True
		Else
			DataView101.Sort = "ヘルパー員番号 ASC"
			RadioButton302.Checked = True
		End If

		' Element 16 of LeftOffset and TopOffset is copied into the working offsets and shown in
		' Number201 and Number202.
		wLeftOffset = LeftOffset(16)
		wTopOffset = TopOffset(16)
		Number201.Value = wLeftOffset
		Number202.Value = wTopOffset
		ListBoxFlag = 0

		'----------------------------------------------------------
		'終了フラグを初期化する（Os)
		'----------------------------------------------------------
		QuitFlag = False
		ErrFlag = False
		RecordPos = 0

		'レコード数を取得する
		i = DataView101.Count
		'レコード数を勘定してテキストボックスの電源を入れたり切ったりする
		SetTextBoxOnOff(i)
		'レコード数を勘定してボタンの電源を入れたり切ったりする
		SetButtonOnOff(0, i)

		'１レコード目を表示する
		If i > 0 Then
			' This runs only when at least one record exists. Position 0 goes to the binding and
			' grid row 1 is highlighted, because the grid row is always RecordPos + 1.
			BindingContext(DataView101).Position = RecordPos
			fg101.Rows.Item(RecordPos + 1).Selected = True

			'レコード表示
			'性別を表示する
			SetSex()
			'和暦日付
			WarekiDisp()
			'職種コードから職種を表示する
			SetShokushu()
			'勤務形態コードから勤務形態を表示する
			SetKinmu()
			'チェックのタイミングはフィールドの入力フォーカスを離れたときだから新しくレコードを開いたときは
			'フォーカスは他の項目に待ってあるため注意が必要
			'そこでエラーの時に表示するマークを、あらかじめ表示しておく
			SetErrorMark()
		End If

		'年号の設定のために現在の日付を得る
		wNow = Now()
		MakeYear = wNow.Year
		MakeMonth = wNow.Month
		MakeDay = wNow.Day

		System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
		Me.Visible = True
        ' Most handlers below also return focus to Edit102 when they finish.
        Edit102.Focus()
	End Sub

	Private Sub Button101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button101.Click
		LineReverse()
	End Sub

    ''' <summary>
    ''' Steps back one record. It does nothing with fewer than two records or when RecordPos is
    ''' already 0. Check result 1 shows an error and stays on the record; result 2 asks Yes/No and
    ''' stays on No; any other result moves on.
    ''' </summary>
    Private Sub LineReverse()
        Dim wRcount As Integer
        Dim check As Integer
        Dim Ans As Integer

        wRcount = DataView101.Count
        If wRcount < 2 Or RecordPos < 1 Then
            Exit Sub
        End If

        check = DataErrorCheck()
        If check = 1 Then
            Ans = MsgBox("データが入力されてないか、或いは入力エラーの箇所があります（＊印の部分）", MsgBoxStyle.Exclamation, "エラー！")
            Exit Sub
        ElseIf check = 2 Then
            Ans = MsgBox("入力推奨項目が記入されていませんが無視しますか？（＊印の部分）", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "推奨項目記入なし")
            If Ans = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        ' The old row has to be deselected before RecordPos changes, because the same RecordPos +
        ' 1 expression names the new row after the decrement.
        fg101.Rows(RecordPos + 1).Selected = False

        RecordPos = RecordPos - 1
        BindingContext(DataView101).Position = RecordPos

        fg101.Rows(RecordPos + 1).Selected = True

        '性別を表示する
        SetSex()
        '和暦日付
        WarekiDisp()
        '職種コードから職種を表示する
        SetShokushu()
        '勤務形態コードから勤務形態を表示する
        SetKinmu()
        'チェックのタイミングはフィールドの入力フォーカスを離れたときだから新しくレコードを開いたときは
        'フォーカスは他の項目に待ってあるため注意が必要
        'そこでエラーの時に表示するマークを、あらかじめ表示しておく
        SetErrorMark()

        Edit102.Focus()
    End Sub

	Private Sub Button102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button102.Click
		LineForward()
	End Sub

    ''' <summary>
    ''' Steps forward one record. It exits on the last record, where RecordPos + 1 equals the count;
    ''' for example, with 5 records and RecordPos 4 it returns without validating. Otherwise it
    ''' validates like LineReverse before moving.
    ''' </summary>
    Private Sub LineForward()
        Dim wRcount As Integer
        Dim check As Integer
        Dim Ans As Integer

        wRcount = DataView101.Count
        If wRcount < 2 Or RecordPos + 1 = wRcount Then
            Exit Sub
        End If

        check = DataErrorCheck()
        If check = 1 Then
            Ans = MsgBox("データが入力されてないか、或いは入力エラーの箇所があります（＊印の部分）", MsgBoxStyle.Exclamation, "エラー！")
            Exit Sub
        ElseIf check = 2 Then
            Ans = MsgBox("入力推奨項目が記入されていませんが無視しますか？（＊印の部分）", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "推奨項目記入なし")
            If Ans = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        If RecordPos + 1 < wRcount Then

            fg101.Rows(RecordPos + 1).Selected = False

            RecordPos = RecordPos + 1
            BindingContext(DataView101).Position = RecordPos


            fg101.Rows(RecordPos + 1).Selected = True

            '性別を表示する
            SetSex()
            '和暦日付
            WarekiDisp()
            '職種コードから職種を表示する
            SetShokushu()
            '勤務形態コードから勤務形態を表示する
            SetKinmu()
            'チェックのタイミングはフィールドの入力フォーカスを離れたときだから新しくレコードを開いたときは
            'フォーカスは他の項目に待ってあるため注意が必要
            'そこでエラーの時に表示するマークを、あらかじめ表示しておく
            SetErrorMark()

            Edit102.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Jumps back ten records, clamped at 0: from RecordPos 7 the value -3 becomes 0. It uses the
    ''' same early exits and validation as LineReverse.
    ''' </summary>
    Private Sub Button103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button103.Click
        Dim wRcount As Integer
        Dim check As Integer
        Dim Ans As Integer

        wRcount = DataView101.Count
        If wRcount < 2 Or RecordPos < 1 Then
            Exit Sub
        End If

        check = DataErrorCheck()
        If check = 1 Then
            Ans = MsgBox("データが入力されてないか、或いは入力エラーの箇所があります（＊印の部分）", MsgBoxStyle.Exclamation, "エラー！")
            Exit Sub
        ElseIf check = 2 Then
            Ans = MsgBox("入力推奨項目が記入されていませんが無視しますか？（＊印の部分）", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "推奨項目記入なし")
            If Ans = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        fg101.Rows(RecordPos + 1).Selected = False

        RecordPos = RecordPos - 10
        If RecordPos < 0 Then
            RecordPos = 0
        End If
        BindingContext(DataView101).Position = RecordPos

        fg101.Rows(RecordPos + 1).Selected = True

        '性別を表示する
        SetSex()
        '和暦日付
        WarekiDisp()
        '職種コードから職種を表示する
        SetShokushu()
        '勤務形態コードから勤務形態を表示する
        SetKinmu()
        'チェックのタイミングはフィールドの入力フォーカスを離れたときだから新しくレコードを開いたときは
        'フォーカスは他の項目に待ってあるため注意が必要
        'そこでエラーの時に表示するマークを、あらかじめ表示しておく
        SetErrorMark()

        Edit102.Focus()
    End Sub

    ''' <summary>
    ''' Jumps ahead ten records, clamped to the last index: with 25 records, RecordPos 20 becomes 30
    ''' and is then set to 24. On the last record validation is skipped, and the same row is
    ''' reselected and redisplayed.
    ''' </summary>
    Private Sub Button104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button104.Click
        Dim wRcount As Integer
        Dim check As Integer
        Dim Ans As Integer

        wRcount = DataView101.Count
        If wRcount < 2 Then
            Exit Sub
        End If

        If RecordPos + 1 < wRcount Then
            check = DataErrorCheck()
            If check = 1 Then
                Ans = MsgBox("データが入力されてないか、或いは入力エラーの箇所があります（＊印の部分）", MsgBoxStyle.Exclamation, "エラー！")
                Exit Sub
            ElseIf check = 2 Then
                Ans = MsgBox("入力推奨項目が記入されていませんが無視しますか？（＊印の部分）", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "推奨項目記入なし")
                If Ans = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
        End If

        fg101.Rows(RecordPos + 1).Selected = False

        RecordPos = RecordPos + 10
        If RecordPos + 1 > wRcount Then
            RecordPos = wRcount - 1
        End If
        BindingContext(DataView101).Position = RecordPos

        fg101.Rows(RecordPos + 1).Selected = True

        '性別を表示する
        SetSex()
        '和暦日付
        WarekiDisp()
        '職種コードから職種を表示する
        SetShokushu()
        '勤務形態コードから勤務形態を表示する
        SetKinmu()
        'チェックのタイミングはフィールドの入力フォーカスを離れたときだから新しくレコードを開いたときは
        'フォーカスは他の項目に待ってあるため注意が必要
        'そこでエラーの時に表示するマークを、あらかじめ表示しておく
        SetErrorMark()

        Edit102.Focus()
    End Sub

    ''' <summary>
    ''' A Delta below zero calls LineReverse and zero or above calls LineForward. Each wheel event
    ''' therefore moves at most one record, whatever its size.
    ''' </summary>
    Private Sub Mainte01_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
        Dim lines As Integer

        'ホイールの操作量
        lines = e.Delta
        'ホイールが奥に回されたとき
        If lines < 0 Then
            LineReverse()
        Else
            LineForward()
        End If
    End Sub

    ''' <summary>
    ''' Adds a row. MakeNumber runs before AddNew, and its value goes into Number101 only after the
    ''' binding has moved onto the new row, so it fills that row. With existing records, the old
    ''' position is kept in wRecordPos for Button108 and the new row is taken as index Count - 1.
    ''' With no records, neither the position nor wRecordPos changes. The grid stays disabled until
    ''' save or cancel re-enables it.
    ''' </summary>
    Private Sub Button105_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button105.Click
        Dim drvw As DataRowView         'データビュー用の行
        Dim wRcount As Integer
        Dim MakeID As Integer           '自動発番用のID

        wRcount = DataView101.Count

        If wRcount > 0 Then
            fg101.Rows(RecordPos + 1).Selected = False
        End If

        MakeID = MakeNumber()

        '新規行にデフォルト値を設定
        drvw = DataView101.AddNew

        '年号を計算して表示
        'ヘルパーの誕生日はよく思い出せないので、NULLかデータない場合とする。
        '新規作成の場合なので、年度がフィールドに無いため、現在の年度をセットしておく
		LabelWareki.Text = ""
		RadioButton120.Checked = False
		RadioButton121.Checked = False
		RadioButton122.Checked = False
		RadioButton123.Checked = False

        If wRcount > 0 Then
            wRecordPos = RecordPos
            RecordPos = DataView101.Count - 1
            BindingContext(DataView101).Position = RecordPos
            fg101.Rows(RecordPos + 1).Selected = True

            Number101.Value = MakeID

            '性別を表示する
            SetSex()
            '和暦日付
            WarekiDisp()
            '職種コードから職種を表示する
            SetShokushu()
            '勤務形態コードから勤務形態を表示する
            SetKinmu()
            'チェックのタイミングはフィールドの入力フォーカスを離れたときだから新しくレコードを開いたときは
            'フォーカスは他の項目に待ってあるため注意が必要
            'そこでエラーの時に表示するマークを、あらかじめ表示しておく
            SetErrorMark()

        Else
            'ひとつめの新規データ追加の時は場所を変えない（他への影響を出来るだけ無くす）為に以下だけの対応とする
            Number101.Value = MakeID
        End If

        ' The count is read again after AddNew, so SetButtonOnOff sees the new row.
        ' SetTextBoxOnOff gets -1 here instead of a count.
        wRcount = DataView101.Count
        fg101.Enabled = False
        '電源を入れたり切ったりする
        SetTextBoxOnOff(-1)
        '電源を入れたり切ったりする
        SetButtonOnOff(1, wRcount)

        Edit102.Focus()
    End Sub

    ''' <summary>
    ''' Saves the helper table. It exits with no records or when Number101 is 0, then validates and
    ''' asks for OK before writing. An Err.Number of 5 goes to DupIndex and returns quietly; any
    ''' other error shows its description. The grid has already been re-enabled when an error
    ''' occurs.
    ''' </summary>
    Private Sub Button106_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button106.Click
        '同じキーを入れたときの対策
        On Error GoTo MyErrorHandler

        Dim acount As Integer
        Dim wRcount As Integer
        Dim check As Integer
        Dim Ans As Integer

        wRcount = DataView101.Count
        If wRcount < 1 Then
            Exit Sub
        End If

        '書き込むスペースがあるとNEW　ROWとみなされ書き込まれて、約束で入る将来の自動インクリメント値に関する制約
        'を呼んでしまう為、回避する。
        If Number101.Value = 0 Then
            Exit Sub
        End If

        check = DataErrorCheck()
        If check = 1 Then
            Ans = MsgBox("データが入力されてないか、或いは入力エラーの箇所があります（＊印の部分）", MsgBoxStyle.Exclamation, "エラー！")
            Exit Sub
        ElseIf check = 2 Then
            Ans = MsgBox("入力推奨項目が記入されていませんが無視しますか？（＊印の部分）", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation, "推奨項目記入なし")
            If Ans = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        Ans = MsgBox("データベースを更新します。", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "更新")
        If Ans = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        fg101.Enabled = True

        '編集中なら終わる
        BindingContext(DataView101).EndCurrentEdit()
        ' EndCurrentEdit has already pushed pending control values into the row. Update then sends
        ' every pending insert, change and deletion in the table, including rows removed by
        ' Button107.
        acount = odaHelper.Update(dsHelper, "ヘルパー")
        ' The sort has put the saved helper elsewhere; RecordPos follows it.
        ShowRecord(BindingContext(DataView101).Position)

        wRcount = DataView101.Count
        SetButtonOnOff(2, wRcount)
        '"第一項目"
        Edit102.Focus()
        '下の行に来た時にエラーは検出されるから
        Exit Sub
MyErrorHandler:
        '下のERR.Numberは5です
        If Err.Number = 5 Then
            'キーが重複していたら
            DupIndex()
            Exit Sub
        End If

        MsgBox(Err.Description, MsgBoxStyle.Critical, "エラー！！")
    End Sub

    ''' <summary>
    ''' Deletes the row at RecordPos from DataView101 after OK. Nothing reaches the database until
    ''' Button106 runs odaHelper.Update.
    ''' </summary>
    Private Sub Button107_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button107.Click
        Dim wRcount As Integer
        Dim Ans As Integer

        wRcount = DataView101.Count
        If wRcount < 1 Then
            Exit Sub
        End If

        Ans = MsgBox("表示中のデータを削除します。", MsgBoxStyle.OkCancel + MsgBoxStyle.Question, "削除")
        If Ans = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        DataView101.Delete(RecordPos)

        '電源を入れたり切ったりする時の為にレコードの再取得
        wRcount = DataView101.Count

        ' Deleting the last row moves RecordPos back one: with 5 records and RecordPos 4, 4
        ' records remain and RecordPos becomes 3. Deleting the only row leaves RecordPos at -1 and
        ' skips positioning.
        If RecordPos > wRcount - 1 Then
            RecordPos = RecordPos - 1
        End If

        If wRcount > 0 Then
            BindingContext(DataView101).Position = RecordPos
            fg101.Rows(RecordPos + 1).Selected = True

            '性別を表示する
            SetSex()
            '和暦日付
            WarekiDisp()
            '職種コードから職種を表示する
            SetShokushu()
            '勤務形態コードから勤務形態を表示する
            SetKinmu()
            'チェックのタイミングはフィールドの入力フォーカスを離れたときだから新しくレコードを開いたときは
            'フォーカスは他の項目に待ってあるため注意が必要
            'そこでエラーの時に表示するマークを、あらかじめ表示しておく
            SetErrorMark()
        End If

        '電源を入れたり切ったりする
        SetTextBoxOnOff(wRcount)
        '電源を入れたり切ったりする
        SetButtonOnOff(3, wRcount)

        Edit102.Focus()
    End Sub

    ''' <summary>
    ''' CancelEdit undoes uncommitted edits on the row at RecordPos; a row started by AddNew is
    ''' discarded. RecordPos then returns to wRecordPos. Button105 stores that value only when
    ''' records already existed; otherwise it keeps whatever it last held.
    ''' </summary>
    Private Sub Button108_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button108.Click
        Dim wRcount As Integer

        fg101.Enabled = True
        DataView101.Item(RecordPos).CancelEdit()

        '現在加工中だったレコードポインタ位置を回復
        RecordPos = wRecordPos
        BindingContext(DataView101).Position = RecordPos

        wRcount = DataView101.Count

        If wRcount > 0 Then
            fg101.Rows(RecordPos + 1).Selected = True

            '性別を表示する
            SetSex()
            '和暦日付
            WarekiDisp()
            '職種コードから職種を表示する
            SetShokushu()
            '勤務形態コードから勤務形態を表示する
            SetKinmu()
            'チェックのタイミングはフィールドの入力フォーカスを離れたときだから新しくレコードを開いたときは
            'フォーカスは他の項目に待ってあるため注意が必要
            'そこでエラーの時に表示するマークを、あらかじめ表示しておく
            SetErrorMark()
        End If

        '電源を入れたり切ったりする
        SetTextBoxOnOff(wRcount)
        '電源を入れたり切ったりする
        SetButtonOnOff(4, wRcount)

        Edit102.Focus()
    End Sub

	''' <summary>
	''' Button114 passes False to PrintSub and Button109 passes True. PreviewFlag keeps that value
	''' after printing.
	''' </summary>
	Private Sub Button114_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button114.Click
		PreviewFlag = False
		PrintSub(PreviewFlag)
	End Sub

	Private Sub Button109_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button109.Click
		PreviewFlag = True
		PrintSub(PreviewFlag)
	End Sub

	''' <summary>
	''' Searches the kanji name by a linear scan in the current sort order. Empty input, which
	''' InputBox also returns on Cancel, exits. Rows with a DBNull name are skipped. InStr returns a
	''' 1-based position, or 0 when the text is absent, so the first containing row wins. If nothing
	''' matches, the position stays the same and no message is shown.
	''' </summary>
	Private Sub Button112_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button112.Click
		Dim wRcount As Integer
		Dim i As Integer
		Dim wName As String
		Dim wTarget As String
		Dim Pt As Integer

		wRcount = DataView101.Count
		If wRcount = 0 Then
			Exit Sub
		End If

		'漢字名を入力する
		wTarget = InputBox("検索する名前を入力して下さい。", "漢字名検索")
		If wTarget = "" Then
			Exit Sub
		End If

		For i = 0 To wRcount - 1
			If (IsDBNull(DataView101.Item(i).Item("ヘルパー員漢字")) <> True) Then
				wName = DataView101.Item(i).Item("ヘルパー員漢字")
				'InStrは文字列の位置を返す
				'strings.vbはvb.Net2005から仕様が変わった
				Pt = InStr(wName, wTarget)
				'整序されたデータで検索するため見つかったらそこがそのレコードとなる
				If Pt <> 0 Then

					fg101.Rows(RecordPos + 1).Selected = False

					RecordPos = i
					BindingContext(DataView101).Position = RecordPos

					fg101.Rows(RecordPos + 1).Selected = True

					'性別を表示する
					SetSex()
					'和暦日付
					WarekiDisp()
					'職種コードから職種を表示する
					SetShokushu()
					'勤務形態コードから勤務形態を表示する
					SetKinmu()
					'チェックのタイミングはフィールドの入力フォーカスを離れたときだから新しくレコードを開いたときは
					'フォーカスは他の項目に待ってあるため注意が必要
					'そこでエラーの時に表示するマークを、あらかじめ表示しておく
					SetErrorMark()

					Exit For

				End If
			End If
		Next
	End Sub

	''' <summary>
	''' Works like Button112 but matches against the kana name column. Because the scan follows the
	''' view's sort, under number order the first match is the lowest-numbered matching helper.
	''' </summary>
	Private Sub Button113_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button113.Click
		Dim wRcount As Integer
		Dim i As Integer
		Dim wName As String
		Dim wTarget As String
		Dim Pt As Integer

		wRcount = DataView101.Count
		If wRcount = 0 Then
			Exit Sub
		End If

		'カナ名を入力する
		wTarget = InputBox("検索するカナ名を入力して下さい。", "カナ名検索")
		If wTarget = "" Then
			Exit Sub
		End If

		For i = 0 To wRcount - 1
			If (IsDBNull(DataView101.Item(i).Item("ヘルパー員カナ名")) <> True) Then
				wName = DataView101.Item(i).Item("ヘルパー員カナ名")
				'InStrは文字列の位置を返す
				'strings.vbはvb.Net2005から仕様が変わった
				Pt = InStr(wName, wTarget)
				'整序されたデータで検索するため見つかったらそこがそのレコードとなる
				If Pt <> 0 Then

					fg101.Rows(RecordPos + 1).Selected = False

					RecordPos = i
					BindingContext(DataView101).Position = RecordPos

					fg101.Rows(RecordPos + 1).Selected = True

					'性別を表示する
					SetSex()
					'和暦日付
					WarekiDisp()
					'職種コードから職種を表示する
					SetShokushu()
					'勤務形態コードから勤務形態を表示する
					SetKinmu()
					'チェックのタイミングはフィールドの入力フォーカスを離れたときだから新しくレコードを開いたときは
					'フォーカスは他の項目に待ってあるため注意が必要
					'そこでエラーの時に表示するマークを、あらかじめ表示しておく
					SetErrorMark()

					Exit For

				End If
			End If
		Next
	End Sub

End Class
