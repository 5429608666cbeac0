''' <summary>
''' A form that copies everything under the relative DATA folder into a DATA subfolder of a
''' user-chosen folder by running Xcopy. The destination is held in SaveFolderName, which the text
''' box keeps in sync. The shared DataBackupPath is compared on exit with the value captured at
''' load. Both the return button and closing the form run QuitSub, and QuitFlag, set after the
''' button's call, makes later QuitSub calls return at once.
''' </summary>
Public Class Backup
    Inherits System.Windows.Forms.Form

    Dim SaveFolderName As String
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub

#End Region

    Dim wDataBackupPath As String
    Dim QuitFlag As Boolean

    Private Sub Backup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = "データバックアップ"
        Label1.Text = CurrentYear & "年 " & CurrentMonth & "月度"
        Me.Location = New System.Drawing.Point(CurrentPositionX, CurrentPositionY)
        ToolTip1.SetToolTip(Me.Button101, "バックアップ処理の実行")
        ToolTip1.SetToolTip(Me.Button102, "ヘルプ画面の表示")
        ToolTip1.SetToolTip(Me.Button103, "初期メニュー画面に戻る")
        ToolTip1.SetToolTip(Me.Button104, "保存先のフォルダーを指定する")

        QuitFlag = False
        ' The load-time path is kept so QuitSub can tell whether the destination was changed by
        ' browsing.
        wDataBackupPath = DataBackupPath
        ' Setting the text fires TextChanged, which copies the path into SaveFolderName, so a
        ' remembered destination works without browsing.
        Edit1.Text = DataBackupPath
    End Sub

    Private Sub Button101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button101.Click
        On Error GoTo L0

        Dim CmdStr As String
        Dim CmdRet As Integer
        Dim ans As Integer
        Dim src As String
        Dim dst As String

        ' An empty destination means nothing was loaded, typed or chosen, so the click does
        ' nothing.
        If SaveFolderName = "" Then Exit Sub
        'ユーザーに保存確認を促すメッセージを表示する
        ans = MsgBox("指定したフォルダーへ全てのデータをバックアップします。", _
            MsgBoxStyle.OkCancel Or _
            MsgBoxStyle.Exclamation, _
            "バックアップ")
        If ans = MsgBoxResult.Cancel Then Exit Sub
        '待機カーソルに変更
        Cursor.Current = Cursors.WaitCursor
        src = "DATA\*.*"
        dst = SaveFolderName & "\DATA"
        If Not System.IO.Directory.Exists(dst) Then MkDir(dst)
        dst = dst & "\*.*"
        ' For SaveFolderName "D:\Bk" this builds "Xcopy" DATA\*.* "D:\Bk\DATA\*.*" /S /Y: /S takes
        ' non-empty subfolders and /Y overwrites without asking.
        CmdStr = """Xcopy"" " & src & " """ & dst & """ /S /Y"
        ' Waiting for Xcopy makes the completion message appear only after copying; its exit code
        ' is not checked.
        CmdRet = Shell(CmdStr, AppWinStyle.NormalFocus, True)
        MsgBox("バックアップが終了しました。", MsgBoxStyle.Information)
        '元に戻る
        Cursor.Current = Cursors.Default
        Exit Sub

L0:
        ' An existing DATA folder is reused; any other error ends the backup and is reported.
        Cursor.Current = Cursors.Default
        MsgBox(Err.Description, MsgBoxStyle.Critical, "バックアップ")
        Exit Sub
    End Sub

    Private Sub Button102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button102.Click
        Help.ShowHelp(New Control(), HelpProvider1.HelpNamespace, HelpNavigator.Topic, "html\DataBackup.html")
    End Sub

    Private Sub Button104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button104.Click

        Dim wFolder As String = SetFolderSub()
        If wFolder = "" Then Exit Sub
        SaveFolderName = wFolder
        ' Only browsing changes DataBackupPath; typing in Edit1 alone never makes QuitSub save.
        DataBackupPath = SaveFolderName
        Edit1.Text = DataBackupPath
    End Sub

    Private Sub Button103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button103.Click
        QuitSub()
        QuitFlag = True
    End Sub

    Private Sub Backup_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        QuitSub()
    End Sub

    Private Sub QuitSub()
        If QuitFlag Then
            Exit Sub
        End If

        If DataBackupPath <> wDataBackupPath Then
            SysSave()
        End If

        Dispose()
    End Sub

    Private Sub Edit1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Edit1.TextChanged
        SaveFolderName = Edit1.Text
    End Sub

    Private Function SetFolderSub() As String

        ' An empty result tells Button104_Click the dialog was cancelled.
        SetFolderSub = ""

        '[フォルダ参照]ダイアログが選択された時
        If FolderBrowserDialog1.ShowDialog() = _
            DialogResult.OK Then
            SetFolderSub = FolderBrowserDialog1.SelectedPath
        End If
        '[キャンセル]がクリックされた時
    End Function
End Class
