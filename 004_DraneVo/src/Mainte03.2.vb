Option Explicit On
Option Strict On

Partial Public Class Mainte03
    Inherits System.Windows.Forms.Form

    Private RecordPos As Integer        '事業所の表示位置
    Private wRecordPos As Integer       '取消で戻る位置
    Private StaffPos As Integer         '社員の表示位置
    Private wStaffPos As Integer
    Private page As Integer
    Private pageMax As Integer
    Private wLeftOffset As Single
    Private wTopOffset As Single
    Private QuitFlag As Boolean
    Private ErrFlag As Boolean

    ''' <summary>
    ''' Fills the offices, their staff and the postal codes, and shows the first office of the
    ''' chosen sort with its staff. Print offsets are kept in slot 17.
    ''' </summary>
    Private Sub Mainte03_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Visible = False
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Me.Text = "居宅介護支援事業所"
        Me.Location = New System.Drawing.Point(CurrentPositionX, CurrentPositionY)
        ToolTip1.SetToolTip(Button101, "前のデータ")
        ToolTip1.SetToolTip(Button102, "次のデータ")
        ToolTip1.SetToolTip(Button103, "１０件前のデータ")
        ToolTip1.SetToolTip(Button104, "１０件次のデータ")
        ToolTip1.SetToolTip(Button105, "新しいデータを追加する")
        ToolTip1.SetToolTip(Button106, "表示しているデータをデータベースに書き込む")
        ToolTip1.SetToolTip(Button107, "表示しているデータをデータベースから削除する")
        ToolTip1.SetToolTip(Button108, "表示しているデータの変更を取り消す")
        ToolTip1.SetToolTip(Button109, "データ一覧表を印刷する")
        ToolTip1.SetToolTip(Button110, "マスターデータ管理メニュー画面に戻る")
        ToolTip1.SetToolTip(Button111, "ヘルプ画面の表示")
        ToolTip1.SetToolTip(Button112, "漢字名で検索する")
        ToolTip1.SetToolTip(Button113, "カナ名で検索する")
        ToolTip1.SetToolTip(Button114, "印刷プレビューの表示")
        ToolTip1.SetToolTip(Button201, "前の社員")
        ToolTip1.SetToolTip(Button202, "次の社員")
        ToolTip1.SetToolTip(Button203, "１０件前の社員")
        ToolTip1.SetToolTip(Button204, "１０件次の社員")
        ToolTip1.SetToolTip(Button205, "新しい社員を追加する")
        ToolTip1.SetToolTip(Button206, "表示している社員をデータベースに書き込む")
        ToolTip1.SetToolTip(Button207, "表示している社員をデータベースから削除する")
        ToolTip1.SetToolTip(Button208, "表示している社員の変更を取り消す")
        fg101.Cols(0).Width = 48
        fg101.Cols(1).Width = 200
        fg201.Cols(0).Width = 80
        fg201.Cols(1).Width = 160

        odaCompany.Fill(dsCompany, "介護事業所")
        odaStaff.Fill(dsStaff, "介護事業所社員")
        odaMail.Fill(dsMail, "郵便番号テーブル")

        RecordPos = 0
        wRecordPos = 0
        QuitFlag = False
        ErrFlag = False
        ' Checking a button sorts the view through MixedControl_CheckedChanged.
        If NarabekaeSW = 0 Then RadioButton301.Checked = True Else RadioButton302.Checked = True
        wLeftOffset = LeftOffset(17)
        wTopOffset = TopOffset(17)
        Number401.Value = wLeftOffset
        Number402.Value = wTopOffset

        SetTextBoxOnOff(DataView101.Count)
        SetButtonOnOff(0, DataView101.Count)
        ShowRecord(0)
        MakeYear = Now.Year
        MakeMonth = Now.Month
        MakeDay = Now.Day
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Me.Visible = True
        Edit102.Focus()
    End Sub

    ''' <summary>
    ''' Shows office pos of DataView101, its row in the grid and its staff.
    ''' </summary>
    Private Sub ShowRecord(ByVal pos As Integer)
        If DataView101.Count > 0 Then
            If RecordPos >= 0 AndAlso RecordPos < DataView101.Count Then fg101.Rows(RecordPos + 1).Selected = False
            RecordPos = pos
            wRecordPos = RecordPos
            BindingContext(DataView101).Position = RecordPos
            fg101.Rows(RecordPos + 1).Selected = True
        End If
        SetStaff()
        SetErrorMark()
    End Sub

    ''' <summary>
    ''' Lists the staff of the office on screen (its number in Number101) and shows the first.
    ''' A staff edit still open is kept in dsStaff before the list changes.
    ''' </summary>
    Private Sub SetStaff()
        BindingContext(DataView201).EndCurrentEdit()
        fg201.Enabled = True
        DataView201.RowFilter = "居宅支援事業所番号 = " & CStr(CInt(Number101.Value))
        StaffPos = -1
        ShowStaff(0)
        ' With no staff the boxes would still show the last office's member.
        If DataView201.Count = 0 Then
            Number201.Value = Nothing
            Number202.Value = Nothing
            Edit203.Text = ""
            Edit204.Text = ""
        End If
        SetStaffOnOff(DataView201.Count)
        SetStaffButtonOnOff(0, DataView201.Count)
    End Sub

    Private Sub ShowStaff(ByVal pos As Integer)
        If DataView201.Count = 0 Then Exit Sub
        If StaffPos >= 0 AndAlso StaffPos < DataView201.Count Then fg201.Rows(StaffPos + 1).Selected = False
        StaffPos = pos
        wStaffPos = StaffPos
        BindingContext(DataView201).Position = StaffPos
        fg201.Rows(StaffPos + 1).Selected = True
        SetErrorMark()
    End Sub

    ''' <summary>
    ''' Shows the message for a DataErrorCheck result: 1 stops, 2 goes on only when the answer
    ''' is Yes. True when the record may be left.
    ''' </summary>
    Private Function CheckMsg(ByVal rc As Integer) As Boolean
        If rc = 1 Then
            MsgBox("データが入力されてないか、或いは入力エラーの箇所があります（＊印の部分）", MsgBoxStyle.Exclamation, "エラー！")
            Return False
        ElseIf rc = 2 Then
            Return MsgBox("入力推奨項目が記入されていませんが無視しますか？（＊印の部分）", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, "推奨項目記入なし") = MsgBoxResult.Yes
        End If
        Return True
    End Function

    '前・次・１０件前・１０件次の事業所
    Private Sub Button101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button101.Click, Button102.Click, Button103.Click, Button104.Click
        Dim pos As Integer = RecordPos
        If sender Is Button101 Then pos -= 1
        If sender Is Button102 Then pos += 1
        If sender Is Button103 Then pos -= 10
        If sender Is Button104 Then pos += 10
        ' The move stops at the first and the last office; staying put runs no check.
        pos = Math.Max(0, Math.Min(pos, DataView101.Count - 1))
        If pos = RecordPos Then Exit Sub
        If Not CheckMsg(DataErrorCheck()) Then Exit Sub
        ShowRecord(pos)
        Edit102.Focus()
    End Sub

    '前・次・１０件前・１０件次の社員
    Private Sub Button201_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button201.Click, Button202.Click, Button203.Click, Button204.Click
        Dim pos As Integer = StaffPos
        If sender Is Button201 Then pos -= 1
        If sender Is Button202 Then pos += 1
        If sender Is Button203 Then pos -= 10
        If sender Is Button204 Then pos += 10
        pos = Math.Max(0, Math.Min(pos, DataView201.Count - 1))
        If pos = StaffPos Then Exit Sub
        If Not CheckMsg(StaffErrorCheck()) Then Exit Sub
        ShowStaff(pos)
        Edit203.Focus()
    End Sub

    Private Sub fg101_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fg101.Click
        ' Grid row 0 is the header; grid row n is office n - 1.
        If fg101.Selection.r1 > 0 AndAlso fg101.Selection.r1 <= DataView101.Count Then ShowRecord(fg101.Selection.r1 - 1)
    End Sub

    Private Sub fg201_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fg201.Click
        If fg201.Selection.r1 > 0 AndAlso fg201.Selection.r1 <= DataView201.Count Then ShowStaff(fg201.Selection.r1 - 1)
    End Sub

    ''' <summary>
    ''' Adds an office numbered by AddRule. The grids stay off until it is saved or undone.
    ''' </summary>
    Private Sub Button105_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button105.Click
        Dim NewNo As Integer = MakeNumber(DataView101, "居宅支援事業所番号")
        If DataView101.Count > 0 Then fg101.Rows(RecordPos + 1).Selected = False
        wRecordPos = RecordPos
        ' The number goes into the new row itself: a box set by the program hands nothing to
        ' its row until it is left.
        DataView101.AddNew()("居宅支援事業所番号") = NewNo
        RecordPos = DataView101.Count - 1
        BindingContext(DataView101).Position = RecordPos
        fg101.Rows(RecordPos + 1).Selected = True
        Number101.Value = NewNo
        fg101.Enabled = False
        SetTextBoxOnOff(-1)
        SetButtonOnOff(1, DataView101.Count)
        SetStaff()
        Edit102.Focus()
    End Sub

    ''' <summary>
    ''' Adds a staff member of the office on screen. Staff numbers are unique over all offices, so
    ''' the number is taken from the whole table.
    ''' </summary>
    Private Sub Button205_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button205.Click
        Dim NewNo As Integer = MakeNumber(dsStaff.介護事業所社員.DefaultView, "番号")
        Dim drv As DataRowView
        If DataView201.Count > 0 Then fg201.Rows(StaffPos + 1).Selected = False
        wStaffPos = StaffPos
        drv = DataView201.AddNew()
        drv("番号") = NewNo
        drv("居宅支援事業所番号") = CInt(Number101.Value)
        StaffPos = DataView201.Count - 1
        BindingContext(DataView201).Position = StaffPos
        fg201.Rows(StaffPos + 1).Selected = True
        Number201.Value = Number101.Value
        Number202.Value = NewNo
        fg201.Enabled = False
        SetStaffOnOff(-1)
        SetStaffButtonOnOff(1, DataView201.Count)
        SetErrorMark()
        Edit203.Focus()
    End Sub

    Private Sub Button106_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button106.Click
        Dim no As String = CStr(Number101.Value)
        On Error GoTo ErrorHandler
        If DataView101.Count < 1 OrElse CInt(Number101.Value) = 0 Then Exit Sub
        If Not CheckMsg(DataErrorCheck()) Then Exit Sub
        If MsgBox("データベースを更新します。", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "更新") = MsgBoxResult.Cancel Then Exit Sub
        fg101.Enabled = True
        BindingContext(DataView101).EndCurrentEdit()
        odaCompany.Update(dsCompany, "介護事業所")
        ' The staff of an office deleted go with it.
        odaStaff.Update(dsStaff, "介護事業所社員")
        ShowNumber(no)
        SetButtonOnOff(2, DataView101.Count)
        Edit102.Focus()
        Exit Sub
