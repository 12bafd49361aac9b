''' <summary>
''' A form that dresses itself on load in shared appearance values, shows only its OK button, and
''' closes on any of its navigation buttons. Its print button hides itself, asks for a printer and
''' prints the form's client area using the page settings chosen in PrintForm_QueryPageSettings.
''' Link labels open an about dialog, a help file or the P5_3 form. Mouse enter and leave events
''' swap each button's background between an "on" and an "off" image.
''' </summary>
Public Class P5_2
    Private Sub P5_2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Position, colours, background and title image come from values held outside this class,
        ' so the form takes whatever those values hold at the moment it loads.
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle
        lblProjectName.Text = region_name
        ' Alpha 100 out of 255 gives the panel roughly 39% opacity, so the background image shows
        ' through its blue tint.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        ' Runs last so the visibility it sets is what the user first sees, whatever the designer
        ' had.
        ButtonVisible()
    End Sub

    Private Sub P5_2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Releases the form's resources as soon as it closes, whichever button or the window's
        ' close box did it.
        Me.Dispose()
    End Sub

    'OK, NEXT, BACK, RETURN TO THE MAIN
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' OK, Next, Back, Return to Main and Exit all do the same thing, closing this form, and
        ' none opens another.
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
        ' Hiding the button first keeps it out of the printed image; it is shown again afterwards
        ' whether the user printed or cancelled.
        btnPrint.Visible = False
        Dim Myprinter As New PrintDialog
        Dim result As DialogResult = Myprinter.ShowDialog
        If result = Windows.Forms.DialogResult.OK Then
            ' Only the chosen printer's name is carried over; the margins and orientation set
            ' in PrintForm_QueryPageSettings stay in force.
            Me.PrintForm.PrinterSettings.PrinterName = Myprinter.PrinterSettings.PrinterName
            ' The client-area option prints the form's contents without its title bar or border.
            Me.PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch in the order left, right, top, bottom, so this
        ' gives 0.2 in on the left, 0.4 in at the top and none on the right or bottom.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        ' The handler is raised before each page, so every printed page gets these settings.
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        ' Modal, so this form cannot be used until the about dialog is closed.
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' The help file is named without a folder and opens at its keyword index with "TELUM" as
        ' the search keyword.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    Private Sub lblNoRelation_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblNoRelation.LinkClicked
        ' Shown modelessly, so P5_3 and this form stay usable side by side.
        P5_3.Show()
    End Sub
    ''' <summary>
    ''' Leaves OK as the only visible button, so closing this form is the one action the button bar
    ''' offers.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = False
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = False
        btnNext.Visible = False
        btnOK.Visible = True
    End Sub

    '************************************************
    '                   BUTTON STATES
    '************************************************
    'OK BUTTON
    Private Sub btnOK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        ' Each button's enter and leave handlers must name the matching on and off images, or the
        ' button stays in the wrong state after hovering.
        btnOK.BackgroundImage = My.Resources.ok_on
    End Sub
    Private Sub btnOK_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave
        btnOK.BackgroundImage = My.Resources.ok_off
    End Sub

    'NEXT BUTTON
    Private Sub btnNext_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseEnter
        btnNext.BackgroundImage = My.Resources.next_on
    End Sub
    Private Sub btnNext_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        btnNext.BackgroundImage = My.Resources.next_off
    End Sub

    'BACK BUTTON
    Private Sub btnBack_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter
        btnBack.BackgroundImage = My.Resources.back_on
    End Sub
    Private Sub btnBack_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        btnBack.BackgroundImage = My.Resources.back_off
    End Sub

    'RETURN TO MAIN BUTTON
    Private Sub btnReturnMain_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseEnter
        btnReturnMain.BackgroundImage = My.Resources.main_menu_on
    End Sub
    Private Sub btnReturnMain_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseLeave
        btnReturnMain.BackgroundImage = My.Resources.main_menu_off
    End Sub

    'PRINT SCREEN BUTTON
    Private Sub btnPrint_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseEnter
        btnPrint.BackgroundImage = My.Resources.print_screen_on
    End Sub
    Private Sub btnPrint_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseLeave
        btnPrint.BackgroundImage = My.Resources.print_screen_off
    End Sub

    'EXIT BUTTON
    Private Sub btnExit_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        btnExit.BackgroundImage = My.Resources.exit_on
    End Sub
    Private Sub btnExit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        btnExit.BackgroundImage = My.Resources.exit_off
    End Sub
End Class
