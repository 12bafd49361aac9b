Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports ESRI.ArcGIS.ArcMapUI
Imports System.Windows.Forms
Imports DAO
Imports dao_db_engine = DAO.DBEngine
Imports System.IO
''' <summary>
''' Wizard step that runs calibration for each employment category and then each household category.
''' It copies each result into the CALIB and GIS folders and ticks finished categories. On load, it
''' decides from existing result files whether GO or the rerun checkbox is offered.
''' </summary>
Public Class P6_18
    Inherits System.Windows.Forms.Form

    Private Const STILL_ACTIVE As Long = &H103
    Private Const PROCESS_QUERY_INFORMATION As Long = &H400 'For win NT 4&5
    Private Const SYNCHRONIZE As Long = &H100000 'For XP
    Const fdwAccess As Long = &H400
    Private Declare Function SetCurrentDirectory Lib "kernel32" Alias "SetCurrentDirectoryA" (ByVal lpPathName As String) As Long
    Private Declare Function GetCurrentDirectory Lib "kernel32" Alias "GetCurrentDirectoryA" (ByVal nBufferLength As Long, ByVal lpBuffer As String) As Long
    Private Declare Function OpenProcess Lib "kernel32" (ByVal dwDesiredAccess As Long, ByVal bInheritHandle As Long, ByVal dwProcessId As Long) As Long
    Private Declare Function CloseHandle Lib "kernel32" (ByVal hObject As Long) As Long
    Private Declare Function GetExitCodeProcess Lib "kernel32" (ByVal hProcess As Long, ByRef lpExitCode As Long) As Long
    Private Declare Sub Sleep Lib "kernel32" (ByVal dwMilliseconds As Long)
    Private Declare Function WaitForSingleObject Lib "kernel32" (ByVal hHandle As Long, ByVal dwMilliseconds As Long) As Long
    Private Declare Function GetWindowThreadProcessId Lib "user32" (ByVal hwnd As Long, ByRef lpdwProcessId As Long) As Long
    Private Declare Function IsWindow Lib "user32" (ByVal hwnd As Long) As Long
    Private Declare Function FindWindow Lib "user32" Alias "FindWindowA" (ByVal lpClassName As String, ByVal lpWindowName As String) As Long
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Long, ByVal wMsg As Long, ByVal wParam As Long, ByRef lParam As Long) As Long
    Private Declare Function GetWindow Lib "user32" (ByVal hwnd As Long, ByVal wCmd As Long) As Long
    Private Declare Function GetWindowText Lib "user32" Alias "GetWindowTextA" (ByVal hwnd As Long, ByVal lpString As String, ByVal cch As Long) As Long
    Private Declare Function GetParent Lib "user32" (ByVal hwnd As Long) As Long
    Private Const WM_CLOSE As Long = &H10
    Private Const GW_HWNDNEXT As Long = 2
    Private Const GW_OWNER As Long = 4
    Dim loadForm As Integer
    Dim FrameCount1 As Long
    Dim FrameCount2 As Long
    Dim SpinCount1 As Integer
    Dim SpinCount2 As Integer

    Private Sub P6_18_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set the Location for the form
        Me.Location = New Point(formLocationX, formLocationY)
        'Set the back color of the form
        Me.BackColor = formBackColor
        'Set the background image of the form
        Me.BackgroundImage = formBackground
        'Prevent tiling of the form
        Me.BackgroundImageLayout = ImageLayout.Center
        'Add the title image to the form
        picTitle.Image = formTitle
        'Add the project name to the form
        lblProjectName.Text = region_name

        'Color of panel
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        'CHANGE THE SCREEN BUTTONS
        ButtonVisible()

        'Set up this form with the corresponding project information.
        FormLoad()
    End Sub

    ''' <summary>
    ''' Frees the form on close so a later Show creates a fresh instance and FormLoad runs again.
    ''' </summary>
    Private Sub P6_18_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        'Get rid of the form memory
        Me.Dispose()
    End Sub

    Private Sub chkRerun_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkRerun.CheckStateChanged

        ' Checking the box restores GO for a re-run; unchecking it hides GO again and shows the
        ' "run previously" notice.
        If chkRerun.CheckState = CheckState.Checked Then
            cmdGO.Enabled = True
            cmdGO.Visible = True
            _Label3_1.Visible = True
            lbl_active_button.Visible = False
        Else
            cmdGO.Enabled = False
            cmdGO.Visible = False
            _Label3_1.Visible = False
            ' Text and position match FormLoad; the designer places this label at 2000,2000, off
            ' the visible panel, until it is moved here.
            lbl_active_button.Text = "Calibration has been run previously, if you want to re-run calibration check the checkbox below"
            lbl_active_button.Visible = True
            lbl_active_button.Location = New Point(166, 8)
        End If

    End Sub

    Private Sub cmdGO_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGO.Click

        Dim temp As String
        Dim temp1 As String
        Dim temp2 As String
        Dim emprese_b As Boolean
        Dim hpstfl_b As Boolean
        Dim estatsumm_b As Boolean
        Dim hstatsumm_b As Boolean
        Dim drmresh_b As Boolean
        Dim empl As Integer
        Dim hhog As Integer
        'Change the form display to NORMAL instead of MAXIMIZED.

        WindowState = FormWindowState.Normal

        'Disable GO Button and previous button.  Do not allow the user to go to any form until calibration is complete.
        'DO NOT ENABLE NEXT BUTTON
        cmdGO.Enabled = False
        ' Navigation stays disabled until both loops finish or a load failure reaches L0.
        btnBack.Enabled = False
        btnNext.Enabled = False
        btnExit.Enabled = False
        'disable other screens
        calib_processing = 1

        Dim Restorecount As Short

        'Hide all the images when GO button is clicked.
        For hhog = 0 To 7
            ' All 8 slots are hidden regardless of the category counts, so stale ticks from an
            ' earlier run disappear.
            Image1(hhog).Visible = False
            Image3(hhog).Visible = False
        Next

        ' The settings file is copied into CALIB only when it exists; otherwise CALIB keeps
        ' whatever copy it already has.
        If Dir(app_path & "\TELUM_SYS\settings.txt") <> "" Then
            FileCopy(app_path & "\TELUM_SYS\settings.txt", app_path & "\TELUM_SYS\CALIB\settings.txt")
        End If


        For empl = 1 To empl_cat_count

            'change the focus to processing form until calibration of this category is over 
            'Display processing
            Processing.Show()
            ' The Processing form is shown for each category and closed when that category's loads
            ' succeed or fail.
            Processing.WindowState = FormWindowState.Normal
            Processing.Activate()
            'For each employment category:
            'copy CLBEn.out to binclb.crd and run the calibration program
            'copy ecalib.out to ecalibn.out in the calib directory
            'copy empres.txt to empresen.txt in the calib directory, replacing an older copy
            'copy empresen.txt to the GIS directory
            temp = app_path & "\TELUM_SYS\CALIB\clbe" & empl & ".out"
            ' CALIBTEL reads binclb.crd from the CALIB working directory, so the category's card
            ' must be in place before calibexe runs.
            call copycard(temp)

            temp = app_path & "\TELUM_SYS\CALIB\PARMSE" & empl & ".txt"
            ' If calibexe catches an exception, its message is shown and the function ends without
            ' assigning a result, so it returns False. That takes the same main-menu path as a
            ' nonzero exit code.
            success = calibexe(temp, "Employment", empl)
            'If calibexe returns false, meaning error, the program will exit the call 
            If success = False Then
                ExitToMainMenu()
                Exit Sub
            End If
            temp = app_path & "\TELUM_SYS\CALIB\ecalib" & empl & ".out"
            temp2 = app_path & "\TELUM_SYS\CALIB\ecalib.out"
            If Dir(temp) <> "" Then Kill(temp)
            ' ecalib.out is rewritten by every run, so it must be copied to its numbered name
            ' before the next category runs.
            FileCopy(temp2, temp)

            temp = app_path & "\TELUM_SYS\CALIB\emprese" & empl & ".txt"
            temp2 = app_path & "\TELUM_SYS\CALIB\empres.txt"
            If Dir(temp) <> "" Then Kill(temp)
            FileCopy(temp2, temp)

            temp1 = app_path & "\GIS\emprese" & empl & ".txt"
            ' The GIS copy is taken from the numbered file just written, not from empres.txt.
            FileCopy(temp, temp1)

            Restorecount = empl
            emprese_b = load_emprese(Restorecount)
            ' The loop counter is reassigned from Restorecount after the call, so the next
            ' iteration continues from whatever value Restorecount holds then.
            empl = Restorecount
            'Cancel the processing of the form if there is a problem
            If emprese_b = False Then
                'the processing of this section fo Telum no longer needs to be activated.
                Processing.Close()
                ' Employment load failures go to L0, which closes the restore files and re-enables
                ' GO and the navigation buttons.
                GoTo L0
            End If

            Restorecount = empl
            hpstfl_b = load_parmse(Restorecount)
            ' Same round trip through the Short as above; the counter takes back Restorecount's
            ' value.
            empl = Restorecount
            'Cancel the processing of the form if there is a problem
            If hpstfl_b = False Then
                'the processing of this section fo Telum no longer needs to be activated.
                Processing.Close()
                GoTo L0
            End If

            Restorecount = empl
            estatsumm_b = load_estatsumm(Restorecount)
            empl = Restorecount
            'Cancel the processing of the form if there is a problem
            If estatsumm_b = False Then
                'the processing of this section fo Telum no longer needs to be activated.
                Processing.Close()
                GoTo L0
            End If

            Processing.Close()

            'calib_processing keeps account of the number of categories that have been calibrated.
            calib_processing = calib_processing + 1

        Next empl
        ' Fixed at 9 whatever empl_cat_count is, so household counting always starts from the same
        ' value. With 8 employment categories the loop would end at 1 + 8 = 9 anyway.
        calib_processing = 9

        For hhog = 1 To hh_cat_count
            Processing.Show()
            Processing.WindowState = FormWindowState.Normal
            Processing.Activate()
            'For each household category:
            'copy CLBHn.out to binclb.crd and run the calibration program
            'copy dcalib.out to dcalibn.out in the calib directory
            'copy drmres.txt to drmreshn.txt in the calib directory, replacing an older copy
            'copy drmreshn.txt to the GIS directory

            temp = app_path & "\TELUM_SYS\CALIB\clbh" & hhog & ".out"
            call copycard(temp)

            temp = app_path & "\TELUM_SYS\CALIB\PARMSH" & hhog & ".txt"
            success = calibexe(temp, "Household", hhog)
            'If calibexe returns false, meaning error, the program will exit the call 
            If success = False Then
                ExitToMainMenu()
                Exit Sub
            End If


            temp = app_path & "\TELUM_SYS\CALIB\dcalib.out"
            FileCopy(temp, app_path & "\TELUM_SYS\CALIB\dcalib" & hhog & ".out")

            temp = app_path & "\TELUM_SYS\CALIB\drmresh" & hhog & ".txt"
            temp1 = app_path & "\TELUM_SYS\CALIB\drmres.txt"
            If Dir(temp) <> "" Then Kill(temp)
            FileCopy(temp1, temp)

            temp2 = app_path & "\GIS\drmresh" & hhog & ".txt"
            FileCopy(temp, temp2)

            ' Category n uses control index n - 1; the tick is set again here after calibexe has
            ' already set it on success.
            Image3(hhog - 1).Visible = True
            Restorecount = hhog
            drmresh_b = load_drmres(Restorecount)
            ' The household counter is reassigned from Restorecount the same way as in the
            ' employment loop.
            hhog = Restorecount
            'Cancel the processing of the form if there is a problem
            If drmresh_b = False Then
                Processing.Close()
                ' Household load failures go to L0, which closes the restore files and re-enables
                ' GO and the navigation buttons.
                GoTo L0
            End If

            Restorecount = hhog
            hpstfl_b = load_parmsh(Restorecount)
            hhog = Restorecount
            'Cancel the processing of the form if there is a problem
            If hpstfl_b = False Then
                Processing.Close()
                GoTo L0
            End If

            ' Here hhog is passed directly, not through Restorecount.
            hstatsumm_b = load_hstatsumm(hhog)
            'Cancel the processing of the form if there is a problem
            If hstatsumm_b = False Then
                Processing.Close()
                GoTo L0
            End If

            Processing.Close()
            calib_processing = calib_processing + 1
        Next hhog

        WindowState = FormWindowState.Normal
        'Close the restore files.
        emprese_temp.Close()

        ' These restore files are closed on the success path and again at L0, but not when a
        ' calibration run fails.
        drmres_temp.Close()
        parmse_temp.Close()
        parmsh_temp.Close()

        'Delete RegressReport file before exit
        If Dir(app_path & "\TELUM_SYS\regressreport.txt", FileAttribute.Normal) <> "" Then Kill(app_path & "\TELUM_SYS\regressreport.txt")

        'Delete ERROR_CALIB file at the end of running----ALL SUCCESSFUL
        If Dir(app_path & "\TELUM_SYS\ERR_CALIB.txt") <> "" Then Kill(app_path & "\TELUM_SYS\ERR_CALIB.txt")

        'Disable GO Button. Enable NEXT, EXIT and BACK buttons
        cmdGO.Enabled = False
        btnNext.Enabled = True
        btnExit.Enabled = True
        btnBack.Enabled = True

        Exit Sub
        'If the processing was not successful, close the restore files and enable the buttons again
