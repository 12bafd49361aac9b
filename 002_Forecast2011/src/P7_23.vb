' Runs the forecast-year impedance check for one step of the forecast sequence. It screens
' DATA\IMPD.TXT for values below 1, runs IMPD.EXE hidden through CMD in the DATA folder, and reads
' the impsetout.txt found there afterwards. The first three lines of that output give the small,
' large and average impedances, and the next eight give the rows of a top and a bottom 4x4 matrix,
' all stored in shared text arrays. Each parsed value is compared with the stored value for index
' loop_num - 1, and any difference sets the shared err_flag before P7_24 is opened. The remaining
' handlers move to P7_21 or P7_E, print the form, or close it.
Option Explicit On 
Imports System.IO
Imports System.Diagnostics
Imports System.Runtime.InteropServices.Marshal
Imports System.Runtime.InteropServices

Public Class P7_23

    Private Const STILL_ACTIVE As Integer = &H103
    Private Const PROCESS_QUERY_INFORMATION As Integer = &H400
    Private Const SYNCHRONIZE As Integer = &H100000
    Private Const fdwAccess As Integer = &H400
    Private Const WM_CLOSE As Integer = &H10
    Private Const GW_HWNDNEXT As Short = 2
    Private Const GW_OWNER As Short = 4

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


    ''' <summary>
    ''' Styles the form from shared appearance values, limits the buttons to Back and Exit, and
    ''' names the year's impedance file.
    ''' </summary>
    Private Sub P7_23_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center
        picTitle.Image = formTitle
        lblProjectName.Text = region_name
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        'Set buttons ot proper visibility
        Call ButtonVisible()

        ' Characters 3 and 4 of the forecast year for the current run and loop build the name; for
        ' 2030, Mid("2030", 3, 2) is "30", so the label reads IMPD30.txt.
        Me.lblYear.Text = "IMPD" & Mid(CStr(new_array_Forecast_Years(iFcst_run, loop_num)), 3, 2) & ".txt"
        Me.lblError.Text = ""
    End Sub

    ''' <summary>
    ''' Disposing on close releases the form's controls and images as soon as the user leaves it.
    ''' </summary>
    Private Sub P7_23_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Screens IMPD.TXT, runs IMPD.EXE, parses impsetout.txt, compares it with the stored values,
    ''' then hands off to P7_24. Which error label is reached depends on the On Error line in force
    ''' when the failure happens; each label re-enables GO and shows a message.
    ''' </summary>
    Private Sub btnGO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGO.Click
        'PURPOSE: Obtain forecast impedance data
        Me.btnGO.Enabled = False
        'Check to see that there are no values less than one in IMPD.txt
        On Error GoTo NoImd
        ' On a value below 1, GO stays disabled and is hidden, so the user can only leave through
        ' Back or Exit until the file is fixed and the form is opened again.
        If Not CheckIMPD() Then
            Me.lblError.Text = "TELUM encountered impedance values less than ""1"" in the impd.txt file. "
            Me.lblError.Text = Me.lblError.Text & "This is a very serious problem: impedances MUST be entered as "
            Me.lblError.Text = Me.lblError.Text & "INTEGERS greater than 'zero' (usually have values greater than 1). "
            Me.lblError.Text = Me.lblError.Text & "Please review your impedance file and fix this problem before proceeding further."
            Me.btnGO.Visible = False
            Exit Sub
        Else
            Me.lblError.Text = ""
            Me.btnGO.Visible = True
        End If

        Dim i As Integer
        Dim int_ret As Integer
        Dim x, y As Short
        Dim buffer(100) As String
        Dim in_line As String
        Dim temp_imped_array(100) As String

        Dim proc As Process
        Dim proc_info As ProcessStartInfo
        Dim cnt, ln_str As Short
        Dim imp_tmp(15) As String

        'If exist file "impsetout.txt", kill it! Otherwise, you'll get mixed up results.
        If Dir$(app_path & "\DATA\impsetout.txt") <> "" Then Kill(app_path & "\DATA\impsetout.txt")

        On Error GoTo NoImd '07/15/10
        proc = New Process
        proc_info = New ProcessStartInfo

        ' From here until the output file is opened, failures go to FileProcessEnd.
        On Error GoTo FileProcessEnd '07/15/10 ' 'End3
        With proc_info
            ' CMD /c runs IMPD.EXE with DATA as its working directory, which is the folder where
            ' impsetout.txt is looked for afterwards; the window is hidden.
            .UseShellExecute = True
            .RedirectStandardError = False
            .WorkingDirectory = app_path & "\DATA" ' This is the executable's directory, it is up to you..
            .FileName = "CMD.EXE"
            .Arguments = "/c IMPD.EXE"
            .CreateNoWindow = True
            .WindowStyle = System.Diagnostics.ProcessWindowStyle.Hidden
        End With

        proc.StartInfo = proc_info
        proc.Start()
        ' WaitForExit blocks the form until the program ends, so the output is complete before it
        ' is read; ExitCode comes from CMD, which under /c ends with the code of IMPD.EXE.
        proc.WaitForExit()
        int_ret = proc.ExitCode
        proc.Dispose()

        ' A nonzero exit code or an empty impsetout.txt goes to FileProcessEnd. If the file is
        ' missing, this test is false and the FileOpen below fails instead, which goes to ExitSub.
        If int_ret <> 0 _
            OrElse (Dir$(app_path & "\DATA\impsetout.txt") <> "" AndAlso Dir$(app_path & "\DATA\impsetout.txt") <> "" AndAlso _
                     FileLen(app_path & "\DATA\impsetout.txt") = 0) Then
            'the file empty, of course? so make sure it is
            GoTo FileProcessEnd 'end3 & "impsetout.txt"
        End If

        ' err_flag is shared, so it is reset here to keep a mismatch from an earlier run from
        ' carrying over.
        err_flag = False

        On Error GoTo ExitSub
        FileOpen(2, app_path & "\DATA\impsetout.txt" _
                      , OpenMode.Input)

        ' Lines are stored from index 1, so buffer(n) holds line n and x ends one past the line
        ' count; buffer has slots 0 to 100, so a 101st line raises an error that is handled at
        ' ExitSub.
        x = 1
        Do While Not EOF(2)
            buffer(x) = LineInput(2)
            x = x + 1
        Loop

        ' x still being 1 means the loop read no lines at all.
        If x = 1 And buffer(1) = "" Then
            'then Dir$()... hopefully did not make a false positive on existing?
            'why else the file exists but seems really short?
            'are we confident to just ingnore it? post a msg?
            GoTo NoImd 'empty file...
        End If

        FileClose(2)

        For x = 1 To 3
            ln_str = Len(buffer(x))
            in_line = InStr(buffer(x), "=")
            temp_imped_array(x) = Trim(Mid(buffer(x), CInt(in_line) + 1, ln_str))

            Select Case x
                Case 1
                    small_imped_FY_txt = temp_imped_array(x)
                Case 2
                    large_imped_FY_txt = temp_imped_array(x)
                Case 3
                    avg_imped_FY_txt = temp_imped_array(x)
            End Select
        Next x

        For x = 4 To 11
            ln_str = Len(buffer(x))
            cnt = 0
            Select Case x
                Case 4
                    'top4x4_imped_1
                    For y = 9 To ln_str
                        top4x4_imped_FY_txt_1(cnt) = Trim(Mid(buffer(x), y, 8))
                        y = y + 7
                        cnt = cnt + 1
                    Next y
                Case 5
                    'top4x4_imped_2
                    For y = 9 To ln_str
                        top4x4_imped_FY_txt_2(cnt) = Trim(Mid(buffer(x), y, 8))
                        y = y + 7
                        cnt = cnt + 1
                    Next y
                Case 6
                    'top4x4_imped_3
                    For y = 9 To ln_str
                        top4x4_imped_FY_txt_3(cnt) = Trim(Mid(buffer(x), y, 8))
                        y = y + 7
                        cnt = cnt + 1
                    Next y
                Case 7

                    'top4x4_imped_4
                    For y = 9 To ln_str
                        top4x4_imped_FY_txt_4(cnt) = Trim(Mid(buffer(x), y, 8))
                        y = y + 7
                        cnt = cnt + 1
                    Next y
                Case 8

                    'bottom4x4_imped_1
                    For y = 9 To ln_str
                        bottom4x4_imped_FY_txt_1(cnt) = Trim(Mid(buffer(x), y, 8))
                        y = y + 7
                        cnt = cnt + 1
                    Next y
                Case 9

                    'bottom4x4_imped_2
                    For y = 9 To ln_str
                        bottom4x4_imped_FY_txt_2(cnt) = Trim(Mid(buffer(x), y, 8))
                        y = y + 7
                        cnt = cnt + 1
                    Next y
                Case 10

                    'bottom4x4_imped_3
                    For y = 9 To ln_str
                        bottom4x4_imped_FY_txt_3(cnt) = Trim(Mid(buffer(x), y, 8))
                        y = y + 7
                        cnt = cnt + 1
                    Next y
                Case 11

                    'bottom4x4_imped_4
                    For y = 9 To ln_str
                        bottom4x4_imped_FY_txt_4(cnt) = Trim(Mid(buffer(x), y, 8))
                        y = y + 7
                        cnt = cnt + 1
                    Next y
            End Select

            cnt = CShort(cnt + 1)

        Next x
        '---

        'checks...

        If Val(avg_imped_FY(loop_num - 1)) <> Val(avg_imped_FY_txt) Then
            ' loop_num - 1 selects the stored entry for this forecast year; any single mismatch
            ' sets the flag, and no later check clears it.
            err_flag = True
        End If
        ' Val compares numerically, so "12" and "12.0" match, while an empty field reads as 0.
        If Val(small_imped_FY(loop_num - 1)) <> Val(small_imped_FY_txt) Then
            err_flag = True
        End If
        If Val(large_imped_FY(loop_num - 1)) <> Val(large_imped_FY_txt) Then
            err_flag = True
        End If

        ' imp_tmp flattens the parsed rows row by row: row r, column c goes to index 4*(r-1)+c, so
        ' top4x4_imped_FY_txt_2(2) lands at 6 and is then compared with the same index in the
        ' second dimension of top4x4_imped_FY.
        imp_tmp(0) = top4x4_imped_FY_txt_1(0)
        imp_tmp(4) = top4x4_imped_FY_txt_2(0)
        imp_tmp(8) = top4x4_imped_FY_txt_3(0)
        imp_tmp(12) = top4x4_imped_FY_txt_4(0)
        imp_tmp(1) = top4x4_imped_FY_txt_1(1)
        imp_tmp(5) = top4x4_imped_FY_txt_2(1)
        imp_tmp(9) = top4x4_imped_FY_txt_3(1)
        imp_tmp(13) = top4x4_imped_FY_txt_4(1)
        imp_tmp(2) = top4x4_imped_FY_txt_1(2)
        imp_tmp(6) = top4x4_imped_FY_txt_2(2)
        imp_tmp(10) = top4x4_imped_FY_txt_3(2)
        imp_tmp(14) = top4x4_imped_FY_txt_4(2)
        imp_tmp(3) = top4x4_imped_FY_txt_1(3)
        imp_tmp(7) = top4x4_imped_FY_txt_2(3)
        imp_tmp(11) = top4x4_imped_FY_txt_3(3)
        imp_tmp(15) = top4x4_imped_FY_txt_4(3)
        For i = 0 To 15
            If Val(imp_tmp(i)) <> Val(top4x4_imped_FY(loop_num - 1, i)) Then
                err_flag = True
            End If
        Next i

        ' The same layout is rebuilt from the bottom rows; reusing imp_tmp works because all 16
        ' slots are overwritten.
        imp_tmp(0) = bottom4x4_imped_FY_txt_1(0)
        imp_tmp(4) = bottom4x4_imped_FY_txt_2(0)
        imp_tmp(8) = bottom4x4_imped_FY_txt_3(0)
        imp_tmp(12) = bottom4x4_imped_FY_txt_4(0)
        imp_tmp(1) = bottom4x4_imped_FY_txt_1(1)
        imp_tmp(5) = bottom4x4_imped_FY_txt_2(1)
        imp_tmp(9) = bottom4x4_imped_FY_txt_3(1)
        imp_tmp(13) = bottom4x4_imped_FY_txt_4(1)
        imp_tmp(2) = bottom4x4_imped_FY_txt_1(2)
        imp_tmp(6) = bottom4x4_imped_FY_txt_2(2)
        imp_tmp(10) = bottom4x4_imped_FY_txt_3(2)
        imp_tmp(14) = bottom4x4_imped_FY_txt_4(2)
        imp_tmp(3) = bottom4x4_imped_FY_txt_1(3)
        imp_tmp(7) = bottom4x4_imped_FY_txt_2(3)
        imp_tmp(11) = bottom4x4_imped_FY_txt_3(3)
        imp_tmp(15) = bottom4x4_imped_FY_txt_4(3)

        For i = 0 To 15
            If Val(imp_tmp(i)) <> Val(bottom4x4_imped_FY(loop_num - 1, i)) Then
                err_flag = True
            End If
        Next i

        Me.btnGO.Enabled = True

        'if an error flag exists, disable back button, show msgbox
        If err_flag = True Then
            ' A mismatch does not stop the hand-off: P7_24 opens either way, only with its Back
            ' button disabled.
            MsgBox("There are discrepancies between the impedance data you entered and the data gathered from IMPD.txt.", MsgBoxStyle.OkOnly, "TELUM")
            P7_24.btnBack.Enabled = False 'this forces you to either hit ok or next to go on
        End If

        P7_24.Show()
        Me.Close()

        Exit Sub

