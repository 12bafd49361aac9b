''' <summary>
''' Styles the form on load with the shared formBackColor and a centered formBackground image in a
''' normal window, and disposes of the form once it has closed.
''' </summary>
Public Class Loading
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
