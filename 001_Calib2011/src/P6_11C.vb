''' <summary>
''' A screen of the program's form set that takes its position, colours, background, title image and
''' project name from shared settings on load, then shows only its Exit and OK buttons. OK, Next,
''' Back and Return Main simply close the form, and closing disposes it. Print hides its own button,
''' asks for a printer and prints the client area in landscape. Exit stores two form names in shared
''' variables before opening P6_E and closing itself. Each button swaps between an on and off image
''' as the mouse enters and leaves it.
''' </summary>
Public Class P6_11C


    Private Sub P6_11C_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Shared values are applied here, so every form that reads them opens at the same spot and
        ' with the same look.
        Me.Location = New System.Drawing.Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle
        Me.lblProjectName.Text = region_name
        ' Alpha 100 out of 255 gives the panel a partly see-through blue tint over the form
        ' background.
        Me.pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        
        ' Whenever someone enters the form by default they want to see the button disabled.

        ButtonVisible()

    End Sub


    Private Sub P6_11C_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposing on close releases the form's controls and handles as soon as it is closed.
        Call Me.Dispose()
    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Next, Back and Return Main behave like OK and only close the form; ButtonVisible keeps them
    ''' hidden.
    ''' </summary>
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
        btnPrint.Visible = False
        Dim objPrintDialog As New PrintDialog()
        Dim objDialogResult As DialogResult
        objDialogResult = objPrintDialog.ShowDialog()
        If objDialogResult = DialogResult.OK Then
            ' Only the chosen printer name is carried over from the dialog; other dialog choices
            ' are not passed to PrintForm.
            PrintForm.PrinterSettings.PrinterName = objPrintDialog.PrinterSettings.PrinterName
            ' This option captures just the client area, without the title bar or window border.
            PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins take left, right, top and bottom in hundredths of an inch, so this gives 0.2 in
        ' on the left, 0.4 in at the top, and none on the right or bottom.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        ' Both shared names are set before P6_E is shown, so they already hold these values when
        ' P6_E opens.
        f_back = "P6_11c"
        f_exit = "P6_10b"

        P6_E.Show()
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub
    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the help file's keyword index with the keyword TELUM.
        Call Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub
    ' ===================
    ' Button Control
    ' ==================
    Private Sub ButtonVisible()
        ' Only Exit and OK remain visible here; Print, Return Main, Back and Next are hidden, so
        ' their click handlers cannot be reached.
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = False
        btnNext.Visible = False
        btnOK.Visible = True
    End Sub

    ''' <summary>
    ''' Each hover pair sets the matching _on resource on MouseEnter and restores the _off resource
    ''' on MouseLeave.
    ''' </summary>
    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        '  btnOK
        btnOK.BackgroundImage = My.Resources.ok_on
    End Sub

    Private Sub btnOK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave
        '  btnOK
        btnOK.BackgroundImage = My.Resources.ok_off
    End Sub

    Private Sub btnNext_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseEnter
        '  btnNext
        btnNext.BackgroundImage = My.Resources.next_on
    End Sub

    Private Sub btnNext_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        '  btnNext
        btnNext.BackgroundImage = My.Resources.next_off
    End Sub

    Private Sub btnBack_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter
        '  btnBack
        btnBack.BackgroundImage = My.Resources.back_on
    End Sub

    Private Sub btnBack_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        '  btnBack
        btnBack.BackgroundImage = My.Resources.back_off
    End Sub

    Private Sub btnReturnMain_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseEnter
        '  btnReturnMain
        btnReturnMain.BackgroundImage = My.Resources.main_menu_on
    End Sub

    Private Sub btnReturnMain_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseLeave
        '  btnReturnMain
        btnReturnMain.BackgroundImage = My.Resources.main_menu_off
    End Sub

    Private Sub btnPrint_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.MouseEnter
        '  btnPrint
        btnPrint.BackgroundImage = My.Resources.print_screen_on
    End Sub

    Private Sub btnPrint_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.MouseLeave
        '  btnPrint
        btnPrint.BackgroundImage = My.Resources.print_screen_off
    End Sub

    Private Sub btnExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        '  btnExit
        btnExit.BackgroundImage = My.Resources.exit_on
    End Sub

    Private Sub btnExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        '  btnExit
        btnExit.BackgroundImage = My.Resources.exit_off
    End Sub

End Class
