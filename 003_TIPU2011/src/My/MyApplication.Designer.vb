Namespace My

Partial Friend Class MyApplication

    ''' <summary>
    ''' The screens open one another and close themselves, so the application ends with its main
    ''' form, the hidden frmStartup, and not when a screen closes.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
    Public Sub New()
        MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
        Me.IsSingleInstance = False
        Me.EnableVisualStyles = True
        Me.SaveMySettingsOnExit = True
        Me.ShutdownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
    End Sub

    ''' <summary>
    ''' frmStartup's Load runs ModTipu.Main, which opens the first screen, and then hides itself.
    ''' </summary>
    <Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
    Protected Overrides Sub OnCreateMainForm()
        Me.MainForm = My.Forms.frmStartup
    End Sub
End Class
End Namespace
