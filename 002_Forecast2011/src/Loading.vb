' A form that, on load, takes its back colour and background image from formBackColor and
' formBackground, centres the image and opens in normal window state, and disposes itself once
' closed.
Partial Friend Class Loading
    Inherits System.Windows.Forms.Form

    Private Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    Private Sub Loading_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub Loading_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
End Class
