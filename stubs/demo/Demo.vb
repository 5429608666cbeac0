' Stand-in for the operation demos demo\demo01.exe … demo13.exe that DemoForm runs, recorded media
' that cannot be had: a blank window titled with the name it was started by, which the user closes.
Module Demo
    Public Sub Main()
        System.Windows.Forms.Application.Run(New System.Windows.Forms.Form With {.Text = System.IO.Path.GetFileName(System.Windows.Forms.Application.ExecutablePath)})
    End Sub
End Module
