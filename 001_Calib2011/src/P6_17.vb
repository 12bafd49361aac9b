''' <summary>
''' A WinForms page in a chain of pages, placed and styled on load from shared appearance variables,
''' with only Exit, Back and Next shown. Back and Next open the neighbouring pages P6_16 and P6_18
''' before closing this one, and Exit first records page names in the shared strings f_back and
''' f_exit, then opens P6_E. Printing hides its own button, lets the user choose a printer and
''' prints the client area in landscape, using the page settings supplied by the QueryPageSettings
''' handler. The remaining handlers swap button images on mouse hover and open the About box or the
''' help index.
''' </summary>
Public Class P6_17

    Private Sub P6_17_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Position, colours, background and title come from shared variables, so each page that
        ' reads them opens in the same place with the same look.
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle
        lblProjectName.Text = region_name

        ' An alpha of 100 out of 255 makes the panel a translucent blue, so the background image
        ' still shows through it.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        ' Runs after the styling, so the page opens with Exit, Back and Next visible and with
        ' Print, Return Main and OK hidden.
        ButtonVisible()
    End Sub

    Private Sub P6_17_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' The form is disposed as soon as it closes, so a later reference to the default instance
        ' P6_17 builds a new form and runs Load again.
        Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' The next page is shown before this one closes, so the user never sees a gap between the
        ' two forms.
        P6_18.Show()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P6_16.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' The button is hidden so it does not appear in the printed image, and it is shown again
        ' afterwards whether or not the dialog was confirmed.
        btnPrint.Visible = False
        Dim dialog As New PrintDialog
        Dim result As DialogResult

        result = dialog.ShowDialog()

        If result = Windows.Forms.DialogResult.OK Then
            ' Only the printer name is taken from the dialog, so the margins and orientation set
            ' in PrintForm_QueryPageSettings stay in force.
            PrintForm.PrinterSettings.PrinterName = dialog.PrinterSettings.PrinterName
            ' This option captures only the client area, leaving out the title bar and the
            ' borders.
            PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' The Margins arguments run left, right, top, bottom in hundredths of an inch, giving 0.2
        ' inch on the left, 0.4 inch at the top and none on the other two sides.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Both shared strings are set before P6_E is shown, so they already hold these page names
        ' when that form opens.
        f_back = "P6_17"
        f_exit = "P6_16"
        P6_E.Show()
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the keyword index of the compiled help file at the entry "TELUM"; the file name
        ' carries no folder.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub

    Private Sub btnOK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        ' Each button keeps a pair of images, an on image for hover and an off image that the
        ' MouseLeave handler restores.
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
End Class
