''' <summary>
''' Prompts for a password and checks it against the shared PassWord value, leaving the typed text
''' in the shared InputPassWord. A match from the button or the Enter key sets QuitFlag before
''' closing, so the Closed handler's QuitSub call returns early and InputPassWord keeps the entered
''' text. Cancelling or closing any other way runs QuitSub with the flag unset, so InputPassWord is
''' blanked.
''' </summary>
Public Class InpPW

    Dim QuitFlag As Boolean

    Public Sub New()
        MyBase.New()

        'Windows フォーム デザイナでのフォーム作成をサポートするために必要です。
        InitializeComponent()

    End Sub

    Private Sub InpPW_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        TextBox101.Text = ""
        QuitFlag = False

    End Sub

    Private Sub Button101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button101.Click
        InputPassWord = TextBox101.Text

        If InputPassWord <> PassWord Then
            MsgBox("パスワードが間違っています！！", MsgBoxStyle.OKOnly + MsgBoxStyle.Critical, "エラー！")
            TextBox101.Focus()

        Else
            ' Must precede Close, because Close raises Closed, whose QuitSub call would otherwise
            ' blank InputPassWord.
            QuitFlag = True
            Me.Close()

        End If
    End Sub

    Private Sub Button102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button102.Click
        Call QuitSub()
        QuitFlag = True

    End Sub

    Private Sub InpPW_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        Call QuitSub()

    End Sub

    '終了処理（サブルーチン）
    Private Sub QuitSub()

        ' Unless QuitFlag is True, InputPassWord is cleared on every close.
        If QuitFlag = True Then
            Exit Sub
        End If

        InputPassWord = ""
        Me.Close()

    End Sub

    Private Sub TextBox101_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox101.KeyPress
        Dim KeyCode As Char
        KeyCode = e.KeyChar

        Select Case KeyCode
            ' Enter repeats the OK button's check; other keys fall through to normal typing.
            Case ChrW(Keys.Enter)

                InputPassWord = TextBox101.Text

                If InputPassWord <> PassWord Then
                    MsgBox("パスワードが間違っています！！", MsgBoxStyle.OKOnly + MsgBoxStyle.Critical, "エラー！")
                    TextBox101.Focus()

                Else
                    QuitFlag = True
                    Me.Close()

                End If
        End Select
    End Sub
End Class
