' Shows the *_imped_FY results for one forecast step and lets the user move through the wizard
' from here. On load, LoadForm fills three text boxes and two 16-row list boxes from shared text
' values, then compares each against the numeric arrays for row loop_num - 1 and turns a control
' dark red if any value differs. It then copies DATA\IMPD.BIN to year- and run-specific .bin names
' in DATA and TELUM_SYS\FORECASTING. Back opens P7_23, Next opens P7_25 or P7_26 depending on
' err_flag, and every exit path closes and disposes this form.
Imports Microsoft.VisualBasic.Compatibility

Public Class P7_24


    Private Sub P7_24_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Position, colours and images come from shared settings, so all wizard forms look the
        ' same and open in the same place.
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle
        Me.lblProjectName.Text = region_name
        ' An alpha of 100 out of 255 makes the panel partly see-through over the background image.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        ' Button visibility is set before LoadForm runs, so it is in place even if loading the
        ' data fails.
        ButtonVisible()
        LoadForm()

    End Sub

    Private Sub P7_24_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing on close means the next Show of this form builds a fresh instance, so list
        ' items and red colouring from an earlier visit do not carry over.
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        ' err_flag picks the next step: P7_25 when set, P7_26 otherwise. The next form is shown
        ' before this one closes, so a wizard window is always on screen.
        If err_flag Then
            P7_25.Show()
        ElseIf Not err_flag Then
            P7_26.Show()
        End If
        Me.Close()

    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click

        P7_23.Show()
        Me.Close()

    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' The Print button is hidden while the client area is captured, so it does not appear on
        ' the printout. It is shown again whether or not the dialog was confirmed.
        btnPrint.Visible = False
        Dim PrintDialog1 As New PrintDialog
        Dim DialogResult1 As Windows.Forms.DialogResult = PrintDialog1.ShowDialog
        If DialogResult1 = Windows.Forms.DialogResult.OK Then
            ' Only the chosen printer name is taken from the dialog, so the margins and
            ' orientation set in PrintForm_QueryPageSettings still apply.
            PrintForm.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True

    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins takes left, right, top and bottom in hundredths of an inch: 0.2 inch on the
        ' left, 0.4 inch at the top, none on the other sides.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click

        ' Before closing, the exit form is shown and the shared f_back and f_exit fields are set
        ' to the names P7_23 and P7_14.
        P7_E.Show()
        f_back = "P7_23"
        f_exit = "P7_14"

        Me.Close()

    End Sub


    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)
    End Sub

    Private Sub LoadForm()

        Dim m As Object

        Dim m2 As Object
        Dim m_exe() As String = New String(100) {}
        Dim m_sheet() As String = New String(100) {}
        Dim m_list As String

        ' Val turns each shared text into a number, so non-numeric text shows as 0 and text such
        ' as "12abc" shows as 12.
        txt_empl0.Text = Val(avg_imped_FY_txt)
        txt_empl1.Text = Val(small_imped_FY_txt)
        txt_empl2.Text = Val(large_imped_FY_txt)
        ' Sixteen "0" placeholders are added to each list so that SetItemString can address
        ' indexes 0 to 15 below.
        For m = 0 To 15
            List1.Items.Add("0")
            List2.Items.Add("0")
        Next

        ' Element k of top4x4_imped_FY_txt_j goes to list index 4k + (j - 1), so each array fills
        ' one column of a 4x4 grid stored row by row. For example, top4x4_imped_FY_txt_3(2) lands
        ' at index 10.
        VB6.SetItemString(List1, 0, Val(top4x4_imped_FY_txt_1(0)))
        VB6.SetItemString(List1, 4, Val(top4x4_imped_FY_txt_1(1)))
        VB6.SetItemString(List1, 8, Val(top4x4_imped_FY_txt_1(2)))
        VB6.SetItemString(List1, 12, Val(top4x4_imped_FY_txt_1(3)))

        VB6.SetItemString(List1, 1, Val(top4x4_imped_FY_txt_2(0)))
        VB6.SetItemString(List1, 5, Val(top4x4_imped_FY_txt_2(1)))
        VB6.SetItemString(List1, 9, Val(top4x4_imped_FY_txt_2(2)))
        VB6.SetItemString(List1, 13, Val(top4x4_imped_FY_txt_2(3)))

        VB6.SetItemString(List1, 2, Val(top4x4_imped_FY_txt_3(0)))
        VB6.SetItemString(List1, 6, Val(top4x4_imped_FY_txt_3(1)))
        VB6.SetItemString(List1, 10, Val(top4x4_imped_FY_txt_3(2)))
        VB6.SetItemString(List1, 14, Val(top4x4_imped_FY_txt_3(3)))

        VB6.SetItemString(List1, 3, Val(top4x4_imped_FY_txt_4(0)))
        VB6.SetItemString(List1, 7, Val(top4x4_imped_FY_txt_4(1)))
        VB6.SetItemString(List1, 11, Val(top4x4_imped_FY_txt_4(2)))
        VB6.SetItemString(List1, 15, Val(top4x4_imped_FY_txt_4(3)))

        ' The bottom grid in List2 uses the same layout as List1: element k of
        ' bottom4x4_imped_FY_txt_j goes to index 4k + (j - 1).
        VB6.SetItemString(List2, 0, Val(bottom4x4_imped_FY_txt_1(0)))
        VB6.SetItemString(List2, 4, Val(bottom4x4_imped_FY_txt_1(1)))
        VB6.SetItemString(List2, 8, Val(bottom4x4_imped_FY_txt_1(2)))
        VB6.SetItemString(List2, 12, Val(bottom4x4_imped_FY_txt_1(3)))

        VB6.SetItemString(List2, 1, Val(bottom4x4_imped_FY_txt_2(0)))
        VB6.SetItemString(List2, 5, Val(bottom4x4_imped_FY_txt_2(1)))
        VB6.SetItemString(List2, 9, Val(bottom4x4_imped_FY_txt_2(2)))
        VB6.SetItemString(List2, 13, Val(bottom4x4_imped_FY_txt_2(3)))

        VB6.SetItemString(List2, 2, Val(bottom4x4_imped_FY_txt_3(0)))
        VB6.SetItemString(List2, 6, Val(bottom4x4_imped_FY_txt_3(1)))
        VB6.SetItemString(List2, 10, Val(bottom4x4_imped_FY_txt_3(2)))
        VB6.SetItemString(List2, 14, Val(bottom4x4_imped_FY_txt_3(3)))

        VB6.SetItemString(List2, 3, Val(bottom4x4_imped_FY_txt_4(0)))
        VB6.SetItemString(List2, 7, Val(bottom4x4_imped_FY_txt_4(1)))
        VB6.SetItemString(List2, 11, Val(bottom4x4_imped_FY_txt_4(2)))
        VB6.SetItemString(List2, 15, Val(bottom4x4_imped_FY_txt_4(3)))

        ' A value is marked red when the number shown differs from the stored array value for row
        ' loop_num - 1, so loop_num must be at least 1. FromOle reads &HC0 as BGR, which gives red
        ' 0xC0 with no green or blue.
        If Val(avg_imped_FY(loop_num - 1)) <> Val(txt_empl0.Text) Then
            txt_empl0.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If

        If Val(small_imped_FY(loop_num - 1)) <> Val(txt_empl1.Text) Then
            txt_empl1.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If

        If Val(large_imped_FY(loop_num - 1)) <> Val(txt_empl2.Text) Then
            txt_empl2.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If

        '
        ' top4x4
        '
        If Val(top4x4_imped_FY(loop_num - 1, 0)) <> Val(VB6.GetItemString(List1, 0)) Then
            List1.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If

        If Val(top4x4_imped_FY(loop_num - 1, 4)) <> Val(VB6.GetItemString(List1, 1)) Then
            List1.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If

        If Val(top4x4_imped_FY(loop_num - 1, 8)) <> Val(VB6.GetItemString(List1, 2)) Then
            List1.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If

        If Val(top4x4_imped_FY(loop_num - 1, 12)) <> Val(VB6.GetItemString(List1, 3)) Then
            List1.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If

        If Val(top4x4_imped_FY(loop_num - 1, 1)) <> Val(VB6.GetItemString(List1, 4)) Then
            List1.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If

        If Val(top4x4_imped_FY(loop_num - 1, 5)) <> Val(VB6.GetItemString(List1, 5)) Then
            List1.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If


        If Val(top4x4_imped_FY(loop_num - 1, 9)) <> Val(VB6.GetItemString(List1, 6)) Then
            List1.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If

        If Val(top4x4_imped_FY(loop_num - 1, 13)) <> Val(VB6.GetItemString(List1, 7)) Then
            List1.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If


        If Val(top4x4_imped_FY(loop_num - 1, 2)) <> Val(VB6.GetItemString(List1, 8)) Then
            List1.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If

        If Val(top4x4_imped_FY(loop_num - 1, 6)) <> Val(VB6.GetItemString(List1, 9)) Then
            List1.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If

        If Val(top4x4_imped_FY(loop_num - 1, 10)) <> Val(VB6.GetItemString(List1, 10)) Then
            List1.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If

        If Val(top4x4_imped_FY(loop_num - 1, 14)) <> Val(VB6.GetItemString(List1, 11)) Then
            List1.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If


        If Val(top4x4_imped_FY(loop_num - 1, 3)) <> Val(VB6.GetItemString(List1, 12)) Then
            List1.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If

        If Val(top4x4_imped_FY(loop_num - 1, 7)) <> Val(VB6.GetItemString(List1, 13)) Then
            List1.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If

        If Val(top4x4_imped_FY(loop_num - 1, 11)) <> Val(VB6.GetItemString(List1, 14)) Then
            List1.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If

        If Val(top4x4_imped_FY(loop_num - 1, 15)) <> Val(VB6.GetItemString(List1, 15)) Then
            List1.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If

        '
        ' bottom4x4
        '
        If Val(bottom4x4_imped_FY(loop_num - 1, 0)) <> Val(VB6.GetItemString(List2, 0)) Then
            List2.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If

        If Val(bottom4x4_imped_FY(loop_num - 1, 4)) <> Val(VB6.GetItemString(List2, 1)) Then
            List2.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If

        If Val(bottom4x4_imped_FY(loop_num - 1, 8)) <> Val(VB6.GetItemString(List2, 2)) Then
            List2.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If

        If Val(bottom4x4_imped_FY(loop_num - 1, 12)) <> Val(VB6.GetItemString(List2, 3)) Then
            List2.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If

        If Val(bottom4x4_imped_FY(loop_num - 1, 1)) <> Val(VB6.GetItemString(List2, 4)) Then
            List2.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If

        If Val(bottom4x4_imped_FY(loop_num - 1, 5)) <> Val(VB6.GetItemString(List2, 5)) Then
            List2.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If

        If Val(bottom4x4_imped_FY(loop_num - 1, 9)) <> Val(VB6.GetItemString(List2, 6)) Then
            List2.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If

        If Val(bottom4x4_imped_FY(loop_num - 1, 13)) <> Val(VB6.GetItemString(List2, 7)) Then
            List2.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If

        If Val(bottom4x4_imped_FY(loop_num - 1, 2)) <> Val(VB6.GetItemString(List2, 8)) Then
            List2.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If

        If Val(bottom4x4_imped_FY(loop_num - 1, 6)) <> Val(VB6.GetItemString(List2, 9)) Then
            List2.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If

        If Val(bottom4x4_imped_FY(loop_num - 1, 10)) <> Val(VB6.GetItemString(List2, 10)) Then
            List2.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If

        If Val(bottom4x4_imped_FY(loop_num - 1, 14)) <> Val(VB6.GetItemString(List2, 11)) Then
            List2.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If


        If Val(bottom4x4_imped_FY(loop_num - 1, 3)) <> Val(VB6.GetItemString(List2, 12)) Then
            List2.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If

        If Val(bottom4x4_imped_FY(loop_num - 1, 7)) <> Val(VB6.GetItemString(List2, 13)) Then
            List2.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If

        If Val(bottom4x4_imped_FY(loop_num - 1, 11)) <> Val(VB6.GetItemString(List2, 14)) Then
            List2.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If

        If Val(bottom4x4_imped_FY(loop_num - 1, 15)) <> Val(VB6.GetItemString(List2, 15)) Then
            List2.ForeColor = ColorTranslator.FromOle(CType(&HC0, Int32))
        End If

        ' Mid takes characters 3 and 4 of the forecast year string, so a year of "2015" gives the
        ' label "IMPD15.txt".
        lblYear.Text = "IMPD" + Mid(new_array_Forecast_Years(iFcst_run, loop_num), 3, 2) + ".txt"


        ' The error handler covers only the file steps below. Any failure there jumps to
        ' RUN_error, which shows a message and then leaves the sub.
        On Error GoTo RUN_error

        ' Dir$ returns an empty string when nothing matches, so all copying is skipped, silently,
        ' when IMPD.BIN does not exist.
        If Dir$(app_path & "\DATA\IMPD.BIN") <> "" Then
            ' The target name is IMPD, the two-digit year, then run_type(iFcst_run), then .bin.
            ' For example, year "2015" with a run type of "A" gives IMPD15A.bin. Any existing copy
            ' with that name is deleted before the new copy is made.
            If Dir$(app_path & "\DATA\IMPD" + Mid(new_array_Forecast_Years(iFcst_run, loop_num), 3, 2) + run_type(iFcst_run) + ".bin") <> "" Then
                Kill(app_path & "\DATA\IMPD" + Mid(new_array_Forecast_Years(iFcst_run, loop_num), 3, 2) + run_type(iFcst_run) + ".bin")
            End If
            FileCopy(app_path & "\DATA\IMPD.BIN", app_path & "\DATA\IMPD" + Mid(new_array_Forecast_Years(iFcst_run, loop_num), 3, 2) + run_type(iFcst_run) + ".bin")

            ' copy IMPD file to forecast output folder

            m2 = app_path & "\TELUM_SYS\FORECASTING\IMPD" + Mid(new_array_Forecast_Years(iFcst_run, loop_num), 3, 2) + run_type(iFcst_run) + ".bin"
            ' The same year and run name is used for the forecasting folder. Its old copy is
            ' deleted first, in the same way as in DATA.
            If Dir$(app_path & "\TELUM_SYS\FORECASTING\IMPD" + Mid(new_array_Forecast_Years(iFcst_run, loop_num), 3, 2) + run_type(iFcst_run) + ".bin") <> "" Then
                Kill(app_path & "\TELUM_SYS\FORECASTING\IMPD" + Mid(new_array_Forecast_Years(iFcst_run, loop_num), 3, 2) + run_type(iFcst_run) + ".bin")
            End If
            FileCopy(app_path & "\DATA\IMPD.BIN", app_path & "\TELUM_SYS\FORECASTING\IMPD" + Mid(new_array_Forecast_Years(iFcst_run, loop_num), 3, 2) + run_type(iFcst_run) + ".bin")
        End If

        ' Exit Sub stops a successful run from falling into the error message below.
        Exit Sub
RUN_error:

        MsgBox("There is an error when executing IMPD.exe. Please exit TELUM.", MsgBoxStyle.OkOnly, "TELUM")

    End Sub

    Private Sub ButtonVisible()
        ' Only Exit, Back and Next are shown at load. OK, Print and Return to Main are hidden
        ' here.
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub


#Region "Button Functions"
    ''' <summary>
    ''' Each button swaps between an "on" image while the pointer is over it and an "off" image when
    ''' the pointer leaves.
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
#End Region

End Class
