' A wizard step asks whether the user wants to use one set of constraints and routes navigation
' based on the answer. Next reads the Yes/No radio buttons and either lets EditConstraint(2)
' decide where to go, or calls RemoveAllConstraint(2) and moves on to P7_5_3. The answer is stored
' in the shared flag yn_constraints2. Before P7_E opens, Exit writes the shared names f_back and
' f_exit. Print sends the form's client area to a chosen printer in landscape.
Imports System.Drawing.Printing
Public Class P7_5_2

    'Load Form
    Private Sub P7_5_2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'position the form
        Me.Location = New Point(formLocationX, formLocationY)

        ' SET the form visual propereties
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle
        Me.lblProjectName.Text = region_name

        ' An alpha of 100 out of 255 makes the panel about 39% opaque, so the centred background
        ' image shows through it.
        Me.pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        '----------------------------------------------------------------------------

        Call Me.ButtonVisible()

    End Sub

    Private Sub P7_5_2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposing on close frees the form's controls and handles once the user has moved to
        ' another screen.
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.Close()

    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        If Me.radYes.Checked = True Then

            ' The number EditConstraint(2) returns picks the next step: 2 runs the Back handler
            ' (P7_5_1), 4 shows P7_5_3, and 1 runs the Exit handler (P7_E). Any other value opens
            ' no screen, yet the flag below is still set and the form still closes.
            Select Case EditConstraint(2)

                Case 2
                    Call btnBack_Click(btnBack, New System.EventArgs)

                Case 4
                    P7_5_3.Show()

                Case 1
                    Call btnExit_Click(btnExit, New System.EventArgs)

            End Select

            ' This records the Yes answer whichever Case ran, including when the user was sent
            ' back or to exit.
            yn_constraints2 = True

        ElseIf Me.radNo.Checked = True Then

            'then user is not employing constraints, so remove any existing ones
            'and go on to the next screen
            RemoveAllConstraint(2)

            P7_5_3.Show()

            ' The No path clears the flag after the constraints are removed and the next screen is
            ' open.
            yn_constraints2 = False

        Else
            MsgBox("You have not chosen an option. Please fix this.", MsgBoxStyle.OkOnly, "TELUM")
            ' Leaving here keeps this form open with no screen change, so the user can pick an
            ' option and press Next again.
            Exit Sub

        End If

        ' Every branch that reaches this point has already opened another screen. For cases 2 and
        ' 1, the called handler has already closed this form as well.
        Me.Close()


    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click


        ' P7_5_1 is shown whatever yn_constraints1 holds.
        If Not yn_constraints1 Then

            P7_5_1.Show()

        ElseIf yn_constraints1 Then

            P7_5_1.Show()

        End If

        Me.Close()

    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click

        Me.Close()

    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' MAKE THE BUTTON PRINT INVISIBLE
        btnPrint.Visible = False

        'Create the PrintDialog Control   

        Dim PrintDialog As New PrintDialog

        ' SHOW THE DIALOG BOX
        Dim x As DialogResult = PrintDialog.ShowDialog

        ' CHECKS THAT THE DIALOG BOX IS OK
        If x = DialogResult.OK Then

            ' SAVE THE PRINTER NAME
            PrintForm.PrinterSettings.PrinterName = PrintDialog.PrinterSettings.PrinterName

            ' PRINT OUT THE FORM
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)

        End If

        ' UNHIDE THE BUTTON
        btnPrint.Visible = True
    End Sub

    ''' <summary>
    ''' PrintForm raises this before each page, so every printed page gets these margins and
    ''' landscape orientation.
    ''' </summary>
    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        'DEFINES THE PRINT CONFIGURATION: MARGINS, LANDSCAPE
        ' Margins are in hundredths of an inch, so this gives 0.2 inch left and 0.4 inch top with
        ' no right or bottom margin.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        'Set the Exit button to return to this screen
        f_back = "P7_5_2"
        f_exit = "P7_5"
        ' f_back and f_exit are assigned before P7_E is shown so that screen can read them when it
        ' opens.
        P7_E.Show()
        Me.Close()

    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked

        ' ShowDialog is modal, so this form waits until the About box closes.
        frmAbout.ShowDialog()

    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked

        ' The help file is opened at its index, resolved against the application's working path.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)

    End Sub

    Private Sub lblTOTAL_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblTOTAL.LinkClicked

        ' P7_5_2A opens modeless, alongside this form, which stays open.
        P7_5_2A.Show()

    End Sub

    ''' <summary>
    ''' Called from Load, this shows only Back, Next and Exit. OK, Print and Main menu are hidden,
    ''' so their click handlers run only if another routine makes those buttons visible.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False

    End Sub

    'BUTTONS IMAGES

    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        ' Each MouseEnter/MouseLeave pair from here down swaps a button's background between its
        ' _on and _off resource images as a hover highlight.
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
