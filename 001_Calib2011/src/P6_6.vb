''' <summary>
''' Validates three GIS text files in TELUM_SYS against the shared zone count, copies them with
''' settings, users and output files into CALIB\DATA, runs DATACONVERT.EXE there through a hidden
''' command shell, and copies three of its binary outputs up to CALIB. Success opens P6_7, while
''' each failure shows a message box and opens P6_8, P6_9 or P6_8A depending on which check failed.
''' The form reads shared values such as app_path, zone_number and the form colours and images, and
''' writes the shared found, f_back and f_exit values. Navigation buttons swap images on hover, and
''' Print sends the client area to a chosen printer in landscape.
''' </summary>
Public Class P6_6
    Private Declare Function SetCurrentDirectory Lib "kernel32" Alias "SetCurrentDirectoryA" (ByVal lpPathName As String) As Integer
    Private Declare Function GetCurrentDirectory Lib "kernel32" Alias "GetCurrentDirectoryA" (ByVal nBufferLength As Integer, ByVal lpBuffer As String) As Integer

    Private Declare Function OpenProcess Lib "kernel32" (ByVal dwDesiredAccess As Integer, ByVal bInheritHandle As Integer, ByVal dwProcessId As Integer) As Integer
    Private Declare Function CloseHandle Lib "kernel32" (ByVal hObject As Integer) As Integer
    Private Declare Function GetExitCodeProcess Lib "kernel32" (ByVal hProcess As Integer, ByRef lpExitCode As Integer) As Integer
    Private Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Integer)
    Private Declare Function WaitForSingleObject Lib "kernel32" (ByVal hHandle As Integer, ByVal dwMilliseconds As Integer) As Integer

    Private Declare Function GetWindowThreadProcessId Lib "user32" (ByVal hwnd As Integer, ByRef lpdwProcessId As Integer) As Integer
    Private Declare Function IsWindow Lib "user32" (ByVal hwnd As Integer) As Integer
    Private Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As Integer
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByRef lParam As Integer) As Integer
    Private Declare Function GetWindow Lib "user32" (ByVal hwnd As Integer, ByVal wCmd As Integer) As Integer
    Private Declare Function GetWindowText Lib "user32" Alias "GetWindowTextA" (ByVal hwnd As Integer, ByVal lpString As String, ByVal cch As Integer) As Integer
    Private Declare Function GetParent Lib "user32" (ByVal hwnd As Integer) As Integer

    Private Const STILL_ACTIVE = &H103
    Private Const PROCESS_QUERY_INFORMATION = &H400
    Private Const SYNCHRONIZE = &H100000
    Private Const fdwAccess = &H400

    Private Const WM_CLOSE = &H10
    Private Const GW_HWNDNEXT = 2
    Private Const GW_OWNER = 4

    ''' <summary>
    ''' Applies the shared position, colours, background, title image and project name. The panel
    ''' colour has alpha 100 of 255, so the background shows through it. ButtonVisible then picks
    ''' which navigation buttons appear.
    ''' </summary>
    Private Sub P6_6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        Me.picTitle.Image = formTitle
        Me.lblProjectName.Text = region_name
        Me.pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)
        Call ButtonVisible()
    End Sub

    Private Sub P6_6_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''''''''''''''''''''''''''''''''''
    ' BUTTON EVENTS
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' Returns to the earlier step P6_2, showing it before this form closes.
        P6_2.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim dr As DialogResult
        ' Print ActiveForm
        Me.btnPrint.Visible = False
        ' The button is hidden so it is left out of the printed image. It is shown again
        ' afterwards whether or not the dialog was confirmed.
        Dim pd As New PrintDialog
        dr = pd.ShowDialog
        If dr = System.Windows.Forms.DialogResult.OK Then
            Me.PrintForm.PrinterSettings.PrinterName = pd.PrinterSettings.PrinterName
            ' Prints only the client area. The page layout comes from PrintForm_QueryPageSettings.
            Me.PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        Me.btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Change Margins
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        ' The margins above are in hundredths of an inch: 0.2 in on the left, 0.4 in on the top,
        ' and none on the right or bottom.
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        P6_E.Show()
        ' f_back and f_exit hold form names as plain strings, set here before this form closes.
        f_back = "P6_6"
        f_exit = "P6_2"
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' Opens the help file at its keyword index, positioned on the keyword "TELUM".
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub


    ''' <summary>
    ''' Only Exit and Back are left visible. Print, Return Main, Next and OK stay hidden unless
    ''' other code shows them again, and cmdGO is not affected.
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
    ''' Each Enter/Leave pair below swaps the button between its "on" and "off" resource images.
    ''' </summary>
    Private Sub cmdGO_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGO.MouseEnter
        Me.cmdGO.BackgroundImage = My.Resources.go_on
    End Sub

    Private Sub cmdGO_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGO.MouseLeave
        Me.cmdGO.BackgroundImage = My.Resources.go_off
    End Sub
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

    ''' <summary>
    ''' Runs the whole calibration step in one pass. It uses an unstructured error handler that is
    ''' reassigned as the work moves from reading files to running the converter, so the same
    ''' runtime error lands on different messages depending on where it happens.
    ''' </summary>
    Private Sub cmdGO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGO.Click

        Dim iFileNum_e As Integer
        Dim iFileNum_c As Integer
        Dim j(100) As String
        Dim fname(100) As String
        Dim iLoop As Integer
        Dim Process As Process
        Dim startInfo As System.Diagnostics.ProcessStartInfo
        Dim iExitCode As Integer
        ' sline is used only to absorb lines while counting. Its upper bound of 802 limits how
        ' many lines a file can have.
        Dim sDir1, sDir2, sDir3(15), sline(802), lname(100), gname(802), hname(802) As String
        Dim lineCount As Integer

        ''''''''''''''''''''''''''
        'Check the existence of GIS text files
        'Check GIS_emp
        On Error GoTo error_notexist
        ' FreeFile gives an unused file number. If the file cannot be opened, the error goes to
        ' error_notexist.
        iFileNum_e = FreeFile()
        FileOpen(iFileNum_e, app_path + "\TELUM_SYS\GIS_emp.prn", OpenMode.Input)
        ' Count the number of lines
        lineCount = 1
        ' lineCount starts at 1 and grows once per line, so it ends at N+1 for N lines. The check
        ' below therefore needs N = zone_number + 1. For example, zone_number "25" needs 26 lines,
        ' giving lineCount 27 = 25 + 2. A file longer than 801 lines overruns sline and raises an
        ' error, which also goes to error_notexist.
        Do While Not EOF(iFileNum_e)
            sline(lineCount) = LineInput(iFileNum_e)
            lineCount = lineCount + 1
        Loop
        FileClose(iFileNum_e)
        ' Val reads the leading number in the zone_number string, and yields 0 if there is none.
        If lineCount <> Val(zone_number) + 2 Then
            GoTo error_baddata
        End If
        'Check GIS_hh
        On Error GoTo error_notexist
        ' Same line-count rule, applied to the households file.
        iFileNum_e = FreeFile()
        FileOpen(iFileNum_e, app_path + "\TELUM_SYS\GIS_hh.prn", OpenMode.Input)
        ' Count the number of lines
        lineCount = 1
        Do While Not EOF(iFileNum_e)
            sline(lineCount) = LineInput(iFileNum_e)
            lineCount = lineCount + 1
        Loop
        FileClose(iFileNum_e)
        If lineCount <> Val(zone_number) + 2 Then
            GoTo error_baddata
        End If

        'Check GIS_lu
        On Error GoTo error_notexist
        ' Same line-count rule, applied to the land-use file.
        iFileNum_e = FreeFile()
        FileOpen(iFileNum_e, app_path + "\TELUM_SYS\GIS_lu.prn", OpenMode.Input)
        ' Count the number of lines
        lineCount = 1
        Do While Not EOF(iFileNum_e)
            sline(lineCount) = LineInput(iFileNum_e)
            lineCount = lineCount + 1
        Loop
        FileClose(iFileNum_e)
        If lineCount <> Val(zone_number) + 2 Then
            GoTo error_baddata
        End If

        ''''''''''''''''''''''''''
        'Copy GIS files from \telum_sys to CALIB\DATA subfolder
        'Copy GIS_emp.prn
        If Dir(app_path + "\TELUM_SYS\GIS_emp.prn") <> "" Then
            ' Dir returns "" for a missing file, so a missing source is skipped without error. A
            ' zero-length GIS file goes to error_nopermission. A FileCopy failure here still goes
            ' to error_notexist, because that handler is still active.
            If FileLen(app_path + "\TELUM_SYS\GIS_emp.prn") = 0 Then GoTo error_nopermission
            FileCopy(app_path + "\TELUM_SYS\GIS_emp.prn", app_path + "\TELUM_SYS\CALIB\DATA\GIS_emp.prn")
        End If
        'Copy GIS_lu.prn
        If Dir(app_path + "\TELUM_SYS\GIS_lu.prn") <> "" Then
            If FileLen(app_path + "\TELUM_SYS\GIS_lu.prn") = 0 Then GoTo error_nopermission
            FileCopy(app_path + "\TELUM_SYS\GIS_lu.prn", app_path + "\TELUM_SYS\CALIB\DATA\GIS_lu.prn")
        End If
        'Copy GIS_hh.prn
        If Dir(app_path + "\TELUM_SYS\GIS_hh.prn") <> "" Then
            If FileLen(app_path + "\TELUM_SYS\GIS_hh.prn") = 0 Then GoTo error_nopermission
            FileCopy(app_path + "\TELUM_SYS\GIS_hh.prn", app_path + "\TELUM_SYS\CALIB\DATA\GIS_hh.prn")
        End If
        'Copy settings.txt
        If Dir(app_path + "\TELUM_SYS\settings.txt") <> "" Then
            ' An empty settings, users or output file goes to error_nopermission2 instead of
            ' error_nopermission.
            If FileLen(app_path + "\TELUM_SYS\settings.txt") = 0 Then GoTo error_nopermission2
            FileCopy(app_path + "\TELUM_SYS\settings.txt", app_path + "\TELUM_SYS\CALIB\DATA\settings.txt")
        End If

        'Copy users.txt
        If Dir(app_path + "\TELUM_SYS\users.txt") <> "" Then
            If FileLen(app_path + "\TELUM_SYS\users.txt") = 0 Then GoTo error_nopermission2
            FileCopy(app_path + "\TELUM_SYS\users.txt", app_path + "\TELUM_SYS\CALIB\DATA\users.txt")
        End If

        'copy output.prn
        If Dir(app_path + "\TELUM_SYS\output.prn") <> "" Then
            If FileLen(app_path + "\TELUM_SYS\output.prn") = 0 Then GoTo error_nopermission2
            FileCopy(app_path + "\TELUM_SYS\output.prn", app_path + "\TELUM_SYS\CALIB\DATA\output.prn")
        End If

        ' Disabled so a second click cannot start another run while the converter works. It is
        ' re-enabled only on the success path.
        cmdGO.Enabled = False
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Run Data Convert to convert the ascii files to binary files
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Process = New System.Diagnostics.Process
        startInfo = New System.Diagnostics.ProcessStartInfo

        ' From here on, any runtime error, including a failure to start the process or copy a
        ' file, goes to error_nopermission2.
        On Error GoTo error_nopermission2

        ' Launched through the shell. Standard error is not redirected, and the hidden window
        ' style keeps the console out of view.
        startInfo.UseShellExecute = True
        startInfo.RedirectStandardError = False
        ' Running in CALIB\DATA makes DATACONVERT.EXE and any relative paths resolve against the
        ' folder the input files were just copied into.
        startInfo.WorkingDirectory = app_path + "\TELUM_SYS\CALIB\DATA"
        ' Run CMD-Command
        startInfo.FileName = "CMD.EXE"
        ' /c makes CMD.EXE run the command and then exit with the converter's exit code.
        startInfo.Arguments = "/c DATACONVERT.EXE"
        startInfo.CreateNoWindow = True
        startInfo.WindowStyle = ProcessWindowStyle.Hidden
        Process.StartInfo = startInfo
        Process.Start()
        ' Blocks the UI thread until the converter finishes, with no timeout.
        Process.WaitForExit()
        ' The exit code is read before Dispose releases the process object.
        iExitCode = Process.ExitCode
        Process.Dispose()

        ' Copy the output files from DataConvert process
        If iExitCode <> 0 OrElse Dir(app_path + "\TELUM_SYS\CALIB\DATA\CLBEMP.BIN") = "" OrElse Dir(app_path + "\TELUM_SYS\CALIB\DATA\CLBDAT.BIN") = "" OrElse Dir(app_path + "\TELUM_SYS\CALIB\DATA\CBEMPAL.BIN") = "" OrElse Dir(app_path + "\TELUM_SYS\CALIB\DATA\DRMDAT.BIN") = "" OrElse Dir(app_path + "\TELUM_SYS\CALIB\DATA\DRMEMP.BIN") = "" OrElse Dir(app_path + "\TELUM_SYS\CALIB\DATA\DATACONVERT.OUT") = "" OrElse FileLen(app_path + "\TELUM_SYS\CALIB\DATA\CLBEMP.BIN") = 0 OrElse FileLen(app_path + "\TELUM_SYS\CALIB\DATA\CLBDAT.BIN") = 0 OrElse FileLen(app_path + "\TELUM_SYS\CALIB\DATA\CBEMPAL.BIN") = 0 OrElse FileLen(app_path + "\TELUM_SYS\CALIB\DATA\DRMDAT.BIN") = 0 OrElse FileLen(app_path + "\TELUM_SYS\CALIB\DATA\DRMEMP.BIN") = 0 OrElse FileLen(app_path + "\TELUM_SYS\CALIB\DATA\DATACONVERT.OUT") = 0 Then
            GoTo error_nopermission2
        End If

        ' Only three of the six outputs are copied up to CALIB. DRMDAT.BIN, DRMEMP.BIN and
        ' DATACONVERT.OUT stay in CALIB\DATA.
        If Dir(app_path + "\TELUM_SYS\CALIB\DATA\CLBEMP.BIN") <> "" Then
            If FileLen(app_path + "\TELUM_SYS\CALIB\DATA\CLBEMP.BIN") = 0 Then GoTo error_nopermission2
            FileCopy(app_path + "\TELUM_SYS\CALIB\DATA\CLBEMP.BIN", app_path + "\TELUM_SYS\CALIB\CLBEMP.BIN")
        End If

        If Dir(app_path + "\TELUM_SYS\CALIB\DATA\CLBDAT.BIN") <> "" Then
            If FileLen(app_path + "\TELUM_SYS\CALIB\DATA\CLBDAT.BIN") = 0 Then GoTo error_nopermission2
            FileCopy(app_path + "\TELUM_SYS\CALIB\DATA\CLBDAT.BIN", app_path + "\TELUM_SYS\CALIB\CLBDAT.BIN")
        End If

        If Dir(app_path + "\TELUM_SYS\CALIB\DATA\CBEMPAL.BIN") <> "" Then
            If FileLen(app_path + "\TELUM_SYS\CALIB\DATA\CBEMPAL.BIN") = 0 Then GoTo error_nopermission2
            FileCopy(app_path + "\TELUM_SYS\CALIB\DATA\CBEMPAL.BIN", app_path + "\TELUM_SYS\CALIB\CBEMPAL.BIN")
        End If

        cmdGO.Enabled = True
        ' The next step is shown before this form closes.
        P6_7.Show()
        Me.Close()
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' ERROR HANDLING
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Exit Sub
' Reached when a GIS file is missing or unreadable, or when a copy fails before the converter
' stage. It closes whichever file number FreeFile last returned and clears the shared found flag.
error_notexist:
        FileClose(iFileNum_e)
        found = False
        MsgBox("Error! TELUM was unable to find your files.", 0 + 0, "Troubleshoot")
        P6_8.Show()
        Me.Close()
        Exit Sub
' Reached only when one of the three GIS files has zero length. It also clears found.
error_nopermission:
        found = False
        MsgBox("Error! TELUM is unable to read your files for calibration.", 0 + 0, "Troubleshoot")
        P6_9.Show()
        Me.Close()
        Exit Sub
' Reached for empty support files, a converter that fails or leaves missing or empty outputs, and
' any runtime error after the handler switch. The found flag is left unchanged.
error_nopermission2:
        MsgBox("SYSTEM FAILURE. Please exit the TELUM System.", 0 + 0, "Troubleshoot")
        P6_9.Show()
        Me.Close()
        Exit Sub
' Reached when any GIS file's line count does not match zone_number + 1 lines.
error_baddata:
        MsgBox("Error! TELUM has identified a data mismatch between your model calibration files and the data provided in IDEU. ", 0 + 0, "Troubleshoot")
        P6_8A.Show()

    End Sub
End Class
