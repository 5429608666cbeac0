Public Class BackupTests
    Inherits ProgramTest

    <Fact>
    Public Sub BackupCopiesDataIntoTheChosenFolderAndKeepsTheFolder()
        ' Xcopy is found beside the program, in the current folder, as in the output folder.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Xcopy"), "Xcopy")
        ' The database as the program makes it.
        Using cn As New Mono.Data.Sqlite.SqliteConnection("Data Source=DATA/DraneVo.mdb")
            cn.Open()
        End Using
        Dim target As String = Path.Combine(Folder, "保存 先")
        Directory.CreateDirectory(target)
        Dim b As New Backup
        b.Show()

        b.Button101.PerformClick()
        Assert.Empty(Messages)
        Assert.False(Directory.Exists(Path.Combine(target, "DATA")))

        ' The folder dialog is answered OK with the folder already chosen in it.
        Dim dialog As Form = CType(GetType(CommonDialog).GetField("form", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(b.FolderBrowserDialog1), Form)
        Dim answer As New Timer With {.Interval = 50}
        AddHandler answer.Tick, Sub() If dialog.Visible Then dialog.DialogResult = DialogResult.OK
        answer.Start()
        b.FolderBrowserDialog1.SelectedPath = target
        b.Button104.PerformClick()
        answer.Dispose()
        Assert.Equal(target, b.Edit1.Text)
        ' Cancelling the dialog keeps the folder.
        Dim cancel As New Timer With {.Interval = 50}
        AddHandler cancel.Tick, Sub() If dialog.Visible Then dialog.DialogResult = DialogResult.Cancel
        cancel.Start()
        b.Button104.PerformClick()
        cancel.Dispose()
        Assert.Equal(target, b.Edit1.Text)

        b.Button101.PerformClick()
        Assert.Equal(New String() {"指定したフォルダーへ全てのデータをバックアップします。", "バックアップが終了しました。"}, Messages.ToArray())
        For Each f As String In New String() {"DraneVo.mdb", "DraneVo.sql", "SYSDATA/SYSDATA.DAT"}
            Assert.Equal(File.ReadAllBytes("DATA/" & f), File.ReadAllBytes(Path.Combine(target, "DATA", f)))
        Next

        b.Button103.PerformClick()
        Assert.Equal(target, File.ReadAllLines("DATA/SYSDATA/SYSDATA.DAT")(59))
    End Sub

End Class
