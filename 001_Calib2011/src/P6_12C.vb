''' <summary>
''' Shows how well a land-consumption (LANCON) regression fits, as a percentage and a plain-language
''' rating, and lets the user print the screen or move to other forms. On load it applies the shared
''' form layout and shows only the Exit, Print and Back buttons. It then calls read_regressreport
''' and reads the shared r2_bas_con value to choose the rating and format the percentage. The
''' navigation handlers open the next form before closing this one, and the FormClosed handler
''' disposes the form on every close. The hover handlers swap each button between its "on" and "off"
''' resource images.
''' </summary>
Public Class P6_12C

    Private Sub cmdReport_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdReport.MouseEnter
        cmdReport.BackgroundImage = My.Resources.full_report_on
    End Sub
    Private Sub cmdReport_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdReport.MouseLeave
        cmdReport.BackgroundImage = My.Resources.full_report_off
    End Sub

    Private Sub P6_12C_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim r2_bas_con_perc As Double
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle
        lblProjectName.Text = region_name
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        ButtonVisible()
        cmdReport.Enabled = True

        ' r2_bas_con is read only after this call, so the rating and percentage show whatever
        ' value the call leaves behind.
        Call read_regressreport()

        ' There are three bands: (0.8, 1], (0.5, 0.8] and at most 0.5. A value above 1 matches
        ' none of them and leaves lblr2 unchanged. Val returns 0 for non-numeric text, so such
        ' text falls into the lowest band.
        If (Val(r2_bas_con) <= 1 And Val(r2_bas_con) > 0.8) Then
            lblr2.Text = "This indicates that the LANCON equation can account for most of the zonal variation of the change in this type of land consumption and can make reliable predictions of the land use by new locators of this type."
        Else
            If (Val(r2_bas_con) <= 0.8 And Val(r2_bas_con) > 0.5) Then
                lblr2.Text = "This indicates that the LANCON equation can account for more than half of the zonal variation of the change in this type of land consumption, but falls short of being a good predictor of it."
            Else
                ' This band also catches zero and negative values.
                If (Val(r2_bas_con) <= 0.5) Then
                    lblr2.Text = "This indicates that the LANCON equation can account for less than half of the zonal variation of the change in this type of land consumption and is therefore unable to calculate reliable predictions for the land that will be used by new locators of this type."

                End If
            End If
        End If

        ' For example, Val("0.87654") is 0.87654, which times 100 is 87.654. Rounding to two
        ' places gives 87.65, so the label shows "87.65 %.".
        r2_bas_con_perc = Val(r2_bas_con) * 100
        r2_bas_con_perc = Math.Round(r2_bas_con_perc, 2)
        lblR2_val.Text = CStr(r2_bas_con_perc) & " %."

    End Sub


    Private Sub P6_12C_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing on FormClosed frees the form's resources on every close path, including the
        ' Close calls in the navigation handlers.
        Me.Dispose()
    End Sub

    Private Sub cmdReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReport.Click
        ' The wait cursor and the disabled button give feedback and block a second click while
        ' P6_15 opens.
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        cmdReport.Enabled = False
        P6_15.Show()
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' btnOK, btnNext and btnReturnMain only close the form. ButtonVisible hides all three, so
        ' the user cannot click them while that setup holds.
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P6_14.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' The button is hidden so it is left out of the captured client area that gets printed. It
        ' is shown again whether or not the dialog is confirmed.
        Me.btnPrint.Visible = False
        Dim dialogPrint As New System.Windows.Forms.PrintDialog
        Dim Result As System.Windows.Forms.DialogResult = dialogPrint.ShowDialog
        If Result = Windows.Forms.DialogResult.OK Then
            ' Only the printer name is copied from the dialog. Page layout comes from the
            ' QueryPageSettings handler.
            PrintForm.PrinterSettings.PrinterName = dialogPrint.PrinterSettings.PrinterName
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        Me.btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins take left, right, top and bottom in hundredths of an inch, so this sets 0.2 inch
        ' on the left and 0.4 inch on the top. Every page is printed in landscape.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' The exit form opens before this form closes. The f_back and f_exit strings are stored in
        ' shared variables for other code to read.
        P6_E.Show()
        f_back = "P6_12"
        f_exit = "P6_11"
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the keyword index of the compiled help file at the "TELUM" entry.
        System.Windows.Forms.Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub
    ' Hides all buttons except for Exit, Print and Back
    Private Sub ButtonVisible()
        ' Load calls this, so the visibility set here holds from the moment the form appears.
        btnExit.Visible = True
        btnPrint.Visible = True
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = False
        btnOK.Visible = False
    End Sub
    ''' <summary>
    ''' Every hover pair below follows the same pattern: the "on" image is shown on enter and the
    ''' "off" image is restored on leave.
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