L0:
        'Change the form display to NORMAL instead of MAXIMIZED.

        WindowState = FormWindowState.Normal
        'Close the restore files.
        emprese_temp.Close()

        drmres_temp.Close()
        parmse_temp.Close()
        parmsh_temp.Close()

        cmdGO.Enabled = True
        btnNext.Enabled = True
        btnExit.Enabled = True
        btnBack.Enabled = True

    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        P6_19.Show()
        Me.Close()
    End Sub
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P6_17.Show()
        Me.Close()
    End Sub
    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub
    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click

        ' Hidden during printing so the button does not appear in the printed client area.
        btnPrint.Visible = False
        Dim MyPrinterSettings As New System.Windows.Forms.PrintDialog()
        Dim dr As DialogResult = MyPrinterSettings.ShowDialog

        If dr = DialogResult.OK Then

            PrintForm.PrinterSettings.PrinterName = MyPrinterSettings.PrinterSettings.PrinterName
            PrintForm.Print(Me, PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)

        End If
        btnPrint.Visible = True
    End Sub
    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        'Print layout: Landscape, left margin of 20 and top margin of 40.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "P6_18"
        f_exit = "P6_17"
        P6_E.Show()
        Me.Close()
    End Sub
    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        'Show the about form
        frmAbout.ShowDialog()
    End Sub
    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.KeywordIndex, "TELUM")
    End Sub
    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub

    Private Sub FormLoad()

        Dim DUSTempl As Integer
        Dim DUSThh As Integer
        Dim recalc_DUST_EC As String
        Dim recalc_DUST_DC As String
        Dim DUSThhemp As Integer
        Dim impdfile As String

        loadForm = 0
        'Check for calibration status for EMPLOYMENT CATEGORIES
        'Search through ecalibn.out (n = 1 through empl_cat_count)

        For DUSTempl = 1 To empl_cat_count
            recalc_DUST_EC = app_path & "\TELUM_SYS\CALIB\ecalib" & DUSTempl & ".out"
            If My.Computer.FileSystem.FileExists(recalc_DUST_EC) Then
                lbl_active_button.Text = "Calibration has been run previously, if you want to re-run calibration check the checkbox below"
                lbl_active_button.Visible = True
                lbl_active_button.Location = New Point(166, 8)
                btnNext.Enabled = True
                cmdGO.Enabled = False
                cmdGO.Visible = False
                _Label3_1.Visible = False
                Image1(DUSTempl - 1).Visible = True
            Else
                btnNext.Enabled = False
                cmdGO.Enabled = True
                cmdGO.Visible = True
                _Label3_1.Visible = True
                lbl_active_button.Visible = False
                ' The first missing ecalibN.out jumps to L0. This skips the household status loop,
                ' the flag-file check and the rerun checkbox, leaving GO visible.
                GoTo L0
            End If
        Next DUSTempl

        'Check for calibration status for HOUSEHOLD CATEGORIES
        'Search through dcalibn.out (n = 1 through hh_cat_count)
        For DUSThh = 1 To hh_cat_count
            recalc_DUST_DC = app_path & "\TELUM_SYS\CALIB\dcalib" & DUSThh & ".out"
            If My.Computer.FileSystem.FileExists(recalc_DUST_DC) Then
                btnNext.Enabled = True
                cmdGO.Enabled = False
                Image3(DUSThh - 1).Visible = True
            Else
                btnNext.Enabled = False
                cmdGO.Enabled = True
                ' Stops at the first missing dcalibN.out; only ticks for the unbroken run from 1
                ' are shown.
                Exit For
            End If
        Next

        Dim fileExists As Boolean
        fileExists = My.Computer.FileSystem.FileExists(app_path & "\TELUM_SYS\CALIB_FLAG.TXT")
        If fileExists Then
            ' A nonzero length counts as True. An empty or absent CALIB_FLAG.TXT leaves GO as the
            ' checks above set it.
            If FileLen(app_path & "\TELUM_SYS\CALIB_FLAG.TXT") Then
                lbl_active_button.Visible = False
                cmdGO.Enabled = True
                cmdGO.Visible = True
            End If
        End If
        ' The rerun checkbox appears only when every employment result exists and the flag file
        ' did not force GO back on. Household results change only GO's Enabled state, not its
        ' visibility.
        If cmdGO.Visible = False Then
            chkRerun.Visible = True
        End If

