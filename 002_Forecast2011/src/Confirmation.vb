''' <summary>
''' A yes/no dialog that stores the answer in the shared confirmation_flag and closes itself. Only a
''' yes also calls P7_8_3.confirmation_yes afterwards, and the form is disposed once it has closed.
''' </summary>
Public Class Confirmation

    Private Sub Confirmation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Sets Form properties to colors and backgrounds
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.WindowState = FormWindowState.Normal

    End Sub

    Private Sub cmdYES_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdYES.Click

        confirmation_flag = True
        Me.Close()
        ' Runs after Close, with confirmation_flag already set to True.
        P7_8_3.confirmation_yes()

    End Sub

    Private Sub cmdNO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNO.Click
        confirmation_flag = False
        Me.Close()

    End Sub

    Private Sub Confirmation_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub


End Class
