Public Class StartTests
    Inherits ProgramTest

    <Fact>
    Public Sub SettingsWrittenBySysSaveComeBackThroughSysLoad()
        CurrentYear = 2027 : CurrentMonth = 2
        PassWord = "ab1XYZ"
        Shouhizei = 0.1 : ShouhizeiSekou = "2019/10/01" : OldShouhizei = 0.08
        KaishaJigyouNum = 12 : KaishaName = "テスト介護" : MailNumber = "100-0001"
        KaishaTantouNum = 3 : KaishaTantouName = "山田"
        LeftOffset(13) = 2.5 : TopOffset(22) = -1.5
        WorkTimeTable(1, 3, 0) = "2200" : WorkTimeTable(1, 3, 1) = "0600"
        TimeCalcUnit = 1 : TimeCalcRound = 1 : SelectKenTBL(46) = 1
        KinmukeitaiOutputFlag = 1 : NarabekaeSW = 1 : AddRule = 1
        KaishaSMTP = "localhost" : KaishaMailNumber = "office@example.jp" : KaishaMailFooter = "以上"
        DataBackupPath = "/tmp/backup"
        SysSave()
        Assert.NotEqual("ab1XYZ", File.ReadAllLines(SYSFILEPATH.Replace("\", "/"))(2))

        CurrentYear = 0 : PassWord = "" : KaishaName = "" : LeftOffset(13) = 0 : TopOffset(22) = 0
        WorkTimeTable(1, 3, 1) = "" : SelectKenTBL(46) = 0 : AddRule = 0 : DataBackupPath = ""
        SysLoad()

        Assert.Equal(2027, CurrentYear) : Assert.Equal(2, CurrentMonth)
        Assert.Equal("ab1XYZ", PassWord)
        Assert.Equal(0.1!, Shouhizei) : Assert.Equal("2019/10/01", ShouhizeiSekou)
        Assert.Equal("テスト介護", KaishaName) : Assert.Equal(3, KaishaTantouNum)
        Assert.Equal(2.5!, LeftOffset(13)) : Assert.Equal(-1.5!, TopOffset(22))
        Assert.Equal("0600", WorkTimeTable(1, 3, 1))
        Assert.Equal(1, SelectKenTBL(46)) : Assert.Equal(1, AddRule)
        Assert.Equal("office@example.jp", KaishaMailNumber) : Assert.Equal("以上", KaishaMailFooter)
        Assert.Equal("/tmp/backup", DataBackupPath)
    End Sub

    <Fact>
    Public Sub PasswordIsRefusedWhenWrongAndAcceptedWhenRight()
        PassWord = "secret"
        Dim pw As New InpPW
        pw.Show()
        pw.Edit101.Text = "wrong"
        Raise(pw.Edit101, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
        Assert.Equal(New String() {"パスワードが間違っています！！"}, Messages.ToArray())
        Assert.True(pw.Visible)

        pw.Edit101.Text = "secret"
        pw.Button101.PerformClick()
        Pump()
        Assert.False(pw.Visible)
        Assert.Equal("secret", InputPassWord)
    End Sub

    <Fact>
    Public Sub MenuShowsTheMonthAndOpensEveryScreen()
        Dim menu As New MainMenu
        menu.Show()
        Assert.Contains(menu.Controls.Cast(Of Control)(), Function(c) c.Text = "2026年 12月度")
        For Each b As Button In menu.Controls.OfType(Of Button)().ToList()
            ' The licence dialog is modal: it is closed from its own message loop.
            If b.Tag Is GetType(Mainte114) Then menu.BeginInvoke(New MethodInvoker(Sub() Application.OpenForms.OfType(Of Mainte114)().First().Close()))
            b.PerformClick()
            If b.Tag Is GetType(Mainte114) Then Continue For
            Dim f As Form = Application.OpenForms(Application.OpenForms.Count - 1)
            Assert.IsType(CType(b.Tag, Type), f)
            Assert.True(f.Visible, b.Text)
            f.Close()
            Pump()
            Assert.True(menu.Visible)
        Next
    End Sub

    <Fact>
    Public Sub MonthSetOnTheMenuIsKeptAndReachesTheScreens()
        Dim menu As New MainMenu
        menu.Show()
        menu.Number101.Select()
        menu.Number101.Text = "2027"
        menu.Combo101.Select()
        menu.Combo101.SelectedIndex = 0
        Pump()
        Assert.Contains(menu.Controls.Cast(Of Control)(), Function(c) c.Text = "2027年 1月度")
        CurrentYear = 0 : CurrentMonth = 0
        SysLoad()
        Assert.Equal(2027, CurrentYear) : Assert.Equal(1, CurrentMonth)
        Dim f As New Entry01
        f.Show()
        Assert.Equal("2027", f.Label100.Text) : Assert.Equal("1", f.Combo201.Value)
    End Sub

End Class
