' Windows form that runs one scenario's forecast through three external programs, one forecast
' period at a time, and keeps each period's outputs under year-stamped names. LoadForm reads the
' period count and checks which periods already have archived outputs, then either offers GO or
' marks the run as done and enables Next. btnGO_Click copies each period's year-stamped inputs to
' fixed names in the FORECASTING folder. It then calls empaltexe, dramtexe and fcstcnvtexe in that
' order and copies their fixed-name outputs back to year-stamped names and into the GIS folder.
' Each period's forecast outputs then replace the base-data files, so the next period starts from
' them. The three runners share the Image1 ticks and the Processing form with the click handler,
' and a False result from any of them makes the loop repeat the period.
Imports ESRI.ArcGIS.Framework
Imports ESRI.ArcGIS.ArcMapUI
Imports ESRI.ArcGIS.ArcCatalogUI
Imports ESRI.ArcGIS.esriSystem
Imports System
Imports System.Runtime.InteropServices
Imports TelumCustomMenus
Public Class P7_8
#Region "Dlls"

    'Used for running EXEs within VB...
    Private Declare Function SetCurrentDirectory Lib "kernel32" Alias _
        "SetCurrentDirectoryA" (ByVal lpPathName As String) As Integer

    Private Declare Function GetCurrentDirectory Lib "kernel32" Alias _
        "GetCurrentDirectoryA" (ByVal nBufferLength As Integer, _
        ByVal lpBuffer As String) As Integer

    'Make sure executable finished...
    Private Const STILL_ACTIVE = &H103
    Private Const PROCESS_QUERY_INFORMATION = (&H400)
    Private Const SYNCHRONIZE = &H100000

    Private Declare Function OpenProcess Lib "kernel32" ( _
        ByVal dwDesiredAccess As Integer, _
        ByVal bInheritHandle As Integer, _
        ByVal dwProcessId As Integer) As Integer

    Private Declare Function CloseHandle Lib "kernel32" ( _
        ByVal hObject As Integer) As Integer

    Private Declare Function GetExitCodeProcess Lib "kernel32" ( _
        ByVal hProcess As Integer, _
        ByRef lpExitCode As Integer) As Integer

    Private Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)

    Private Declare Function WaitForSingleObject Lib "kernel32" ( _
        ByVal hHandle As Integer, _
        ByVal dwMilliseconds As Integer) As Integer

    'Make sure window closed
    Private Const fdwAccess = &H400
    Private Const WM_CLOSE = &H10
    Private Const GW_HWNDNEXT = 2
    Private Const GW_OWNER = 4

    Private Declare Function GetWindowThreadProcessId Lib "user32" ( _
        ByVal hwnd As Integer, _
        ByRef lpdwProcessId As Integer) As Integer

    Private Declare Function IsWindow Lib "user32" ( _
        ByVal hwnd As Integer) As Integer

    Private Declare Function FindWindow Lib "user32" Alias _
        "FindWindowA" (ByVal lpClassName As String, _
        ByVal lpWindowName As String) As Integer

    Private Declare Function SendMessage Lib "user32" Alias _
      "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, _
      ByVal wParam As Integer, ByRef lParam As Integer) As Integer

    Private Declare Function GetWindow Lib "user32" (ByVal hwnd As Integer, _
    ByVal wCmd As Integer) As Integer

    Private Declare Function GetWindowText Lib "user32" _
    Alias "GetWindowTextA" (ByVal hwnd As Integer, _
    ByVal lpString As String, ByVal cch As Integer) As Integer

    Private Declare Function GetParent Lib "user32" _
    (ByVal hwnd As Integer) As Integer

