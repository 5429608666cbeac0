''' <summary>
''' Builds thirteen demo programs with a shell script and clicks each link of DemoForm in turn. A
''' shared log then shows that every click ran its own demo to the end before returning.
''' </summary>
Public Class DemoFormTests
    Inherits ProgramTest

    <Fact>
    Public Sub EachLinkRunsItsDemoAndWaitsForIt()
        ' Demos that wait a moment, then note their name: laid out as the build lays out the
        ' placeholder, demo/demoNN.exe and a link named demo\demoNN.exe.
        File.WriteAllText("demo.sh", "mkdir demo; for n in 01 02 03 04 05 06 07 08 09 10 11 12 13; do" & vbLf &
            "printf '#!/bin/sh\nsleep 0.2\nbasename $0 >> demo.log\n' > demo/demo$n.exe" & vbLf &
            "chmod +x demo/demo$n.exe; ln -s demo/demo$n.exe 'demo\demo'$n.exe; done" & vbLf)
        ' The links named with a backslash make the form's Windows-style demo\demoNN.exe paths
        ' resolve on a Unix file system.
        Using p As System.Diagnostics.Process = System.Diagnostics.Process.Start("sh", "demo.sh")
            p.WaitForExit()
        End Using
        Dim f As New DemoForm
        f.Show()
        Dim links() As LinkLabel = {f.LinkLabel1, f.LinkLabel2, f.LinkLabel3, f.LinkLabel4, f.LinkLabel5, f.LinkLabel6, f.LinkLabel7,
                                    f.LinkLabel8, f.LinkLabel9, f.LinkLabel10, f.LinkLabel11, f.LinkLabel12, f.LinkLabel13}
        Dim expected As New List(Of String)
        For i As Integer = 1 To 13
            Dim link As LinkLabel = links(i - 1)
            Raise(link, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link.Links(0)))
            expected.Add("demo" & Format(i, "00") & ".exe")
            ' Each demo sleeps before writing its name, so a complete log right after the click
            ' shows the form waited for it.
            Assert.Equal(expected.ToArray(), File.ReadAllLines("demo.log"))
        Next
    End Sub

End Class
