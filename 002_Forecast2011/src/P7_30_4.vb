Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports ADODB

''' <summary>
''' Screen for picking a finished policy run (Combo2) and a forecast period (Combo1); GO opens P7_45
''' only when that run's forecast output database exists.
''' </summary>
Public Class P7_30_4
    Private loadForm1 As Short
    Private txtcombo1 As Short

    Private Sub P7_30_4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New System.Drawing.Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle
        lblProjectName.Text = region_name
        ' An alpha of 100 out of 255 lets the form background show through the panel.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        'changes the visibility of the standard buttons on the bottom of the forms
        Call ButtonVisible()

        'this sub loads the initial form
        Call LoadForm()

    End Sub

    Private Sub P7_30_4_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    Private Sub cmdGO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGO.Click
        Dim nstr As String

        'assign the selected combo box positions to variables
        loop_num = Combo1.SelectedIndex + 1
        ' Combo1 index 0 is period 1, hence the +1 above. Combo2 needs no shift because of its
        ' placeholder at index 0.
        nrun = Combo2.SelectedIndex

        ' A bad index here, such as nothing selected, also ends in the handler and shows the same
        ' message as a missing database.
        On Error GoTo ErrorHandler

        'look at the forecast output database to make sure it has output values stored
        nstr = Dir(app_path & "\TELUM_SYS\" & run_type(nrun) & "_FORCST_OUT.mdb")

        'if enstr is not null and forecast values exist for the current policy run then
        ' forecast reports can be shown. if not we want to make the user select a policy run
        ' they have completed in the forecast module
        If nstr <> "" Then
            P7_45.Show()
            Me.Close()
        Else
            MsgBox("You have not completed this policy run. Please pick another policy run.", MsgBoxStyle.OkOnly, "TELUM")
            ' GO stays disabled until another pick in Combo2 turns it back on.
            cmdGO.Enabled = False
        End If
        Exit Sub

ErrorHandler:
        MsgBox("You have not completed this policy run. Please pick another policy run.", MsgBoxStyle.OkOnly, "TELUM")
        cmdGO.Enabled = False

    End Sub

    Private Sub Combo1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo1.SelectedIndexChanged
        On Error GoTo ErrorHandler

        'sets the exact items in the combo box to a variable
        txtcombo1 = Combo1.SelectedIndex

        Exit Sub
ErrorHandler:
        MsgBox("You have not completed this policy run. Please pick another policy run.", MsgBoxStyle.OkOnly, "TELUM")
        cmdGO.Enabled = False
    End Sub

    Private Sub Combo2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo2.SelectedIndexChanged
        'change in the year sub list. the years change based on the policy run time horizon
        Dim k As Integer
        Dim i As Integer

        On Error GoTo ErrorHandler

        ' The first event comes from LoadForm selecting the placeholder. It only arms the flag, so
        ' Combo1 is built only from real user picks.
        If loadForm1 = 1 Then
            Combo1.Items.Clear()

            ' The placeholder and "***" entries are not runs, so both lists stay blocked until a
            ' real run is chosen.
            If Combo2.Text = "***" Or Combo2.Text = " " Or Combo2.Text = "" Then
                MsgBox("Your selection is not a valid option. Please select another forecast run.", MsgBoxStyle.OkOnly, "TELUM")
                Combo1.Enabled = False
                cmdGO.Enabled = False
            Else

                i = (Combo2.SelectedIndex)

                Combo1.Enabled = True

                ' Each period runs from the end of the previous one. For example, with curr_year
                ' 2010 and final years 2015 and 2020, the list is "2010-2015", "2015-2020".
                For k = 1 To run_type_fy(i) '--- # of final years in forecast period
                    If k = 1 Then
                        strForecast(k) = curr_year & "-" & array_Forecast_Years(i, k)
                    Else
                        strForecast(k) = array_Forecast_Years(i, k - 1) & "-" & array_Forecast_Years(i, k)
                    End If
                    'set the year range into the combo box list
                    Combo1.Items.Add(strForecast(k))
                Next k
                ' Preselects the first period so Combo1.SelectedIndex is 0 rather than -1, which
                ' gives loop_num = 1 when GO is clicked.
                Combo1.Text = strForecast(1)
                cmdGO.Enabled = True
            End If 'forecast run does not exist
        Else
            'don't change anything in this sub until the load 1 has values for the box
            If loadForm1 = 0 Then
                loadForm1 = 1
            End If
        End If

        Exit Sub
ErrorHandler:
        MsgBox("You have not completed this policy run. Please pick another policy run.", MsgBoxStyle.OkOnly, "TELUM")
        cmdGO.Enabled = False

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        '---mapit validation---
        Dim intFile, apx, lineLen As Integer
        Dim Budget(100) As String
        Dim apxz As Short
        Dim strMapIT As String
        Dim tmp_Parm_Array(100) As String
        '---mapit validation---

        strMapIT = app_path & "\TELUM_SYS\mapit.txt"
        intFile = FreeFile()
        ' Without mapit.txt, the next screen is always P7_8_1.
        If Dir(strMapIT) <> "" Then
            FileOpen(intFile, strMapIT, OpenMode.Input)
            apx = 1
            Do Until EOF(intFile)
                Budget(apx) = LineInput(intFile)
                apx = apx + 1
            Loop
            FileClose(intFile)
            lineLen = Len(Budget(1))
            ' Only the first line is read. The value is the text after its first colon, trimmed,
            ' so "x: True" selects MAPIT_7_1. If there is no colon, InStr gives 0 and the whole
            ' line is compared. The match with "True" is case-sensitive.
            apxz = InStr(Budget(1), ":")
            tmp_Parm_Array(1) = Trim(Mid(Budget(1), apxz + 1, lineLen))
            If tmp_Parm_Array(1) = "True" Then
                MAPIT_7_1.Show()
            Else
                P7_8_1.Show()
            End If
        Else
            P7_8_1.Show()
        End If
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P7_9.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        'used to print the screen
        Dim dlgPrint As New PrintDialog
        ' Margins are in hundredths of an inch, so left 20 is 0.2 in and top 40 is 0.4 in. Only
        ' the printer name is taken from the dialog; no other choice made in it is applied.
        Dim dlgResult As DialogResult

        'set the print button invisible
        btnPrint.Visible = False

        'configure the print dialog box
        dlgResult = dlgPrint.ShowDialog()

        'if the dialog OK is hit then print
        If (dlgResult = DialogResult.OK) Then
            'set the printer
            PrintForm.PrinterSettings.PrinterName = dlgPrint.PrinterSettings.PrinterName

            'print the form
            PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If

        'set the print button back to visible
        btnPrint.Visible = True

    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        'set the print margins.... leave the bottom at none
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "P7_30_4"
        f_exit = "P7_9"
        P7_E.Show()
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)
    End Sub

    Private Sub LoadForm()
        Dim tmp_str(100) As String
        Dim i As Integer

        ' GO is off until a run is picked, so a run index is never read from the placeholder.
        cmdGO.Enabled = False
        On Error GoTo ErrorHandler

        ' If tot_num_runs is 0, Combo2 holds only the placeholder and GO can never be enabled.
        For i = 1 To tot_num_runs  '--- populate the "2-digit code: 30-yr horizon..." 
            tmp_str(i) = run_type(i) & ": " & run_type_desc(i)
        Next i

        ' The blank placeholder must stay at index 0, so Combo2.SelectedIndex lines up with the
        ' 1-based run arrays: index 2 is run_type(2) and array_Forecast_Years(2, k).
        Me.Combo2.Items.Add(" ")

        'sets the exact items in the combo box to a variable
        For i = 1 To tot_num_runs  '--- populate the "2-digit code: 30-yr horizon..." 
            Me.Combo2.Items.Add(tmp_str(i))
        Next i


        ' Must be set before Combo2.Text below, because selecting the placeholder fires
        ' Combo2_SelectedIndexChanged and that first event has to be skipped.
        loadForm1 = 0
        Combo1.Enabled = False
        Combo2.Text = " "
        Exit Sub
ErrorHandler:
        MsgBox("Sorry. This is an invalid selection. Please select another Forecast Time Period.", MsgBoxStyle.OkOnly, "TELUM")
    End Sub

    Private Sub ButtonVisible()
        'sets the buttons as visible or not
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub

    Private Sub cmdGO_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGO.MouseEnter
        cmdGO.BackgroundImage = My.Resources.go_on
    End Sub

    Private Sub cmdGO_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGO.MouseLeave
        cmdGO.BackgroundImage = My.Resources.go_off
    End Sub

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
