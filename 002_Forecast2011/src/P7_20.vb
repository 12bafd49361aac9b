''' <summary>
''' A page in a multi-form forecast sequence that shows one forecast year's results, read from
''' shared module arrays and selected by the shared loop_num and iFcst_run. On load it takes its
''' position, colours, background and title image from shared settings, sets which navigation
''' buttons appear, then fills three text boxes, a year label and two parallel 16-item lists. Back
''' and Next open P7_19 and P7_21, then close this form. Exit opens P7_E and sets the shared f_back
''' and f_exit values. Print sends a landscape image of the form to a printer the user picks, and
''' hover handlers swap each button's on and off images.
''' </summary>
Public Class P7_20

    Private Sub P7_20_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Location = New System.Drawing.Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle
        Me.lblProjectName.Text = region_name
        ' Alpha 100 out of 255 makes the panel partly see-through, so the background image still
        ' shows behind it.
        Me.pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        ' Buttons are set before the data is filled in, so the chosen layout is in place when
        ' LoadForm ends with Me.Show.
        ButtonVisible()
        LoadForm()

    End Sub

    Private Sub P7_20_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposing the default instance means the next reference to P7_20 builds a new form, so
        ' Load runs again and the lists start empty instead of collecting a second set of items.
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' The next form is shown before this one closes, and closing disposes this form.
        P7_21.Show() 'Go to the next Form
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P7_19.Show() 'Go to the back form 
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' The print button is hidden while the form is captured, so it does not appear on the
        ' page, and it is shown again afterward whether or not the dialog was cancelled.
        btnPrint.Visible = False

        Dim dlgPrint As PrintDialog = New PrintDialog
        Dim i As DialogResult = dlgPrint.ShowDialog()

        If i = DialogResult.OK Then
            ' Only the printer name is taken from the dialog; the page layout comes from
            ' PrintForm_QueryPageSettings.
            PrintForm.PrinterSettings.PrinterName = dlgPrint.PrinterSettings.PrinterName

            PrintForm.Print(Me, CType(0, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption))
        End If
        btnPrint.Visible = True
    End Sub
    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins takes left, right, top and bottom in hundredths of an inch, so this gives a 0.2
        ' inch left margin, a 0.4 inch top margin and none on the right or bottom.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True 'Set orientation to landscape'
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        P7_E.Show()
        ' This form's name and P7_14 are stored in shared variables after P7_E has been shown.
        f_back = "P7_20"
        f_exit = "P7_14"
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)
    End Sub


#Region "Subroutines"

    ''' <summary>
    ''' loop_num is one ahead of the index into the per-year FY arrays but is used as is for the
    ''' years table. For example, loop_num = 3 reads element 2 of avg_imped_FY and column 3 of
    ''' new_array_Forecast_Years for row iFcst_run.
    ''' </summary>
    Sub LoadForm()
        txt_empl0.Text = avg_imped_FY(loop_num - 1)
        txt_empl1.Text = small_imped_FY(loop_num - 1)
        txt_empl2.Text = large_imped_FY(loop_num - 1)

        lblYear.Text = CStr(new_array_Forecast_Years(iFcst_run, loop_num))

        ' The 16 values for the year are added column by column, so list position k holds flat
        ' index (k Mod 4) * 4 + k \ 4. For example, position 4 shows index 1 and position 15 shows
        ' index 15. List1 and List2 get the same index at each position, so their rows match. The
        ' lists are not cleared first and rely on each load using a new form instance.
        List1.Items.Add((top4x4_imped_FY(loop_num - 1, 0)))
        List2.Items.Add((bottom4x4_imped_FY(loop_num - 1, 0)))
        List1.Items.Add((top4x4_imped_FY(loop_num - 1, 4)))
        List2.Items.Add((bottom4x4_imped_FY(loop_num - 1, 4)))
        List1.Items.Add((top4x4_imped_FY(loop_num - 1, 8)))
        List2.Items.Add((bottom4x4_imped_FY(loop_num - 1, 8)))
        List1.Items.Add((top4x4_imped_FY(loop_num - 1, 12)))
        List2.Items.Add((bottom4x4_imped_FY(loop_num - 1, 12)))

        List1.Items.Add((top4x4_imped_FY(loop_num - 1, 1)))
        List2.Items.Add((bottom4x4_imped_FY(loop_num - 1, 1)))
        List1.Items.Add((top4x4_imped_FY(loop_num - 1, 5)))
        List2.Items.Add((bottom4x4_imped_FY(loop_num - 1, 5)))
        List1.Items.Add((top4x4_imped_FY(loop_num - 1, 9)))
        List2.Items.Add((bottom4x4_imped_FY(loop_num - 1, 9)))
        List1.Items.Add((top4x4_imped_FY(loop_num - 1, 13)))
        List2.Items.Add((bottom4x4_imped_FY(loop_num - 1, 13)))

        List1.Items.Add((top4x4_imped_FY(loop_num - 1, 2)))
        List2.Items.Add((bottom4x4_imped_FY(loop_num - 1, 2)))
        List1.Items.Add((top4x4_imped_FY(loop_num - 1, 6)))
        List2.Items.Add((bottom4x4_imped_FY(loop_num - 1, 6)))
        List1.Items.Add((top4x4_imped_FY(loop_num - 1, 10)))
        List2.Items.Add((bottom4x4_imped_FY(loop_num - 1, 10)))
        List1.Items.Add((top4x4_imped_FY(loop_num - 1, 14)))
        List2.Items.Add((bottom4x4_imped_FY(loop_num - 1, 14)))

        List1.Items.Add((top4x4_imped_FY(loop_num - 1, 3)))
        List2.Items.Add((bottom4x4_imped_FY(loop_num - 1, 3)))
        List1.Items.Add((top4x4_imped_FY(loop_num - 1, 7)))
        List2.Items.Add((bottom4x4_imped_FY(loop_num - 1, 7)))
        List1.Items.Add((top4x4_imped_FY(loop_num - 1, 11)))
        List2.Items.Add((bottom4x4_imped_FY(loop_num - 1, 11)))
        List1.Items.Add((top4x4_imped_FY(loop_num - 1, 15)))
        List2.Items.Add((bottom4x4_imped_FY(loop_num - 1, 15)))

        Me.Show()
    End Sub

    ''' <summary>
    ''' OK, Print and Return Main are hidden, so only Back, Next and Exit can be clicked, although
    ''' the click handlers for the hidden buttons are still attached.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub

    ''' <summary>
    ''' Each MouseEnter and MouseLeave pair switches a button between its _on and _off resource
    ''' image while the pointer is over it.
    ''' </summary>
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
