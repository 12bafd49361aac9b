Public Class P7_21

#Region "Declared Variables"
#End Region

#Region "Page load code goes here"
    Private Sub P7_21_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'set forms configuration - size, location, color, caption bar, etc.
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle
        lblProjectName.Text = region_name
        ' An alpha of 100 out of 255 lets the form background show through the panel.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        'sets current btns visibility
        ButtonVisible()
        LoadForm()
    End Sub

    Private Sub P7_21_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
#End Region

#Region "Button Click events go here"
    'Copy the file over
    Private Sub btnGO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGO.Click
        ' Errors up to the second handler, including a failed backup, go to L1, which returns to
        ' P7_22.
        On Error GoTo L1

        Dim fromfile As String
        Dim tofile As String

        ' The original IMPD files are backed up only on the first loop and only while the flag is
        ' set. This must run before IMPD.TXT is overwritten by a year's file, or the backup would
        ' hold forecast data.
        If loop_num = 1 And flag_impd_orig = True Then
            tofile = app_path & "\DATA\IMPD.TXT"
            fromfile = app_path & "\DATA\IMPD_ORIG.TXT"
            If Dir(fromfile) <> "" Then '//  If file exists
                Kill(fromfile)          '//  Delete file
            End If
            FileCopy(tofile, fromfile)  '//  Copy file

            tofile = app_path & "\DATA\IMPD.BIN"
            fromfile = app_path & "\DATA\IMPD_ORIG.BIN"
            If Dir(fromfile) <> "" Then '//  If file exists
                Kill(fromfile)          '//  Delete file
            End If
            FileCopy(tofile, fromfile)  '//  Copy file
            ' The flag is cleared only after both copies succeed. If the backup fails, control
            ' jumps to L1 with the flag still set, so the backup is retried on the next attempt.
            flag_impd_orig = False
        End If

        ' The file name takes characters 3 and 4 of the forecast year, so a year of "2015" gives
        ' IMPD15.TXT. An empty year file counts as a failure. A missing year file skips this
        ' block, and then the copy below fails under the second handler.
        If Dir(app_path & "\DATA\IMPD" & Mid(new_array_Forecast_Years(iFcst_run, loop_num), 3, 2) & ".TXT") <> "" Then '//  If file exists
            ' A zero-length file is treated like a missing one. It sets found to False and goes
            ' back to P7_22.
            If FileLen(app_path & "\DATA\IMPD" & Mid(new_array_Forecast_Years(iFcst_run, loop_num), 3, 2) & ".TXT") = 0 Then
                '//  If file size is 0 file is empty do the following:
                GoTo L1
            End If
            FileCopy(app_path & "\DATA\IMPD" & Mid(new_array_Forecast_Years(iFcst_run, loop_num), 3, 2) & ".TXT", app_path & "\DATA\IMPD.TXT") '//  Copy file
        End If

        ' From here on, errors go to L2. L2 only shows the message and keeps this form open. It
        ' does not reset found and does not navigate.
        On Error GoTo L2

        tofile = app_path & "\DATA\IMPD" & Mid(new_array_Forecast_Years(iFcst_run, loop_num), 3, 2) & ".TXT"
        fromfile = app_path & "\DATA\IMPD.TXT"
        ' The existing IMPD.TXT is deleted before the copy only when the year file exists, so a
        ' missing year file leaves IMPD.TXT in place when FileCopy fails.
        If Dir(fromfile) <> "" AndAlso Dir(tofile) <> "" Then '//  If both files exist
            Kill(fromfile)          '//  Delete file
        End If
        FileCopy(tofile, fromfile)  '//  Copy file

        ' The next step opens only after IMPD.TXT holds the current year's impedances.
        P7_23.Show() 'Turn on for the next form
        Me.Close()   'Turn off for this form
        Exit Sub

L1:
        'Display error message
        found = False
        MsgBox("Error! I'm Sorry, but TIPU II is unable to locate your" & new_array_Forecast_Years(iFcst_run, loop_num) & " file.", vbOKOnly Or vbCritical, "Troubleshoot")
        P7_22.Show() 'Turn on for the previous form
        Me.Close()   'Turn off for this form
        Exit Sub
