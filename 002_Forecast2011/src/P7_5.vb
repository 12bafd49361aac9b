''' <summary>
''' Holds one step of a form sequence that asks a yes/no question about K factor constraints and
''' then moves on to the next form. Load copies shared appearance variables onto the form and sets
''' which navigation buttons are visible. Next branches on the radio buttons. Yes shows P7_5_1 and
''' sets modForecast.yn_constraints_kfac to True. No clears constraints for indices 1 through 4,
''' shows P7_3 and sets the flag to False. Back, Exit and the two link labels open other forms, and
''' closing the form disposes it.
''' </summary>
Public Class P7_5

    Private Sub P7_5_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Position, colours, background and title image come from shared variables rather than
        ' values set on this form.
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center

        Me.picTitle.Image = formTitle

        Me.lblProjectName.Text = region_name

        ' An alpha of 100 out of 255 makes the panel partly see-through over the centred
        ' background image, tinted with RGB 34, 69, 138.
        Me.pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        ' After this call, only Exit, Back and Next are visible.
        Call ButtonVisible()
        Call LoadForm()
    End Sub

    Private Sub P7_5_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing by any route, including the navigation buttons, ends here and releases the
        ' form's resources.
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Dim num As Integer
        ' If neither option is checked, no branch runs and the flag keeps its old value, but the
        ' form still closes below.
        If Me.radYes.Checked Then
            P7_5_1.Show()
            ' The flag is set after Show has already raised the next form's Load on its first
            ' showing, so that Load sees the previous value if it reads this flag.
            modForecast.yn_constraints_kfac = True
        ElseIf Me.radNo.Checked Then
            'turn off all K factor constraints
            For num = 1 To 4
                ' Each index from 1 to 4 is passed in turn, so constraints are removed for all
                ' four.
                Call RemoveAllConstraint(num)
            Next
            P7_3.Show()
            modForecast.yn_constraints_kfac = False
        End If
        ' The successor form is shown first, so closing and disposing this one does not leave the
        ' user without a window.
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P7_13.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' The button is hidden so it does not appear in the captured image, and it is shown again
        ' whether the dialog was confirmed or cancelled.
        Me.btnPrint.Visible = False

        Dim printDialog As New PrintDialog
        Dim result As DialogResult = printDialog.ShowDialog
        If (result = Windows.Forms.DialogResult.OK) Then
            ' Only the printer name is taken from the dialog, so other choices made there, such as
            ' copy count, are not carried over.
            PrintForm.PrinterSettings.PrinterName = printDialog.PrinterSettings.PrinterName
            ' Only the client area is printed, without the title bar or border.
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If

        Me.btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins take left, right, top and bottom in hundredths of an inch, so this gives 0.2
        ' inch on the left, 0.4 inch on top and none on the right or bottom.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Both names are stored before P7_E is shown, so they are already set when its Load runs.
        f_back = "P7_5"
        f_exit = "P7_4"

        P7_E.Show()
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        'Display About Window
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        'Display the Help Window
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)
    End Sub

    Private Sub lblLocation_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblLocation.LinkClicked
        ' Shown modelessly, so this form stays open and usable beside it, unlike the modal About
        ' window.
        P7_5A.Show()
    End Sub

    Private Sub lblAttractiveness_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAttractiveness.LinkClicked
        P7_5B.Show()
    End Sub

    '****************************************************************************************************
    '       FORM SUBROUTINES
    '****************************************************************************************************
    Private Sub LoadForm()
    End Sub

    '------------------------------------------------------------------------------------------------------------
    '   Subroutine:
    '       Set visible controls in Screen -- ButtonVisible
    '------------------------------------------------------------------------------------------------------------
    Private Sub ButtonVisible()
        ' OK, Print and Main Menu are hidden on this step, so their click handlers cannot be
        ' reached through the visible UI.
        Me.btnExit.Visible = True
        Me.btnPrint.Visible = False
        Me.btnReturnMain.Visible = False

        Me.btnBack.Visible = True
        Me.btnNext.Visible = True
        Me.btnOK.Visible = False
    End Sub

    '****************************************************************************************************
    ' Command button Mouse Over Options -  change image
    '****************************************************************************************************
    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        ' Each MouseEnter and MouseLeave pair swaps a button between its _on and _off resource
        ' images as a hover highlight.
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
