''' <summary>
''' Checks two ratios read from the shared variables totCPop_HH and totCPop_Emp and warns when
''' either lies outside its range. Load copies each value into a text box, or "-" if it isn't
''' numeric, and adds a line to List1 for each value out of range. Each warning sets lnk_flag and a
''' shared high or low flag, and lnkComments only opens P4_30_D when lnk_flag is set. Back and Next
''' open P4_30_1 and P4_30_2 before closing this form, and Exit opens P4_24E. Print sends the client
''' area to a printer the user picks, using the page settings from PrintForm_QueryPageSettings.
''' </summary>
Public Class P4_30_3
    Public lnk_flag As Boolean

    Private Sub P4_30_3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle

        lblProjectName.Text = region_name

        ' An alpha of 100 out of 255 lets the background image show through the panel.
        pnlBackground.BackColor = System.Drawing.Color.FromArgb(100, 34, 69, 138)

        ButtonVisible()

        ' All eight shared flags are cleared on each load, so flags from an earlier load don't
        ' stay set when both values are now in range.
        lnk_flag = False
        high1_flag = False
        high2_flag = False
        high3_flag = False
        high4_flag = False

        low1_flag = False
        low2_flag = False
        low3_flag = False
        low4_flag = False

        ' These assignments are replaced by the IsNumeric checks below, which write "-" instead of
        ' a non-numeric value.
        txtReport_0.Text = totCPop_HH
        txtReport_1.Text = totCPop_Emp

        'CheckValue1
        If IsNumeric(totCPop_HH) = True Then
            txtReport_0.Text = totCPop_HH
        Else
            txtReport_0.Text = "-"
        End If

        If IsNumeric(totCPop_Emp) = True Then
            txtReport_1.Text = totCPop_Emp
        Else
            txtReport_1.Text = "-"
        End If

        'CheckValue2
        If IsNumeric(txtReport_0.Text) = True Then

            ' A value of 3.4 gives the "too high" line and 0.5 gives the "too low" line. Any value
            ' from 1 to 3 inclusive adds nothing, and "-" skips both tests.
            If CDbl(txtReport_0.Text) > 3 Then
                List1.Items.Add(Label3_4.Text + " Warning! Population per Household may be too high.")
                lnk_flag = True
                high1_flag = True
            End If

            If CDbl(txtReport_0.Text) < 1 Then
                List1.Items.Add(Label3_4.Text + " Population per Household may be too low.")
                ' The "too low" case also recolors the household text box.
                txtReport_0.ForeColor = System.Drawing.ColorTranslator.FromOle(&HC0)
                low1_flag = True
                lnk_flag = True
            End If

        End If

        If IsNumeric(txtReport_1.Text) = True Then

            ' The employee ratio has a tighter upper bound than the household one: 2.5 warns here
            ' but would pass the household check.
            If CDbl(txtReport_1.Text) > 2 Then
                List1.Items.Add(Label3_5.Text + " Warning! Population per Employee may be too high.")
                txtReport_1.ForeColor = System.Drawing.ColorTranslator.FromOle(&HC0)
                lnk_flag = True
                high2_flag = True
                ' The out-of-range employee value is kept as a Single in the shared value2.
                value2 = CSng(txtReport_1.Text)
            End If

            If CDbl(txtReport_1.Text) < 1 Then
                List1.Items.Add(Label3_5.Text + " Population per Employee may be too low.")
                low2_flag = True
                value2 = CSng(txtReport_1.Text)
                lnk_flag = True
            End If

        End If

        ' With no warnings the comments link is disabled, and its Click handler checks lnk_flag
        ' again as well.
        If lnk_flag = False Then
            lnkComments.Enabled = False
        End If


    End Sub

    Private Sub P4_30_3_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing the default instance means the next Show builds a new form, so Load and its
        ' checks run again.
        Me.Dispose()
    End Sub

    Private Sub lnkComments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lnkComments.Click
        If lnk_flag = True Then
            P4_30_D.Show()
        End If
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' The next form is shown before this one closes, so the FormClosed and Dispose above run
        ' after that form is already open.
        P4_30_2.Show()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P4_30_1.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' The button is hidden while printing so it doesn't appear in the printed client area. It
        ' is shown again afterwards whether or not the dialog was cancelled.
        btnPrint.Visible = False

        Dim objPrintDialog As PrintDialog = New PrintDialog()

        Dim nResult As DialogResult = objPrintDialog.ShowDialog()

        ' Any result other than OK skips printing.
        If nResult = System.Windows.Forms.DialogResult.OK Then
            ' Only the printer name is taken from the dialog. The margins and landscape setting
            ' made in PrintForm_QueryPageSettings stay in force.
            PrintForm.PrinterSettings.PrinterName = objPrintDialog.PrinterSettings.PrinterName
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If

        btnPrint.Visible = True
    End Sub

    ''' <summary>
    ''' Runs when PrintForm asks for page settings. The margins are left 20, right 0, top 40 and
    ''' bottom 0, in hundredths of an inch.
    ''' </summary>
    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        'Set up PageMargins for printing
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        P4_24E.Show()
        ' The string values stored in f_back and f_exit are left in shared variables after this
        ' form closes.
        f_back = "p4_30_3"
        f_exit = "p4_30"

        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    ''' <summary>
    ''' Called from Load to fix the button set for this form: Exit, Print, Back and Next are
    ''' visible, while Main Menu and OK are hidden.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = True
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub

    ''' <summary>
    ''' Each button has a MouseEnter and MouseLeave pair that swaps between its "on" and "off"
    ''' resource images for a hover effect.
    ''' </summary>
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

    ''' <summary>
    ''' Restores the Exit button's "off" image when the pointer leaves it, matching the other hover
    ''' pairs.
    ''' </summary>
    Private Sub btnExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        btnExit.BackgroundImage = My.Resources.exit_off
    End Sub

End Class
