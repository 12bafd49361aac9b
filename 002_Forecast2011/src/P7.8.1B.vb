''' <summary>
''' Collects a short forecast name and a description, adds a new run to the runtype table as the
''' only current run, and reloads the shared run arrays from that table. It then copies calibration
''' and attraction-model binary files into per-year copies for the new run. The copies are named
''' from each forecast year and the run name. The table is changed before any file is copied. The
''' global iFcst_run must point at the new run before the file names are built, because they read
''' run_type and array_Forecast_Years at that index. The key filters keep symbols out of both text
''' boxes. Next is disabled after a duplicate name and enabled again once the name is edited.
''' </summary>
Public Class P7_8_1B
    ''' <summary>
    ''' Applies the shared appearance globals and shows the region name. The panel's alpha of 100
    ''' out of 255 lets the background show through. ButtonVisible then decides which buttons
    ''' appear.
    ''' </summary>
    Private Sub P7_8_1B_Load(ByVal sender As System.Object, _
                             ByVal e As System.EventArgs) Handles MyBase.Load
        'Sets startup location of form
        Me.Location = New Point(formLocationX, formLocationY)
        Me.BackColor = formBackColor
        Me.BackgroundImage = formBackground
        Me.BackgroundImageLayout = ImageLayout.Center

        picTitle.Image = formTitle

        'Show name of current project in label
        lblProjectName.Text = region_name

        'Set panel transparency level
        pnlBackground.BackColor = Color.FromArgb(100, 34, 69, 138)

        ButtonVisible()

    End Sub
    Private Sub P7_8_1B_FormClosed(ByVal sender As Object, _
                               ByVal e As System.Windows.Forms.FormClosedEventArgs) _
                               Handles MyBase.FormClosed
        ' Frees the form's resources as soon as it closes, so the next screen is shown from a
        ' fresh instance.
        Me.Dispose()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles btnOK.Click
        ' Only closes the form. ButtonVisible keeps this button hidden, so it cannot be clicked on
        ' this screen.
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) Handles btnNext.Click
        Dim iRecord As Integer
        Dim NumYears As Integer
        Dim a_access As Object

        ' The checks run in order: empty name, name longer than 3, empty description, description
        ' longer than 50. Each one stops with a message before any database or file work. Len
        ' counts characters, so "AB" passes and "ABCD" fails.
        If txtLabel.Text = "" Then
            MsgBox("You have not entered a forecast name. Please do so.", , "TELUM")
            Exit Sub
        End If

        If Len(txtLabel.Text) > 3 Then
            MsgBox("Your Forecast name is too long. It should only be 3 characters long.", , "TELUM")
            Exit Sub
        End If

        If txtDesc.Text = "" Then
            MsgBox("You have not entered a forecast description. Please do so.", , "TELUM")
            Exit Sub
        End If

        If Len(txtDesc.Text) > 50 Then
            MsgBox("Your Forecast description is too long. It should only be 50 characters long.", , "TELUM")
            Exit Sub
        End If

        'Check runtype name doesn't already exist in database
        For iRecord = 1 To 100
            ' Case-insensitive, so "abc" matches a stored "ABC". Empty slots never match because
            ' the name is already known to be non-empty. Next stays disabled until
            ' txtLabel_TextChanged sees an edit.
            If String.Equals(run_type(iRecord), txtLabel.Text, StringComparison.OrdinalIgnoreCase) Then
                MsgBox("You have already used this name for another forecast run. Please rename your forecast run.", , "TELUM")
                Me.btnNext.Enabled = (False)
                Exit Sub
            End If
        Next

        ' A zero-length source file stops this step before the runtype table is changed.
        For Each srcFile As String In New String() {app_path & "\TELUM_SYS\CALIB\DATA\DRMEMP.BIN", app_path & "\TELUM_SYS\CALIB\DATA\DRMDAT.BIN", app_path & "\TELUM_SYS\FORECASTING\ATRMOD\DKFAC.BIN", app_path & "\TELUM_SYS\FORECASTING\ATRMOD\EKFAC.BIN"}
            ' Dir returns an empty string for a missing file, so a missing source passes this
            ' check. Only an existing file of length zero aborts here.
            If Dir(srcFile) <> "" AndAlso FileLen(srcFile) = 0 Then GoTo label_p7_8_1b
        Next

        RUN_TYPE_tbl = bl_forecast_in.OpenRecordset("runtype", DAO.RecordsetTypeEnum.dbOpenDynaset)
        RUN_TYPE_tbl.MoveFirst()
        ' A DAO dynaset reports a full RecordCount only after moving to the last record, so the
        ' count is read after MoveLast.
        RUN_TYPE_tbl.MoveLast()
        tot_num_runs = RUN_TYPE_tbl.RecordCount
        RUN_TYPE_tbl.MoveFirst()

        'update runtype table, no run is the current run any more
        For iRecord = 1 To tot_num_runs
            ' Each existing record is edited and saved in turn, walking from the first, so
            ' afterwards no older run is flagged current.
            RUN_TYPE_tbl.Edit()
            RUN_TYPE_tbl.Fields("yn_current_run").Value = False
            RUN_TYPE_tbl.Update()
            RUN_TYPE_tbl.MoveNext()
        Next

        RUN_TYPE_tbl.AddNew()
        ' The new ID is one past the count; with 4 runs it becomes 5. The year count is copied
        ' from the first loaded run's run_type_fy(1).
        RUN_TYPE_tbl.Fields("ID").Value = tot_num_runs + 1
        RUN_TYPE_tbl.Fields("run_type").Value = CStr(txtLabel.Text)
        RUN_TYPE_tbl.Fields("run_type_desc").Value = CStr(txtDesc.Text)
        RUN_TYPE_tbl.Fields("run_type_num_fcst_yrs").Value = run_type_fy(1)
        RUN_TYPE_tbl.Fields("yn_current_run").Value = True
        RUN_TYPE_tbl.Update()
        RUN_TYPE_tbl.MoveFirst()
        RUN_TYPE_tbl.MoveLast()
        ' Recounted after the add, so 4 runs become 5 and the reload loop covers the new record.
        tot_num_runs = RUN_TYPE_tbl.RecordCount
        RUN_TYPE_tbl.MoveFirst()
        'read from runtype table, run type, run type desc. and run type years of forecast.

        For iRecord = 1 To tot_num_runs
            ' The arrays are filled from index 1 in recordset order, replacing whatever the
            ' earlier loads stored at those indexes.
            run_type(iRecord) = RUN_TYPE_tbl.Fields("run_type").Value
            run_type_desc(iRecord) = RUN_TYPE_tbl.Fields("run_type_desc").Value
            run_type_fy(iRecord) = RUN_TYPE_tbl.Fields("run_type_num_fcst_yrs").Value
            yn_current_run(iRecord) = RUN_TYPE_tbl.Fields("yn_current_run").Value
            RUN_TYPE_tbl.MoveNext()
        Next

        ' NumYears is read after the reload and sets how many per-year copies each file gets
        ' below.
        NumYears = run_type_fy(1)
        RUN_TYPE_tbl.Close()
        a_access = CreateObject("Access.Application")
        Try
            ' Access is late-bound through COM. The Finally block calls Quit even when opening or
            ' refreshing fails, so no Access process is left running.
            a_access.OpenCurrentDatabase(FilePath:=app_path & "\TELUM_SYS\BL_FORCST_IN2.mdb")
            a_access.RefreshDatabaseWindow()
        Finally
            a_access.Quit()
        End Try
        ' The last array index is taken as the new run. The file names below use run_type and
        ' array_Forecast_Years at this index.
        iFcst_run = tot_num_runs

        Dim FileName As String = ""
        Dim numberoffiles As Integer
        Dim i As Integer

        ' A missing source file is skipped silently. A zero-length one is caught before the
        ' runtype table is changed; one found here jumps to the error message.
        If Dir(app_path & "\TELUM_SYS\CALIB\DATA\DRMEMP.BIN") <> "" Then
            If FileLen(app_path & "\TELUM_SYS\CALIB\DATA\DRMEMP.BIN") = 0 Then
                GoTo label_p7_8_1b
            Else
                ' A plain copy keeps its name in the forecasting folder. The per-year copies
                ' follow it.
                FileCopy(app_path & "\TELUM_SYS\CALIB\DATA\DRMEMP.BIN", app_path & "\TELUM_SYS\FORECASTING\DRMEMP.BIN")

                'Copy file and rename
                For i = 1 To NumYears
                    'Forecast year of a specific run
                    FileName = app_path & "\TELUM_SYS\FORECASTING\DRMEMP" & Mid(array_Forecast_Years(iFcst_run, i), 3, 2) & run_type(iFcst_run) & ".bin"
                    ' Mid takes characters 3 to 4 of the year. For year "2020" and run "ABC", the
                    ' name is DRMEMP20ABC.bin. Any earlier file with that name is deleted first so
                    ' each year gets a fresh copy.
                    If Dir(FileName) <> "" Then
                        Kill(FileName)
                    End If
                    FileCopy(app_path & "\TELUM_SYS\CALIB\DATA\DRMEMP.BIN", FileName)
                Next i

            End If
        End If

        FileName = ""
        If Dir(app_path & "\TELUM_SYS\CALIB\DATA\DRMDAT.BIN") <> "" Then
            ' Same pattern as DRMEMP: zero length jumps to the error, otherwise one plain copy and
            ' one copy per year.
            If FileLen(app_path & "\TELUM_SYS\CALIB\DATA\DRMDAT.BIN") = 0 Then
                GoTo label_p7_8_1b
            Else
                FileCopy(app_path & "\TELUM_SYS\CALIB\DATA\DRMDAT.BIN", app_path & "\TELUM_SYS\FORECASTING\DRMDAT.BIN")

                'Copy file and rename
                For i = 1 To NumYears
                    'Forecast year of a specific run
                    FileName = app_path & "\TELUM_SYS\FORECASTING\DRMDAT" & Mid(array_Forecast_Years(iFcst_run, i), 3, 2) & run_type(iFcst_run) & ".bin"
                    If Dir(FileName) <> "" Then
                        Kill(FileName)
                    End If
                    FileCopy(app_path & "\TELUM_SYS\CALIB\DATA\DRMDAT.BIN", FileName)
                Next i

            End If
        End If

        FileName = ""
        numberoffiles = 0
        For i = 1 To NumYears
            ' Seeds missing per-year impedance files from IMPD_ORIG.BIN, but only until a year is
            ' found that already has a file. From then on, numberoffiles holds that year's index
            ' and later missing years get nothing. With 3 years and only year 2 present, year 1 is
            ' copied and year 3 is not. A missing IMPD_ORIG.BIN is skipped without any message.
            If Dir(app_path & "\TELUM_SYS\FORECASTING\IMPD" & Mid(array_Forecast_Years(iFcst_run, i), 3, 2) & run_type(iFcst_run) & ".bin") = "" Then
                If numberoffiles = 0 Then
                    If Dir(app_path & "\DATA\IMPD_ORIG.BIN") <> "" Then
                        FileCopy(app_path & "\DATA\IMPD_ORIG.BIN", app_path & "\TELUM_SYS\FORECASTING\IMPD" & Mid(array_Forecast_Years(iFcst_run, i), 3, 2) & run_type(iFcst_run) & ".bin")
                    End If
                End If
            Else
                numberoffiles = i
            End If
        Next i

        FileName = ""
        ' The source sits in the ATRMOD subfolder. It is copied up into the forecasting folder and
        ' then once per forecast year.
        If Dir(app_path & "\TELUM_SYS\FORECASTING\ATRMOD\DKFAC.BIN") <> "" Then
            If FileLen(app_path & "\TELUM_SYS\FORECASTING\ATRMOD\DKFAC.BIN") = 0 Then
                GoTo label_p7_8_1b
            Else
                FileCopy(app_path & "\TELUM_SYS\FORECASTING\ATRMOD\DKFAC.BIN", app_path & "\TELUM_SYS\FORECASTING\DKFAC.BIN")

                'Copy file and rename
                For i = 1 To NumYears
                    'Forecast year of a specific run
                    FileName = app_path & "\TELUM_SYS\FORECASTING\DKFAC" & Mid(array_Forecast_Years(iFcst_run, i), 3, 2) & run_type(iFcst_run) & ".bin"
                    If Dir(FileName) <> "" Then
                        Kill(FileName)
                    End If
                    FileCopy(app_path & "\TELUM_SYS\FORECASTING\ATRMOD\DKFAC.BIN", FileName)
                Next i

            End If
        End If

        FileName = ""
        ' Same as DKFAC, for the EKFAC source in ATRMOD.
        If Dir(app_path & "\TELUM_SYS\FORECASTING\ATRMOD\EKFAC.BIN") <> "" Then
            If FileLen(app_path & "\TELUM_SYS\FORECASTING\ATRMOD\EKFAC.BIN") = 0 Then
                GoTo label_p7_8_1b
            Else
                FileCopy(app_path & "\TELUM_SYS\FORECASTING\ATRMOD\EKFAC.BIN", app_path & "\TELUM_SYS\FORECASTING\EKFAC.BIN")

                'Copy file and rename
                For i = 1 To NumYears
                    'Forecast year of a specific run
                    FileName = app_path & "\TELUM_SYS\FORECASTING\EKFAC" & Mid(array_Forecast_Years(iFcst_run, i), 3, 2) & run_type(iFcst_run) & ".bin"
                    If Dir(FileName) <> "" Then
                        Kill(FileName)
                    End If
                    FileCopy(app_path & "\TELUM_SYS\FORECASTING\ATRMOD\EKFAC.BIN", FileName)
                Next i

            End If
        End If


        ' Reached only when no zero-length source was found. Opens the next step and closes this
        ' form.
        P7_8_3.Show()
        Me.Close()
        Exit Sub
