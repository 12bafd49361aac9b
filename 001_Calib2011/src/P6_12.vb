' Shows how well the LANCON regression explains zonal change in land consumption. It turns the
' shared R-squared value r2_lnd_con into an explanatory sentence and a percentage. It also offers
' the report, back, exit, print and help controls around that result. Load must run
' read_regressreport before reading r2_lnd_con, and every navigation path opens its target screen
' before closing this one. The exit path also records this screen and P6_11 in the shared f_back
' and f_exit variables.
Imports System.Drawing.Printing

Public Class P6_12

#Region " NEXT SCREEN = REPORT SCREEN "

    Private Sub cmdReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReport.Click

        ' The wait cursor and disabled button keep a second click from opening the report screen
        ' twice while P6_13 loads; Load re-enables the button.
        Cursor = Cursors.WaitCursor
        cmdReport.Enabled = False

        '---> Activate next screen (P6.13)
        P6_13.Show()

        '---> Close this screen
        Me.Close()

    End Sub

#End Region

#Region " SCREEN SET-UP "
    ''' <summary>
    ''' Styling comes from shared form settings so this screen matches the others in position,
    ''' colour and title.
    ''' </summary>
    Private Sub P6_12_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set Properties
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle
        Me.lblProjectName.Text = region_name

        'This form has no project area - button displayed to disabled. Print button will take screenshot of whole screeen
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        ButtonVisible()
        cmdReport.Enabled = True

        ' r2_lnd_con is read only after this call, so the bands below depend on it running first.
        read_regressreport()

        ' Val parses the leading number and yields 0 for non-numeric text, which falls into the
        ' lowest band. A value above 1 matches no branch and leaves lblR2 as designed. For
        ' example, "0.734" fails the first test, passes 0.8 >= 0.734 > 0.5, and gets the second
        ' sentence.
        If Val(r2_lnd_con) <= 1 And Val(r2_lnd_con) > 0.8 Then
            lblR2.Text = "This indicates that the LANCON equation can account for most of the zonal variation of the change in this type of land consumption and can make reliable predictions of the land use by new locators of this type."

        ElseIf Val(r2_lnd_con) <= 0.8 And Val(r2_lnd_con) > 0.5 Then
            lblR2.Text = "This indicates that the LANCON equation can account for more than half of the zonal variation of change in this type of land consumption, but falls short of being a good predictor of it."

        ElseIf Val(r2_lnd_con) <= 0.5 Then

            lblR2.Text = "This indicates that the LANCON equation can account for less than half of the zonal variation of change in this type of land consumption and is therefore unable to calculate reliable predictions for the land that will be used by new locators of this type."

        End If

        ' The percentage is derived independently of the band chosen above, so it is shown even
        ' when no sentence was set.
        Dim R2 As Double

        R2 = Val(r2_lnd_con) * 100
        ' Math.Round with two digits uses banker's rounding by default; 0.73456 becomes 73.456 and
        ' then 73.46, shown as "73.46 %.".
        R2 = Math.Round(R2, 2)

        lblR2_val.Text = R2 & " %."


    End Sub

    Private Sub P6_12_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing on close releases the form's controls, so any later Show of this screen builds
        ' a fresh instance.
        Me.Dispose()
    End Sub

#End Region

#Region " NAVIGATION BUTTONS "
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'Button in Bottom Screen of Telum 
        'Return to Desktop
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        'BACK SCREEN = SCREEN P6.11
        P6_11.Show()
        Me.Close()
    End Sub
    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        'BUTTON INVISIBLE IN FORM
        Me.Close()
    End Sub

    ''' <summary>
    ''' The print button is hidden for the duration so it does not appear in the printed image of
    ''' the client area.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ''-----------------
        ''  PRINT
        ''-----------------
        'Default:Margins(left:  1.18", right: 0.95", top: 0.98", bottom:  1.23" (3.0cm,2.4cm,2.5cm,3.1cm)) Landscape=False

        Me.btnPrint.Visible = False

        ' Display the standard print dialog box
        Dim cd As New PrintDialog
        Dim result As DialogResult = cd.ShowDialog
        ' On Cancel nothing is printed, but the button is still made visible again below.
        If result = Windows.Forms.DialogResult.OK Then
            ' Designate the printer to be used
            PrintForm.PrinterSettings.PrinterName = cd.PrinterSettings.PrinterName
            ' Send the output to the printer
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)

        End If

        Me.btnPrint.Visible = True

    End Sub

    ''' <summary>
    ''' Raised by PrintForm before each page; margins are left 0.2", top 0.4", and zero on the right
    ''' and bottom.
    ''' </summary>
    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        'Set Printing margins and landscape orientation
        ' Margins are in hundredths of an inch, so the left margin is 0.2" and the top margin is
        ' 0.4".
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        ' Landscape orientation suits the wide screen layout better than the portrait default.
        e.PageSettings.Landscape = True
    End Sub

    ''' <summary>
    ''' The exit confirmation screen is opened, and this screen and P6_11 are stored in shared
    ''' variables as its back and exit targets.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        'EXIT SCREEN
        P6_E.Show()

        'Purpose = Exit
        f_back = "P6_12"
        f_exit = "P6_11"

        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        ' ShowDialog is modal, so this screen stays blocked until the about box closes.
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' The help file path is relative, so it is resolved against the current working directory
        ' and opened at the keyword index for TELUM.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    ''' <summary>
    ''' Only exit, print and back are offered here; next, OK and main menu are hidden, so the report
    ''' button is the only way forward.
    ''' </summary>
    Private Sub ButtonVisible()

        btnExit.Visible = True
        btnPrint.Visible = True
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = False
        btnOK.Visible = False

    End Sub


#End Region

#Region " BUTTON IMAGE ON MOUSE ENTER "
    ''' <summary>
    ''' Each MouseEnter/MouseLeave pair swaps a button's background between its "on" and "off"
    ''' resource images to give a hover effect.
    ''' </summary>
    Private Sub cmdReport_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReport.MouseEnter
        cmdReport.BackgroundImage = My.Resources.full_report_on
    End Sub

    Private Sub cmdReport_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReport.MouseLeave
        cmdReport.BackgroundImage = My.Resources.full_report_off
    End Sub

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
