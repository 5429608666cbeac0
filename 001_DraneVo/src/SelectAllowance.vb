''' <summary>
''' サービス（介護給付費）の選択：利用者予定入力の行の種類・項目を選ぶ。
''' 入力：CommonLineNum, CommonKind, CommonItem, CommonUserStartTime, CommonUserEndTime。
''' 選択：CommonKind ～ CommonKaigoKind にそのサービスの値。中止：CommonKind = CommonItem = -1。
''' </summary>
Public Class SelectAllowance
    Inherits System.Windows.Forms.Form

    Private Sub SelectAllowance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer

        odaAllowance.Fill(dsAllowance, "介護給付費")
        Label101.Text = "番号 " & CommonLineNum & "　時間 " & CommonUserStartTime & "～" & CommonUserEndTime

        '今の種類・項目を選んでおく
        For i = 0 To DataView1.Count - 1
            ' If several rows match, the last one stays selected. With no match, nothing is
            ' selected.
            If DataView1(i)("種類") = CommonKind And DataView1(i)("項目") = CommonItem Then
                ListBox101.SelectedIndex = i
            End If
        Next

        '選ばずに閉じたとき
        CommonKind = -1
        ' The -1 defaults are set only after the preselection, which still needs the incoming
        ' values. A selection overwrites them.
        CommonItem = -1
    End Sub

    Private Sub ListBox101_Format(ByVal sender As Object, ByVal e As System.Windows.Forms.ListControlConvertEventArgs) Handles ListBox101.Format
        Dim r As DataRowView = e.ListItem
        ' Only the display text is built here; the selection still reads its fields from
        ' DataView1.
        e.Value = r("種類") & "-" & r("項目") & "　" & r("介護サービス内容") & "（" & r("単位数") & "単位）"
    End Sub

    '選択（ダブルクリックも）
    Private Sub Button101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button101.Click, ListBox101.DoubleClick
        Dim r As DataRowView

        ' With nothing selected, the click does nothing and the form stays open. The index is read
        ' against DataView1, so the list must show that view in its order.
        If ListBox101.SelectedIndex < 0 Then Exit Sub
        r = DataView1(ListBox101.SelectedIndex)
        CommonKind = r("種類")
        CommonItem = r("項目")
        CommonService = r("介護サービス内容")
        CommonUnit = r("単位数")
        CommonKaigoUmu = r("要介護有無")
        CommonKaigo1 = r("要介護１")
        CommonKaigo2 = r("要介護２")
        CommonCalcGroup = r("算定区分")
        CommonCalcUnit = r("算定単位")
        CommonKaigoKind = r("介護種類")
        Me.Close()
    End Sub

End Class
