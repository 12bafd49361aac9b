''' <summary>
''' Shows a forecast screen that applies the shared window position and styling, displays the
''' current region name, and offers four links that open detail forms. Load calls ButtonVisible,
''' which leaves only OK and Print visible, so the Back, Next, Return to Main and Exit handlers
''' cannot be clicked unless that routine changes. OK shows P7_5 again and then closes this form.
''' Print hides its own button, prints the form image in landscape through the PrintForm component,
''' then restores the button. Closing always disposes the form, so a later use of the default
''' instance builds a fresh one and reruns Load.
''' </summary>
Public Class P7_5A

    Private Sub P7_5A_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Execute movement from P7.5A screen
        Me.Location = New Point(formLocationX, formLocationY)
        'Set background, backcolour and title
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle
        'Assign project name
        Me.lblProjectName.Text = modForecast.region_name

        ' An alpha of 100 out of 255 makes the panel about 39% opaque, so the centered background
        ' image shows through the blue tint.
        Me.pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        'BUTTON - VISIBLE OR INVISIBLE
        Call ButtonVisible()

    End Sub
    Private Sub P7_5A_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposing here releases the controls and images. With the default form instance, the
        ' next reference to P7_5A builds a new form and runs Load again.
        Me.Dispose()
    End Sub
    ' BUTTON - OK ---------------------------------------------------------------------------------------
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' Showing P7_5 before this form closes keeps a window on screen during the switch.
        P7_5.Show()
        Me.Close()

    End Sub
    ' BUTTON - NEXT -------------------------------------------------------------------------------------
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        Me.Close()

    End Sub

    ' BUTTON - BACK -------------------------------------------------------------------------------------
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click


        P7_5.Show()
        Me.Close()

    End Sub

    ' BUTTON - RETURN TO MAIN ----------------------------------------------------------------------------
    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click

        Me.Close()

    End Sub
    ' BUTTON - PRINT -------------------------------------------------------------------------------------
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click


        ' The button is hidden before the dialog so it does not appear in the captured form image.
        ' It is restored below whether or not printing happened.
        btnPrint.Visible = False
        Dim dlg As New System.Windows.Forms.PrintDialog
        Dim Result As DialogResult = dlg.ShowDialog()
        If Result = System.Windows.Forms.DialogResult.OK Then
            ' Only the chosen printer name is copied, so other settings picked in the dialog, such
            ' as the number of copies, do not reach PrintForm.
            PrintForm.PrinterSettings.PrinterName = dlg.PrinterSettings.PrinterName
            PrintForm.Print(Me, CType(0, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption))
        End If
        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch: 0.2 inch on the left and 0.4 inch on top, with
        ' none on the right or bottom, leaving most of the landscape page for the form image.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    ' BUTTON - EXIT --------------------------------------------------------------------------------------
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        ' Both shared values are set before P7_E is shown, so they are already in place when its
        ' Load runs.
        f_back = "P7_5"
        f_exit = "P7_5"
        P7_E.Show()
        Me.Close()
    End Sub
    ' LINK LABEL private sub---------------------------------------------------------------------------
    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        ' Opened modally, so this form waits until the about box is closed.
        frmAbout.ShowDialog()
    End Sub


    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the compiled help file at its index.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)
    End Sub

    ' LINK LABEL private sub---------------------------------------------------------------------------
    Private Sub lblTYPE1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblTYPE1.LinkClicked

        ' The detail form is shown modeless, so this screen stays open and usable beside it. Links
        ' 2 to 4 follow the same pattern.
        P7_5A_1.Show()


    End Sub

    Private Sub lblTYPE2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblTYPE2.LinkClicked

        P7_5A_2.Show()


    End Sub

    Private Sub lblTYPE3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblTYPE3.LinkClicked

        P7_5A_3.Show()


    End Sub

    Private Sub lblTYPE4_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblTYPE4.LinkClicked


        P7_5A_4.Show()


    End Sub

    Private Sub ButtonVisible()
        ' Only OK and Print stay visible, so users leave this screen through OK.
        Me.btnExit.Visible = False
        Me.btnPrint.Visible = True
        Me.btnReturnMain.Visible = False
        Me.btnBack.Visible = False
        Me.btnNext.Visible = False
        Me.btnOK.Visible = True

    End Sub

    ' WHEN MOUSE HOVER - IMAGE
    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        ' Each Enter/Leave pair swaps the button between its on and off resource images to give a
        ' hover highlight. A new button needs both handlers, or it keeps the wrong image after the
        ' mouse leaves.
        Me.btnOK.BackgroundImage = My.Resources.ok_on
    End Sub
    Private Sub btnOK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave
        Me.btnOK.BackgroundImage = My.Resources.ok_off
    End Sub
    Private Sub btnNext_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseEnter
        Me.btnNext.BackgroundImage = My.Resources.next_on
    End Sub
    Private Sub btnNext_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        Me.btnNext.BackgroundImage = My.Resources.next_off
    End Sub
    Private Sub btnBack_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter
        Me.btnBack.BackgroundImage = My.Resources.back_on
    End Sub
    Private Sub btnBack_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        Me.btnBack.BackgroundImage = My.Resources.back_off
    End Sub
    Private Sub btnReturnMain_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseEnter
        Me.btnReturnMain.BackgroundImage = My.Resources.main_menu_on
    End Sub
    Private Sub btnReturnMain_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseLeave
        Me.btnReturnMain.BackgroundImage = My.Resources.main_menu_off
    End Sub
    Private Sub btnPrint_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.MouseEnter
        Me.btnPrint.BackgroundImage = My.Resources.print_screen_on
    End Sub
    Private Sub btnPrint_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.MouseLeave
        Me.btnPrint.BackgroundImage = My.Resources.print_screen_off
    End Sub
    Private Sub btnExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        Me.btnExit.BackgroundImage = My.Resources.exit_on
    End Sub
    Private Sub btnExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        Me.btnExit.BackgroundImage = My.Resources.exit_off
    End Sub

End Class