#End Region 'Dlls

    ''' <summary>
    ''' Number of forecast periods for the selected run, set by LoadForm from
    ''' run_type_fy(iFcst_run). btnGO_Click loops from 1 to this value, and the six Image1 ticks and
    ''' six year labels cover periods 1 to 6.
    ''' </summary>
    Dim time_pds As Short

    ''' <summary>
    ''' Applies the shared appearance globals and the default button visibility first, then
    ''' LoadForm. LoadForm runs last, so its GO and Next settings are the ones that stand.
    ''' </summary>
    Private Sub P7_8_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle
        Me.lblProjectName.Text = region_name
        pnlBackground.BackColor = System.Drawing.Color.FromArgb(100, 34, 69, 138)
        Call ButtonVisible()

        'Load Form
        Call LoadForm()

    End Sub

    ''' <summary>
    ''' Every navigation handler shows the target form and then calls Close, so this handler frees
    ''' the form each time it is left.
    ''' </summary>
    Private Sub P7_8_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    Private Sub btnGO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGO.Click

        Me.WindowState = FormWindowState.Normal

        'Disable buttons while exe running...
        btnGO.Enabled = False
        btnBack.Enabled = False
        btnNext.Enabled = False
        btnExit.Enabled = False

        ' Shared counter: it is set to 1 here and raised by one at the end of each finished
        ' period. After a full three-period run it holds 4.
        forecast_processing = 1

        Dim empal_eco_crd As String
        Dim dram_eco_crd As String
        Dim empfcst_bin_drm As String
        Dim drmfcst_bin As String
        Dim empfcst_bin As String
        Dim drmfcst_gis As String
        Dim empfcst_gis As String
        Dim drm_memory_bin As String
        Dim drm_memory_ver1 As String
        Dim drm_memory As String

        Dim f As Integer

        ' Hides all six period ticks. Each runner shows Image1(Y - 1) again when its step
        ' succeeds.
        For f = 0 To 5
            Image1(f).Visible = False
        Next

        ' Removes the fixed-name forecast outputs before the first period. This stops the first
        ' period's output checks from passing on files left by an earlier run. Later periods reuse
        ' these names, and the loop leaves them in place.
        drm_memory = app_path & "\TELUM_SYS\FORECASTING\EMPFCST.BIN"
        drm_memory_bin = app_path & "\TELUM_SYS\FORECASTING\DRMFCST.BIN"

        If Dir(drm_memory, FileAttribute.Normal) <> "" Then
            Kill(drm_memory)
        End If

        If Dir(drm_memory_bin, FileAttribute.Normal) <> "" Then
            Kill(drm_memory_bin)
        End If

        ' Mid takes characters 3 and 4 of the year. With year "2015" and run_type "B", the source
        ' is DRMDAT15B.bin, which is copied to DRMDAT.BIN. The base-data copies are made only for
        ' period 1; the end of each pass supplies them for the following period.
        drm_memory = app_path & "\TELUM_SYS\FORECASTING\DRMDAT" & Mid(array_Forecast_Years(iFcst_run, 1), 3, 2) & run_type(iFcst_run) & ".bin"
        drm_memory_ver1 = app_path & "\TELUM_SYS\FORECASTING\DRMDAT.BIN"

        If Dir(drm_memory_ver1, FileAttribute.Normal) <> "" Then
            Kill(drm_memory_ver1)
        End If

        FileCopy(drm_memory, drm_memory_ver1)

        drm_memory = app_path & "\TELUM_SYS\FORECASTING\DRMEMP" & Mid(array_Forecast_Years(iFcst_run, 1), 3, 2) & run_type(iFcst_run) & ".bin"
        drm_memory_ver1 = app_path & "\TELUM_SYS\FORECASTING\DRMEMP.BIN"

        If Dir(drm_memory_ver1, FileAttribute.Normal) <> "" Then
            Kill(drm_memory_ver1)
        End If

        FileCopy(drm_memory, drm_memory_ver1)

        Dim Y As Integer

        ' Each pass copies the period's inputs, runs the three steps, archives their outputs and
        ' seeds the next period. A False from any step restarts the pass from the input copies, so
        ' a failure in the second or third step also reruns empaltexe. There is no retry count: a
        ' period repeats until all three steps succeed or an output check jumps to eco_failed.
        For Y = 1 To time_pds

            ' Processing is shown at the start of every pass, including retries, and closed only
            ' after the conversion outputs are archived.
            Processing.Show()
            Processing.WindowState = FormWindowState.Normal
            Processing.Activate()

            ' IMPD, DKFAC, EKFAC and the two CRD files are copied from their period-Y names to
            ' fixed names in FORECASTING, the working directory of the three programs. Each old
            ' fixed-name copy is deleted first.
            drm_memory = app_path & "\TELUM_SYS\FORECASTING\IMPD" & Mid(array_Forecast_Years(iFcst_run, Y), 3, 2) & run_type(iFcst_run) & ".bin"
            drm_memory_ver1 = app_path & "\TELUM_SYS\FORECASTING\IMPD.BIN"

            If Dir(drm_memory_ver1, FileAttribute.Normal) <> "" Then
                Kill(drm_memory_ver1)
            End If

            FileCopy(drm_memory, drm_memory_ver1)

            'Copy files so that if run SPD can still use
            drm_memory = app_path & "\TELUM_SYS\FORECASTING\DKFAC" & Mid(array_Forecast_Years(iFcst_run, Y), 3, 2) & run_type(iFcst_run) & ".bin"

            drm_memory_ver1 = app_path & "\TELUM_SYS\FORECASTING\DKFAC.BIN"

            If Dir(drm_memory_ver1, FileAttribute.Normal) <> "" Then
                Kill(drm_memory_ver1)
            End If

            FileCopy(drm_memory, drm_memory_ver1)

            drm_memory = app_path & "\TELUM_SYS\FORECASTING\EKFAC" & Mid(array_Forecast_Years(iFcst_run, Y), 3, 2) & run_type(iFcst_run) & ".bin"

            drm_memory_ver1 = app_path & "\TELUM_SYS\FORECASTING\EKFAC.BIN"

            If Dir(drm_memory_ver1, FileAttribute.Normal) <> "" Then
                Kill(drm_memory_ver1)
            End If

            FileCopy(drm_memory, drm_memory_ver1)

            empal_eco_crd = app_path & "\TELUM_SYS\FORECASTING\EMPAL" & Mid(array_Forecast_Years(iFcst_run, Y), 3, 2) & run_type(iFcst_run) & ".CRD"
            drm_memory_ver1 = app_path & "\TELUM_SYS\FORECASTING\EMPAL.CRD"

            If Dir(drm_memory_ver1, FileAttribute.Normal) <> "" Then
                Kill(drm_memory_ver1)
            End If

            FileCopy(empal_eco_crd, drm_memory_ver1)

            empal_eco_crd = app_path & "\TELUM_SYS\FORECASTING\DRAM" & Mid(array_Forecast_Years(iFcst_run, Y), 3, 2) & run_type(iFcst_run) & ".CRD"
            drm_memory_ver1 = app_path & "\TELUM_SYS\FORECASTING\DRAM.CRD"

            If Dir(drm_memory_ver1, FileAttribute.Normal) <> "" Then
                Kill(drm_memory_ver1)
            End If

            FileCopy(empal_eco_crd, drm_memory_ver1)


            ' empaltexe returns True only after a zero exit code and a non-empty EMPAL.OUT. It
            ' shows its own message before returning False.
            success = empaltexe(Y)

            If Not success Then
                ' Stepping Y back makes the Next return to this period, so it runs again. The
                ' rest of this pass is skipped.
                Y = Y - 1
                Continue For
            Else

                ' EMPFCST.BIN must exist and be non-empty. A missing or empty file goes to
                ' eco_failed instead of retrying. Otherwise its year-stamped copy replaces any
                ' older one.
                empfcst_bin = app_path & "\TELUM_SYS\FORECASTING\EMPFCST" & Mid(array_Forecast_Years(iFcst_run, Y), 3, 2) & run_type(iFcst_run) & ".bin"
                empfcst_bin_drm = app_path & "\TELUM_SYS\FORECASTING\EMPFCST.BIN"

                If Dir(empfcst_bin_drm, FileAttribute.Normal) <> "" Then

                    'If exist make sure file complete
                    If (FileLen(empfcst_bin_drm) = 0) Then
                        'Forecast didn't work so close empal
                        GoTo eco_failed
                    Else
                        If Dir(empfcst_bin, FileAttribute.Normal) <> "" Then
                            Kill(empfcst_bin)
                        End If
                        FileCopy(empfcst_bin_drm, empfcst_bin)
                    End If

                Else
                    GoTo eco_failed
                End If

                ' This length check reads the year-stamped archive, not EMPAL.OUT. An existing
                ' empty archive ends at eco_failed, and an existing non-empty one is replaced by
                ' EMPAL.OUT. A missing archive is simply created from EMPAL.OUT.
                empal_eco_crd = app_path & "\TELUM_SYS\FORECASTING\EMPAL" & Mid(array_Forecast_Years(iFcst_run, Y), 3, 2) & run_type(iFcst_run) & ".out"
                empfcst_bin_drm = app_path & "\TELUM_SYS\FORECASTING\EMPAL.OUT"

                If Dir(empal_eco_crd, FileAttribute.Normal) <> "" Then

                    'If exist make sure file complete
                    If (FileLen(empal_eco_crd) = 0) Then
                        'Forecast didn't work so close empal
                        GoTo eco_failed
                    Else
                        If Dir(empal_eco_crd, FileAttribute.Normal) <> "" Then
                            Kill(empal_eco_crd)
                        End If
                        FileCopy(empfcst_bin_drm, empal_eco_crd)
                    End If

                Else
                    FileCopy(empfcst_bin_drm, empal_eco_crd)
                End If

            End If

            ' dramtexe runs only after the first step's outputs are archived. A False here also
            ' sends the loop back to this period's input copies, so empaltexe runs again before
            ' it.
            success = dramtexe(Y)

            If Not success Then
                Y = Y - 1
                Continue For
            Else

                ' Same rules as the first step: DRMFCST.BIN must exist and be non-empty, or the
                ' run goes to eco_failed. DRAM.OUT is then archived to DRAM<yy><type>.out, where
                ' an existing empty archive also ends at eco_failed.
                drmfcst_bin = app_path & "\TELUM_SYS\FORECASTING\DRMFCST" & Mid(array_Forecast_Years(iFcst_run, Y), 3, 2) & run_type(iFcst_run) & ".bin"
                drm_memory_bin = app_path & "\TELUM_SYS\FORECASTING\DRMFCST.BIN"

                If Dir(drm_memory_bin, FileAttribute.Normal) <> "" Then

                    If (FileLen(drm_memory_bin) = 0) Then
                        'Forecast didn't work so close empal
                        GoTo eco_failed
                    Else
                        If Dir(drmfcst_bin, FileAttribute.Normal) <> "" Then
                            Kill(drmfcst_bin)
                        End If
                        FileCopy(drm_memory_bin, drmfcst_bin)
                    End If
                Else
                    GoTo eco_failed
                End If

                dram_eco_crd = app_path & "\TELUM_SYS\FORECASTING\DRAM" & Mid(array_Forecast_Years(iFcst_run, Y), 3, 2) & run_type(iFcst_run) & ".out"
                drm_memory_bin = app_path & "\TELUM_SYS\FORECASTING\DRAM.OUT"

                If Dir(dram_eco_crd, FileAttribute.Normal) <> "" Then

                    If (FileLen(dram_eco_crd) = 0) Then
                        'Forecast didn't work so close dram
                        GoTo eco_failed
                    Else
                        If Dir(dram_eco_crd, FileAttribute.Normal) <> "" Then
                            Kill(dram_eco_crd)
                        End If
                        FileCopy(drm_memory_bin, dram_eco_crd)
                    End If
                Else
                    FileCopy(drm_memory_bin, dram_eco_crd)
                End If

            End If

            ' fcstcnvtexe decides its result from the exit code alone. A failure restarts the
            ' period the same way as the other two steps.
            success = fcstcnvtexe(Y)

            If Not success Then
                Y = Y - 1
                Continue For
            End If

            'fcstcnvtexe
            drmfcst_gis = app_path & "\TELUM_SYS\FORECASTING\DRMFCST" & Mid(array_Forecast_Years(iFcst_run, Y), 3, 2) & run_type(iFcst_run) & ".TXT"
            drm_memory_ver1 = app_path & "\TELUM_SYS\FORECASTING\DRMFCST.TXT"

            If Dir(drmfcst_gis, FileAttribute.Normal) <> "" Then
                Kill(drmfcst_gis)
            End If
            FileCopy(drm_memory_ver1, drmfcst_gis)

            drmfcst_bin = app_path & "\GIS\DRMFCST" & Mid(array_Forecast_Years(iFcst_run, Y), 3, 2) & run_type(iFcst_run) & ".TXT"
            FileCopy(drmfcst_gis, drmfcst_bin)

            empfcst_gis = app_path & "\TELUM_SYS\FORECASTING\EMPFCST" & Mid(array_Forecast_Years(iFcst_run, Y), 3, 2) & run_type(iFcst_run) & ".TXT"
            drm_memory_ver1 = app_path & "\TELUM_SYS\FORECASTING\EMPFCST.TXT"

            If Dir(empfcst_gis, FileAttribute.Normal) <> "" Then
                Kill(empfcst_gis)
            End If
            FileCopy(drm_memory_ver1, empfcst_gis)

            empfcst_bin = app_path & "\GIS\EMPFCST" & Mid(array_Forecast_Years(iFcst_run, Y), 3, 2) & run_type(iFcst_run) & ".TXT"
            FileCopy(empfcst_gis, empfcst_bin)

            forecast_processing = forecast_processing + 1

            Processing.Close()

            'Carry this period's forecast forward as the next period's base data
            empfcst_bin_drm = app_path & "\TELUM_SYS\FORECASTING\EMPFCST.BIN"
            ' EMPFCST.BIN becomes DRMEMP.BIN and DRMFCST.BIN becomes DRMDAT.BIN, replacing the
            ' copies made before the loop. A retry of the next period reads these files, because
            ' the year-stamped base data is copied only for period 1.
            drm_memory_ver1 = app_path & "\TELUM_SYS\FORECASTING\DRMEMP.BIN"

            If Dir(drm_memory_ver1, FileAttribute.Normal) <> "" Then
                Kill(drm_memory_ver1)
            End If
            FileCopy(empfcst_bin_drm, drm_memory_ver1)

            drm_memory_bin = app_path & "\TELUM_SYS\FORECASTING\DRMFCST.BIN"
            drm_memory_ver1 = app_path & "\TELUM_SYS\FORECASTING\DRMDAT.BIN"

            If Dir(drm_memory_ver1, FileAttribute.Normal) <> "" Then
                Kill(drm_memory_ver1)
            End If
            FileCopy(drm_memory_bin, drm_memory_ver1)

        Next 'End of the year loop

        ' Once every period has finished, Next, Exit and Back are enabled again while GO stays
        ' disabled.
        Me.WindowState = FormWindowState.Normal

        btnGO.Enabled = False
        btnNext.Enabled = True
        btnExit.Enabled = True
        btnBack.Enabled = True

        ' If the flag file is missing, the handler jumps to done. A present, non-empty flag file
        ' is deleted, and a present but empty one is kept.
        If Dir(app_path & "\TELUM_SYS\CALIB_FLAG.TXT", FileAttribute.Normal) = "" Then
            GoTo done

        End If

        If FileLen(app_path & "\TELUM_SYS\CALIB_FLAG.TXT") <> 0 Then
            Kill(app_path & "\TELUM_SYS\CALIB_FLAG.TXT")
        End If
        ' Leaving here keeps normal completion from falling into the eco_failed block below.
        Exit Sub

' Reached when an output file is empty or missing. Ticks are cleared so no period looks finished, GO is
' re-enabled, and the form is closed after the message.
eco_failed:
        Me.WindowState = FormWindowState.Normal
        Dim t As Integer

        For t = 0 To 5
            Image1(t).Visible = False
        Next
        ' Processing can still be open, because every jump to this label comes from inside a pass,
        ' before that pass closes it.
        Processing.Close()

        btnGO.Enabled = True
        btnExit.Enabled = True
        btnBack.Enabled = True
        MsgBox("Error! You have experienced a Forecasting problem. Please exit TELUM and contact your TELUM representatives for assistance.", MsgBoxStyle.OkOnly, "Troubleshooting")
        Me.Close()
' Only the path with no flag file ends at this label.
done:
    End Sub

#Region "Navigation Buttons"
    ''' <summary>
    ''' OK and Return Main only close this form. ButtonVisible hides both buttons on load.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the target form before closing this one. FormClosed then disposes this form.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P7_9.Show()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P7_7.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    'Print button
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        'With print form change the setup so that it prints to the port, change the margins
        Dim printDlg As New PrintDialog

        ' The Print button is hidden while the dialog runs and the form is printed, so it is left
        ' out of the printed image. It is shown again whatever the dialog returns.
        Me.btnPrint.Visible = False

        'Check if user clicked the OK button, if so continue with printing, if not exit out
        Dim strResponse As DialogResult
        strResponse = printDlg.ShowDialog

        If strResponse = DialogResult.OK Then
            ' Only the printer chosen in the dialog is copied to PrintForm. Page layout comes from
            ' QueryPageSettings.
            Me.PrintForm.PrinterSettings.PrinterName = printDlg.PrinterSettings.PrinterName
            Me.PrintForm.Print(Me, CType(0, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption))
        End If

        'unhide buttons
        Me.btnPrint.Visible = True

    End Sub

    ''' <summary>
    ''' PrintForm raises this before each page. Margins are given as left, right, top and bottom, so
    ''' the top of 40 is 0.4 inch and the right and bottom margins are zero.
    ''' </summary>
    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        'Adjust margins...
        ' PrintForm margins are in hundredths of an inch, so the left margin of 20 is 0.2 inch.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    ''' <summary>
    ''' Stores this form's name in f_back and the previous form's name in f_exit before P7_E is
    ''' shown.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "P7_8"
        f_exit = "P7_7"
        P7_E.Show()
        Me.Close()
    End Sub

