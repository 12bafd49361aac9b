Option Strict Off
Option Explicit On
Partial Public Class P7_8_3
    Inherits System.Windows.Forms.Form
    'Input:
    '            Forecast db
    'Comment:   Confirmation of user's selection
    '
    Private Function SetCurrentDirectory(ByVal lpPathName As String) As Integer
        ChDir(lpPathName)
    End Function
    Private Declare Function GetCurrentDirectory Lib "kernel32"  Alias "GetCurrentDirectoryA"(ByVal nBufferLength As Integer, ByVal lpBuffer As String) As Integer
    Private Sub P7_8_3_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        'Setting the backcolor, background, title and positioning of the form
        Me.Location = New System.Drawing.Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picTitle.Image = formTitle
        Me.lblProjectName.Text = region_name
        ' An alpha of 100 out of 255 leaves the panel partly see-through over the form background.
        Me.pnlBackground.BackColor = System.Drawing.Color.FromArgb(100, 34, 69, 138)

        'Setting the button visibility and loading the form
        ButtonVisible()
        LoadForm()
    End Sub
    ''' <summary>
    ''' The form is disposed on close, so a reused instance must be created again.
    ''' </summary>
    Private Sub P7_8_3_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'When form is closed, the form is disposed
        Me.Dispose()
    End Sub
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'To close the form
        Me.Close()
    End Sub
    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Dim j As Integer
        Dim p_aray As Integer

        'screen to which the system will return to
        prior_screen = "P7_8_3"

        'Counting the number of checkboxes selected
        For p_aray = 0 To 5
            '# of selected checkboxes
            If Check1(p_aray).CheckState = System.Windows.Forms.CheckState.Checked Then
                ' j counts every ticked box, including box 4. The No-change test runs inside the
                ' loop, so it fails once a second ticked box is counted. Box 4 on its own gives j
                ' = 1 and passes.
                j = j + 1
            End If
            'if several options are selected and "no change" is selected, error message is returned
            If j > 1 And Check1(4).CheckState = System.Windows.Forms.CheckState.Checked Then
                MsgBox("You have checked off 'No Change' and another option. Please fix this.", MsgBoxStyle.OkOnly, "TELUM")
                Exit Sub
            End If
        Next p_aray

        'if no checkbox is selected, error message is returned
        If j = 0 Then
            ' j = 0 means no box is ticked.
            MsgBox("You have not checked off an option. Please fix this.", MsgBoxStyle.OkOnly, "TELUM")
            Exit Sub
        End If

        'confirmation form is displayed
        Confirmation.Show()
    End Sub
    Private Sub btnBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBack.Click
        'to return to the previous screen
        P7_8_1B.Show()
        Me.Close()
    End Sub
    Private Sub btnReturnMain_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        'Returns to the main menu
        Me.Close()
    End Sub
    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        'Print screen
        Dim a_ans As DialogResult
        Dim a_dialog As PrintDialog
        ' The print button is hidden while the form is captured so it does not show in the
        ' printout, then shown again.
        btnPrint.Visible = False
        a_dialog = New PrintDialog
        a_ans = a_dialog.ShowDialog()
        If a_ans = System.Windows.Forms.DialogResult.OK Then
            PrintForm.PrinterSettings.PrinterName = a_dialog.PrinterSettings.PrinterName
            ' Prints only the client area, so the title bar and border are left out.
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)
        End If
        btnPrint.Visible = True
    End Sub
    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch, and the page is printed landscape.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub
    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        'Return back to p7_E
        f_back = "P7_8_3"
        f_exit = "P7_8_1"
        P7_E.Show()
        Me.Close()
    End Sub
    Private Sub lblAbout_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        'About us form is displayed
        frmAbout.ShowDialog()
    End Sub
    Private Sub lblHelp_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        'Launches the help file
        System.Windows.Forms.Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)
    End Sub
    Private Sub ButtonVisible()
        'Routine to set visibility of commandbuttons
        btnExit.Visible = True
        ' Printing and OK are not offered on this screen.
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub
    ''' <summary>
    ''' On a non-BL run, impedance (2) and DOPU (3) cannot be changed. A new non-BL forecast also
    ''' blocks recalibration (5). BL runs keep every box enabled.
    ''' </summary>
    Private Sub LoadForm()
        'Routine to load the form according to the selection done at the main menu
        If option_forecast_rerun_flag Then
            'rerun of a forecast
            If run_type(iFcst_run) <> "BL" Then
                'not a baseline run
                'user cannot change the imp file for both the base and future year or dopu
                Check1(2).Enabled = False
                Check1(3).Enabled = False
            End If
        ElseIf option_forecast_new_flag Then
            'new forecast
            If run_type(iFcst_run) <> "BL" Then
                'not a baseline run
                'user cannot change the imp file for both the base and future year or dopu or recalibrate
                Check1(2).Enabled = False
                Check1(3).Enabled = False
                Check1(5).Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Returns True when TableName exists in the database at DatabaseName. It opens and closes its
    ''' own handle.
    ''' </summary>
    Function TableExists(ByRef DatabaseName As String, ByRef TableName As String) As Boolean
        'Routine to check if table exist
        Dim w As DAO.Database

        ' If the database cannot be opened, the error is raised again to the caller. A missing
        ' table only leaves Err set and gives False.
        On Error GoTo Err_TableExists
        w = DBDE.Workspaces(0).OpenDatabase(DatabaseName)
        On Error Resume Next
        Dim t As DAO.TableDef = w.TableDefs(TableName)
        ' Err.Number is read right after the TableDefs lookup under Resume Next, so 0 means the
        ' table was found. The database is closed in both cases.
        TableExists = (Err.Number = 0)
        w.Close()

        Exit Function
Err_TableExists:
        Err.Raise(Err.Number)
    End Function
    ''' <summary>
    ''' Applies the ticked choices. "No change" returns to P7_8_1 with nothing altered. Otherwise,
    ''' on a rerun, old outputs are moved first, and the run-type Projections table is made if it is
    ''' missing. Then exactly one branch below runs.
    ''' </summary>
    Sub confirmation_yes()
        'If user confirms, then the changes are made
        Dim j As Integer
        Dim i As Integer
        Dim x As Object
        Dim z As Object
        Dim FileNum As Object
        Dim d As Object
        Dim e As String
        Dim i3 As Object
        Dim db_name As Object
        Dim xl As Object
        Dim imp As Object
        Dim imp_orig As Object
        Dim x_flag2 As Boolean

        'Establishing the length of the years in the forecast
        j = run_type_fy(iFcst_run)

        ' Box 4 ("here by mistake") returns to P7_8_1 before any file or table is touched.
        If Check1(4).CheckState = System.Windows.Forms.CheckState.Checked Then
            P7_8_1.Show()
            Me.Close()
        Else
            If option_forecast_rerun_flag Then
                'move the employment and dram files from the previous forecast to the old forecast directory
                SetCurrentDirectory(app_path & "\" & oldFcstDir)
                ' j comes from run_type_fy and is the number of forecast years for this run. If it
                ' is 0, nothing is moved.
                For i = 1 To j
                    ' Output names use the 3rd and 4th characters of the forecast year, e.g. year
                    ' 2030 with run type "BL" gives EMPAL30BL.OUT and DRAM30BL.OUT.
                    x = "EMPAL" & Mid(array_Forecast_Years(iFcst_run, i), 3, 2) & run_type(iFcst_run) & ".out"
                    z = "DRAM" & Mid(array_Forecast_Years(iFcst_run, i), 3, 2) & run_type(iFcst_run) & ".out"
                    If Dir(app_path & "\TELUM_SYS\FORECASTING\" & x) <> "" Then
                        'object is copied
                        FileCopy(app_path & "\TELUM_SYS\FORECASTING\" & x, app_path & "\" & oldFcstDir & "\" & x)
                    End If
                    If Dir(app_path & "\TELUM_SYS\FORECASTING\" & z) <> "" Then
                        'object is copied
                        FileCopy(app_path & "\TELUM_SYS\FORECASTING\" & z, app_path & "\" & oldFcstDir & "\" & z)
                    End If
                    ' The copy must come before the delete, or the previous outputs are lost. Dir
                    ' is checked again here, so a file that never existed is skipped.
                    If Dir(app_path & "\TELUM_SYS\FORECASTING\" & x) <> "" Then
                        'object is deleted
                        Kill(app_path & "\TELUM_SYS\FORECASTING\" & x)
                    End If
                    If Dir(app_path & "\TELUM_SYS\FORECASTING\" & z) <> "" Then
                        'object is deleted
                        Kill(app_path & "\TELUM_SYS\FORECASTING\" & z)
                    End If
                Next i
            End If

            'change the bl_forecast _in file if an access table doesn't have those tables
            'Since readout and writeout are done on bl_forcst_in2 with names as txtNames, if the user is going to change
            'the name, the names will be changed automatically and the data will go to the new name.

            x_flag2 = TableExists(app_path & "\TELUM_SYS\BL_FORCST_IN2.mdb", "Projections_" & run_type(iFcst_run))
            If Not x_flag2 Then
                ' The open handle on BL_FORCST_IN2.mdb is closed before Access opens the same file
                ' to copy a table into it.
                bl_forecast_in.Close()
                db_name = "Projections_" & run_type(iFcst_run)
                i3 = CreateObject("Access.Application")
                i3.OpenCurrentDatabase(FilePath:=app_path & "\TELUM_SYS\BL_FORCST_IN2.mdb")
                ' Creates the table Projections_<run type> as a copy of the template table
                ' "Projections", e.g. run type "BL" gives Projections_BL.
                i3.DoCmd.CopyObject(, db_name, Microsoft.Office.Interop.Access.AcObjectType.acTable, "Projections")
                i3.Quit()
                'reopening the database so that data from the previous forecast is added to this table
                bl_forecast_in = DBDE.OpenDatabase(app_path & "\TELUM_SYS\BL_FORCST_IN2.mdb")
                ' Closing bl_forecast_in left these shared recordsets tied to the closed database,
                ' so each one is reopened on the new handle.
                emp_atrmod = bl_forecast_in.OpenRecordset("EMP_ATRMOD", DAO.RecordsetTypeEnum.dbOpenDynaset)
                reg_commuting = bl_forecast_in.OpenRecordset("REG_COMMUTING", DAO.RecordsetTypeEnum.dbOpenDynaset)
                REG_EMP_HH = bl_forecast_in.OpenRecordset("REG_EMP_HH", DAO.RecordsetTypeEnum.dbOpenDynaset)
                res_atrmod = bl_forecast_in.OpenRecordset("RES_ATRMOD", DAO.RecordsetTypeEnum.dbOpenDynaset)
                TELUM_EMP_CARD = bl_forecast_in.OpenRecordset("TELUM-EMP_CARD", DAO.RecordsetTypeEnum.dbOpenDynaset)
                TELUM_RES_CARD = bl_forecast_in.OpenRecordset("TELUM-RES_CARD", DAO.RecordsetTypeEnum.dbOpenDynaset)
                UN_EMP = bl_forecast_in.OpenRecordset("UN_EMP", DAO.RecordsetTypeEnum.dbOpenDynaset)
                PROJ = bl_forecast_in.OpenRecordset("Projections", DAO.RecordsetTypeEnum.dbOpenDynaset)
                REG_EMP = bl_forecast_in.OpenRecordset("REG_EMP", DAO.RecordsetTypeEnum.dbOpenDynaset)
                CONV_MATRIX_tbl = bl_forecast_in.OpenRecordset("CONV_MATRIX", DAO.RecordsetTypeEnum.dbOpenDynaset)
            End If

            ' Only the first ticked option in this chain runs: recalibration (5), then DOPU input
            ' (3), then base-year impedance (2), then the projection and future-year pairs (0 and
            ' 1). If 5 and 3 are both ticked, only the recalibration path runs.
            If Check1(5).CheckState = System.Windows.Forms.CheckState.Checked Then
                'delete the employment and dram files from the previous forecast
                For i = 1 To j
                    x = "EMPAL" & Mid(array_Forecast_Years(iFcst_run, i), 3, 2) & run_type(iFcst_run) & ".out"
                    z = "DRAM" & Mid(array_Forecast_Years(iFcst_run, i), 3, 2) & run_type(iFcst_run) & ".out"
                    If Dir(app_path & "\TELUM_SYS\FORECASTING\" & x) <> "" Then
                        'file is deleted
                        Kill(app_path & "\TELUM_SYS\FORECASTING\" & x)
                    End If
                    If Dir(app_path & "\TELUM_SYS\FORECASTING\" & z) <> "" Then
                        'file is deleted
                        Kill(app_path & "\TELUM_SYS\FORECASTING\" & z)
                    End If
                Next i
                P7_8_4.Show()
                Me.Close()
            ElseIf Check1(3).CheckState = System.Windows.Forms.CheckState.Checked Then
                'delete the employment and dram files from the previous forecast
                For i = 1 To j
                    x = "EMPAL" & Mid(array_Forecast_Years(iFcst_run, i), 3, 2) & run_type(iFcst_run) & ".out"
                    z = "DRAM" & Mid(array_Forecast_Years(iFcst_run, i), 3, 2) & run_type(iFcst_run) & ".out"
                    If Dir(app_path & "\TELUM_SYS\FORECASTING\" & x) <> "" Then
                        'file is deleted
                        Kill(app_path & "\TELUM_SYS\FORECASTING\" & x)
                    End If
                    If Dir(app_path & "\TELUM_SYS\FORECASTING\" & z) <> "" Then
                        'file is deleted
                        Kill(app_path & "\TELUM_SYS\FORECASTING\" & z)
                    End If
                Next i
                FileNum = FreeFile()
                'progress2.txt is flagged to return to the appropriate command button according to the program flow
                FileOpen(FileNum, app_path & "\TELUM_SYS\progress2.txt", OpenMode.Output)
                ' Output mode overwrites progress2.txt, so only this one flag remains in it.
                PrintLine(FileNum, "p4_28")
                FileClose(FileNum)
                FileNum = FreeFile()
                FileOpen(FileNum, app_path & "\TELUM_SYS\CALIB_FLAG.TXT", OpenMode.Output)
                PrintLine(FileNum, "Calib Flag: Rerun")
                FileClose(FileNum)

                Try
                    xl = CreateObject("excel.application")
                    xl.Visible = True
                    xl.Workbooks.Open(app_path & "\TELUM_SYS\1230-2_DATAPREP_v.2.xls")
                Catch
                    If xl IsNot Nothing Then xl.Quit()
                    xl = Nothing
                End Try
                If xl Is Nothing Then
                    'the Excel file is not avaialble
                    MsgBox("Dataprep.xls is not available at this time.", , "TELUM")
                    Exit Sub
                End If
                ' The process ends right after this. The visible Excel instance stays open for the
                ' user.
                Me.Close()
                End
            ElseIf Check1(2).CheckState = System.Windows.Forms.CheckState.Checked Then
                MsgBox("Please insert your new IMPD.txt file in the C:\TELUM\DATA folder.", , "TELUM")
                FileNum = FreeFile()
                FileOpen(FileNum, app_path & "\TELUM_SYS\progress2.txt", OpenMode.Output)
                PrintLine(FileNum, "p5_29")
                FileClose(FileNum)
                FileNum = FreeFile()
                FileOpen(FileNum, app_path & "\TELUM_SYS\CALIB_FLAG.TXT", OpenMode.Output)
                PrintLine(FileNum, "Calib Flag: Rerun")
                FileClose(FileNum)
                ' Removes calibration outputs numbered 1 to the category count, e.g. a count of 3
                ' removes ecalib1.out to ecalib3.out.
                For i = 1 To empl_cat_count
                    x = app_path & "\TELUM_SYS\CALIB\ecalib" & i & ".out"
                    If Dir(x) <> "" Then Kill(x)
                Next
                For i = 1 To hh_cat_count
                    z = app_path & "\TELUM_SYS\CALIB\dcalib" & i & ".out"
                    If Dir(z) <> "" Then Kill(z)
                Next
                d = app_path & "\DATA\impsetout.txt"
                If Dir(d) <> "" Then Kill(d)
                e = app_path
                ' Adds a trailing backslash only when app_path lacks one, e.g. C:\TELUM gives
                ' C:\TELUM\Tipu2011.exe.
                If Strings.Right(e, 1) <> "\" Then e = e & "\"
                ' The program is started hidden and not waited on. This application ends right
                ' after.
                Shell(e & "Tipu2011.exe SESSION=3663346211476290", AppWinStyle.Hide)
                Me.Close()
                End
            ElseIf Check1(0).CheckState = System.Windows.Forms.CheckState.Checked And Check1(1).CheckState = System.Windows.Forms.CheckState.Checked Then
                ' When the future-year impedance is to change, IMPD.TXT is restored from
                ' IMPD_ORIG.TXT if that file exists. Otherwise it is left as it is.
                imp = app_path & "\DATA\IMPD.TXT"
                imp_orig = app_path & "\DATA\IMPD_ORIG.TXT"
                If Dir(imp_orig) <> "" Then
                    FileCopy(imp_orig, imp)
                End If
                P7_6.Show()
                Me.Close()
            ElseIf Check1(0).CheckState = System.Windows.Forms.CheckState.Checked And Check1(1).CheckState = System.Windows.Forms.CheckState.Unchecked Then
                P7_6.Show()
                'once the impedance is check, the back button is set invisible 
                P7_6.btnBack.Visible = False
                Me.Close()
            ElseIf Check1(0).CheckState = System.Windows.Forms.CheckState.Unchecked And Check1(1).CheckState = System.Windows.Forms.CheckState.Checked Then
                ' Future-year impedance alone restores IMPD.TXT the same way but goes to P7_14
                ' instead of P7_6.
                imp = app_path & "\DATA\IMPD.TXT"
                imp_orig = app_path & "\DATA\IMPD_ORIG.TXT"
                If Dir(imp_orig) <> "" Then
                    FileCopy(imp_orig, imp)
                End If
                P7_14.Show()
                Me.Close()
            End If
        End If
    End Sub
#Region "Button Images"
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
