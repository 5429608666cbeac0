''' <summary>
''' Drives the licence dialog Mainte114 and reads RunMode after 中止 to see whether the trial lets the
''' program run (0) or locks it (-1). StoreTime writes the trial times Time1 and Time2 through the
''' licence library, so each test sets its dates before the dialog opens. The last test opens the
''' dialog from the menu, where it is modal, and checks that the locked mode disables two print
''' buttons of CarePrint01.
''' </summary>
Public Class LicenceTests
    Inherits ProgramTest

    ''' <summary>Stores a trial date as the licence library keeps it (SYSTEMTIME, 16 bytes).</summary>
    Private Shared Sub StoreTime(ByVal name As String, ByVal t As Date)
        ' Eight 16-bit fields, each stored low byte first: year, month, day of week, day, hour,
        ' minute, second and milliseconds (0). For the year 2026 (07EA hex), the first two bytes
        ' are EA and 07.
        Dim b(15) As Byte
        Dim w() As Integer = {t.Year, t.Month, t.DayOfWeek, t.Day, t.Hour, t.Minute, t.Second, 0}
        For i As Integer = 0 To 7
            b(2 * i) = CByte(w(i) And 255)
            b(2 * i + 1) = CByte(w(i) >> 8)
        Next
        mmagicF.mfOperateRegData(1, 3, REGISTRY02, name, 3, b, 16)
    End Sub

    ''' <summary>Opens the licence dialog as the start does and closes it with 中止.</summary>
    Private Shared Function CancelDialog() As Integer
        Dim f As New Mainte114
        f.Show()
        Assert.Equal("ライセンスキーを入力して確定ボタンを押して下さい。", f.LabelMsg.Text)
        f.Button102.PerformClick()
        Return RunMode
    End Function

    <Fact>
    Public Sub TrialStartsOnFirstCloseAndRunsWithinSixtyDays()
        RunMode = 0
        Assert.Equal(0, CancelDialog())
        ' The first close leaves the .mmagic1F file in the data folder.
        Assert.True(File.Exists(Path.Combine(Folder, ".mmagic1F")))
        ' Sixty days back is still inside the trial.
        StoreTime("Time1", Now.AddDays(-60))
        Assert.Equal(0, CancelDialog())
    End Sub

    <Fact>
    Public Sub TrialPastSixtyDaysLocksTheProgram()
        RunMode = 0
        StoreTime("Time1", Now.AddDays(-61))
        StoreTime("Time2", Now.AddDays(-61))
        Assert.Equal(-1, CancelDialog())
    End Sub

    <Fact>
    Public Sub ClockBeforeTheLastStartLocksTheProgram()
        RunMode = 0
        StoreTime("Time1", Now)
        ' With Time2 two days ahead, the clock reads earlier than the stored time.
        StoreTime("Time2", Now.AddDays(2))
        Assert.Equal(-1, CancelDialog())
    End Sub

    <Fact>
    Public Sub TypedKeyIsRefused()
        RunMode = 0
        Dim f As New Mainte114
        f.Show()
        f.Edit101.Text = "ABCD" : f.Edit102.Text = "12345" : f.Edit103.Text = "67890"
        f.Edit104.Text = "ABCDE" : f.Edit105.Text = "FGHIJ"
        f.Button101.PerformClick()
        Assert.Equal("正規のライセンスキーを入力して下さい。", f.LabelMsg.Text)
        Assert.Equal(0, RunMode)
        Assert.True(f.Visible)
    End Sub

    <Fact>
    Public Sub LicenceDialogFromTheMenuChecksTheTrialBeforeAnyScreenOpens()
        RunMode = 0
        StoreTime("Time1", Now.AddDays(-61))
        StoreTime("Time2", Now.AddDays(-61))
        Dim menu As New MainMenu
        menu.Show()
        Dim modal As Boolean
        ' PerformClick on the menu button blocks in the modal dialog's loop, so the cancel is
        ' queued beforehand and runs inside that loop.
        menu.BeginInvoke(New MethodInvoker(Sub()
                                               Dim d As Mainte114 = Application.OpenForms.OfType(Of Mainte114)().First()
                                               modal = d.Modal
                                               d.Button102.PerformClick()
                                           End Sub))
        menu.Controls.OfType(Of Button)().First(Function(b) b.Tag Is GetType(Mainte114)).PerformClick()
        Assert.True(modal)
        Assert.True(menu.Enabled)
        Assert.Equal(-1, RunMode)
        ' A locked RunMode reaches screens opened afterwards.
        menu.Controls.OfType(Of Button)().First(Function(b) b.Tag Is GetType(CarePrint01)).PerformClick()
        Dim f As CarePrint01 = Application.OpenForms.OfType(Of CarePrint01)().First()
        Assert.False(f.Button104.Enabled)
        Assert.False(f.Button105.Enabled)
    End Sub

End Class
