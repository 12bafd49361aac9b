' Shows one step of a loop over forecast IMPD files: on load it applies the look shared by all
' forms, shows the region name, and builds the file name for the current run and loop position.
' Next either moves the global loop_num forward and reopens P7_19, or, on the last pass, restores
' IMPD.TXT and IMPD.BIN from their _ORIG copies, records prior_screen and opens P7_5. Navigation
' always shows the target form before this one closes, and FormClosed disposes the form so each
' visit builds a fresh one. Printing captures the form's client area in landscape.
Imports System.Drawing.Printing
'Use PowerPacks.Printing to avoid having to import System.Drawing.Printing to ease printing
'#####################################################################################################################################################################
'#####################################################################################################################################################################

Public Class P7_26
    '*************************************************************************************************
    'This screen allows the user to view information regarding their data file
    '*************************************************************************************************
    '#####################################################################################################################################################################
    '#####################################################################################################################################################################
    Private Sub P7_26_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form is placed at the shared coordinates so that moving between screens keeps the
        ' window in the same spot.
        Me.Location = New Point(formLocationX, formLocationY)
        'Set shared properties among all forms
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle

        lblProjectName.Text = region_name
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        'Update file names
        ButtonVisible()
        ' Mid takes characters 3 and 4 of the forecast year for run iFcst_run at position
        ' loop_num, so a year of "2035" gives "IMPD35.txt". Both labels get the same name.
        lblYear0.Text = "IMPD" + Mid(new_array_Forecast_Years(iFcst_run, loop_num), 3, 2) & ".txt"
        lblYear1.Text = "IMPD" + Mid(new_array_Forecast_Years(iFcst_run, loop_num), 3, 2) & ".txt"
    End Sub

    Private Sub P7_26_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing on close means the next Show of P7_26 creates a new instance and runs Load
        ' again with the current loop_num.
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' Each pass handles one file: with new_impds = 3 and loop_num = 2, loop_num becomes 3 and
        ' P7_19 opens again. The next time loop_num is 3, it fails the test and the else branch
        ' runs.
        If loop_num < new_impds Then
            loop_num += 1
            P7_19.Show()
            Me.Close()
        Else
            'Display File Location
            Dim new_file As String
            Dim source_path As String
            new_file = app_path + "\DATA\IMPD.TXT"
            source_path = app_path + "\DATA\IMPD_ORIG.TXT"
            ' Dir returns an empty string when the original file is absent, so the copy is skipped
            ' and the working IMPD.TXT stays as it is.
            If Dir(source_path, vbNormal) <> "" Then
                FileCopy(source_path, new_file)
            End If
            ' The binary file gets the same restore from its _ORIG copy, again only if that copy
            ' exists.
            new_file = app_path + "\DATA\IMPD.BIN"
            source_path = app_path + "\DATA\IMPD_ORIG.BIN"
            If Dir(source_path, vbNormal) <> "" Then
                FileCopy(source_path, new_file)
            End If
            ' prior_screen is set before P7_5 is shown so the value is already in place when that
            ' form loads.
            prior_screen = "P7_26"
            P7_5.Show()
            Me.Close()
        End If

    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P7_24.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

#Region "Printing"
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        ' The print button is hidden while the form is captured so it does not appear on the page,
        ' and it is shown again whether or not the dialog is confirmed.
        btnPrint.Visible = False
        Dim printingAns As New PrintDialog
        Dim printPicture As DialogResult = printingAns.ShowDialog()
        If printPicture = System.Windows.Forms.DialogResult.OK Then
            ' Only the printer name chosen in the dialog is passed to PrintForm; other dialog
            ' settings such as copies are not applied.
            PrintForm.PrinterSettings.PrinterName = printingAns.PrinterSettings.PrinterName
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins takes left, right, top and bottom in hundredths of an inch, giving a 0.2 inch
        ' left and 0.4 inch top margin and none on the other sides.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

#End Region


#Region "Navigation"
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        P7_E.Show()
        ' These module fields are written after P7_E.Show has already been called.
        modForecast.f_back = "P7_26" 'pass current form to exit
        modForecast.f_exit = "P7_14" 'pass form exited from to exit

        Me.Close()
    End Sub
#End Region

#Region "About and Help"
    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog() 'show the about form
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Display a help file specifying the Index tab.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)
    End Sub

#End Region


#Region "Set Buttons On Form Load"
    ''' <summary>
    ''' Back, Next and Exit are shown, while OK, Print and Main Menu are hidden. This is why the OK,
    ''' Print and Main Menu handlers below only run if another caller makes those buttons visible.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub
#End Region

#Region "Navigation Button Effects"
    Private Sub btnOK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        ' Each button swaps between its "_on" image on mouse enter and its "_off" image on mouse
        ' leave. Each pair must use matching resource names, or the button keeps the wrong image
        ' after the pointer leaves.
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
