''' <summary>
''' Shows one step of a multi-form sequence, with Back, Next and Exit buttons that hand control to
''' other forms (P7_2, P7_26_1, P7_E) and then close this one. On load it applies shared position,
''' colour and title values, sets which buttons are visible, and writes the current run's type into
''' lblPolicy. Closing disposes the form. A print handler captures the client area in landscape, and
''' paired MouseEnter/MouseLeave handlers swap each button's on/off image.
''' </summary>
Public Class P7_2A

    Private Sub P7_2A_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i_row As Integer

        ' Position, colours and title image come from shared values rather than designer settings,
        ' so they can be changed in one place for every form that reads them.
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle
        Me.lblProjectName.Text = region_name
        ' An alpha of 100 out of 255 makes the panel partly transparent, so the form's background
        ' image shows through it.
        Me.pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        ButtonVisible()

        ' The loop does not stop at the first match, so the label shows the type of the last
        ' flagged run. For example, if runs 2 and 4 are flagged, it shows run_type(4). Index 0 is
        ' never read, and if no run is flagged the label keeps its designer text.
        For i_row = 1 To tot_num_runs
            If yn_current_run(i_row) = True Then
                lblPolicy.Text = run_type(i_row)
            End If
        Next

    End Sub

    Private Sub P7_2A_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' With VB default form instances, disposing here means the next reference to P7_2A creates
        ' a fresh form, so Load runs again.
        Me.Dispose()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.Close()

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        P7_26_1.Show()
        Me.Close()

    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click

        P7_2.Show()
        Me.Close()

    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click

        Me.Close()

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' Hiding the button keeps it out of the printed image. It is shown again afterwards,
        ' whether or not the dialog was cancelled.
        btnPrint.Visible = False

        Dim objPrintDialog As New PrintDialog
        Dim result As DialogResult

        result = objPrintDialog.ShowDialog
        If result = Windows.Forms.DialogResult.OK Then
            ' Only the printer name is taken from the dialog; the margins and landscape setting
            ' in PrintForm_QueryPageSettings still apply.
            PrintForm.PrinterSettings.PrinterName = objPrintDialog.PrinterSettings.PrinterName
            ' ClientAreaOnly leaves the title bar and border out of the printout.
            PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.ClientAreaOnly)
        End If

        btnPrint.Visible = True

    End Sub

    ''' <summary>
    ''' The Margins arguments are left, right, top, bottom in hundredths of an inch, so only the
    ''' left (20) and top (40) margins are non-zero.
    ''' </summary>
    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        'Set margin of form to print
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        'Page Orientation = Landscape
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        ' f_back is set to this form's name and f_exit to the name of the form that btnBack opens,
        ' before P7_E is shown.
        f_back = "P7_2a"
        f_exit = "P7_2"
        P7_E.Show()
        Me.Close()

    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked

        ' ShowDialog is modal, so this form cannot be used until the About box is closed.
        frmAbout.ShowDialog()

    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked

        ' AssociateIndex opens the named help file at its index.
        Call Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)

    End Sub

    Private Sub ButtonVisible()

        ' Only Back, Next and Exit are visible. OK, Print and Main menu stay hidden, so their
        ' click and hover handlers fire only if other code shows them.
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False

    End Sub

    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter

        ' Each MouseEnter/MouseLeave pair swaps between an on and an off resource image to give a
        ' hover highlight.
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