label_p7_8_1b:
        ' By the time a later check jumps here, the runtype table and arrays have already changed
        ' and earlier copies have been made. Nothing is undone, and this form stays open.
        MsgBox("Error! Please exit TELUM and restart MFCU.", , "TELUM")

    End Sub


    Private Sub btnBack_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles btnBack.Click
        ' Returns to the previous step's form.
        P7_8_1.Show()
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles btnReturnMain.Click
        ' Only closes the form; ButtonVisible hides this button on this screen.
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles btnPrint.Click

        'Set buttons invisible before printing
        btnPrint.Visible = False

        'Printing form
        Dim dlgPrinters As New PrintDialog
        ' The Print button is hidden before the dialog opens so it does not appear in the
        ' printout. Both branches show it again.
        Dim dlgResult As DialogResult = dlgPrinters.ShowDialog()
        If dlgResult = Windows.Forms.DialogResult.OK Then
            ' The printer chosen in the dialog is passed to the PrintForm component before
            ' printing.
            PrintForm.PrinterSettings.PrinterName = dlgPrinters.PrinterSettings.PrinterName

            ' Prints only the form's client area, so the title bar and borders are left out.
            PrintForm.Print(Me, Microsoft.VisualBasic.PowerPacks.Printing.PrintForm.PrintOption.CompatibleModeClientAreaOnly)

            'Sets buttons to visible after printing
            btnPrint.Visible = True
        Else
            'Sets buttons to visible after cancelling print
            btnPrint.Visible = True
        End If
    End Sub

    Private Sub PrintForm_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintForm.QueryPageSettings
        ' Margins are in hundredths of an inch: left 20, right 0, top 40, bottom 0. Every page
        ' prints landscape.
        e.PageSettings.Margins = New System.Drawing.Printing.Margins(20, 0, 40, 0)
        e.PageSettings.Landscape = True
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles btnExit.Click
        ' Sets the shared f_back and f_exit globals to "P7_8_1" before showing the exit form P7_E.
        f_back = "P7_8_1"
        f_exit = "P7_8_1"
        P7_E.Show()
        Me.Close()
    End Sub

    Private Sub lblAbout_LinkClicked(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblAbout.LinkClicked
        ' Shown modally, so this form waits until the About box closes.
        frmAbout.ShowDialog()
    End Sub

    Private Sub lblHelp_LinkClicked(ByVal sender As Object, _
                                    ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHelp.LinkClicked
        '-----------------------------------------------------
        'opens the help file at its index
        '-----------------------------------------------------
        Help.ShowHelp(Me, "TelumHelp.chm", HelpNavigator.AssociateIndex)
    End Sub

    Private Sub txtLabel_TextChanged(ByVal sender As Object, _
                                     ByVal e As System.EventArgs) Handles txtLabel.TextChanged
        ' Undoes the disabling done by the duplicate-name check once the user edits the name.
        btnNext.Enabled = True
    End Sub

    Private Sub txtLabel_KeyPress(ByVal sender As Object, _
                                  ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLabel.KeyPress
        ' A listed symbol shows a message, and the key is turned into Chr(0) and marked handled so
        ' nothing is inserted. Other keys, including letters, digits, space, hyphen and
        ' underscore, pass through unchanged.
        Dim myChar As Short = Asc(e.KeyChar)

        Select Case Chr(myChar)

            Case "\", _
                 "?", "<", ">", ".", ",", "+", "=", "~", "`", _
                 "[", "]", "{", "}", "|", ";", ":", "'", "!", _
                 "@", "#", "$", "%", "^", "&", "(", "*", ")", _
                 "'&"

                MsgBox("This character is not valid in the forecast name. Please enter another character", , "TELUM")
                myChar = 0

        End Select

        e.KeyChar = Chr(myChar)
        If myChar = 0 Then e.Handled = True
    End Sub

    Private Sub txtDesc_KeyPress(ByVal sender As Object, _
                                 ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDesc.KeyPress
        Dim myChar As Short = Asc(e.KeyChar)

        ' Same filter for the description, but "&" and "*" are not single-character cases here, so
        ' they can be typed.
        Select Case Chr(myChar)

            Case "\", _
             "?", "<", ">", ".", ",", "+", "=", "~", "`", _
             "[", "]", "{", "}", "|", ";", ":", "'", "!", _
             "@", "#", "$", "%", "^", "'&", "(", "*&", ")", _
             "'&"

                MsgBox("This character is not valid in the forecast name. Please enter another character", , "TELUM")
                myChar = 0

        End Select

        e.KeyChar = Chr(myChar)
        If myChar = 0 Then e.Handled = True

    End Sub

    ''' <summary>
    ''' Only Exit, Back and Next are shown on this screen. OK, Print and Return Main stay hidden.
    ''' </summary>
    Private Sub ButtonVisible()
        btnExit.Visible = True
        btnPrint.Visible = False
        btnReturnMain.Visible = False
        btnBack.Visible = True
        btnNext.Visible = True
        btnOK.Visible = False
    End Sub

    Private Sub btnOK_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.MouseEnter
        ' Each button swaps between its on and off images as the mouse enters and leaves it.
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
