' Runs one yes/no step of a form sequence about a fourth group of constraints, and reads and
' writes shared values such as formLocationX, region_name, yn_constraints4, f_back and f_exit. On
' load it applies the shared look and the project name, then shows only Back, Next and Exit. Next
' either hands editing to EditConstraint(4) or clears that group with RemoveAllConstraint(4), then
' records the choice in yn_constraints4 and closes. Back reopens P7_5_3. Exit first stores the
' names of the previous and current steps, then opens P7_E.
Option Strict Off
Option Explicit On

Public Class P7_5_4
    Private Sub P7_5_4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle
        'Labels and captions
        lblProjectName.Text = region_name
        ' Adjust panel color
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        ' Runs last, after the look is set, so the navigation buttons show this step's set rather
        ' than the designer defaults.
        ButtonVisible()
    End Sub
    Private Sub P7_5_4_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing on close means the next P7_5_4.Show() through the default form instance builds
        ' a new form, and the Load handler runs again.
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.Close()

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        Dim ans As Short

        If radYes.Checked = True Then
            ' Result 2 runs the Back handler, 4 redisplays the constraints and 1 runs the Exit
            ' handler. Any other value skips these and goes straight on to set the flag and close.
            ans = EditConstraint(4)
            Select Case ans
                Case 2
                    Call btnBack_Click(btnBack, New System.EventArgs())
                Case 4
                    Call DisplayConstraint()
                Case 1
                    Call btnExit_Click(btnExit, New System.EventArgs())
            End Select
            ' The flag is set to True on every Yes path, even after the Back or Exit handler has
            ' already closed this form.
            yn_constraints4 = True
        ElseIf radNo.Checked = True Then
            ' Choosing No removes every constraint in group 4 before the display is refreshed, so
            ' the refreshed view no longer shows them.
            Call RemoveAllConstraint(4)
            yn_constraints4 = False
            Call DisplayConstraint()
        End If
        ' Closing fires FormClosed, which disposes the form. It also runs after a Back or Exit
        ' dispatch has already closed it.
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        If yn_constraints3 = True Then
            P7_5_3.Show()
        Else
            P7_5_3.Show()
        End If
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' The print button is hidden first so it does not show up in the captured client area, and
        ' it is made visible again afterwards whether or not the user cancelled.
        btnPrint.Visible = False
        'Now Print the Form
        Dim printd As New PrintDialog
        Dim results As DialogResult = printd.ShowDialog() 'lets the user select printer

        If results = Windows.Forms.DialogResult.OK Then
            ' Only the printer name is copied from the dialog, so other choices made there, such
            ' as copies, are not passed to PrintForm.
            PrintForm.PrinterSettings.PrinterName = printd.PrinterSettings.PrinterName

            PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' PLS define margins needed for printing form if necessary
        ' Margins are in hundredths of an inch, so Left 20 is 0.2 in and Top 40 below is 0.4 in.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        ' Landscape is set for every page PrintForm asks about, so the wide form fits across the
        ' page.
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' These are stored before P7_E opens so that it can tell which step to return to and which
        ' one was being left.
        f_back = "P7_5_3"
        f_exit = "P7_5_4"
        P7_E.Show()
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' The help file name has no folder, so it is looked up relative to the process's working
        ' location.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)
    End Sub

    Private Sub lblMINIMUM_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblMINIMUM.LinkClicked
        P7_5_4A.Show()
    End Sub

    '''Provides a list of buttons and toolbars that need to be set to visible or hidden
    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub

    ''' <summary>
    ''' Each of the six buttons has an Enter/Leave pair that swaps between its "on" and "off"
    ''' resource images to give a hover effect.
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

    Private Sub btnExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        btnExit.BackgroundImage = My.Resources.exit_off
    End Sub


End Class
