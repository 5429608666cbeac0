Partial Public Class CarePrint09

    ''' <summary>
    ''' Handles the help and exit buttons of CarePrint09: help opens the CarePrint09 topic in the
    ''' help file named by HelperProvider1's namespace, and exit disposes the form.
    ''' </summary>
    Private Sub Button103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button103.Click
        ' ヘルプ
        System.Windows.Forms.Help.ShowHelp(New Control, HelpProvider1.HelpNamespace, HelpNavigator.Topic, "html\CarePrint09.html")
    End Sub

    Private Sub Button104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button104.Click
        ' 終了
        Me.Dispose()
    End Sub

End Class
