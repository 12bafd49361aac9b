''' <summary>
''' A navigation screen whose look comes from shared global variables: on load it takes its
''' position, back colour, background image, title image and project name from them, then shows only
''' the buttons this screen uses. Back and Next open mapit_8_mcpu and mapit_9_mcpu, and Exit opens
''' P6_E after setting f_back and f_exit; each then closes this form. Print asks for a printer and
''' prints the client area in landscape, using the margins set in PrintForm_QueryPageSettings. Each
''' button swaps its background image between an on and an off resource as the mouse enters and
''' leaves.
''' </summary>
Public Class mapit_11_mcpu


    Private Sub mapit_11_mcpu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Set forms property based upon Global Variables
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle
        lblProjectName.Text = region_name
        ' An alpha of 100 out of 255 makes the panel partly transparent, so the form's background
        ' image shows through it.
        pnlBackground.BackColor = Color.FromArgb(CType((100), Integer), CType((34), Integer), CType((69), Integer), CType((138), Integer))

        ' This runs after the look is set and leaves Return Main and OK hidden, so users move on
        ' with Back, Next, Exit or Print.
        Call ButtonVisible()


    End Sub


    Private Sub mapit_11_mcpu_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposing on close means a later use of the default instance mapit_11_mcpu builds a new
        ' form rather than reusing this one.
        Me.Dispose()
    End Sub


    ''' <summary>
    ''' ButtonVisible hides btnOK, so this handler runs only if other code makes the button visible
    ''' again.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        'Close form
        Me.Close()

    End Sub


    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        'Go to next screen: mapit_9
        mapit_9_mcpu.Show()

        'Close form
        Me.Close()

    End Sub


    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click

        'Go to previous screen: mapit_8
        mapit_8_mcpu.Show()

        'Close form
        Me.Close()

    End Sub


    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click

        ' This only closes the form. Like OK, the button is hidden by ButtonVisible.
        Me.Close()

    End Sub


    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        'Turn off print button for print
        btnPrint.Visible = False

        'Display dialog to designate printer to print to
        Dim DialogOk As DialogResult
        Dim MyPrintDialog As New PrintDialog
        ' ShowDialog blocks until the user picks a printer or cancels. The print button stays
        ' hidden all that time, and if the user cancels nothing is printed.
        DialogOk = MyPrintDialog.ShowDialog

        'Print form to selected printer
        If DialogOk = Windows.Forms.DialogResult.OK Then
            ' Only the printer name comes from the dialog; the margins and landscape set in PrintForm_QueryPageSettings are
            ' kept.
            PrintForm.PrinterSettings.PrinterName = MyPrintDialog.PrinterSettings.PrinterName
            ' CompatibleModeClientAreaOnly prints the form's client area without its title bar or
            ' border. Printing raises QueryPageSettings, which sets the page up before output.
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If

        'Make print button visible
        btnPrint.Visible = True


    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        'Set print parameters
        ' Margins are in hundredths of an inch, so left 20 is 0.2 in and top 40 is 0.4 in.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        ' Landscape fits the form, which is laid out wider than a portrait page.
        e.PageSettings.Landscape = True
    End Sub


    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        P6_E.Show()
        ' P6_E is shown before these shared globals are set. They name this screen as the back
        ' target and mapit_8 as the exit target.
        f_back = "mapit_11"
        f_exit = "mapit_8"

        Me.Close()

    End Sub


    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked

        ' The About box is modal, so this screen stays open beneath it.
        frmAbout.ShowDialog()

    End Sub


    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked

        ' The help file path is relative, so it is resolved against the current directory. The
        ' keyword index opens at "TELUM".
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")

    End Sub


    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = True
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False

    End Sub


    Private Sub btnOK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        ' Each button has a matching enter and leave pair, so its image returns to the off state
        ' once the pointer moves away.
        btnOK.BackgroundImage = My.Resources.ok_on

    End Sub


    Private Sub btnOK_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave
        btnOK.BackgroundImage = My.Resources.ok_off

    End Sub


    Private Sub btnNext_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseEnter
        btnNext.BackgroundImage = My.Resources.next_on

    End Sub


    Private Sub btnNext_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        btnNext.BackgroundImage = My.Resources.next_off

    End Sub


    Private Sub btnBack_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter
        btnBack.BackgroundImage = My.Resources.back_on

    End Sub


    Private Sub btnBack_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        btnBack.BackgroundImage = My.Resources.back_off

    End Sub


    Private Sub btnReturnMain_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseEnter
        btnReturnMain.BackgroundImage = My.Resources.main_menu_on

    End Sub


    Private Sub btnReturnMain_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseLeave
        btnReturnMain.BackgroundImage = My.Resources.main_menu_off

    End Sub


    Private Sub btnPrint_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseEnter
        btnPrint.BackgroundImage = My.Resources.print_screen_on

    End Sub


    Private Sub btnPrint_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseLeave
        btnPrint.BackgroundImage = My.Resources.print_screen_off

    End Sub


    Private Sub btnExit_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        btnExit.BackgroundImage = My.Resources.exit_on

    End Sub


    Private Sub btnExit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        ' Restores the normal Exit image that was swapped for exit_on on mouse enter.
        btnExit.BackgroundImage = My.Resources.exit_off

    End Sub

End Class
