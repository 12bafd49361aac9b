' Shows the result of a calibration step: on load it reads the regression report, places the
' shared r2_com_con value into one of three fit bands, and shows the matching sentence about the
' LANCON equation along with the value as a percentage. Navigation buttons open another form
' (P6_14, P6_13 or P6_E) and then close this one, and each close also disposes the form. Printing
' goes through the PowerPacks PrintForm component, and its QueryPageSettings handler sets the
' layout of the page. The hover handlers swap each button between its on and off images.
Imports Microsoft.VisualBasic.PowerPacks
Public Class P6_12B
    Private Sub P6_12B_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'Mendapatkan lokasi form dan warna background
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle

        ' Holds the R2 value as a percentage for the value label.
        Dim uh As Double

        'Mendapatkan nama project dan tombol yang akan muncul
        lblProjectName.Text = region_name
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        ' Shows the exit, print and back buttons and hides next, OK and main menu, so this screen
        ' can only go back, exit, print or open the full report.
        ButtonVisible()

        ' The report click handler disables this button while it switches forms, so it is enabled
        ' again each time the screen loads.
        cmdReport.Enabled = True

        'Membaca filenya
        read_regressreport()

        ' Val gives 0 for text that does not start with a number, so such input falls into the
        ' lowest band. The bands are (0.8, 1], (0.5, 0.8] and up to 0.5, which includes zero and
        ' negative values. A value above 1 matches no branch, and lblR2 keeps whatever text it
        ' already had. For example, 0.85 gets the first sentence and 0.6 gets the second.
        If Val(r2_com_con) <= 1 And Val(r2_com_con) > 0.8 Then
            lblR2.Text = "This indicates that the LANCON equation can account for most of the zonal variation of the change in this type of land consumption and can make reliable predictions of the land use by new locators of this type."
        ElseIf Val(r2_com_con) <= 0.8 And Val(r2_com_con) > 0.5 Then
            lblR2.Text = "This indicates that the LANCON equation can account for more than half of the zonal variation of the change in this type of land consumption, but falls short of being a good predictor of it."
        ElseIf Val(r2_com_con) <= 0.5 Then
            lblR2.Text = "This indicates that the LANCON equation can account for less than half of the zonal variation of the change in this type of land consumption and is therefore unable to calculate reliable predictions for the land that will be used by new locators of this type."
        End If

        ' Example: 0.87654 becomes 87.654, which rounds to 87.65 and shows as "87.65 %.".
        ' Math.Round with no mode rounds a midpoint to the even digit.
        uh = Val(r2_com_con) * 100
        uh = Math.Round(uh, 2)
        lblR2_val.Text = uh & " %."
    End Sub

    Private Sub P6_12B_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing after the close releases the form and its controls, so showing this screen
        ' again needs a fresh instance, and that instance runs Load again.
        Me.Dispose()
    End Sub

    Private Sub cmdReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReport.Click
        ' The wait cursor shows while P6_14 opens, and disabling the button blocks a second click
        ' from opening it twice before this form closes.
        Me.Cursor = Cursors.WaitCursor
        cmdReport.Enabled = False

        P6_14.Show()
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P6_13.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim dr As DialogResult

        ' Hiding the print button keeps it out of the printed image of the client area. It is
        ' shown again afterwards whether the user printed or cancelled.
        Me.btnPrint.Visible = False

        ' Show the Printer Selection Window
        Dim printSelectionDialog As PrintDialog = New PrintDialog()
        dr = printSelectionDialog.ShowDialog()

        ' Print if they click OK (instead of Cancel)
        If (dr = Windows.Forms.DialogResult.OK) Then
            ' Only the printer name is copied from the dialog, so other choices made there, such
            ' as the number of copies, are not passed to PrintForm.
            PrintForm.PrinterSettings.PrinterName = printSelectionDialog.PrinterSettings.PrinterName
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If

        Me.btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins take left, right, top and bottom in hundredths of an inch, so the page gets 0.2
        ' inch on the left and 0.4 inch at the top. Landscape fits the wide form.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        P6_E.Show()
        ' These shared values are set after P6_E has been shown and before this form closes.
        f_back = "P6_12"
        f_exit = "P6_11"
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the keyword index of the help file at the TELUM entry. The file name has no
        ' folder, so it is looked up relative to the current directory.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = True
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = False
        btnOK.Visible = False
    End Sub

    ''' <summary>
    ''' Each button has a MouseEnter and MouseLeave pair that switches between its on and off
    ''' resource images.
    ''' </summary>
    Private Sub cmdReport_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdReport.MouseEnter
        cmdReport.BackgroundImage = My.Resources.full_report_on
    End Sub

    Private Sub cmdReport_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdReport.MouseLeave
        cmdReport.BackgroundImage = My.Resources.full_report_off
    End Sub

    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        btnOK.BackgroundImage = My.Resources.ok_on
    End Sub
    Private Sub btnOK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave
        btnOK.BackgroundImage = My.Resources.ok_off
    End Sub

    Private Sub btnNext_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseEnter
        btnNext.BackgroundImage = My.Resources.next_on
    End Sub
    Private Sub btnNext_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        btnNext.BackgroundImage = My.Resources.next_off
    End Sub

    Private Sub btnBack_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter
        btnBack.BackgroundImage = My.Resources.back_on
    End Sub
    Private Sub btnBack_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        btnBack.BackgroundImage = My.Resources.back_off
    End Sub

    Private Sub btnReturnMain_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseEnter
        btnReturnMain.BackgroundImage = My.Resources.main_menu_on
    End Sub
    Private Sub btnReturnMain_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseLeave
        btnReturnMain.BackgroundImage = My.Resources.main_menu_off
    End Sub

    Private Sub btnPrint_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.MouseEnter
        btnPrint.BackgroundImage = My.Resources.print_screen_on
    End Sub
    Private Sub btnPrint_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.MouseLeave
        btnPrint.BackgroundImage = My.Resources.print_screen_off
    End Sub

    Private Sub btnExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        btnExit.BackgroundImage = My.Resources.exit_on
    End Sub
    Private Sub btnExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        btnExit.BackgroundImage = My.Resources.exit_off
    End Sub
End Class
