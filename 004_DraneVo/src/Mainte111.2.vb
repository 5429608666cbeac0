Partial Public Class Mainte111
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the company details and system settings held in shared settings, and the office and
    ''' staff selection lists, then writes them back on confirm or on close. Some settings change as
    ''' soon as their field changes; QuitSub copies the other fields, checks them and saves with
    ''' SysSave. QuitFlag makes that save happen once, so a later call from the Closed handler
    ''' returns at once.
    ''' </summary>
    Dim QuitFlag As Boolean

    ''' <summary>
    ''' Mask111 to Mask126 in the order SysSave writes WorkTimeTable: mask n (from 0) holds
    ''' WorkTimeTable(n \ 8, (n \ 2) Mod 4, n Mod 2).
    ''' </summary>
    Private Function WorkMasks() As GrapeCity.Win.Input.Mask()
        ' Example: n = 11 (Mask122) gives WorkTimeTable(11 \ 8 = 1, (11 \ 2) Mod 4 = 1, 11 Mod 2 =
        ' 1). Each call builds a new array in the same order.
        Return New GrapeCity.Win.Input.Mask() {Mask111, Mask112, Mask113, Mask114, Mask115, Mask116, Mask117, Mask118, _
            Mask119, Mask120, Mask121, Mask122, Mask123, Mask124, Mask125, Mask126}
    End Function

    ''' <summary>
    ''' Fills the office and staff lists and shows the settings as they are.
    ''' </summary>
    Private Sub Mainte111_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim n As Integer
        Me.Text = "会社情報・システム設定"
        Me.Location = New System.Drawing.Point(CurrentPositionX, CurrentPositionY)
        odaCompany.Fill(dsCompany, "介護事業所")
        odaStaff.Fill(dsStaff, "介護事業所社員")
        ' The item order matches the TimeCalcRound values: index 0, 1 and 2 are the same settings.
        Combo131.Items.Add("切り上げ")
        Combo131.Items.Add("四捨五入")
        Combo131.Items.Add("切り捨て")

        Number101.Value = KaishaJigyouNum
        Edit102.Text = KaishaName
        Mask103.Text = MailNumber
        Edit104.Text = KaishaAddress1
        Edit105.Text = KaishaAddress2
        Edit106.Text = KaishaTelephon
        Edit107.Text = KaishaFax
        Edit108.Text = KaishaShienNum
        Number109.Value = KaishaTantouNum
        Edit110.Text = KaishaTantouName
        ' Uses the same index mapping as WorkTime_ValueChanged, so each mask shows the slot it
        ' later writes to.
        For n = 0 To 15
            WorkMasks()(n).Value = WorkTimeTable(n \ 8, (n \ 2) Mod 4, n Mod 2)
        Next
        Number127.Value = TimeCalcUnit
        Mask128.Text = ShouhizeiSekou
        ' The tax rates are shown in per cent.
        Number129.Value = Math.Round(Shouhizei * 100)
        Number130.Value = Math.Round(OldShouhizei * 100)
        ' A value outside 0 to 2 leaves no item selected, so TimeCalcRound keeps that value until
        ' an item is picked.
        If TimeCalcRound >= 0 And TimeCalcRound <= 2 Then Combo131.SelectedIndex = TimeCalcRound
        ' A flag value other than 0 or 1 leaves both buttons of its pair unchecked.
        RadioButton132.Checked = (KinmukeitaiOutputFlag = 1)
        RadioButton133.Checked = (KinmukeitaiOutputFlag = 0)
        RadioButton134.Checked = (NarabekaeSW = 0)
        RadioButton135.Checked = (NarabekaeSW = 1)
        RadioButton136.Checked = (AddRule = 0)
        RadioButton137.Checked = (AddRule = 1)
        Edit138.Text = KaishaSMTP
        Edit139.Text = KaishaMailNumber
        Edit140.Text = KaishaMailSubject
        Edit141.Text = KaishaMailHeader
        Edit142.Text = KaishaMailFooter
        ' Both drop-down lists start closed; each flag records whether its list is showing.
        List1Flag = False
        List2Flag = False
        QuitFlag = False
        SetErrorMark()
    End Sub

    '事業所の選択リスト
    Private Sub ButtonDown1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDown1.Click
        ' Opening or closing one list always hides the other, so at most one is visible.
        List2Flag = False
        ListBox2.Visible = False
        If List1Flag Then
            List1Flag = False
            ListBox1.Visible = False
        Else
            ' Nothing is selected, so a click on any office, the first one too, picks it.
            ListBox1.SelectedIndex = -1
            List1Flag = True
            ListBox1.Visible = True
        End If
    End Sub

    '担当者の選択リスト: the staff of the office in Number101, or all staff while none is set.
    Private Sub ButtonDown2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDown2.Click
        List1Flag = False
        ListBox1.Visible = False
        If List2Flag Then
            List2Flag = False
            ListBox2.Visible = False
        Else
            If Number101.Value = 0 Then
                DataView1.RowFilter = ""
            Else
                ' Example: office 12 gives the filter "居宅支援事業所番号 = 12".
                DataView1.RowFilter = "居宅支援事業所番号 = " & CStr(CInt(Number101.Value))
            End If
            ListBox2.SelectedIndex = -1
            List2Flag = True
            ListBox2.Visible = True
        End If
    End Sub

    ' The settings below follow their fields as they change; the confirm button takes the rest.
    Private Sub Edit105_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Edit105.TextChanged
        ' These handlers change the shared setting at once, before any check in QuitSub.
        KaishaAddress2 = Edit105.Text
    End Sub

    Private Sub Edit140_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Edit140.TextChanged
        KaishaMailSubject = Edit140.Text
    End Sub

    Private Sub Edit141_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Edit141.TextChanged
        KaishaMailHeader = Edit141.Text
    End Sub

    Private Sub Edit142_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Edit142.TextChanged
        KaishaMailFooter = Edit142.Text
    End Sub

    ' An empty mask keeps an empty setting rather than its literals.
    Private Sub Mask103_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mask103.ValueChanged
        If Mask103.Value = "" Then MailNumber = "" Else MailNumber = Mask103.Text
    End Sub

    Private Sub Mask128_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mask128.ValueChanged
        If Mask128.Value = "" Then ShouhizeiSekou = "" Else ShouhizeiSekou = Mask128.Text
    End Sub

    '勤務時間帯
    Private Sub WorkTime_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            Mask111.ValueChanged, Mask112.ValueChanged, Mask113.ValueChanged, Mask114.ValueChanged, _
            Mask115.ValueChanged, Mask116.ValueChanged, Mask117.ValueChanged, Mask118.ValueChanged, _
            Mask119.ValueChanged, Mask120.ValueChanged, Mask121.ValueChanged, Mask122.ValueChanged, _
            Mask123.ValueChanged, Mask124.ValueChanged, Mask125.ValueChanged, Mask126.ValueChanged
        ' IndexOf finds the mask in the same order that Load uses, so the value goes back to the
        ' slot the mask was filled from.
        Dim n As Integer = Array.IndexOf(WorkMasks(), sender)
        WorkTimeTable(n \ 8, (n \ 2) Mod 4, n Mod 2) = sender.Value
    End Sub

    '時間計算の端数処理: 0 切り上げ, 1 四捨五入, 2 切り捨て
    Private Sub Combo131_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combo131.SelectedIndexChanged
        TimeCalcRound = Combo131.SelectedIndex
    End Sub

    '郵便番号: a code begun but short of 7 digits keeps the focus.
    Private Sub Mask103_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Mask103.Leave
        ' Example: three digits typed keep the focus here; an empty code or a full seven digits
        ' let it leave.
        If Len(Mask103.Value) > 0 And Len(Mask103.Value) < 7 Then Mask103.Focus()
    End Sub

    '確定
    Private Sub Button103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button103.Click
        QuitSub()
    End Sub

    Private Sub Button104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button104.Click
        Help.ShowHelp(New Control(), HelpProvider1.HelpNamespace, HelpNavigator.Topic, "html\Mainte111.html")
    End Sub

    Private Sub Mainte111_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closed
        ' Closing the window runs the same check and save as the confirm button.
        QuitSub()
    End Sub

    ''' <summary>
    ''' Checks the fields (1 stops, 2 asks), takes the fields that have no change handler into
    ''' their settings, writes SYSDATA.DAT with SysSave and closes.
    ''' </summary>
    Private Sub QuitSub()
        ' Set only after a save, so the Closed handler that may follow the confirm button does
        ' nothing more.
        If QuitFlag Then Exit Sub
        ' 1 returns with nothing saved; 2 returns only if the user answers No, and otherwise goes
        ' on to save.
        Select Case DataErrorCheck()
            Case 1
                MsgBox("データが入力されてないか、或いは入力エラーの箇所があります（＊印の部分）", MsgBoxStyle.Exclamation, "エラー！")
                Exit Sub
            Case 2
                If MsgBox("入力推奨項目が記入されていませんが無視しますか？（＊印の部分）", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation, "推奨項目記入なし") = MsgBoxResult.No Then Exit Sub
        End Select
        ' The fields without change handlers are copied into their settings only here, after the
        ' check.
        KaishaJigyouNum = CInt(Number101.Value)
        KaishaName = Edit102.Text
        KaishaAddress1 = Edit104.Text
        KaishaTelephon = Edit106.Text
        KaishaFax = Edit107.Text
        KaishaShienNum = Edit108.Text
        KaishaTantouNum = CInt(Number109.Value)
        KaishaTantouName = Edit110.Text
        TimeCalcUnit = CInt(Number127.Value)
        ' Back from per cent: 10 becomes 0.1.
        Shouhizei = CSng(Number129.Value / 100)
        OldShouhizei = CSng(Number130.Value / 100)
        KaishaSMTP = Edit138.Text
        KaishaMailNumber = Edit139.Text
        ' The settings are written before QuitFlag is set and the form is disposed.
        SysSave()
        QuitFlag = True
        Dispose()
    End Sub

End Class