#End Region 'Navigation Buttons

#Region "Help Items"
    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the help file's index view with this form as the owner.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)
    End Sub

#End Region 'Help Items

    ''' <summary>
    ''' Sets up the year labels, the policy label and time_pds, and copies the settings file into
    ''' the working folder. It then works out which periods already have both archived outputs and
    ''' shows GO or Next to match.
    ''' </summary>
    Private Sub LoadForm()
        'Setup form - takes care of standard data setup, call necessary subs and functions...
        Dim y As Integer

        Dim empal_eco_out As String
        Dim dram_eco_out As String
        Dim settingsBIN As String
        Dim settingsTXT As String

        ' Clears all six year labels. Only labels for periods within time_pds that have a
        ' non-empty year are filled below.
        For y = 0 To 5
            lblForecast(y).Text = ""
        Next

        lblPolicy.Text = run_type(iFcst_run)
        time_pds = run_type_fy(iFcst_run)

        ' The settings file in TELUM_SYS replaces any older copy in FORECASTING, the folder the
        ' three programs run in.
        settingsBIN = app_path & "\TELUM_SYS\settings.txt"
        settingsTXT = app_path & "\TELUM_SYS\FORECASTING\settings.txt"

        If Dir(settingsTXT, FileAttribute.Normal) <> "" Then
            Kill(settingsTXT)
        End If
        FileCopy(settingsBIN, settingsTXT)

        ' Walks the periods in order until one lacks either archived .out file. With time_pds 3
        ' and outputs only for periods 1 and 2, ticks 0 and 1 show. Period 3 then takes the Else
        ' branch, which shows and enables GO and disables Next, overriding what the earlier passes
        ' set. If every period has both files, GO stays hidden and Next stays enabled.
        For y = 1 To time_pds

            empal_eco_out = app_path & "\TELUM_SYS\FORECASTING\EMPAL" & Mid(array_Forecast_Years(iFcst_run, y), 3, 2) & run_type(iFcst_run) & ".out"

            dram_eco_out = app_path & "\TELUM_SYS\FORECASTING\DRAM" & Mid(array_Forecast_Years(iFcst_run, y), 3, 2) & run_type(iFcst_run) & ".out"

            If Dir(empal_eco_out, FileAttribute.Normal) <> "" And Dir(dram_eco_out, FileAttribute.Normal) <> "" Then
                btnNext.Enabled = True
                btnGO.Enabled = False
                btnGO.Visible = False
                Me.lblPolicy.Visible = False
                Me.lbl_go_button_disable.Text = "Forecast has been run previously, click Next to review"
                Me._Label3_1.Visible = False
                Me.lbl_go_button_disable.Visible = True
                Me.lbl_go_button_disable.Location = New Point(202, 109)
                ' Period y uses tick y - 1, so period 1 shows Image1(0).
                Image1(y - 1).Visible = True
            Else
                btnNext.Enabled = False
                btnGO.Enabled = True
                btnGO.Visible = True
                Me.lblPolicy.Visible = True
                Me.lbl_go_button_disable.Visible = False
                Me._Label3_1.Visible = True
                Exit For
            End If
        Next

        ' The error trap starts here. Any runtime error in the year-label block below shows this
        ' message and closes the form.
        On Error GoTo time_pds_error

        ' Each label is filled only when its year string is non-empty and time_pds reaches that
        ' period. With time_pds 2, only the first two labels get text.
        If Len(array_Forecast_Years(iFcst_run, 1)) > 0 And time_pds >= 1 Then
            Me._lblForecast_0.Text = array_Forecast_Years(iFcst_run, 1)
        End If

        If Len(array_Forecast_Years(iFcst_run, 2)) > 0 And time_pds >= 2 Then
            Me._lblForecast_1.Text = array_Forecast_Years(iFcst_run, 2)
        End If

        If Len(array_Forecast_Years(iFcst_run, 3)) > 0 And time_pds >= 3 Then
            Me._lblForecast_2.Text = array_Forecast_Years(iFcst_run, 3)
        End If

        If Len(array_Forecast_Years(iFcst_run, 4)) > 0 And time_pds >= 4 Then
            Me._lblForecast_3.Text = array_Forecast_Years(iFcst_run, 4)
        End If

        If Len(array_Forecast_Years(iFcst_run, 5)) > 0 And time_pds >= 5 Then
            Me._lblForecast_4.Text = array_Forecast_Years(iFcst_run, 5)
        End If

        If Len(array_Forecast_Years(iFcst_run, 6)) > 0 And time_pds >= 6 Then
            Me._lblForecast_5.Text = array_Forecast_Years(iFcst_run, 6)
        End If

        Exit Sub

time_pds_error:
        MsgBox("TELUM experienced an error. The IMPD.bin file was not found. Please rerun the impedance section of TELUM.", MsgBoxStyle.OkOnly, "TELUM")
        Me.Close()

    End Sub


    'EMPAL.exe - ECO
    Private Function empaltexe(ByRef fnum As Short) As Boolean
        Dim ls_file As String
        Dim iloop As Short
        Dim ExcludeFromFlag As Boolean
        Dim bStartSuccessful As Boolean
        Dim oProc As New System.Diagnostics.Process
        Dim oStartInfo As New System.Diagnostics.ProcessStartInfo
        Dim sWorkingDirectory As String
        Dim sProcessFileName As String
        Dim sArguments As String
        Dim iExitCode As Integer

        ExcludeFromFlag = False

        'parses string for delimiter and returns a value for iLoop
        ls_file = " "

        'gets rid of First
        iloop = 1

        ' Runs the program through CMD.EXE /c with FORECASTING as the working directory, where
        ' btnGO_Click has put the fixed-name inputs.
        Try
            sWorkingDirectory = app_path & "\TELUM_SYS\FORECASTING"
            sProcessFileName = "CMD.EXE"
            sArguments = "/c EMPALT.EXE"

            With oStartInfo
                .UseShellExecute = True
                .RedirectStandardError = False
                .WorkingDirectory = sWorkingDirectory
                .FileName = sProcessFileName
                .Arguments = sArguments
                .CreateNoWindow = True
                .WindowStyle = ProcessWindowStyle.Normal

            End With

            oProc.StartInfo = oStartInfo

            'process starts here
            bStartSuccessful = oProc.Start()

            Processing.Activate()
            Processing.WindowState = FormWindowState.Normal

            ' WaitForExit blocks the UI thread until the program ends. ExitCode is read before
            ' Close, which releases the process information.
            Call oProc.WaitForExit()
            iExitCode = oProc.ExitCode
            oProc.Close()
            'Change image if needed
            If iExitCode = 0 Then
                ' fnum is the caller's period Y, so period 1 shows Image1(0).
                Image1(fnum - 1).Visible = True

            Else
                ' After this message, the False result makes btnGO_Click step Y back and rerun the
                ' period.
                MessageBox.Show("There was an error in processing. " & _
                    "Once you click OK, Forecasting will rerun. " & _
                    "Forecast year: " & array_Forecast_Years(iFcst_run, fnum), _
                        "Troubleshoot", _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Error)

                empaltexe = False
                Exit Function
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            empaltexe = False
        End Try

        '*****************************************************************************************
        'Check if existing file failed or worked
        'If zero then failed so run again
        'If blank then failed so run again
        '*********************************************************************************************
        ls_file = app_path & "\TELUM_SYS\FORECASTING\EMPAL.OUT"
        ' A nonzero exit code returns False above. Otherwise the result comes from this check,
        ' not from the exception above. A missing
        ' or empty EMPAL.OUT returns False even after a clean exit. OrElse keeps FileLen from
        ' running on a missing file.
        If Dir(ls_file, FileAttribute.Normal) = "" OrElse FileLen(ls_file) = 0 Then
            MessageBox.Show("An error occurred while running Forecasting. " & _
                            "Please exit TELUM and please seek assistance from a TELUM representative.", _
                            "TELUM", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
            empaltexe = False
        Else

            empaltexe = True
        End If
    End Function

    Private Function dramtexe(ByRef fnum As Short) As Boolean
        Dim ls_file As String
        Dim iloop As Short
        Dim ExcludeFromFlag As Boolean
        Dim bStartSuccessful As Boolean
        Dim oProc As New System.Diagnostics.Process
        Dim oStartInfo As New System.Diagnostics.ProcessStartInfo
        Dim sWorkingDirectory As String
        Dim sProcessFileName As String
        Dim sArguments As String
        Dim iExitCode As Integer

        ExcludeFromFlag = False

        'parses string for delimiter and returns a value for iLoop
        ls_file = " "

        'gets rid of First
        iloop = 1

        ' Same steps as empaltexe with a different program. Its output check reads DRAM.OUT, and
        ' an exception still falls through to that check.
        Try
            sWorkingDirectory = app_path & "\TELUM_SYS\FORECASTING"
            sProcessFileName = "CMD.EXE"
            sArguments = "/c DRAMT.EXE"

            With oStartInfo
                .UseShellExecute = True
                .RedirectStandardError = False
                .WorkingDirectory = sWorkingDirectory
                .FileName = sProcessFileName
                .Arguments = sArguments
                .CreateNoWindow = True
                .WindowStyle = ProcessWindowStyle.Normal

            End With

            oProc.StartInfo = oStartInfo

            'process starts here
            bStartSuccessful = oProc.Start()

            Processing.Activate()
            Processing.WindowState = FormWindowState.Normal

            Call oProc.WaitForExit()

            iExitCode = oProc.ExitCode
            oProc.Close()

            'Change image if needed
            If iExitCode = 0 Then
                ' The tick for this period may already be visible from empaltexe. Both runners
                ' show the same image.
                Image1(fnum - 1).Visible = True

            Else
                MessageBox.Show("There was an error in processing. " & _
                    "Once you click OK, Forecasting will rerun. " & _
                    "Forecast year: " & array_Forecast_Years(iFcst_run, fnum), _
                        "Troubleshoot", _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Error)

                dramtexe = False
                Exit Function
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            dramtexe = False
        End Try

        '*****************************************************************************************
        'Check if existing file failed or worked
        'If zero then failed so run again
        'If blank then failed so run again
        '*********************************************************************************************
        ls_file = app_path & "\TELUM_SYS\FORECASTING\DRAM.OUT"
        ' A nonzero exit code returns False above. Otherwise only a present, non-empty DRAM.OUT
        ' returns True.
        If Dir(ls_file, FileAttribute.Normal) = "" OrElse FileLen(ls_file) = 0 Then
            MessageBox.Show("An error occurred while running Forecasting. " & _
                            "Please exit TELUM and please seek assistance from a TELUM representative.", _
                            "TELUM", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
            dramtexe = False
        Else

            dramtexe = True
        End If

    End Function

    Private Function fcstcnvtexe(ByRef fnum As Short) As Boolean
        Dim ls_file As String
        Dim iloop As Short
        Dim ExcludeFromFlag As Boolean
        Dim bStartSuccessful As Boolean
        Dim oProc As New System.Diagnostics.Process
        Dim oStartInfo As New System.Diagnostics.ProcessStartInfo
        Dim sWorkingDirectory As String
        Dim sProcessFileName As String
        Dim sArguments As String
        Dim iExitCode As Integer

        ExcludeFromFlag = False

        'parses string for delimiter and returns a value for iLoop
        ls_file = " "

        'gets rid of First
        iloop = 1

        ' Unlike the other two runners, this one runs with a hidden window and has no output-file
        ' check. The return value is set only inside Try, from the exit code, and an exception
        ' gives False.
        Try
            sWorkingDirectory = app_path & "\TELUM_SYS\FORECASTING"
            sProcessFileName = "CMD.EXE"
            sArguments = "/c FCSTCNVT.EXE"

            With oStartInfo
                .UseShellExecute = True
                .RedirectStandardError = False
                .WorkingDirectory = sWorkingDirectory
                .FileName = sProcessFileName
                .Arguments = sArguments
                .CreateNoWindow = True
                .WindowStyle = ProcessWindowStyle.Hidden

            End With

            oProc.StartInfo = oStartInfo

            'process starts here
            bStartSuccessful = oProc.Start()

            Processing.Activate()
            Processing.WindowState = FormWindowState.Normal

            Call oProc.WaitForExit()

            iExitCode = oProc.ExitCode
            oProc.Close()
            'Change image if needed
            If iExitCode = 0 Then
                ' On a zero exit code, the caller goes on to read DRMFCST.TXT and EMPFCST.TXT, so
                ' both must exist at this point.
                Image1(fnum - 1).Visible = True
                fcstcnvtexe = True

            Else
                MessageBox.Show("There was an error in processing. " & _
                    "Once you click OK, Forecasting will rerun. " & _
                    "Forecast year: " & array_Forecast_Years(iFcst_run, fnum), _
                        "Troubleshoot", _
                        MessageBoxButtons.OK, _
                        MessageBoxIcon.Error)

                fcstcnvtexe = False
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message)
            fcstcnvtexe = False
        End Try

    End Function

#Region "Button Mouse Enter and Leave Events"

    Private Sub ButtonVisible()
        'Always make sure exit button is visible
        btnExit.Visible = True

        ' Print, Return Main and OK are hidden on this form, while Back and Next are shown.
        ' LoadForm and btnGO_Click decide whether Next and GO are enabled.
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False

    End Sub

    ''' <summary>
    ''' Every MouseEnter and MouseLeave pair swaps the button's background between its _on and _off
    ''' resource images. These handlers change only the look, not the enabled state.
    ''' </summary>
    Private Sub btnGO_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGO.MouseEnter
        btnGO.BackgroundImage = My.Resources.go_on
    End Sub

    Private Sub btnGO_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGO.MouseLeave
        btnGO.BackgroundImage = My.Resources.go_off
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

#End Region 'Mouse_Image_Changes

End Class
