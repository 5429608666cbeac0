' Shows a menu of operation demos in which each of thirteen link labels launches its own demo
' program, chosen by the link's TabIndex. On load the form is placed at CurrentPositionX and
' CurrentPositionY and tooltips are set on its two buttons. Each demo runs synchronously, so this
' form's thread waits until the demo exits. Button102 opens a help topic, while Button101 or
' closing the window disposes the form.
Option Strict Off
Option Explicit On 
Imports CrystalDecisions.CrystalReports.Engine

Public Class DemoForm

    Private Sub DemoForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form stays hidden with a wait cursor while its position and tooltips are set, and is
        ' shown again at the end of this handler.
        Me.Visible = False
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        '画面の表示
        Me.Text = "操作デモ"
        ' Uses the shared coordinates instead of the designer's start position.
        Me.Location = New Point(CurrentPositionX, CurrentPositionY)

        'ToolTipの設定
        ToolTip1.SetToolTip(Me.Button101, "初期メニュー画面に戻る")
        ToolTip1.SetToolTip(Me.Button102, "ヘルプ画面の表示")

        System.Windows.Forms.Cursor.Current = Cursors.Default
        Me.Visible = True
    End Sub


    Private Sub MixedControled_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked, LinkLabel10.LinkClicked, LinkLabel11.LinkClicked, LinkLabel12.LinkClicked, LinkLabel13.LinkClicked, LinkLabel2.LinkClicked, LinkLabel3.LinkClicked, LinkLabel4.LinkClicked, LinkLabel5.LinkClicked, LinkLabel6.LinkClicked, LinkLabel7.LinkClicked, LinkLabel8.LinkClicked, LinkLabel9.LinkClicked

        Dim ShellStr As String
        Dim ret As Integer

        ' Because sender is Object, tabindex is resolved at run time through late binding, which
        ' Option Strict Off allows; a TabIndex outside 101 to 113 matches no case and nothing is
        ' launched.
        Select Case sender.tabindex
            Case 101 '利用者予定入力（行の追加例）
                ' The doubled quotes wrap the relative path in quotation marks, and that path is
                ' resolved against the current working directory.
                ShellStr = """demo\demo01.exe"""
                ' Wait is True with no timeout given, so this call blocks until the demo program
                ' closes.
                ret = Shell(ShellStr, AppWinStyle.NormalFocus, True)

            Case 102 'ヘルパー員予定入力例
                ShellStr = """demo\demo02.exe"""
                ret = Shell(ShellStr, AppWinStyle.NormalFocus, True)

            Case 103 'ヘルパー員予定入力例（ヘルパー員予定表参照入力）
                ShellStr = """demo\demo03.exe"""
                ret = Shell(ShellStr, AppWinStyle.NormalFocus, True)

            Case 104 'ヘルパー員別実績入力例
                ShellStr = """demo\demo04.exe"""
                ret = Shell(ShellStr, AppWinStyle.NormalFocus, True)

            Case 105 'サービス利用票の印刷例
                ShellStr = """demo\demo05.exe"""
                ret = Shell(ShellStr, AppWinStyle.NormalFocus, True)

            Case 106 '勤務形態一覧表・提出用の印刷例
                ShellStr = """demo\demo06.exe"""
                ret = Shell(ShellStr, AppWinStyle.NormalFocus, True)

            Case 107 'ヘルパー員月間予定表の印刷
                ShellStr = """demo\demo07.exe"""
                ret = Shell(ShellStr, AppWinStyle.NormalFocus, True)

            Case 108 'ヘルパー員月間勤務割表の印刷例
                ShellStr = """demo\demo08.exe"""
                ret = Shell(ShellStr, AppWinStyle.NormalFocus, True)

            Case 109 '請求書の印刷例（プレビュー）
                ShellStr = """demo\demo09.exe"""
                ret = Shell(ShellStr, AppWinStyle.NormalFocus, True)

            Case 110 '利用者管理データの編集例
                ShellStr = """demo\demo10.exe"""
                ret = Shell(ShellStr, AppWinStyle.NormalFocus, True)

            Case 111 'ヘルパー員管理データの編集例
                ShellStr = """demo\demo11.exe"""
                ret = Shell(ShellStr, AppWinStyle.NormalFocus, True)

            Case 112 '祝祭日データの入力例
                ShellStr = """demo\demo12.exe"""
                ret = Shell(ShellStr, AppWinStyle.NormalFocus, True)

            Case 113 'データバックアップ
                ShellStr = """demo\demo13.exe"""
                ret = Shell(ShellStr, AppWinStyle.NormalFocus, True)

        End Select

    End Sub

    'ヘルプ呼び出し
    Private Sub Button102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button102.Click
        ' Opens the named topic page inside the help file set as HelpProvider1's HelpNamespace.
        Help.ShowHelp(New Control, HelpProvider1.HelpNamespace, HelpNavigator.Topic, "html\DemoForm.html")
    End Sub

    '画面を閉じる
    Private Sub Button101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button101.Click
        Me.Dispose()
    End Sub

    Private Sub DemoForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Handles closing through the window itself, so the form is disposed either way.
        Me.Dispose()
    End Sub
End Class
