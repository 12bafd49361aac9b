''' <summary>
''' Prepares and runs the attraction-factor step of a forecast run, then moves on to the next form.
''' GO first copies calibration outputs into the forecasting folders and picks impedance (IMPD)
''' files for each forecast year. It then runs ATRMODT.EXE through CMD twice, once for employment
''' and once for residential input, checking the exit code and output files after each pass. Each
''' resulting factor file is copied under a plain name and once per forecast year. The form relies
''' on shared globals such as app_path, iFcst_run, run_type, run_type_fy, array_Forecast_Years,
''' new_impds and found. Failures jump through On Error labels to messages that leave GO disabled.
''' </summary>
Public Class P7_3
    ''' <summary>
    ''' These ANSI kernel32 entry points take and return handles and paths as Integer and String, so
    ''' the buffer passed to GetCurrentDirectory must be preallocated to nBufferLength characters.
    ''' </summary>
    Private Declare Function SetCurrentDirectory Lib "kernel32" Alias "SetCurrentDirectoryA" (ByVal lpPathName As String) As Integer
    Private Declare Function GetCurrentDirectory Lib "kernel32" Alias "GetCurrentDirectoryA" (ByVal nBufferLength As Integer, ByVal lpBuffer As String) As Integer

#Region "Process termination funtions"

    'Function waits for a process to complete.
    Private Declare Function WaitForSingleObject Lib "kernel32" (ByVal hHandle As Integer, ByVal dwMilliseconds As Integer) As Integer
    'Sleep function makes the program to sleep for one second. (Pause)
    Private Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)
    'GetExitCodeProcess function gets the exit code of the yprocess.
    Private Declare Function GetExitCodeProcess Lib "kernel32" (ByVal hProcess As Integer, ByRef lpExitCode As Integer) As Integer
    ''' <summary>
    ''' GetExitCodeProcess reports this value while the process is still running, so it cannot be
    ''' told apart from a real exit code of the same number.
    ''' </summary>
    Private Const STILL_ACTIVE = &H103
    Private Const PROCESS_QUERY_INFORMATION = &H400
    'Open process function opens a process.
    Private Declare Function OpenProcess Lib "kernel32" (ByVal dwDesiredAccess As Integer, ByVal bInheritHandle As Integer, ByVal dwProcessId As Integer) As Integer
    ''' <summary>
    ''' This access right lets a handle from OpenProcess be waited on with WaitForSingleObject.
    ''' </summary>
    Private Const SYNCHRONIZE = &H100000
    ''' <summary>
    ''' This has the same value as PROCESS_QUERY_INFORMATION, so it grants query access only.
    ''' </summary>
    Private Const fdwAccess = &H400
    'Close handle closes an opend process.
    Private Declare Function CloseHandle Lib "kernel32" (ByVal hObject As Integer) As Integer

#End Region

#Region "Terminate TelToTel Windows Pseudo-Console"

    Private Declare Function GetWindowThreadProcessId Lib "user32" (ByVal hwnd As Integer, ByRef lpdwProcessId As Integer) As Integer
    Private Declare Function IsWindow Lib "user32" (ByVal hwnd As Integer) As Integer
    ''' <summary>
    ''' Either argument can be Nothing to match any class or any title; the result is 0 when no
    ''' top-level window matches.
    ''' </summary>
    Private Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByRef lParam As Integer) As Integer
    Private Declare Function GetWindow Lib "user32" (ByVal hwnd As Integer, ByVal wCmd As Integer) As Integer
    ''' <summary>
    ''' This is 0x10, the message that asks a window to close as if its close box were clicked.
    ''' </summary>
    Private Const WM_CLOSE = 16
    ''' <summary>
    ''' GetWindow commands: 2 steps to the next window in Z-order, and 4 returns the owner window.
    ''' </summary>
    Private Const GW_HWNDNEXT As Short = 2
    Private Const GW_OWNER As Short = 4

#End Region

#Region "Common Dialog Box Declarations"

    ''' <summary>
    ''' Copies at most cch-1 characters of the window title into a preallocated lpString buffer and
    ''' returns the number of characters copied.
    ''' </summary>
    Private Declare Function GetWindowText Lib "user32" Alias "GetWindowTextA" (ByVal hwnd As Integer, ByVal lpString As String, ByVal cch As Integer) As Integer
    Private Declare Function GetParent Lib "user32" (ByVal hwnd As Integer) As Integer

#End Region

    ''' <summary>
    ''' Applies the shared position, colours and images so every wizard form looks alike, then sets
    ''' which toolbar buttons show.
    ''' </summary>
    Private Sub P7_3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle
        lblProjectName.Text = region_name
        ' Alpha 100 of 255 makes the panel about 39% opaque, so the background image shows through
        ' it.
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        Call ButtonVisible()
    End Sub

    ''' <summary>
    ''' Each navigation path ends in Close, so disposal of the form's controls happens here.
    ''' </summary>
    Private Sub P7_3_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Runs the whole step: it copies the inputs, runs two external passes, and opens P7_4 only if
    ''' both passes produce non-empty outputs.
    ''' </summary>
    Private Sub btnGO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGO.Click
        Dim i, j1, j, new_imp_max As Integer
        Dim empref_name, ekfac_name, imp_name, impref_name As String
        Dim ekfac(100) As String, dkfac(100) As String
        Dim null_file As String
        Dim newest_imp_d(15) As String
        Dim oldest_imp_d(800) As String

        ' Holds the factor file name that is checked after each pass; it is set before each run.
        ekfac_name = ""

        ' Until the second On Error line, any runtime error, such as a FileCopy onto a locked
        ' file, lands in No_Files_Create.
        On Error GoTo No_Files_Create

        'The following code is for checking for accurate files.
        For j1 = 1 To empl_cat_count
            ' For example, j1 = 2 gives emprese2.txt. A category file that does not exist is
            ' skipped silently; only an empty one aborts.
            empref_name = "emprese" & j1 & ".txt"
            If (Dir(app_path & "\TELUM_SYS\CALIB\" & empref_name)) <> "" Then
                If FileLen(app_path & "\TELUM_SYS\CALIB\" & empref_name) = 0 Then
                    GoTo No_Imp_File
                Else
                    ' The copy is renamed to .bin inside ATRMOD. Category 1's copy is later copied
                    ' again as EMPRES.TXT.
                    FileCopy(app_path & "\TELUM_SYS\CALIB\" & empref_name, app_path & "\TELUM_SYS\FORECASTING\ATRMOD\emprese" & j1 & ".bin")
                End If
            End If
        Next j1

        ' Same rules as the employment loop, applied to the household categories.
        For j1 = 1 To hh_cat_count
            impref_name = "drmresh" & j1 & ".txt"
            If (Dir(app_path & "\TELUM_SYS\CALIB\" & impref_name)) <> "" Then
                If FileLen(app_path & "\TELUM_SYS\CALIB\" & impref_name) = 0 Then
                    GoTo No_Imp_File
                Else
                    FileCopy(app_path & "\TELUM_SYS\CALIB\" & impref_name, app_path & "\TELUM_SYS\FORECASTING\ATRMOD\drmresh" & j1 & ".bin")
                End If
            End If
        Next j1

        ' DRMEMP.BIN is copied once under its plain name and once for each forecast year of the
        ' current run.
        If (Dir(app_path & "\TELUM_SYS\CALIB\DATA\DRMEMP.BIN")) <> "" Then
            If FileLen(app_path & "\TELUM_SYS\CALIB\DATA\DRMEMP.BIN") = 0 Then
                GoTo No_Imp_File
            Else
                FileCopy(app_path & "\TELUM_SYS\CALIB\DATA\DRMEMP.BIN", app_path & "\TELUM_SYS\FORECASTING\DRMEMP.BIN")
                For j1 = 1 To run_type_fy(iFcst_run)
                    ' Mid(year, 3, 2) keeps the third and fourth characters, so a year of "2030"
                    ' gives "30". That is followed by this run's run_type text and ".bin".
                    FileCopy(app_path & "\TELUM_SYS\CALIB\DATA\DRMEMP.BIN", app_path & "\TELUM_SYS\FORECASTING\DRMEMP" & Mid(array_Forecast_Years(iFcst_run, j1), 3, 2) & run_type(iFcst_run) & ".bin")
                Next j1
            End If
        End If

        If (Dir(app_path & "\TELUM_SYS\CALIB\DATA\DRMDAT.BIN")) <> "" Then
            If FileLen(app_path & "\TELUM_SYS\CALIB\DATA\DRMDAT.BIN") = 0 Then
                GoTo No_Imp_File
            Else
                FileCopy(app_path & "\TELUM_SYS\CALIB\DATA\DRMDAT.BIN", app_path & "\TELUM_SYS\FORECASTING\DRMDAT.BIN")
                For j1 = 1 To run_type_fy(iFcst_run)
                    FileCopy(app_path & "\TELUM_SYS\CALIB\DATA\DRMDAT.BIN", app_path & "\TELUM_SYS\FORECASTING\DRMDAT" & Mid(array_Forecast_Years(iFcst_run, j1), 3, 2) & run_type(iFcst_run) & ".bin")
                Next j1
            End If
        End If

        ' null_file holds the index of the latest forecast year whose own IMPD file was non-empty;
        ' 0 means no such year has been seen yet.
        null_file = 0

        'The following code is for reading for the future year impd.bin file.
        If new_impds = 0 Then    '0 means Projections/Mobile Rules.
            If (Dir(app_path & "\DATA\IMPD.BIN")) <> "" Then
                If FileLen(app_path & "\DATA\IMPD.BIN") = 0 Then
                    GoTo No_Imp_File
                Else
                    FileCopy(app_path & "\DATA\IMPD.BIN", app_path & "\TELUM_SYS\FORECASTING\IMPD.BIN")
                    For j1 = 1 To run_type_fy(iFcst_run)
                        FileCopy(app_path & "\DATA\IMPD.BIN", app_path & "\TELUM_SYS\FORECASTING\IMPD" & Mid(array_Forecast_Years(iFcst_run, j1), 3, 2) & run_type(iFcst_run) & ".bin")
                    Next j1
                End If
            End If
            null_file = 0
        ElseIf new_impds > 0 Then
            ' Each year's source is chosen in order: its own non-empty file, then the last good
            ' year's file, then IMPD_ORIG.BIN, then IMPD.BIN. For example, if year 1 is non-empty,
            ' year 2 is empty and year 3 is absent, years 2 and 3 both receive year 1's file.
            For j1 = 1 To run_type_fy(iFcst_run)
                If (Dir(app_path & "\DATA\IMPD" & Mid(array_Forecast_Years(iFcst_run, j1), 3, 2) & run_type(iFcst_run) & ".bin")) <> "" Then
                    If FileLen(app_path & "\DATA\IMPD" & Mid(array_Forecast_Years(iFcst_run, j1), 3, 2) & run_type(iFcst_run) & ".bin") = 0 Then
                        ' When no earlier year was good, an empty file falls back to
                        ' IMPD_ORIG.BIN. If that file is also absent, FileCopy raises an error,
                        ' which leads to No_Files_Create.
                        If null_file = 0 Then
                            FileCopy(app_path & "\DATA\IMPD_ORIG.BIN", app_path & "\TELUM_SYS\FORECASTING\IMPD" & Mid(array_Forecast_Years(iFcst_run, j1), 3, 2) & run_type(iFcst_run) & ".bin")
                        Else
                            FileCopy(app_path & "\DATA\IMPD" & Mid(array_Forecast_Years(iFcst_run, null_file), 3, 2) & run_type(iFcst_run) & ".bin", app_path & "\TELUM_SYS\FORECASTING\IMPD" & Mid(array_Forecast_Years(iFcst_run, j1), 3, 2) & run_type(iFcst_run) & ".bin")
                        End If
                    Else
                        FileCopy(app_path & "\DATA\IMPD" & Mid(array_Forecast_Years(iFcst_run, j1), 3, 2) & run_type(iFcst_run) & ".bin", app_path & "\TELUM_SYS\FORECASTING\IMPD" & Mid(array_Forecast_Years(iFcst_run, j1), 3, 2) & run_type(iFcst_run) & ".bin")
                        null_file = j1
                    End If
                ElseIf Not (Dir(app_path & "\DATA\IMPD_ORIG.BIN")) = "" And null_file = 0 Then
                    FileCopy(app_path & "\DATA\IMPD_ORIG.BIN", app_path & "\TELUM_SYS\FORECASTING\IMPD" & Mid(array_Forecast_Years(iFcst_run, j1), 3, 2) & run_type(iFcst_run) & ".bin")
                ElseIf Not (Dir(app_path & "\DATA\IMPD_ORIG.BIN")) = "" And null_file > 0 Then
                    FileCopy(app_path & "\DATA\IMPD" & Mid(array_Forecast_Years(iFcst_run, null_file), 3, 2) & run_type(iFcst_run) & ".bin", app_path & "\TELUM_SYS\FORECASTING\IMPD" & Mid(array_Forecast_Years(iFcst_run, j1), 3, 2) & run_type(iFcst_run) & ".bin")
                Else
                    ' This last resort runs only when neither the year's own file nor
                    ' IMPD_ORIG.BIN exists.
                    FileCopy(app_path & "\DATA\IMPD.BIN", app_path & "\TELUM_SYS\FORECASTING\IMPD" & Mid(array_Forecast_Years(iFcst_run, j1), 3, 2) & run_type(iFcst_run) & ".bin")
                End If
            Next j1
        End If

        ' One Process object and one start-info object are reused for both passes; Close after
        ' each run lets Start be called again.
        Dim s As Process = New Process()
        Dim psi As ProcessStartInfo = New ProcessStartInfo()

        'Disable the GO button.
        Me.btnGO.Enabled = False

        ' From here on, runtime errors show the system-failure message instead of the
        ' missing-files one.
        On Error GoTo No_System_Found

        ' ATRMODT.EXE reads these fixed names, so only category 1's copies serve as EMPRES.TXT and
        ' DRMRES.TXT.
        FileCopy(app_path & "\TELUM_SYS\FORECASTING\ATRMOD\emprese1.bin", app_path & "\TELUM_SYS\FORECASTING\ATRMOD\" & "EMPRES.TXT")
        FileCopy(app_path & "\TELUM_SYS\FORECASTING\ATRMOD\drmresh1.bin", app_path & "\TELUM_SYS\FORECASTING\ATRMOD\" & "DRMRES.TXT")

        ' Pass 1 uses "EMP" and expects EKFAC.BIN; pass 2 uses "RES" and expects DKFAC.BIN.
        ' create_atrmod_crd is called before each run with the pass type.
        For j = 1 To 2
            If j = 1 Then
                Call modForecast.create_atrmod_crd("EMP")
                ekfac_name = "EKFAC.BIN"
            ElseIf j = 2 Then
                Call modForecast.create_atrmod_crd("RES")
                ekfac_name = "DKFAC.BIN"
            End If

            'Object of process class is created and it is being assigned the process start information.
            psi.UseShellExecute = True
            psi.RedirectStandardError = False
            psi.WorkingDirectory = app_path & "\TELUM_SYS\FORECASTING\ATRMOD"
            psi.FileName = "CMD.EXE"
            ' /c makes CMD run ATRMODT.EXE from the working directory and then exit, so CMD's exit
            ' code carries the program's result.
            psi.Arguments = "/c ATRMODT.EXE"
            psi.CreateNoWindow = True
            psi.WindowStyle = ProcessWindowStyle.Hidden
            s.StartInfo = psi

            'The process is started.
            s.Start()

            'The process is then made to wait until it completes.
            s.WaitForExit()

            Dim status As Integer
            ' ExitCode must be read before Close, because Close releases the process information
            ' it comes from.
            status = s.ExitCode
            s.Close()

            ' A pass fails here on a nonzero exit code, or when the factor file or ATRMOD.OUT is
            ' missing or empty.
            If status <> 0 OrElse Dir(app_path & "\TELUM_SYS\FORECASTING\ATRMOD\" & ekfac_name) = "" OrElse Dir(app_path & "\TELUM_SYS\FORECASTING\ATRMOD\" & "ATRMOD.OUT") = "" OrElse FileLen(app_path & "\TELUM_SYS\FORECASTING\ATRMOD\" & ekfac_name) = 0 OrElse FileLen(app_path & "\TELUM_SYS\FORECASTING\ATRMOD\ATRMOD.OUT") = 0 Then
                GoTo No_System_Found
            End If

            ' The check above already ensures the factor file exists and is non-empty, so these
            ' copies go ahead; the inner guards only repeat that test.
            If j = 2 Then
                If (Dir(app_path & "\TELUM_SYS\FORECASTING\ATRMOD\DKFAC.BIN")) <> "" Then
                    If FileLen(app_path & "\TELUM_SYS\FORECASTING\ATRMOD\DKFAC.BIN") = 0 Then
                        GoTo No_Imp_File
                    Else
                        ' Like the inputs, the factor file is copied under its plain name and once
                        ' per forecast year with the same two-digit year and run_type suffix.
                        FileCopy(app_path & "\TELUM_SYS\FORECASTING\ATRMOD\DKFAC.BIN", app_path & "\TELUM_SYS\FORECASTING\DKFAC.BIN")
                        For j1 = 1 To run_type_fy(iFcst_run)
                            FileCopy(app_path & "\TELUM_SYS\FORECASTING\ATRMOD\DKFAC.BIN", app_path & "\TELUM_SYS\FORECASTING\DKFAC" & Mid(array_Forecast_Years(iFcst_run, j1), 3, 2) & run_type(iFcst_run) & ".bin")
                        Next j1
                    End If
                End If
            Else
                If (Dir(app_path & "\TELUM_SYS\FORECASTING\ATRMOD\EKFAC.BIN")) <> "" Then
                    If FileLen(app_path & "\TELUM_SYS\FORECASTING\ATRMOD\EKFAC.BIN") = 0 Then
                        GoTo No_Imp_File
                    Else
                        FileCopy(app_path & "\TELUM_SYS\FORECASTING\ATRMOD\EKFAC.BIN", app_path & "\TELUM_SYS\FORECASTING\EKFAC.BIN")
                        For j1 = 1 To run_type_fy(iFcst_run)
                            FileCopy(app_path & "\TELUM_SYS\FORECASTING\ATRMOD\EKFAC.BIN", app_path & "\TELUM_SYS\FORECASTING\EKFAC" & Mid(array_Forecast_Years(iFcst_run, j1), 3, 2) & run_type(iFcst_run) & ".bin")
                        Next j1
                    End If
                End If
            End If
        Next j

        'Enable the GO button.
        Me.btnGO.Enabled = True

        'Unload the window for to go next window.
        P7_4.Show()
        Me.Close()
        Exit Sub

' Reached on any runtime error during the copy phase. GO stays disabled, so the user must leave
' through the toolbar.
No_Files_Create:
        found = False
        Me.btnGO.Enabled = False
        MsgBox("Error! TELUM was unable to find your files.", MsgBoxStyle.OkOnly, "Troubleshoot")
        Exit Sub

' Reached when a source or factor file exists but is empty. It clears found and disables GO like
' the handler above.
No_Imp_File:
        found = False
        MsgBox("Error! TELUM is unable to read your files for forecasting.", MsgBoxStyle.OkOnly, "Troubleshoot")
        Me.btnGO.Enabled = False
        Exit Sub

' This handler is reached on a nonzero exit code, a missing or empty output, a failed start, or on
' any runtime error after the second On Error. Unlike the other handlers, it does not clear found.
No_System_Found:
        'If status is not equal to zero, then the process could not start.
        MsgBox("SYSTEM FAILURE. Please exit the TELUM System.", MsgBoxStyle.OkOnly, "Troubleshoot")
        ' GO is left disabled here as well, so a failed run cannot be retried without reopening
        ' the form.
        Me.btnGO.Enabled = False
    End Sub

#Region "Toolbar Buttons"

    ''' <summary>
    ''' OK, Next and Main Menu only close the form; Back also opens P7_5 first.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
    Private Sub btnNext_Click(sender As System.Object, e As System.EventArgs) Handles btnNext.Click
        Me.Close()
    End Sub
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P7_5.Show()
        Me.Close()
    End Sub
    Private Sub btnReturnMain_Click(sender As System.Object, e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' The Print button is hidden during printing so it is left out of the image of the form, then
    ''' shown again whether or not the user cancels.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click

        btnPrint.Visible = False

        Dim PrintDialog1 As PrintDialog = New PrintDialog()
        Dim result As DialogResult = PrintDialog1.ShowDialog

        If (result = Windows.Forms.DialogResult.OK) Then
            ' Only the printer name is taken from the dialog; other choices made in the dialog are
            ' not copied to PrintForm.
            PrintForm.PrinterSettings.PrinterName = PrintDialog1.PrinterSettings.PrinterName
            PrintForm.Print(Me, 0)
        End If

        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins take left, right, top and bottom in hundredths of an inch, so this gives 0.2
        ' inch on the left and 0.4 inch at the top.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    ''' <summary>
    ''' Before closing, this records "P7_3" and "P7_2" in the shared f_back and f_exit fields, which
    ''' the exit form P7_E can read.
    ''' </summary>
    Private Sub btnExit_Click(sender As System.Object, e As System.EventArgs) Handles btnExit.Click
        P7_E.Show()
        f_back = "P7_3"
        f_exit = "P7_2"
        Me.Close()
    End Sub

#End Region

#Region "Top Icon Panel"

    Private Sub lblAbout_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub
    Private Sub lblHelp_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' The help file name is relative, so it is resolved against the current working directory.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)
    End Sub

#End Region

#Region "Hover Button"

    ''' <summary>
    ''' Only Exit and Back are shown on this form; the hover handlers for the hidden buttons stay
    ''' attached but never fire.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = False
        btnOK.Visible = False

    End Sub

    ''' <summary>
    ''' Each hover pair swaps a button between its "on" and "off" resource image.
    ''' </summary>
    Private Sub btnGO_MouseEnter(sender As System.Object, e As System.EventArgs) Handles btnGO.MouseEnter
        btnGO.BackgroundImage = My.Resources.go_on
    End Sub
    Private Sub btnGO_MouseLeave(sender As System.Object, e As System.EventArgs) Handles btnGO.MouseLeave
        btnGO.BackgroundImage = My.Resources.go_off
    End Sub

    Private Sub btnOK_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        btnOK.BackgroundImage = My.Resources.ok_on
    End Sub
    Private Sub btnOK_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.MouseLeave
        btnOK.BackgroundImage = My.Resources.ok_off
    End Sub

    Private Sub btnNext_MouseEnter(sender As System.Object, e As System.EventArgs) Handles btnNext.MouseEnter
        btnNext.BackgroundImage = My.Resources.next_on
    End Sub
    Private Sub btnNext_MouseLeave(sender As System.Object, e As System.EventArgs) Handles btnNext.MouseLeave
        btnNext.BackgroundImage = My.Resources.next_off
    End Sub

    Private Sub btnBack_MouseEnter(sender As System.Object, e As System.EventArgs) Handles btnBack.MouseEnter
        btnBack.BackgroundImage = My.Resources.back_on
    End Sub
    Private Sub btnBack_MouseLeave(sender As System.Object, e As System.EventArgs) Handles btnBack.MouseLeave
        btnBack.BackgroundImage = My.Resources.back_off
    End Sub

    Private Sub btnReturnMain_MouseEnter(sender As System.Object, e As System.EventArgs) Handles btnReturnMain.MouseEnter
        btnReturnMain.BackgroundImage = My.Resources.main_menu_on
    End Sub
    Private Sub btnReturnMain_MouseLeave(sender As System.Object, e As System.EventArgs) Handles btnReturnMain.MouseLeave
        btnReturnMain.BackgroundImage = My.Resources.main_menu_off
    End Sub

    Private Sub btnPrint_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseEnter
        btnPrint.BackgroundImage = My.Resources.print_screen_on
    End Sub
    Private Sub btnPrint_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.MouseLeave
        btnPrint.BackgroundImage = My.Resources.print_screen_off
    End Sub

    Private Sub btnExit_MouseEnter(sender As System.Object, e As System.EventArgs) Handles btnExit.MouseEnter
        btnExit.BackgroundImage = My.Resources.exit_on
    End Sub
    Private Sub btnExit_MouseLeave(sender As System.Object, e As System.EventArgs) Handles btnExit.MouseLeave
        btnExit.BackgroundImage = My.Resources.exit_off
    End Sub

#End Region

End Class
