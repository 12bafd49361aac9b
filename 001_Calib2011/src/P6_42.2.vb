Partial Public Class P6_42
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnReturnMain As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button

    ''' <summary>
    ''' These subs carry no Handles clause, so they run only if attached to the button events with
    ''' AddHandler. Declaring the buttons WithEvents does not connect them.
    ''' </summary>
    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        btnOK.BackgroundImage = My.Resources.ok_on
    End Sub

    ''' <summary>
    ''' Each Leave restores the _off picture that its Enter replaced. A button wired for MouseEnter
    ''' but not MouseLeave keeps its _on picture after the pointer has gone.
    ''' </summary>
    Private Sub btnOK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        btnOK.BackgroundImage = My.Resources.ok_off
    End Sub

    ''' <summary>
    ''' Each pair changes only its own button, so the six buttons highlight independently.
    ''' </summary>
    Private Sub btnNext_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        btnNext.BackgroundImage = My.Resources.next_on
    End Sub

    Private Sub btnNext_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        btnNext.BackgroundImage = My.Resources.next_off
    End Sub

    Private Sub btnBack_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        btnBack.BackgroundImage = My.Resources.back_on
    End Sub

    Private Sub btnBack_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        btnBack.BackgroundImage = My.Resources.back_off
    End Sub

    Private Sub btnReturnMain_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        btnReturnMain.BackgroundImage = My.Resources.main_menu_on
    End Sub

    Private Sub btnReturnMain_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        btnReturnMain.BackgroundImage = My.Resources.main_menu_off
    End Sub

    Private Sub btnPrint_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        btnPrint.BackgroundImage = My.Resources.print_screen_on
    End Sub

    Private Sub btnPrint_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        btnPrint.BackgroundImage = My.Resources.print_screen_off
    End Sub

    Private Sub btnExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        btnExit.BackgroundImage = My.Resources.exit_on
    End Sub

    Private Sub btnExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        btnExit.BackgroundImage = My.Resources.exit_off
    End Sub
End Class
