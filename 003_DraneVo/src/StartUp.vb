Module StartUp

    ''' <summary>
    ''' Loads the settings, asks for the password when one is set, runs the licence check and
    ''' shows the initial menu.
    ''' </summary>
    Public Sub Main()
        Application.EnableVisualStyles()
        SysLoad()
        If PassWord <> "" Then
            Dim pw As New InpPW
            pw.ShowDialog()
            pw.Dispose()
            If InputPassWord <> PassWord Then
                Exit Sub
            End If
        End If
        CurrentPositionX = 0
        CurrentPositionY = 0
        Dim lk As New Mainte114
        lk.ShowDialog()
        Application.Run(New MainMenu)
    End Sub

End Module