L2:
        'Display error message
        MsgBox("Error! I'm Sorry, but TIPU II is unable to locate your" & new_array_Forecast_Years(iFcst_run, loop_num) & " file.", vbOKOnly Or vbCritical, "Troubleshoot")
        Exit Sub

    End Sub

    'Returns you to the previous form
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()    'Turn off for this form
    End Sub

    'Returns you to the previous form
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Me.Close() 'Turn off for this form
    End Sub

    'returns you to the previous form
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P7_20.Show() 'Turn on for the previous form
        Me.Close()   'Turn off for this form
    End Sub

    'Closes the form
    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()  'Turn off for this form
    End Sub

    'Prints the form
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' The print button is hidden so it does not appear on the printed screen. It is shown
        ' again whether or not the dialog is cancelled.
        btnPrint.Visible = False

        Dim prn As New PrintDialog
        Dim Result As DialogResult = prn.ShowDialog()
        If Result = DialogResult.OK Then
            PrintForm.PrinterSettings.PrinterName = prn.PrinterSettings.PrinterName
            ' Only the client area is printed, without the caption bar or border.
            PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' The margins and landscape setting are applied to each page as it prints. Only the printer
        ' name is taken from the dialog's choice.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    'Exit the form
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        P7_E.Show()
        'determine future back & exit navigation
        f_back = "P7_21"
        f_exit = "P7_14"
        Me.Close()   'close this form
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)
    End Sub
#End Region

#Region "Other Subroutines goes here"
    'Function used to load all labels and textboxes
    Private Sub LoadForm()
        ' This shows the same file name that GO checks, built from the same year substring.
        lblYear.Text = "IMPD" & Mid(new_array_Forecast_Years(iFcst_run, loop_num), 3, 2) & ".txt"
    End Sub


    'Function used to keep current button visibilities
    Private Sub ButtonVisible()
        ' Only Exit stays visible, so GO is the only way forward from this step.
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = False
        btnNext.Visible = False
        btnOK.Visible = False
    End Sub
#End Region

#Region "Mouse Enter and Leave code for all buttons goes here"
    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        'button will darken along with font
        btnOK.BackgroundImage = My.Resources.ok_on
    End Sub

    Private Sub btnOK_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave
        'button will lighten along with font
        btnOK.BackgroundImage = My.Resources.ok_off
    End Sub

    Private Sub btnNext_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseEnter
        'button will darken along with font
        btnNext.BackgroundImage = My.Resources.next_on
    End Sub

    Private Sub btnNext_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        'button will lighten along with font
        btnNext.BackgroundImage = My.Resources.next_off
    End Sub

    Private Sub btnBack_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseEnter
        'button will darken along with font
        btnBack.BackgroundImage = My.Resources.back_on
    End Sub

    Private Sub btnBack_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.MouseLeave
        'button will lighten along with font
        btnBack.BackgroundImage = My.Resources.back_off
    End Sub

    Private Sub btnReturnMain_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseEnter
        'button will darken along with font
        btnReturnMain.BackgroundImage = My.Resources.main_menu_on
    End Sub

    Private Sub btnReturnMain_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturnMain.MouseLeave
        'button will lighten along with font
        btnReturnMain.BackgroundImage = My.Resources.main_menu_off
    End Sub

    Private Sub btnPrint_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.MouseEnter
        'button will darken along with font
        btnPrint.BackgroundImage = My.Resources.print_screen_on
    End Sub

    Private Sub btnPrint_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.MouseLeave
        'button will lighten along with font
        btnPrint.BackgroundImage = My.Resources.print_screen_off
    End Sub

    Private Sub btnExit_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseEnter
        'button will darken along with font
        btnExit.BackgroundImage = My.Resources.exit_on
    End Sub

    Private Sub btnExit_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.MouseLeave
        'button will lighten along with font
        btnExit.BackgroundImage = My.Resources.exit_off
    End Sub
#End Region


End Class
