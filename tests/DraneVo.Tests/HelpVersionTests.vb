''' <summary>
''' Opens the version dialog, checks its version label, and checks that OK hides it once messages
''' are pumped.
''' </summary>
Public Class HelpVersionTests
    Inherits ProgramTest

    <Fact>
    Public Sub VersionIsShownAndOkCloses()
        Dim f As New HelpVersion
        f.Show()
        Assert.Equal("Version 1.6.2", f.Label2.Text)
        f.Button1.PerformClick()
        Pump()
        Assert.False(f.Visible)
    End Sub

End Class
