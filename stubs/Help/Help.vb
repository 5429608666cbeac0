' Stand-in for System.Windows.Forms.Help, whose topic overload Mono leaves as a stub that does
' nothing: it hands the help file and topic on to Mono's keyword overload, which runs the viewer
' named by MONO_HELP_VIEWER with "<file>::/<topic>".
Namespace Global.System.Windows.Forms

    Public NotInheritable Class Help

        Private Shared ReadOnly MonoHelp As Type = GetType(Control).Assembly.GetType("System.Windows.Forms.Help")

        Public Shared Sub ShowHelp(ByVal parent As Control, ByVal url As String, ByVal command As HelpNavigator, ByVal parameter As Object)
            MonoHelp.GetMethod("ShowHelp", New Type() {GetType(Control), GetType(String), GetType(String)}).Invoke(Nothing, New Object() {parent, url, CStr(parameter)})
        End Sub

    End Class

End Namespace
