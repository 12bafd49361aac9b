''' <summary>
''' A form that shows two forecast ratios and warns when either looks out of range. The Load handler
''' styles and positions the form from shared settings, sets which buttons show, then calls
''' LoadForm. LoadForm works out population per household and population per employee, writes them
''' to txtReport, and flags any value above 3 or below 1. Flagged values are added to List1 in red,
''' and the shared high/low flags, lnk_flag and value2 are set. Other handlers move to neighbouring
''' pages, print the client area, open help, and swap button images on hover.
''' </summary>
Public Class P7_30_3

    ''' <summary>
    ''' Set to True by LoadForm when either ratio is above 3 or below 1. It is reset to False on
    ''' each load, so it only reflects the current figures.
    ''' </summary>
    Public lnk_flag As Boolean

    Private Sub P7_30_3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Location = New System.Drawing.Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle
        Me.lblProjectName.Text = region_name

        ' An alpha of 100 makes the panel semi-transparent over the form's background image.
        Me.pnlBackground.BackColor = (Color.FromArgb(100, 34, 69, 138))
        Me.ButtonVisible()
        Call LoadForm()
    End Sub

    Private Sub P7_30_3_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposing on close means the next Show of the default instance creates a new form. Its
        ' Load runs again, so the ratios and flags are recalculated.
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' The next page is shown before this form closes, so the application never has no open
        ' page.
        Call P7_30_4.Show()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        Call P7_30_2.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' The print button is hidden so it does not appear in the printed image. It is shown again
        ' afterwards, whether or not the dialog returned OK.
        Me.btnPrint.Visible = False
        Dim dlgSettings As New PrintDialog
        Dim lngResult As DialogResult = dlgSettings.ShowDialog()
        If lngResult = System.Windows.Forms.DialogResult.OK Then
            ' Only the printer name is taken from the dialog. The margins and landscape setting
            ' come from PrintForm_QueryPageSettings.
            Me.PrintForm.PrinterSettings.PrinterName = dlgSettings.PrinterSettings.PrinterName
            Me.PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        Me.btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch, given as left 20, right 0, top 40 and bottom 0.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Call P7_E.Show()
        ' The names of this page and the following page are stored in shared variables for the
        ' exit form to use.
        f_back = "P7_30_3"
        f_exit = "P7_30_4"
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the help file at its index.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)
    End Sub

    ''' <summary>
    ''' On this page only Exit, Back and Next are shown. Print, Return to Main and OK stay hidden.
    ''' </summary>
    Private Sub ButtonVisible()
        Me.btnExit.Visible = True
        Me.btnPrint.Visible = False
        Me.btnReturnMain.Visible = False
        Me.btnBack.Visible = True
        Me.btnNext.Visible = True
        Me.btnOK.Visible = False

    End Sub

    Private Sub LoadForm()
        ' Every flag is cleared first, so flags from an earlier load or page do not carry over.
        lnk_flag = False

        high1_flag = False
        high2_flag = False
        high3_flag = False
        high4_flag = False
        low1_flag = False
        low2_flag = False
        low3_flag = False
        low4_flag = False

        ' A zero divisor shows 0 instead of dividing. For example, a population of 250000 over
        ' 100000 households shows 2.5. The 0 result is then flagged as too low by the check below.
        If drmfcst_tothh_2nd <> 0 Then
            txtReport(0).Text = CStr(drmfcst_totpop_2nd / drmfcst_tothh_2nd)
        Else
            txtReport(0).Text = CStr(0)
        End If
        If empfcst_totemp_2nd <> 0 Then
            txtReport(1).Text = CStr(drmfcst_totpop_2nd / empfcst_totemp_2nd)
        Else
            txtReport(1).Text = CStr(0)
        End If

        ' The forecast-period label is picked from strForecast by the shared loop_num index.
        lblForcstPd.Text = strForecast(loop_num)

        ' Index 0 holds population per household and index 1 holds population per employee. Label4
        ' at the same index supplies the prefix for each warning message.
        For i As Integer = 0 To 1
            ' IsNumeric guards the CDbl conversions below, so a non-numeric text is skipped and
            ' not flagged.
            If IsNumeric(txtReport(i).Text) Then
                If i = 0 Then
                    ' The high check and the low check are separate tests, but no value can be
                    ' above 3 and below 1 at once. For example, 3.2 adds only the "too high"
                    ' message and sets high1_flag.
                    If CDbl(txtReport(0).Text) > 3 Then
                        List1.Items.Add(Label4(i).Text & " Warning! Population per Household may be too high.")
                        ' Every flagged value is given the same OLE-derived text colour, so it
                        ' stands out from unflagged values.
                        txtReport(i).ForeColor = System.Drawing.ColorTranslator.FromOle(&HC0)
                        lnk_flag = True
                        If i = 0 Then
                            high1_flag = True
                        End If

                    End If
                    If CDbl(txtReport(i).Text) < 1 Then
                        List1.Items.Add(Label4(i).Text & " Population per Household may be too low.")
                        txtReport(i).ForeColor = System.Drawing.ColorTranslator.FromOle(&HC0)
                        If i = 0 Then
                            low1_flag = True
                        End If
                        lnk_flag = True
                    End If
                End If
                If i = 1 Then
                    ' The employee ratio uses the same limits as the household ratio. For example,
                    ' 0.8 fails only the "< 1" test, so low2_flag is set.
                    If CDbl(txtReport(1).Text) > 3 Then
                        List1.Items.Add(Label4(i).Text & " Warning! Population per Employee may be too high.")
                        txtReport(i).ForeColor = System.Drawing.ColorTranslator.FromOle(&HC0)
                        lnk_flag = True
                        If i = 1 Then
                            high2_flag = True
                        End If
                        ' value2 is only written when the employee ratio is flagged, either high
                        ' or low. Otherwise it keeps whatever value it held before.
                        value2 = CSng(txtReport(1).Text)
                    End If
                    If CDbl(txtReport(i).Text) < 1 Then
                        List1.Items.Add(Label4(i).Text & " Population per Employee may be too low.")
                        txtReport(i).ForeColor = System.Drawing.ColorTranslator.FromOle(&HC0)
                        If i = 0 Then
                            low1_flag = True
                        ElseIf i = 1 Then
                            low2_flag = True
                            value2 = CSng(txtReport(1).Text)
                        End If
                        lnk_flag = True
                    End If
                End If

            End If

        Next

    End Sub

    ''' <summary>
    ''' Each button has a MouseEnter and MouseLeave pair that switches between its "_on" and "_off"
    ''' resource images to give a hover effect.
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