' Household ticks are rebuilt here because the employment loop may have jumped past the earlier
' household check.
L0:

        'Compile HOUSEHOLD CATEGORIES TICK MARKS
        'Search through dcalibn.out (n = 1 through hh_cat_count)
        For DUSTempl = 1 To hh_cat_count
            recalc_DUST_DC = app_path & "\TELUM_SYS\CALIB\dcalib" & DUSTempl & ".out"
            If Not My.Computer.FileSystem.FileExists(recalc_DUST_DC) Then

                Exit For
            End If
            Image3(DUSTempl - 1).Visible = True
        Next DUSTempl

        ' Any runtime error from here on, including while filling labels, ends at the impd.bin
        ' message and returns to P6_17.
        On Error GoTo L1

        'Copy the impedance file
        impdfile = app_path & "\DATA\IMPD.BIN"
        ' impd.bin is copied into CALIB on every load, replacing any earlier copy there.
        FileCopy(impdfile, app_path & "\TELUM_SYS\CALIB\IMPD.BIN")


        ' Clears the designer's "NULL" text so unused slots show blank.
        For DUSThhemp = 0 To 7
            lblEmp(DUSThhemp).Text = ""
            lbHH(DUSThhemp).Text = ""
        Next

        ' Category arrays are 1-based and the label arrays are 0-based, so category n goes to
        ' label n - 1.
        If Len(employment_category(1)) > 0 Then
            lblEmp(0).Text = employment_category(1)
        End If

        If Len(employment_category(2)) > 0 Then
            lblEmp(1).Text = employment_category(2)
        End If

        If Len(employment_category(3)) > 0 Then
            lblEmp(2).Text = employment_category(3)
        End If

        If Len(employment_category(4)) > 0 Then
            lblEmp(3).Text = employment_category(4)
        End If

        If Len(employment_category(5)) > 0 Then
            lblEmp(4).Text = employment_category(5)
        End If

        If Len(employment_category(6)) > 0 Then
            lblEmp(5).Text = employment_category(6)
        End If

        If Len(employment_category(7)) > 0 Then
            lblEmp(6).Text = employment_category(7)
        End If

        If Len(employment_category(8)) > 0 Then
            lblEmp(7).Text = employment_category(8)
        End If
        '----------------------------------------------------------------
        If Len(household_Category(1)) > 0 Then
            lbHH(0).Text = household_Category(1)
        End If

        If Len(household_Category(2)) > 0 Then
            lbHH(1).Text = household_Category(2)
        End If

        If Len(household_Category(3)) > 0 Then
            lbHH(2).Text = household_Category(3)
        End If

        If Len(household_Category(4)) > 0 Then
            lbHH(3).Text = household_Category(4)
        End If

        If Len(household_Category(5)) > 0 Then
            lbHH(4).Text = household_Category(5)
        End If

        If Len(household_Category(6)) > 0 Then
            lbHH(5).Text = household_Category(6)
        End If

        If Len(household_Category(7)) > 0 Then
            lbHH(6).Text = household_Category(7)
        End If

        If Len(household_Category(8)) > 0 Then
            lbHH(7).Text = household_Category(8)
        End If

        Exit Sub
