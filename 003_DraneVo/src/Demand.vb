''' <summary>
''' Billing menu form: on load it shows the current year and month, positions itself and sets
''' tooltips; buttons open two sub-forms, show a help topic, or dispose the form. QuitFlag is shared
''' between the quit button and the Closed handler so that QuitSub disposes only while the flag is
''' unset.
''' </summary>
Public Class Demand
	Inherits System.Windows.Forms.Form

	Dim QuitFlag As Boolean

    Private Sub Demand_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '初期処理
        Me.Visible = False
        'カーソルを待機状態にする
        Cursor.Current = Cursors.WaitCursor

        '画面項目の値設定
        Me.Text = "請求処理"
        Label1.Text = CurrentYear & "年 " & CurrentMonth & "月度"
        'テスト時用
        If RunMode = 1 Then
            PictureBox1.Visible = False
        Else
            PictureBox1.Visible = True
        End If

        ' The position comes from the shared CurrentPositionX and CurrentPositionY values.
        Me.Location = New Point(CurrentPositionX, CurrentPositionY)

        '制御文字
        ToolTip1.SetToolTip(Button103, "ヘルプ画面の表示")
        ToolTip1.SetToolTip(Button104, "初期メニュー画面に戻る")
        QuitFlag = False

        'カーソルを元に戻す
        Cursor.Current = Cursors.Default

        ' The form stays hidden until all setup above is done.
        Me.Visible = True

    End Sub

    Private Sub Button101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button101.Click

        ' Each click creates a new non-modal Demand01, so repeated clicks open several copies.
        Dim f As New Demand01
        f.Show()

    End Sub

    Private Sub Button102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button102.Click

        Dim f As New Demand02
        f.Show()

    End Sub

    Private Sub Button103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button103.Click

        'ヘルプ表示
        Help.ShowHelp(New Control, HelpProvider1.HelpNamespace, HelpNavigator.Topic, "html\DemandMenu.html")

    End Sub

    Private Sub Button104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button104.Click

        QuitSub()
        ' The flag is set after QuitSub runs, so any later QuitSub call, such as from Closed,
        ' returns without disposing.
        QuitFlag = True

    End Sub

    Private Sub Demand_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed

        QuitSub()

    End Sub

    Private Sub QuitSub()

        'すでに終了しているとき
        If QuitFlag Then
            Exit Sub
        End If
        Me.Dispose()

    End Sub

End Class