ErrorHandler:
        ' Error 5 is a number the table already holds; any other goes on with the next statement.
        If Err.Number = 5 Then
            MsgBox("事業所番号に誤りがあります！！", MsgBoxStyle.Critical, "エラー！！")
            Exit Sub
        End If
        Resume Next
    End Sub

    Private Sub Button206_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button206.Click
        On Error GoTo ErrorHandler
        If DataView201.Count < 1 OrElse CInt(Number202.Value) = 0 Then Exit Sub
        If Not CheckMsg(StaffErrorCheck()) Then Exit Sub
        If MsgBox("データベースを更新します。", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "更新") = MsgBoxResult.Cancel Then Exit Sub
        fg201.Enabled = True
        BindingContext(DataView201).EndCurrentEdit()
        odaStaff.Update(dsStaff, "介護事業所社員")
        SetStaffButtonOnOff(2, DataView201.Count)
        Edit203.Focus()
        Exit Sub
ErrorHandler:
        If Err.Number = 5 Then
            MsgBox("社員番号に誤りがあります！！", MsgBoxStyle.Critical, "エラー！！")
            Exit Sub
        End If
        Resume Next
    End Sub

    ''' <summary>
    ''' Marks the office on screen and its staff deleted; the database loses them at the next save.
    ''' </summary>
    Private Sub Button107_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button107.Click
        If DataView101.Count < 1 Then Exit Sub
        If MsgBox("表示中のデータを削除します。", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "削除") = MsgBoxResult.Cancel Then Exit Sub
        Do While DataView201.Count > 0
            DataView201.Delete(0)
        Loop
        DataView101.Delete(RecordPos)
        RecordPos = Math.Min(RecordPos, DataView101.Count - 1)
        ShowRecord(RecordPos)
        SetTextBoxOnOff(DataView101.Count)
        SetButtonOnOff(3, DataView101.Count)
    End Sub

    Private Sub Button207_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button207.Click
        If DataView201.Count < 1 Then Exit Sub
        If MsgBox("表示中のデータを削除します。", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question, "削除") = MsgBoxResult.Cancel Then Exit Sub
        DataView201.Delete(StaffPos)
        StaffPos = Math.Min(StaffPos, DataView201.Count - 1)
        ShowStaff(StaffPos)
        SetStaffOnOff(DataView201.Count)
        SetStaffButtonOnOff(3, DataView201.Count)
    End Sub

    ''' <summary>
    ''' Drops the changes of the office on screen, or the office just added, and goes back to the
    ''' office shown before.
    ''' </summary>
    Private Sub Button108_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button108.Click
        fg101.Enabled = True
        BindingContext(DataView101).CancelCurrentEdit()
        RecordPos = -1
        ShowRecord(Math.Min(wRecordPos, DataView101.Count - 1))
        SetTextBoxOnOff(DataView101.Count)
        SetButtonOnOff(4, DataView101.Count)
        Edit102.Focus()
    End Sub

    Private Sub Button208_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button208.Click
        fg201.Enabled = True
        BindingContext(DataView201).CancelCurrentEdit()
        StaffPos = -1
        ShowStaff(Math.Min(wStaffPos, DataView201.Count - 1))
        SetStaffOnOff(DataView201.Count)
        SetStaffButtonOnOff(4, DataView201.Count)
        Edit203.Focus()
    End Sub

    Private Sub Button109_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button109.Click
        PrintSub(True)
    End Sub

    Private Sub Button114_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button114.Click
        PrintSub(False)
    End Sub

    Private Sub Button111_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button111.Click
        Help.ShowHelp(New Control(), HelpProvider1.HelpNamespace, HelpNavigator.Topic, "html\Mainte03.html")
    End Sub

    Private Sub Button112_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button112.Click
        FindName("居宅支援事業所名", InputBox("検索する名前を入力して下さい。", "漢字名検索"))
    End Sub

    Private Sub Button113_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button113.Click
        FindName("居宅支援事業所カナ", InputBox("検索するカナ名を入力して下さい。", "カナ名検索"))
    End Sub

    ''' <summary>
    ''' Shows the first office, in the sort on screen, whose column holds the text; an empty text
    ''' (also Cancel) does nothing.
    ''' </summary>
    Private Sub FindName(ByVal col As String, ByVal wTarget As String)
        Dim i As Integer
        If wTarget = "" Then Exit Sub
        For i = 0 To DataView101.Count - 1
            If InStr(DataView101(i)(col).ToString(), wTarget) <> 0 Then
                ShowRecord(i)
                Exit For
            End If
        Next
    End Sub

    Private Sub MixedControl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton301.CheckedChanged, RadioButton302.CheckedChanged
        Dim no As String = CStr(Number101.Value)
        If RadioButton301.Checked Then
            DataView101.Sort = "居宅支援事業所カナ ASC"
        Else
            DataView101.Sort = "居宅支援事業所番号 ASC"
        End If
        ShowNumber(no)
    End Sub

    ''' <summary>
    ''' Shows the office numbered no wherever the sort has put it, as after a save or a new sort.
    ''' </summary>
    Private Sub ShowNumber(ByVal no As String)
        Dim i As Integer
        For i = 0 To DataView101.Count - 1
            If DataView101(i)("居宅支援事業所番号").ToString() = no Then ShowRecord(i)
        Next
    End Sub

    '郵便番号から住所を設定する
    Private Sub Mask104_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mask104.Leave
        Dim dr As DataRow
        ' Only an empty address is filled, so an address typed by hand stays.
        If Edit105.TextLength = 0 AndAlso Len(Mask104.Value) = 7 Then
            dr = dsMail.郵便番号テーブル.Rows.Find(Mask104.Value)
            If dr IsNot Nothing Then Edit105.Text = dr("都道府県").ToString() & dr("住所").ToString()
        End If
    End Sub

    Private Sub Number401_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Number401.ValueChanged
        wLeftOffset = CSng(Number401.Value)
    End Sub

    Private Sub Number402_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Number402.ValueChanged
        wTopOffset = CSng(Number402.Value)
    End Sub

    Private Sub MixedControl_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            Number101.ValueChanged, Edit102.TextChanged, Edit103.TextChanged, Mask104.TextChanged, Edit105.TextChanged, _
            Edit107.TextChanged, Edit108.TextChanged, Edit109.TextChanged, _
            Number202.ValueChanged, Edit203.TextChanged, Edit204.TextChanged
        SetErrorMark()
    End Sub

    Private Sub Panel201_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel201.Click
        ' A click on the staff panel goes to its first field.
        If Edit203.Enabled Then Edit203.Focus()
    End Sub

    Private Sub Button110_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button110.Click
        QuitSub()
    End Sub

    Private Sub Mainte03_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        QuitSub()
    End Sub

    ''' <summary>
    ''' Checks both records, offers to save unsaved changes, keeps changed print offsets with
    ''' SysSave and closes. A failed check (1) keeps the form.
    ''' </summary>
    Private Sub QuitSub()
        Dim rc1, rc2 As Integer
        If QuitFlag Then Exit Sub
        On Error GoTo ErrorHandle
        rc1 = DataErrorCheck()
        rc2 = StaffErrorCheck()
        If rc1 = 1 OrElse rc2 = 1 Then
            MsgBox("データが入力されてないか、或いは入力エラーの箇所があります（＊印の部分）", MsgBoxStyle.Exclamation, "エラー！")
            ErrFlag = True
            Exit Sub
        ElseIf rc1 = 2 OrElse rc2 = 2 Then
            MsgBox("入力推奨項目が記入されていない箇所があります（＊印の部分）", MsgBoxStyle.Exclamation, "推奨項目記入なし")
        End If
        BindingContext(DataView101).EndCurrentEdit()
        BindingContext(DataView201).EndCurrentEdit()
        If dsCompany.HasChanges() OrElse dsStaff.HasChanges() Then
            If MsgBox("編集結果が保存されていません。保存しますか？", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "保存") = MsgBoxResult.Yes Then
                odaCompany.Update(dsCompany, "介護事業所")
                odaStaff.Update(dsStaff, "介護事業所社員")
            End If
        End If
        If wLeftOffset <> LeftOffset(17) OrElse wTopOffset <> TopOffset(17) Then
            LeftOffset(17) = wLeftOffset
            TopOffset(17) = wTopOffset
            SysSave()
        End If
        ErrFlag = False
        QuitFlag = True
        Dispose()
        Exit Sub
ErrorHandle:
        If Err.Number = 5 Then
            MsgBox("番号に誤りがあります！！", MsgBoxStyle.Critical, "エラー！！")
        Else
            MsgBox(Err.Description, MsgBoxStyle.Critical, "エラー！！")
        End If
        ErrFlag = True
    End Sub

End Class
