''' <summary>
''' Opens each screen from the main menu and searches its control tree depth-first for a button
''' captioned ヘルプ. It clicks that button and checks the topic the help viewer receives. A shell
''' script set as the viewer writes its argument to a file; CheckHelp polls that file, looks the
''' page up in the help file, then closes the screen.
''' </summary>
Public Class HelpTests
    Inherits ProgramTest

    <Fact>
    Public Sub EveryScreensHelpButtonOpensTheViewerAtItsPageOfTheHelpFile()
        Dim viewer As String = Path.Combine(Folder, "viewer")
        Dim asked As String = Path.Combine(Folder, "asked")
        ' The script writes its first argument, the topic, to the file at asked.
        File.WriteAllText(viewer, "#!/bin/sh" & vbLf & "echo ""$1"" > """ & asked & """" & vbLf)
        Diagnostics.Process.Start("chmod", "+x " & viewer).WaitForExit()
        ' The test relies on the help call starting the program named in MONO_HELP_VIEWER.
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", viewer)
        Dim chm As String = Text.Encoding.UTF8.GetString(File.ReadAllBytes(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DraneVo.chm")))
        Dim menu As New MainMenu
        menu.Show()
        Dim opened As Integer = 0
        For Each b As Button In menu.Controls.OfType(Of Button)().ToList()
            ' The newest open form is the screen the click has just opened.
            Dim check As New MethodInvoker(Sub() opened += CheckHelp(Application.OpenForms(Application.OpenForms.Count - 1), b.Text, asked, chm))
            ' The licence dialog is modal: it is checked from its own message loop.
            If b.Tag Is GetType(Mainte114) Then menu.BeginInvoke(check)
            b.PerformClick()
            If b.Tag IsNot GetType(Mainte114) Then check()
        Next
        Assert.True(opened > 10)
    End Sub

    ''' <summary>Clicks the screen's help button, if it has one, checks the topic the viewer is given and closes the screen.</summary>
    Private Shared Function CheckHelp(ByVal f As Form, ByVal caption As String, ByVal asked As String, ByVal chm As String) As Integer
        Dim help As Button = HelpButton(f)
        If help IsNot Nothing Then
            File.Delete(asked)
            help.PerformClick()
            ' The viewer runs on its own, so the file is polled for up to 100 × 50 ms, five
            ' seconds.
            For i As Integer = 1 To 100
                If File.Exists(asked) AndAlso File.ReadAllText(asked) <> "" Then Exit For
                Threading.Thread.Sleep(50)
            Next
            Assert.True(File.Exists(asked), caption)
            Dim topic As String = File.ReadAllText(asked).Trim()
            Assert.StartsWith("DraneVo.chm::/html\", topic)
            ' Substring(19) cuts off the 19 characters of "DraneVo.chm::/html\". The page name
            ' left over must appear as /html/<page> in the help file's text.
            Assert.Contains("/html/" & topic.Substring(19), chm)
        End If
        f.Close()
        f.Dispose()
        Return If(help Is Nothing, 0, 1)
    End Function

    Private Shared Function HelpButton(ByVal c As Control) As Button
        For Each child As Control In c.Controls
            If TypeOf child Is Button AndAlso child.Text = "ヘルプ" Then Return CType(child, Button)
            Dim found As Button = HelpButton(child)
            If found IsNot Nothing Then Return found
        Next
        Return Nothing
    End Function

End Class