' Reached for any error raised from CheckIMPD through deleting the old output, or when
' impsetout.txt has no lines. Unlike the below-1 path, GO is enabled again here, so the user can
' retry.
NoImd: 'end1
        Me.btnGO.Enabled = True
        MsgBox("Your impedance file cannot be read. Please exit and review the Forecast Year Impedance file with your Transportation Staff.", MsgBoxStyle.OkOnly, "TELUM")
        Exit Sub

' Catches failures from opening impsetout.txt onward, including the parsing and the comparisons.
ExitSub: 'end2
        Me.btnGO.Enabled = True
        MsgBox("end4", MsgBoxStyle.OkOnly, "telum")
        Exit Sub

' Reached on errors while setting up or running IMPD.EXE, or by the jump for a nonzero exit code
' or empty output.
FileProcessEnd: 'end3
        If proc IsNot Nothing Then proc.Dispose()
        Me.btnGO.Enabled = True
        MsgBox("end3", MsgBoxStyle.OkOnly, "telum")
        Exit Sub
    End Sub

    ''' <summary>
    ''' OK, Next and Return Main only close the form; ButtonVisible hides all three, and nothing
    ''' here shows them again.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' Back returns to P7_21, the step before this one.
        P7_21.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Me.Close()
    End Sub


    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Hiding Print before the capture keeps it out of the printed image; it is shown again
        ' whether or not the dialog is cancelled.
        btnPrint.Visible = False
        Dim dlgSettings As New PrintDialog
        Dim result As DialogResult = dlgSettings.ShowDialog()
        If result = Windows.Forms.DialogResult.OK Then
            ' Only the printer name is carried over from the dialog; PrintForm uses its own
            ' settings for everything else.
            PrintForm.PrinterSettings.PrinterName = dlgSettings.PrinterSettings.PrinterName
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are given as left, right, top and bottom in hundredths of an inch.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0) 'default margins
        ' These page settings are applied to each page as it prints, so they hold whichever
        ' printer is chosen.
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        ' P7_E is shown first, then f_back and f_exit are set to this form's name and to P7_14
        ' before this form closes.
        P7_E.Show()
        f_back = "P7_23"
        f_exit = "P7_14"
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        ' AssociateIndex opens TelumHelp.chm at its index.
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)
    End Sub
    ''' <summary>
    ''' Leaves only Back and Exit visible; GO keeps whatever visibility the designer gave it.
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
    ''' Returns False as soon as any value is below 1 and True otherwise, including for an empty
    ''' file. Parse and read exceptions are not caught here; they reach the caller's On Error
    ''' handler.
    ''' </summary>
    Private Function CheckIMPD() As Boolean
        'Purpose: Check that there are no values less than one in IMPD.txt

        Dim sr As System.IO.StreamReader
        ' The reader is created before the Try, so a missing file throws here and there is no
        ' reader to close.
        sr = New System.IO.StreamReader(app_path & "\DATA\IMPD.TXT")
        Dim sline As String = String.Empty
        Dim blnError As Boolean = False

        Try
        Do Until sr.EndOfStream
            sline = sr.ReadLine()
            ' The first ten characters of each line are skipped and the rest must parse as a
            ' number; a remainder of "0.5" stops the scan with False. A line of ten characters or
            ' fewer, or a non-numeric remainder, throws.
            sline = sline.Substring(10).Trim
            If CDbl(sline) < 1 Then
                blnError = True
                Exit Do
            End If
        Loop
        Finally
            ' Finally closes the reader on exceptions too, so a parse error does not leave
            ' IMPD.TXT open.
            sr.Close()
        End Try
        If blnError Then
            Return False
        Else
            Return True
        End If
    End Function

#Region "Button Themes"

    ''' <summary>
    ''' Each button switches between its _on and _off resource image as the pointer enters and
    ''' leaves it.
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
#End Region

End Class
