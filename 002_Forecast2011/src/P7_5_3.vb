' A step form in a sequence of forms, asking a yes/no question for constraint set 3. On load it
' applies shared appearance settings and fixes which buttons show. Next routes by the radio
' choice: Yes lets the value from EditConstraint(3) pick the exit, back or forward path. No calls
' RemoveAllConstraint(3) and moves on to P7_5_4. Either choice is recorded in
' modForecast.yn_constraints3, and the mouse handlers at the end swap each button's on/off image.
Imports Microsoft.VisualBasic.PowerPacks.Printing
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Drawing

Public Class P7_5_3
    Private Sub P7_5_3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'set the location and back color
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle

        Me.lblProjectName.Text = region_name
        ' An alpha of 100 out of 255 makes the panel partly see-through, so the form background
        ' shows through it.
        Me.pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        ' Runs after the appearance is set, so this form shows Exit, Back and Next and hides
        ' Print, Main Menu and OK.
        ButtonVisible()

    End Sub
    Private Sub P7_5_3_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Frees the form as soon as it closes; it is shown again later through its default
        ' instance.
        Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        If radYes.Checked = True Then

            ' The returned number picks the path: 1 runs the Exit handler, 2 runs the Back handler
            ' and 4 opens P7_5_4. Any other value opens no form, but the flag below is still set
            ' and this form still closes.
            Select Case EditConstraint(3)
                Case 1 ' this is the Exit Button. close all forms. exit application
                    btnExit_Click(btnExit, New System.EventArgs()) ' fire the exit button event.
                Case 2 ' back button
                    btnBack_Click(btnBack, New System.EventArgs()) ' fire the back button.
                Case 4 'next button was clicked
                    P7_5_4.Show()
            End Select
            ' Set after the navigation call, so it records Yes whichever path was taken.
            modForecast.yn_constraints3 = True
        ElseIf radNo.Checked = True Then
            'delete all constraints out of that state
            RemoveAllConstraint(3)
            P7_5_4.Show()

            modForecast.yn_constraints3 = False
        Else ' user did not select yes or no. Give them a MSG. and exit the sub.
            MsgBox("You have not chosen an option. Please fix this.", MsgBoxStyle.OkOnly + MsgBoxStyle.OkOnly, "TELUM")
            ' Leaves the form open and the flag unchanged until the user picks Yes or No.
            Exit Sub
        End If
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click


        If modForecast.yn_constraints2 = True Then
            P7_5_2.Show()
        Else
            P7_5_2.Show()
        End If

        ' Closing happens after the previous step is shown, so a form is on screen the whole time.
        Me.Close()

    End Sub


    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click

        Me.Close()

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' Hidden while printing so the button does not appear in the captured client area; it is
        ' shown again even if the dialog is cancelled.
        Me.btnPrint.Visible = False
        Dim r As DialogResult
        Dim printDialog1 As New PrintDialog()
        r = printDialog1.ShowDialog()
        If r = Windows.Forms.DialogResult.OK Then
            ' Only the printer name chosen in the dialog is copied; the page setup comes from the
            ' QueryPageSettings handler below.
            PrintForm.PrinterSettings.PrinterName = printDialog1.PrinterSettings.PrinterName
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        Me.btnPrint.Visible = True

    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch: 0.2 inch on the left, 0.4 inch on the top, none on
        ' the right or bottom.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub


    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        ' These shared names are set before P7_E opens, so they already hold this step and the one
        ' before it when that form shows.
        f_back = "P7_5_2"
        f_exit = "P7_5_3"

        P7_E.Show()
        Me.Close()

    End Sub
    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub
    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the index of the help file, with this form as the parent window.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)
    End Sub
    Private Sub lblMAXIMUM_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblMAXIMUM.LinkClicked

        ' Shown modelessly, so this form stays usable while P7_5_3A is open.
        P7_5_3A.Show()

    End Sub
    Private Sub ButtonVisible()

        Me.btnExit.Visible = True
        Me.btnPrint.Visible = False
        Me.btnReturnMain.Visible = False
        Me.btnBack.Visible = True
        Me.btnNext.Visible = True
        Me.btnOK.Visible = False

    End Sub
    'the following lines are to change the buttons..
    Private Sub btnOK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        ' Each Enter/Leave pair swaps between the on and off image, so a button looks highlighted
        ' only while the pointer is over it.
        Me.btnOK.BackgroundImage = My.Resources.ok_on
    End Sub
    Private Sub btnOK_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave
        Me.btnOK.BackgroundImage = My.Resources.ok_off
    End Sub
    Private Sub btnNext_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseEnter
        Me.btnNext.BackgroundImage = My.Resources.next_on
    End Sub
    Private Sub btnNext_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        Me.btnNext.BackgroundImage = My.Resources.next_off
    End Sub
    Private Sub btnBack_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter
        Me.btnBack.BackgroundImage = My.Resources.back_on
    End Sub
    Private Sub btnBack_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        Me.btnBack.BackgroundImage = My.Resources.back_off
    End Sub
    Private Sub btnReturnMain_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseEnter
        Me.btnReturnMain.BackgroundImage = My.Resources.main_menu_on
    End Sub
    Private Sub btnReturnMain_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseLeave
        Me.btnReturnMain.BackgroundImage = My.Resources.main_menu_off

    End Sub
    Private Sub btnPrint_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseEnter
        Me.btnPrint.BackgroundImage = My.Resources.print_screen_on
    End Sub
    Private Sub btnPrint_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseLeave
        Me.btnPrint.BackgroundImage = My.Resources.print_screen_off
    End Sub
    Private Sub btnExit_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        Me.btnExit.BackgroundImage = My.Resources.exit_on
    End Sub
    Private Sub btnExit_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        Me.btnExit.BackgroundImage = My.Resources.exit_off
    End Sub


End Class
