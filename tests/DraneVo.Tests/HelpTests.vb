Public Class HelpTests
    Inherits ProgramTest

    <Fact>
    Public Sub EveryScreensHelpButtonOpensTheViewerAtItsPageOfTheHelpFile()
        Dim viewer As String = Path.Combine(Folder, "viewer")
        Dim asked As String = Path.Combine(Folder, "asked")
        File.WriteAllText(viewer, "#!/bin/sh" & vbLf & "echo ""$1"" > """ & asked & """" & vbLf)
        Diagnostics.Process.Start("chmod", "+x " & viewer).WaitForExit()
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", viewer)
        Dim chm As String = Text.Encoding.UTF8.GetString(File.ReadAllBytes(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DraneVo.chm")))
        Dim menu As New MainMenu
        menu.Show()
        Dim opened As Integer = 0
        For Each b As Button In menu.Controls.OfType(Of Button)().ToList()
            b.PerformClick()
            Dim f As Form = Application.OpenForms(Application.OpenForms.Count - 1)
            Dim help As Button = HelpButton(f)
            If help IsNot Nothing Then
                File.Delete(asked)
                help.PerformClick()
                For i As Integer = 1 To 100
                    If File.Exists(asked) AndAlso File.ReadAllText(asked) <> "" Then Exit For
                    Threading.Thread.Sleep(50)
                Next
                Assert.True(File.Exists(asked), b.Text)
                Dim topic As String = File.ReadAllText(asked).Trim()
                Assert.StartsWith("DraneVo.chm::/html\", topic)
                Assert.Contains("/html/" & topic.Substring(19), chm)
                opened += 1
            End If
            f.Dispose()
        Next
        Assert.True(opened > 10)
    End Sub

    Private Shared Function HelpButton(ByVal c As Control) As Button
        For Each child As Control In c.Controls
            If TypeOf child Is Button AndAlso child.Text = "ヘルプ" Then Return CType(child, Button)
            Dim found As Button = HelpButton(child)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

End Class
