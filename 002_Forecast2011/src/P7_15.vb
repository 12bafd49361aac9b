''' <summary>
''' Collects how many new forecast time periods to run (1 to 6) and the year of each, keeps them in
''' shared module-level state, and moves the user along a chain of screens. On load it applies the
''' user's display preferences, shows only the Back, Next and Exit buttons, and refills its boxes
''' from new_impds and the iFcst_run row of new_array_Forecast_Years, so coming back to this screen
''' shows the earlier entries. Next checks the count and each year, stores the accepted years, and
''' opens P7_16. A year that is not a multiple of 5 years from curr_year opens P7_15_1 instead. Back
''' opens P7_14, and Exit sets f_back and f_exit before opening P7_E.
''' </summary>
Public Class P7_15
    Private Sub P7_15_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Implement user preferences
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle
        lblProjectName.Text = region_name
        ' The panel is semi-transparent: alpha 100 of 255 over the colour (34, 69, 138), so the
        ' background image shows through.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        'Make only command buttons relevant in this screen visible
        ButtonVisible()

        ' Runs after the preferences and button setup, so the boxes are refilled from shared state
        ' on every load.
        LoadForm()
    End Sub
    Private Sub P7_15_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing on close makes My.Forms build a fresh instance the next time this screen is
        ' shown, so earlier text comes back only through LoadForm.
        Me.Dispose()
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
        Exit Sub
    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Dim i As Integer

        ' An empty count is rejected before any shared state is changed.
        If txtFileNum.Text = "" Then
            MsgBox("Please enter a valid number of new forecast time periods. This must be 6 or fewer periods.", vbOKOnly, "TELUM")
            Exit Sub
        End If

        ' Slots 1 to 10 of this run's row are cleared before the count is checked, so even a count
        ' rejected below leaves the row zeroed.
        For i = 1 To 10
            new_array_Forecast_Years(iFcst_run, i) = 0
        Next i

        If IsNumeric(txtFileNum.Text) Then
            ' The count must lie between 1 and 6.
            If Val(txtFileNum.Text) > 6 Or Val(txtFileNum.Text) < 1 Then
                MsgBox("Please enter a valid number of new forecast time periods. This must be 6 or fewer periods.", vbOKOnly, "TELUM")
                txtFileNum.Focus()
                txtFileNum.SelectAll()
                Exit Sub
            End If
        Else
            MsgBox("Please enter a integer value only.", vbOKOnly, "TELUM")
            txtFileNum.Focus()
            txtFileNum.SelectAll()
            Exit Sub
        End If

        ' From here on, box txtImpFiles(i) for i from 0 to count-1 is read, and each accepted year
        ' goes into slot i+1.
        new_impds = txtFileNum.Text

        For i = 0 To new_impds - 1
            If txtImpFiles(i).Text = "" Then
                MsgBox("Please enter valid years based on number of new forecast time periods.", vbOKOnly, "TELUM")
                txtImpFiles(i).Focus()
                txtImpFiles(i).SelectAll()
                Exit Sub
            End If
            ' A non-numeric year gets a message and focus returns to its box.
            If IsNumeric(txtImpFiles(i).Text) Then
                ' Example with curr_year 2010: 2025 gives 15 Mod 5 = 0 and is stored. 2023 gives
                ' 3, which leaves for P7_15_1, and years already stored earlier in this loop are
                ' kept.
                If (Val(txtImpFiles(i).Text) - curr_year) Mod 5 <> 0 Then
                    My.Forms.P7_15_1.Show()
                    Me.Close()
                    Exit Sub
                ElseIf (Val(txtImpFiles(i).Text) - curr_year) Mod 5 = 0 Then
                    new_array_Forecast_Years(iFcst_run, i + 1) = txtImpFiles(i).Text
                End If
            Else
                MsgBox("Please enter valid years based on number of new forecast time periods.", vbOKOnly, "TELUM")
                txtImpFiles(i).Focus()
                txtImpFiles(i).SelectAll()
                Exit Sub
            End If
        Next i

        ' This is reached only when every one of the count boxes holds an accepted year.
        My.Forms.P7_16.Show()
        Me.Close()
        Exit Sub
    End Sub
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        My.Forms.P7_14.Show()
        Me.Close()
        Exit Sub
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' The button is hidden so it does not appear on the printed image, and it is shown again
        ' whether the dialog is confirmed or cancelled.
        btnPrint.Visible = False
        Dim print As New PrintDialog
        Dim result As DialogResult
        result = print.ShowDialog()
        If result = System.Windows.Forms.DialogResult.OK Then
            PrintForm.PrinterSettings.PrinterName = print.PrinterSettings.PrinterName
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch, in the order left, right, top, bottom, so this
        ' sets a 0.2 inch left and a 0.4 inch top margin.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' P7_E is handed this screen as the way back and P7_14 as the exit target.
        f_back = "P7_15"
        f_exit = "P7_14"
        My.Forms.P7_E.Show()
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        My.Forms.frmAbout.ShowDialog()
    End Sub
    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the help file at its index page.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)
    End Sub

    Private Sub LoadForm()
        Dim i As Integer
        ' A count of zero means nothing is stored yet, so the count box keeps its designer text.
        If new_impds <> 0 Then
            txtFileNum.Text = new_impds
        End If
        For i = 1 To new_impds
            ' Zero slots are skipped, so with new_impds 3 and years 2015, 2020, 0 only the first
            ' two boxes are filled.
            If new_array_Forecast_Years(iFcst_run, i) <> 0 Then
                txtImpFiles(i - 1).Text = new_array_Forecast_Years(iFcst_run, i)
            End If
        Next i
    End Sub

    Private Sub ButtonVisible()
        btnExit.Visible = True
        ' The Print and OK buttons are hidden on this screen, even though their handlers remain
        ' wired.
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub

    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        ' Each MouseEnter and MouseLeave pair swaps a button between its "on" and "off" images to
        ' show hover.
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