L1:
        'IF error occurs, show message and go to relevant form
        MsgBox("TELUM experienced an error. The IMPD.bin file was not found. Please rerun the impedance section of TELUM.", MsgBoxStyle.ApplicationModal, "TELUM")
        P6_17.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Replaces binclb.crd in the CALIB folder with the given card file; the argument is not
    ''' changed.
    ''' </summary>
    Private Sub copycard(ByRef temp As String)
        Dim temp1 As String

        temp1 = app_path & "\TELUM_SYS\CALIB\binclb.crd"

        If Dir(temp1, FileAttribute.Normal) <> "" Then Kill(temp1)

        FileCopy(temp, temp1)
    End Sub
    ''' <summary>
    ''' Runs CALIBTEL.EXE once for the card already copied into binclb.crd and waits for it. Returns
    ''' True on exit code 0; otherwise it writes ERR_CALIB.txt, shows the category, and returns
    ''' False.
    ''' </summary>
    Private Function calibexe(ByRef filename As String, ByRef cattype As String, ByRef fNum As Integer) As Boolean
        Dim MyProcess As New Process() 'declare the variable and instantiate a new processs 
        Dim StartIt As New ProcessStartInfo
        Dim iLastProcess As Integer 'declare this variable to hold the exit code of the calibration program
        Dim errormsg As String
        Dim err_file As String

        Try
            With StartIt
                ' With UseShellExecute True, CreateNoWindow is ignored; WorkingDirectory becomes
                ' the process's current directory, where CALIBTEL finds binclb.crd.
                .UseShellExecute = True
                .RedirectStandardError = False 'Don't let program send output to parent process
                .WorkingDirectory = app_path & "\TELUM_SYS\CALIB"
                .FileName = "CMD.EXE"
                ' cmd /c returns the exit code of CALIBTEL.EXE, which is what ExitCode reads
                ' below.
                .Arguments = "/c CALIBTEL.EXE"
                .CreateNoWindow = True 'Don't create border window
                .WindowStyle = ProcessWindowStyle.Normal
            End With
            MyProcess.StartInfo = StartIt
            ' WaitForExit below blocks this thread until CALIBTEL finishes, so these forms handle
            ' no events meanwhile.
            MyProcess.Start() 'Invoke the external program


            Processing.Activate()
            Processing.WindowState = FormWindowState.Normal
            'change focus to processing form for message boxes. 
            MyProcess.WaitForExit()

            'get the exit code of the calibration program

            iLastProcess = MyProcess.ExitCode
            ' Only exit code 0 counts as success and ticks the category's box; any other value is
            ' reported as a failure.
            If iLastProcess = 0 Then
                If cattype = "Employment" Then
                    Image1(fNum - 1).Visible = True
                ElseIf cattype = "Household" Then
                    Image3(fNum - 1).Visible = True
                End If
                calibexe = True
                Exit Function
            Else
                'If an error occurs, the image3 should no appear, however, the problematic settings files should still be left for diagnosis.

                'DONT TURN ON THE IMAGE SECTION3

                errormsg = ""
                If cattype = "Employment" Then
                    ' Category names are 1-based here, while the tick arrays use fNum - 1.
                    errormsg = cattype & " type: " & """" & employment_category(fNum) & """"
                Else
                    errormsg = cattype & " type: " & """" & household_Category(fNum) & """"
                End If

                Dim Fnum2 As System.IO.StreamWriter
                err_file = app_path & "\TELUM_SYS\ERR_CALIB.txt"
                ' Both branches use CreateText, which replaces any existing file, so ERR_CALIB.txt
                ' holds only the latest failing category.
                If (System.IO.File.Exists(err_file)) Then
                    Fnum2 = System.IO.File.CreateText(app_path & "\TELUM_SYS\ERR_CALIB.txt")
                    Fnum2.WriteLine(errormsg)
                    Fnum2.Close()
                Else
                    Fnum2 = System.IO.File.CreateText(app_path & "\TELUM_SYS\ERR_CALIB.txt")
                    'Creates the file and writes the error message. 
                    Fnum2.WriteLine(errormsg)
                    Fnum2.Close()
                End If
                'msg box shoould show information about the specific category that resulted in error. 

                MessageBox.Show("There was an error in calibration procedure for " & errormsg & ". TELUM will take you to the Main Menu. It is suggested that you go back to DOPU module and review your regional inputs.", "Troubleshoot", MessageBoxButtons.OK, MessageBoxIcon.Error)

                calibexe = False
                Exit Function
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally
            MyProcess.Dispose()
        End Try

    End Function
    ''' <summary>
    ''' After a failed calibration run: closes Processing and leaves for the main menu as the Main
    ''' Menu button of P6_E does.
    ''' </summary>
    Private Sub ExitToMainMenu()
        Processing.Close()
        P6_E.btnReturnMain_Click(Me, EventArgs.Empty)
    End Sub
    Private Sub cmdGO_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles cmdGO.MouseEnter
        cmdGO.BackgroundImage = My.Resources.go_on
    End Sub
    Private Sub cmdGO_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles cmdGO.MouseLeave
        cmdGO.BackgroundImage = My.Resources.go_off
    End Sub
    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.MouseEnter
        btnOK.BackgroundImage = My.Resources.ok_on
    End Sub
    Private Sub btnOK_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.MouseLeave
        btnOK.BackgroundImage = My.Resources.ok_off
    End Sub
    Private Sub btnNext_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles btnNext.MouseEnter
        btnNext.BackgroundImage = My.Resources.next_on
    End Sub
    Private Sub btnNext_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles btnNext.MouseLeave
        btnNext.BackgroundImage = My.Resources.next_off
    End Sub
    Private Sub btnBack_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles btnBack.MouseEnter
        btnBack.BackgroundImage = My.Resources.back_on
    End Sub
    Private Sub btnBack_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles btnBack.MouseLeave
        btnBack.BackgroundImage = My.Resources.back_off
    End Sub
    Private Sub btnReturnMain_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles btnReturnMain.MouseEnter
        btnReturnMain.BackgroundImage = My.Resources.main_menu_on
    End Sub
    Private Sub btnReturnMain_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles btnReturnMain.MouseLeave
        btnReturnMain.BackgroundImage = My.Resources.main_menu_off
    End Sub
    Private Sub btnPrint_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.MouseEnter
        btnPrint.BackgroundImage = My.Resources.print_screen_on
    End Sub
    Private Sub btnPrint_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.MouseLeave
        btnPrint.BackgroundImage = My.Resources.print_screen_off
    End Sub
    Private Sub btnExit_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles btnExit.MouseEnter
        btnExit.BackgroundImage = My.Resources.exit_on
    End Sub
    Private Sub btnExit_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles btnExit.MouseLeave
        btnExit.BackgroundImage = My.Resources.exit_off
    End Sub
End Class
