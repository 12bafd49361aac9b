' Stands in, inside each program, for System.Windows.Forms.Help.ShowHelp with a HelpNavigator, which Mono's Windows
' Forms leaves empty. It opens the help viewer through Mono's ShowHelp(parent, url, keyword), which runs the
' program MONO_HELP_VIEWER names; the keyword, or else the navigator, is the topic.
Friend NotInheritable Class Help
    Public Shared Sub ShowHelp(parent As Control, url As String, command As HelpNavigator, Optional parameter As Object = Nothing)
        System.Windows.Forms.Help.ShowHelp(parent, url, CStr(If(parameter, command.ToString())))
    End Sub
End Class
