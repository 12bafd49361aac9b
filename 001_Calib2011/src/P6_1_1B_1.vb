''' <summary>
''' A Windows Forms screen that, on load, takes its position, colours, background, title image and
''' project name from shared values, then shows OK and Exit and hides its other navigation buttons.
''' OK, Next, Back and Return Main each just close the form, and closing disposes it. Exit stores
''' two form names in the shared variables f_back and f_exit, shows P6_E, then closes. Print hides
''' its own button while it prints the client area in landscape. Each navigation button swaps
''' between an on and an off image as the mouse enters and leaves it.
''' </summary>
Public Class P6_1_1B_1

    Private Sub P6_1_1B1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' TO CENTRE THE SCREEN WHILE LOADING
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor ' To Assign the same backcolor for all the forms
        Me.BackgroundImage = formBackground ' To Assign the same backgroundimage for all the forms
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle
        lblProjectName.Text = region_name
        ' An alpha of 100 out of 255 gives the panel a partly transparent blue tint over the
        ' form's background.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        ' Visibility is set in code here, so each load starts with the same button layout whatever
        ' the designer settings are.
        ButtonVisible()

    End Sub
    Private Sub P6_1_1B1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the form's resources as soon as it closes, so this instance is not reused.
        Me.Dispose()
    End Sub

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
        ' The button is hidden so it does not show in the printed image of the form. It is shown
        ' again at the end whether the user prints or cancels.
        btnPrint.Visible = False

        Dim PrintDialog As New PrintDialog
        Dim result As DialogResult
        result = PrintDialog.ShowDialog()
        If (result = DialogResult.OK) Then
            ' Only the chosen printer's name is passed on. Other dialog choices, such as copies or
            ' page range, are not applied to the print.
            PrintForm.PrinterSettings.PrinterName = PrintDialog.PrinterSettings.PrinterName
            PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch, in the order left, right, top, bottom. This gives
        ' 0.2 inch on the left, 0.4 inch at the top and none on the right or bottom.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Both shared values are assigned before P6_E is shown, so they are already set if that
        ' form reads them while it loads.
        f_back = "P6_1_1b1"
        f_exit = "P6_1_1a"
        P6_E.Show()
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the help file at its keyword index, positioned on the keyword TELUM.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    ''' <summary>
    ''' Fixes which navigation buttons this screen offers. Print is hidden here, so its click
    ''' handler only runs if something else makes the button visible.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = False
        btnNext.Visible = False
        btnOK.Visible = True
    End Sub

#Region "Button Controls"

    ''' <summary>
    ''' Each hover pair swaps a button between its on and off resource images to show it is under
    ''' the mouse.
    ''' </summary>
    Private Sub btnOK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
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
        btnExit.BackgroundImage = My.Resources.exit_off
    End Sub
#End Region

End Class
