' Shows a report of four percentage changes and a land-use total, all read from module-level
' values set before this form opens, and points out outliers. Load shows each value or a dash. It
' highlights any change above 20 or below -10 and adds a message to List2. It also sets per-metric
' high/low flags and values, and leaves the comments link enabled only when something was flagged.
' Next copies three GIS export files into the GIS folder before opening the map form. The other
' buttons navigate, print or open help. Option Strict Off matters here, because several values are
' Object and compared late-bound.
Option Strict Off
Option Explicit On
Public Class P4_30_2

    ''' <summary>
    ''' Set to True by Load when any of the four metrics crosses a threshold; Load never sets it
    ''' back to False, and lnkComments_Click checks it before opening the comments form.
    ''' </summary>
    Public lnk_flag As Boolean


    Private Sub P4_30_2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim pctFstTotPop As Object

        ' Position, colours, background and title image all come from module-level settings, so
        ' this form takes the shared look.
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle

        'show current project
        Me.lblProjectName.Text = region_name

        ' Alpha 100 out of 255 makes the panel semi-transparent over the background image.
        pnlBackground.BackColor = System.Drawing.Color.FromArgb(100, 34, 69, 138)

        ButtonVisible()

        ' These first assignments are replaced by the IsNumeric checks below, which decide what
        ' each box finally shows.
        Me.txtReport_4.Text = pctTotHH
        Me.txtReport_5.Text = pctTotEmp
        Me.txtReport_6.Text = pctTotPop
        Me.txtReport_7.Text = pctFstTotPop
        Me.txtReport_8.Text = totLandUse

        ' All eight flags are cleared before testing, so a flag from an earlier load cannot
        ' survive when that metric is now within range.
        high1_flag = False
        high2_flag = False
        high3_flag = False
        high4_flag = False

        low1_flag = False
        low2_flag = False
        low3_flag = False
        low4_flag = False

        ' Empty, Nothing or text values are shown as "-", which the later IsNumeric tests reject,
        ' so such a metric is never flagged.
        If IsNumeric(pctTotHH) Then
            Me.txtReport_4.Text = pctTotHH
        Else
            Me.txtReport_4.Text = "-"
        End If

        If IsNumeric(pctTotEmp) Then
            Me.txtReport_5.Text = pctTotEmp
        Else
            Me.txtReport_5.Text = "-"
        End If

        If IsNumeric(pctTotPop) Then
            Me.txtReport_6.Text = pctTotPop
        Else
            Me.txtReport_6.Text = "-"
        End If

        ' Box 7 takes its final value from pctFstTotEmp.
        If IsNumeric(pctFstTotEmp) Then
            Me.txtReport_7.Text = pctFstTotEmp
        Else
            Me.txtReport_7.Text = "-"
        End If

        If IsNumeric(totLandUse) Then
            Me.txtReport_8.Text = totLandUse
        Else
            Me.txtReport_8.Text = "-"
        End If

        ' Values above 20 count as an unusually large increase and values below -10 as an
        ' unusually large decrease; 20 and -10 themselves pass. For example, 23.5 adds the
        ' increase message, colours the box, sets high1_flag and stores 23.5 in value1 as a
        ' Single; -12 sets low1_flag instead; 8 changes nothing. The label beside the box supplies
        ' the metric name in the message.
        If IsNumeric(Me.txtReport_4.Text) Then
            If CDbl(Me.txtReport_4.Text) > 20 Then
                Me.List2.Items.Add(Me._Label3_15.Text & ": Unusually large percentage increase.")
                Me.txtReport_4.ForeColor = ColorTranslator.FromOle(&HC0)
                lnk_flag = True
                high1_flag = True
                value1 = CSng(Me.txtReport_4.Text)
            ElseIf CDbl(Me.txtReport_4.Text) < -10 Then
                Me.List2.Items.Add(Me._Label3_15.Text & ": Unusually large percentage decrease.")
                Me.txtReport_4.ForeColor = ColorTranslator.FromOle(&HC0)
                lnk_flag = True
                low1_flag = True
                value1 = CSng(Me.txtReport_4.Text)
            End If
        End If

        ' Same thresholds for the second metric, recorded in high2_flag, low2_flag and value2.
        If IsNumeric(Me.txtReport_5.Text) Then
            If CDbl(Me.txtReport_5.Text) > 20 Then
                Me.List2.Items.Add(Me._Label3_16.Text & ": Unusually large percentage increase.")
                Me.txtReport_5.ForeColor = ColorTranslator.FromOle(&HC0)
                lnk_flag = True
                high2_flag = True
                value2 = CSng(Me.txtReport_5.Text)
            ElseIf CDbl(Me.txtReport_5.Text) < -10 Then
                Me.List2.Items.Add(Me._Label3_16.Text & ": Unusually large percentage decrease.")
                Me.txtReport_5.ForeColor = ColorTranslator.FromOle(&HC0)
                lnk_flag = True
                low2_flag = True
                value2 = CSng(Me.txtReport_5.Text)
            End If
        End If

        ' Same thresholds for the third metric, recorded in high3_flag, low3_flag and value3.
        If IsNumeric(Me.txtReport_6.Text) Then
            If CDbl(Me.txtReport_6.Text) > 20 Then
                Me.List2.Items.Add(Me._Label3_17.Text & ": Unusually large percentage increase.")
                Me.txtReport_6.ForeColor = ColorTranslator.FromOle(&HC0)
                lnk_flag = True
                high3_flag = True
                value3 = CSng(Me.txtReport_6.Text)
            ElseIf CDbl(Me.txtReport_6.Text) < -10 Then
                Me.List2.Items.Add(Me._Label3_17.Text & ": Unusually large percentage decrease.")
                Me.txtReport_6.ForeColor = ColorTranslator.FromOle(&HC0)
                lnk_flag = True
                low3_flag = True
                value3 = CSng(Me.txtReport_6.Text)
            End If
        End If

        ' Same thresholds for the fourth metric, recorded in high4_flag, low4_flag and value4.
        If IsNumeric(Me.txtReport_7.Text) Then
            If CDbl(Me.txtReport_7.Text) > 20 Then
                Me.List2.Items.Add(Me._Label3_18.Text & ": Unusually large percentage increase.")
                Me.txtReport_7.ForeColor = ColorTranslator.FromOle(&HC0)
                lnk_flag = True
                high4_flag = True
                value4 = CSng(Me.txtReport_7.Text)
            ElseIf CDbl(Me.txtReport_7.Text) < -10 Then
                Me.List2.Items.Add(Me._Label3_18.Text & ": Unusually large percentage decrease.")
                Me.txtReport_7.ForeColor = ColorTranslator.FromOle(&HC0)
                lnk_flag = True
                low4_flag = True
                value4 = CSng(Me.txtReport_7.Text)
            End If
        End If

        ' With nothing flagged, the link is disabled, and nothing in this form enables it again.
        If lnk_flag = False Then
            Me.lnkComments.Enabled = False
        End If

        ' Val reads the leading number of the text, and the late-bound comparison on the Object
        ' works only because Option Strict is Off. A total of 12 or -15 triggers the warning; 10
        ' or -10 does not.
        If IsNumeric(Me.txtReport_8.Text) Then
            Dim total As Object
            total = Val(Me.txtReport_8.Text)

            If total > 10 Or total < -10 Then
                ' The warning replaces Label1's text and is prefixed with the text of _Label3_23.
                Me.Label1.Text = _Label3_23.Text & "Your IDEU data input does not match the regional land use total in the DOPU workbook. Please review your totals and make corrections before proceeding to the next section of TELUM."
                Me.txtReport_8.ForeColor = ColorTranslator.FromOle(&HC0)
            End If
        End If

    End Sub


    ''' <summary>
    ''' Disposing on close means the next use of the form's default instance gets a new form and a
    ''' fresh Load, with lnk_flag back to False.
    ''' </summary>
    Private Sub P4_30_2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' This check repeats the link's disabled state from Load.
    ''' </summary>
    Private Sub lnkComments_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lnkComments.Click
        If lnk_flag = True Then
            P4_30_E.Show()
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' The three files are checked in the order emp, lu, hh. A missing file is skipped, since
        ' Dir returns an empty string. An existing but empty file closes the form without opening
        ' the map, and the files after it are not copied.
        If Dir(app_path & "\TELUM_SYS\GIS_emp.prn") <> "" Then
            If FileLen(app_path & "\TELUM_SYS\GIS_emp.prn") = 0 Then
                Me.Close()
                Exit Sub
            Else
                FileCopy(app_path & "\TELUM_SYS\GIS_emp.prn", app_path & "\GIS\GIS_emp.prn")
            End If
        End If

        If Dir(app_path & "\TELUM_SYS\GIS_lu.prn") <> "" Then
            If FileLen(app_path & "\TELUM_SYS\GIS_lu.prn") = 0 Then
                Me.Close()
                Exit Sub
            Else
                FileCopy(app_path & "\TELUM_SYS\GIS_lu.prn", app_path & "\GIS\GIS_lu.prn")
            End If
        End If

        If Dir(app_path & "\TELUM_SYS\GIS_hh.prn") <> "" Then
            If FileLen(app_path & "\TELUM_SYS\GIS_hh.prn") = 0 Then
                Me.Close()
                Exit Sub
            Else
                FileCopy(app_path & "\TELUM_SYS\GIS_hh.prn", app_path & "\GIS\GIS_hh.prn")
            End If
        End If

        ' The map form is reached only when none of the existing files was empty.
        mapit_4.Show()
        Me.Close()

    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P4_30_3.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' The button is hidden so that it does not appear in the printed image of the form, and it
        ' is shown again whether or not the user cancels.
        btnPrint.Visible = False
        Dim prtdlg As New PrintDialog
        Dim DialogResultPrint As DialogResult
        ' display dialog 
        DialogResultPrint = prtdlg.ShowDialog
        If DialogResultPrint = Windows.Forms.DialogResult.OK Then
            ' Only the chosen printer name is passed on; other settings from the dialog are not
            ' used.
            Me.PrintForm.PrinterSettings.PrinterName = prtdlg.PrinterSettings.PrinterName

            ' Only the form's client area is printed, so the window frame and title bar are left
            ' out.
            Me.PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)

        End If
        btnPrint.Visible = True

    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are given as left, right, top and bottom in hundredths of an inch: 0.2 inch on
        ' the left and 0.4 inch at the top, on a landscape page.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' Show runs before f_back and f_exit are assigned, so anything P4_24E reads while loading
        ' sees their earlier values.
        P4_24E.Show()
        f_back = "p4_30_2"
        f_exit = "p4_30_3"
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub
    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' The help file is named without a folder, so it has to be found relative to the process's
        ' current location.
        System.Windows.Forms.Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub

    ''' <summary>
    ''' Only Exit, Back and Next are shown. Print, Main Menu and OK stay hidden, so their click
    ''' handlers can run only if something else makes those buttons visible.
    ''' </summary>
    Private Sub ButtonVisible()
        Me.btnExit.Visible = True
        Me.btnPrint.Visible = False
        Me.btnReturnMain.Visible = False
        Me.btnBack.Visible = True
        Me.btnNext.Visible = True
        Me.btnOK.Visible = False
    End Sub


    ''' <summary>
    ''' Each button swaps between its "on" and "off" images as the pointer enters and leaves; the
    ''' same pattern repeats for every button below.
    ''' </summary>
    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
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
