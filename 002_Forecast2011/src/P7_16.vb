' Shows one step of a multi-form forecast sequence: it lists the forecast periods of the current
' run and builds an IMPD file name for each from shared arrays. Load applies the shared form
' styling, sets which buttons are visible and then fills the list and labels through LoadForm.
' Back, Next and Exit each show another form before closing this one. Exit first records this form
' and P7_14 in the shared fields f_back and f_exit. Printing sends the client area to the chosen
' printer in landscape.
Imports Microsoft.VisualBasic.PowerPacks

Public Class P7_16
    Private Sub P7_16_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New System.Drawing.Point(formLocationX, formLocationY)

        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center

        Me.picTitle.Image = formTitle

        lblProjectName.Text = region_name

        ' Alpha 100 of 255 makes the panel partly transparent, so the background image still shows
        ' through it.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        ' Buttons are set before the data is loaded, and the data load does not touch them.
        Call ButtonVisible()
        LoadForm()
    End Sub

    Private Sub P7_16_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing on close means a later Show of this form works on a fresh instance.
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' The next form is shown before this one closes, so the sequence keeps an open window
        ' throughout.
        P7_17.Show()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P7_15.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' The print button is hidden while printing so it does not appear in the captured client
        ' area, and it is shown again whether or not the dialog was confirmed.
        Me.btnPrint.Visible = False
        Dim pd As New System.Windows.Forms.PrintDialog
        Dim pdresult As DialogResult
        pdresult = pd.ShowDialog()

        If pdresult = Windows.Forms.DialogResult.OK Then
            ' Only the printer name is copied from the dialog; other choices made in it are not
            ' passed to PrintForm.
            Me.PrintForm.PrinterSettings.PrinterName = pd.PrinterSettings.PrinterName
            Me.PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If

        Me.btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins take left, right, top and bottom, so this gives a 20 left and 40 top offset with
        ' no right or bottom margin.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' These shared fields are assigned before P7_E is shown.
        f_back = "P7_16"
        f_exit = "P7_14"
        P7_E.Show()
        Me.Close()
    End Sub
    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()

    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        System.Windows.Forms.Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)
    End Sub

    Private Sub LoadForm()
        ' Each period is appended with two leading spaces, so the label text starts with spaces.
        Dim hb_yrs_string As String = String.Empty
        Dim hb_counter3 As Integer
        lblTIPU.Text = new_impds
        ' The loop runs from index 1 for the current run iFcst_run; if new_impds is zero, the list
        ' and period label stay empty.
        For hb_counter3 = 1 To new_impds
            ' Mid takes characters 3 and 4 of the period string, so an entry of 2015 gives
            ' IMPD15.TXT.
            List1.Items.Add("IMPD" & Mid(new_array_Forecast_Years(iFcst_run, hb_counter3), 3, 2) & ".TXT")
            hb_yrs_string = hb_yrs_string & "  " & new_array_Forecast_Years(iFcst_run, hb_counter3)
        Next
        lblFcstPds.Text = hb_yrs_string
    End Sub

    Private Sub ButtonVisible()
        btnExit.Visible = True

        btnPrint.Visible = False
        btnReturnMain.Visible = False

        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False

        'Toggle the visibility of the command buttons.

    End Sub

#Region "Mouse hover over effects for the command buttons."

    ''' <summary>
    ''' Each button swaps between an on and an off image as the pointer enters and leaves it.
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
