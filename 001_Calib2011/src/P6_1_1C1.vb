' A single page form whose load applies the shared location, colours, background and title image,
' shows region_name, and leaves only the Exit and OK buttons visible. OK, Next, Back and Return
' Main all simply close the form, and Exit stores two strings in f_back and f_exit, opens P6_E and
' then closes. Print asks for a printer and sends the form's client area to it in landscape, with
' the page layout supplied by the QueryPageSettings handler during that call. Mouse enter and
' leave handlers swap each button between its on and off images, and closing the form disposes it.
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
Public Class P6_1_1C1

#Region "Load"
    Private Sub P6_1_1C1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Location = New Point(formLocationX, formLocationY)
        BackColor = formBackColor
        BackgroundImage = formBackground
        BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle

        lblProjectName.Text = region_name
        ' An alpha of 100 out of 255 makes the panel partly transparent, so the form's background
        ' image still shows through it.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        ' Called after the look is applied, so the visible buttons are fixed before the form is
        ' first shown.
        ButtonVisible()
    End Sub
#End Region

#Region "Close"
    Private Sub P6_1_1C1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposing on close frees the form's resources; with the My.Forms default instance, the
        ' next use of the form creates a new one that runs Load again.
        Me.Dispose()
    End Sub
#End Region

#Region "Navigation"
    ''' <summary>
    ''' OK, Next, Back and Return Main all do the same thing here, which is close the form with no
    ''' other state change.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        'PRINTING SECTION
        'Reference: http://msdn.microsoft.com/en-us/library/8xszh1hb.aspx
        'http://www.example-code.com/vbnet/print.asp 
        ' Hidden while printing so the print button does not appear in the printed image of the
        ' screen.
        btnPrint.Visible = False
        'create instance of print control. 
        Dim printControl As New PrintDialog
        ' ShowDialog blocks until the user picks a printer or cancels.
        Dim result As DialogResult = printControl.ShowDialog()
        ' Cancelling skips printing, but the button is still shown again below.
        If result = DialogResult.OK Then
            'If the user clicked OK, then assign the printer selected to the PrintFileDocument object
            PrintForm.PrinterSettings.PrinterName = printControl.PrinterSettings.PrinterName

            'call the print subroutine
            'refer to Microsoft.Visual Basic "PowerPacks.Printing.Compatibility.VB6"
            'refer to TELUM.HELP for the use of printForm object
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        ' Runs on both the OK and the cancel path, so the print button never stays hidden after
        ' the dialog closes.
        btnPrint.Visible = True
    End Sub

    ''' <summary>
    ''' Raised while PrintForm.Print is running, before each page is printed, so these settings
    ''' apply to every page of the screen image.
    ''' </summary>
    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch: 20 gives 0.2 inch on the left and 40 gives 0.4
        ' inch at the top, with no right or bottom margin.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Both strings are assigned before P6_E is shown and before this form closes.
        f_back = "P6_1_1c1"
        f_exit = "P6_1_1a"
        My.Forms.P6_E.Show()
        Me.Close()
    End Sub
#End Region

#Region "About and Help Link"
    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        ' Shown modally, so this form waits until the About box is closed.
        My.Forms.frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        Dim tlmhelp As String = "TelumHelp.chm"
        ' Opens the help file at its keyword index, searching for the keyword passed as the last
        ' argument.
        Help.ShowHelp(Me, tlmhelp, HelpNavigator.KeywordIndex, "TELUM")
    End Sub
#End Region

#Region "Button status"
    ''' <summary>
    ''' Fixed button set for this page: Exit and OK shown, Print, Return Main, Back and Next hidden.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = False
        btnNext.Visible = False
        btnOK.Visible = True
    End Sub
#End Region

#Region "On Mouse Enter Events"
    ''' <summary>
    ''' Each enter handler sets the button's on image, and the matching leave handler below restores
    ''' its off image, so every pair must name the same button.
    ''' </summary>
    Private Sub btnOK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        btnOK.BackgroundImage = My.Resources.ok_on
    End Sub

    Private Sub btnNext_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseEnter
        btnNext.BackgroundImage = My.Resources.next_on
    End Sub

    Private Sub btnBack_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter
        btnBack.BackgroundImage = My.Resources.back_on
    End Sub

    Private Sub btnReturnMain_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseEnter
        btnReturnMain.BackgroundImage = My.Resources.main_menu_on
    End Sub

    Private Sub btnPrint_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseEnter
        btnPrint.BackgroundImage = My.Resources.print_screen_on
    End Sub

    Private Sub btnExit_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        btnExit.BackgroundImage = My.Resources.exit_on
    End Sub
#End Region

#Region "On Mouse Leave Events"
    Private Sub btnOK_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave
        btnOK.BackgroundImage = My.Resources.ok_off
    End Sub
    Private Sub btnNext_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        btnNext.BackgroundImage = My.Resources.next_off
    End Sub

    Private Sub btnBack_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        btnBack.BackgroundImage = My.Resources.back_off
    End Sub

    Private Sub btnReturnMain_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseLeave
        btnReturnMain.BackgroundImage = My.Resources.main_menu_off
    End Sub

    Private Sub btnPrint_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseLeave
        btnPrint.BackgroundImage = My.Resources.print_screen_off
    End Sub

    Private Sub btnExit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        btnExit.BackgroundImage = My.Resources.exit_off
    End Sub
#End Region

End Class
