''' <summary>
''' Shows the percentage change in households, employment, population, developed land and vacant
''' land for one forecast period, and flags any change above 20 or below -10 percent. On load it
''' styles the form from shared appearance globals, sets which buttons show, then fills the five
''' report boxes in LoadForm from shared forecast totals chosen by loop_num. Changes flagged in rows
''' 0 to 2 go to List2 and set lnk_flag; changes flagged in rows 3 and 4 go to List1. The navigation
''' buttons open another form and then close this one, and the form disposes itself once it closes.
''' </summary>
Public Class P7_30_2
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set to True in LoadForm when a household, employment or population change is flagged;
    ''' nothing in this class clears it.
    ''' </summary>
    Public lnk_flag As Boolean
    ''' <summary>
    ''' ButtonVisible runs before LoadForm, so the button layout is in place before the report is
    ''' filled in.
    ''' </summary>
    Private Sub P7_30_2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle
        lblProjectName.Text = region_name
        ' An alpha of 100 makes the panel partly transparent over the background image.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        ButtonVisible()
        LoadForm()
    End Sub

    Private Sub P7_30_2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing on close means the next reference to this default form instance creates a new
        ' form, and its Load runs again.
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' The next form is shown before this one closes, so a form stays open between the two
        ' steps.
        P7_30_3.Show()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P7_45.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' The button is hidden so it does not appear in the printed image; it is shown again
        ' afterwards even if the dialog is cancelled.
        btnPrint.Visible = False
        Dim printDlg As New PrintDialog
        Dim dr As DialogResult
        dr = printDlg.ShowDialog()
        If dr = Windows.Forms.DialogResult.OK Then
            ' Only the printer name is taken from the dialog. The margins and landscape setting
            ' in PrintForm_QueryPageSettings apply to each page.
            Me.PrintForm.PrinterSettings.PrinterName = printDlg.PrinterSettings.PrinterName
            ' Only the form's client area is printed, without the title bar or borders.
            Me.PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True
    End Sub

    ''' <summary>
    ''' Raised for each page; Margins takes left, right, top, bottom in hundredths of an inch, so
    ''' only left (20) and top (40) margins are set.
    ''' </summary>
    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' The exit form is opened, and this form's name and the P7_30_4 name are stored in shared
        ' globals for later use.
        P7_E.Show()
        f_back = "P7_30_2"
        f_exit = "P7_30_4"
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the help file at its index page.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)
    End Sub

    ''' <summary>
    ''' Only Exit, Back and Next are shown here; Print, OK and Main Menu stay hidden.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub

    Private Sub LoadForm()
        Dim i As Integer

        ' The period label is picked from strForecast using the same loop_num that chooses the
        ' baseline below.
        lblForcstPd.Text = strForecast(loop_num)

        ' On the first period the second forecast is compared with the base totals; on any other
        ' period it is compared with the first forecast.
        If loop_num = 1 Then
            'Population calculation:
            txtReport(0).Text = 100 * (drmfcst_tothh_2nd - tothh) / tothh
            txtReport(1).Text = 100 * (empfcst_totemp_2nd - totemp) / totemp
            txtReport(2).Text = 100 * (drmfcst_totpop_2nd - totpop) / totpop
            ' A zero base gives a shown value of 0 and leaves the box's visibility as the designer
            ' set it; a non-zero base makes the box visible.
            If devtot = 0 Then
                txtReport(3).Text = 0
            Else
                txtReport(3).Text = 100 * (drmfcst_developed_2nd - devtot) / devtot
                txtReport(3).Visible = True
            End If
            If vactot = 0 Then
                txtReport(4).Text = 0
            Else
                txtReport(4).Text = 100 * (drmfcst_vacant_2nd - vactot) / vactot
                txtReport(4).Visible = True
            End If
        Else
            'Population calculation:
            txtReport(0).Text = 100 * (drmfcst_tothh_2nd - drmfcst_tothh_1st) / drmfcst_tothh_1st
            txtReport(1).Text = 100 * (empfcst_totemp_2nd - empfcst_totemp_1st) / empfcst_totemp_1st
            txtReport(2).Text = 100 * (drmfcst_totpop_2nd - drmfcst_totpop_1st) / drmfcst_totpop_1st
            ' The same zero-base guard as on the first period, now applied to the first forecast's
            ' developed total.
            If drmfcst_developed_1st = 0 Then
                txtReport(3).Text = 0
            Else
                txtReport(3).Text = 100 * (drmfcst_developed_2nd - drmfcst_developed_1st) / drmfcst_developed_1st
                txtReport(3).Visible = True
            End If
            If drmfcst_vacant_1st = 0 Then
                txtReport(4).Text = 0
            Else
                txtReport(4).Text = 100 * (drmfcst_vacant_2nd - drmfcst_vacant_1st) / drmfcst_vacant_1st
                txtReport(4).Visible = True
            End If
        End If

        ' Rows 0 to 2 (households, employment, population) go to List2 and set lnk_flag when
        ' flagged.
        For i = 0 To 2
            ' Text that is not numeric is skipped, so no comparison or CDbl conversion is
            ' attempted.
            If IsNumeric(txtReport(i).Text) Then
                ' The thresholds are strict: 20.5 is flagged, but exactly 20 is not.
                If CDbl(txtReport(i).Text) > 20 Then
                    List2.Items.Add(Label5(i).Text + ": Unusually large percentage increase.")
                    txtReport(i).ForeColor = System.Drawing.ColorTranslator.FromOle(&HC0)
                    lnk_flag = True

                    Select Case i
                        Case 4
                            high1_flag = True
                            value1 = txtReport(i).Text
                        Case 5
                            high2_flag = True
                            value2 = txtReport(i).Text
                        Case 6
                            high3_flag = True
                            value3 = txtReport(i).Text
                        Case 7
                            high4_flag = True
                            value4 = txtReport(i).Text
                    End Select
                End If

                ' Exactly -10 is not flagged; for example, 500 developed falling to 450 gives -10
                ' and passes.
                If CDbl(txtReport(i).Text) < -10 Then
                    List2.Items.Add(Label5(i).Text + ": Unusually large percentage decrease.")
                    ' The same highlight colour is used for increases and decreases.
                    txtReport(i).ForeColor = System.Drawing.ColorTranslator.FromOle(&HC0)
                    lnk_flag = True

                    Select Case i
                        Case 4
                            low1_flag = True
                            value1 = txtReport(i).Text
                        Case 5
                            low2_flag = True
                            value2 = txtReport(i).Text
                        Case 6
                            low3_flag = True
                            value3 = txtReport(i).Text
                        Case 7
                            low4_flag = True
                            value4 = txtReport(i).Text
                    End Select
                End If
            End If
        Next i

        ' Rows 3 and 4 (developed and vacant land) go to List1 and do not set lnk_flag.
        For i = 3 To 4
            If IsNumeric(txtReport(i).Text) Then
                If CDbl(txtReport(i).Text) > 20 Then
                    ' The caption index is one ahead of the row, so rows 3 and 4 use Label5(4) and
                    ' Label5(5).
                    List1.Items.Add(Label5(i + 1).Text + ": Unusually large percentage increase.")
                    txtReport(i).ForeColor = System.Drawing.ColorTranslator.FromOle(&HC0)
                End If

                If CDbl(txtReport(i).Text) < -10 Then
                    List1.Items.Add(Label5(i + 1).Text + ": Unusually large percentage decrease.")
                    txtReport(i).ForeColor = System.Drawing.ColorTranslator.FromOle(&HC0)
                End If
            End If
        Next i

    End Sub

    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        ' Each button swaps between an "on" image while hovered and an "off" image when the
        ' pointer leaves.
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
