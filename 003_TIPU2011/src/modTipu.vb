' Loads the TIPU stage's saved state from text files into public module fields that the screens
' read, and reopens the screen the user last reached. Main reads form locations, then mapit.txt,
' settings.txt, settings2.txt and Data Check.prn, in that order. Each file is read into a 1-based
' line array, and each value is the text after the first colon (semicolon in the data check file),
' matched to its field by line position. datacheck_read sets datacheck_flag, and Main calls
' read_progress only when that flag stays True. create_settings2 writes the impedance values back
' in the line layout that read_settings2 parses.
Imports ESRI.ArcGIS.esriSystem


Module ModTipu
    Public Const MAXZONES As Integer = 800
    Public Const WAIT_FAILED As Short = -1
    Public Const WAIT_OBJECT_0 As Short = 0
    Public Const WAIT_ABANDONED As Integer = 128
    Public Const WAIT_TIMEOUT As Integer = 258
    Public Const IGNORE As Short = 0
    Public Const INFINITE As Short = -1
    Public Const SW_HIDE As Short = 0
    Public Const SW_SHOWNORMAL As Short = 1
    Public Const SW_SHOWMINIMIZED As Short = 2
    Public Const SW_SHOWMAXIMIZED As Short = 3
    Public Const SW_SHOWNOACTIVATE As Short = 4
    Public Const SW_SHOW As Short = 5
    Public Const SW_MINIMIZE As Short = 6
    Public Const SW_SHOWMINNOACTIVE As Short = 7
    Public Const SW_SHOWNA As Short = 8
    Public Const SW_RESTORE As Short = 9
    Public Const VK_TAB As Integer = 9

    ''' <summary>
    ''' Base folder for every TELUM_SYS and DATA path opened in this module.
    ''' </summary>
    Public app_path As String = My.Application.Info.DirectoryPath

    Public missing_data_flag(3) As Integer
    Public household_Category(8) As String
    Public employment_category(8) As String
    Public land_use_type(8) As String
    Public top4x4_imped(15) As String
    Public bottom4x4_imped(15) As String
    Public compare_bottom4x4_imped(15) As String

    Public f_exit, f_back, username As String

    Public vacant_flag As String
    Public streets_flag As String
    Public residential_flag As String
    Public commercial_flag As String
    Public basic_flag As String
    Public usable_flag As String
    Public unusable_flag As String
    Public total_land_flag As String

    Public data_check_emp, data_check_hh, data_check_land_use, data_check As Integer
    'data check variables
    Public region_name, zone_number, population_number As String
    Public hh_cat_count As Integer
    Public total_land_area As String
    Public empl_cat_count As Integer

    Public yr_hh_type As String
    Public curr_yr_empl_type As String
    Public lag_yr_empl_type As String
    Public curr_yr_hh_type As String
    Public lag_yr_hh_type As String
    Public curr_year As String
    Public lag_year As String
    Public year_match As String
    Public forecast_time_pds As String
    'number of years
    Public empl_hh_ratio As String
    'employment/household
    Public empl_hh_inc As String
    'percent increase per year
    Public unemp_rate As String
    'percent unemployment
    Public net_comm_rate As String
    'percent net commuting
    Public reg_jobs_per_empl As String
    'regional jobs per employee target for the region
    Public tot_num_jobs As String
    'total number of jobs in 2005
    Public tot_num_per_empl As String
    'total number of regional employed persons in 2005
    Public ratio_job_to_empl As String
    'ratio of jobs to employment

    Public yn_imped_data As String
    'This variable will be set to true if there is an impedance table in the section Basic Data Input and screens that follow...
    Public avg_imped As String
    Public small_imped As String
    Public large_imped As String
    Public top4x4_imped_txt_1(3) As String
    Public top4x4_imped_txt_2(3) As String
    Public top4x4_imped_txt_3(3) As String
    Public top4x4_imped_txt_4(3) As String
    Public bottom4x4_imped_txt_1(3) As String
    Public bottom4x4_imped_txt_2(3) As String
    Public bottom4x4_imped_txt_3(3) As String
    Public bottom4x4_imped_txt_4(3) As String

    Public curr_empl_cat(8), lag_empl_cat(8) As String
    Public found As Boolean
    Public prior_screen As String
    Public HH As String
    Public EMP As String
    Public HH_emp As String
    Public HH_pop As String
    Public totCPop_HH As String
    Public totCPop_Emp As String
    Public fstCTotPop As String
    Public fstCTotEmp As String
    Public HCat_HH(8) As String
    Public totLandUse As String
    Public pctTotHH As String
    Public pctTotEmp As String
    Public pctTotPop As String
    Public pctFstTotEmp As String

    'settings2
    Public avg_imped_txt As String
    Public small_imped_txt As String
    Public large_imped_txt As String
    'ignore datacheck flag
    Public err_flag As Boolean
    ''' <summary>
    ''' Set True when datacheck_read starts and False when it fails; Main skips read_progress while
    ''' it is False.
    ''' </summary>
    Public datacheck_flag As Boolean

    'declaration for datacheck colored flags - P5_5, P5_6, P5_7, P5_8
    Public corr_text_value1(8) As String
    Public corr_text_value2(8) As String
    Public corr_text_value3(8) As String
    Public corr_text_value4(8) As String
    Public corr_text_value5(8) As String
    Public corr_text_value6(8) As String
    Public corr_text_value7(8) As String
    Public corr_text_value8(8) As String

    'declaration for P4_30
    Public low1_flag As Boolean
    Public low2_flag As Boolean
    Public low3_flag As Boolean
    Public low4_flag As Boolean
    Public high1_flag As Boolean
    Public high2_flag As Boolean
    Public high3_flag As Boolean
    Public high4_flag As Boolean
    Public value1 As Single
    Public value2 As Single
    Public value3 As Single
    Public value4 As Single

    'datacheck visibility/invisibility
    Public tot_curr_pop As String
    Public fst_fore_pop As String
    Public tot_curr_emp As String
    Public fst_fore_emp As String

    Public timeticker As Integer

    Public total_zones As String

    Public tipu_screen_name As String

    Public usingMapit(1) As Boolean
    Public hiliteLargestZone(1) As Boolean
    Public hiliteTotalEmp(1) As Boolean
    ' enable hilite total employee
    Public hiliteTotalHH(1) As Boolean
    ' enable hilite total household

    Declare Function GetActiveWindow Lib "User32" () As Integer
    Declare Function closeActiveWindow Lib "User32" () As Integer
    Declare Function IsWindow Lib "User32" (ByVal hwnd As Integer) As Integer
    Declare Function GetKeyState Lib "User32" (ByVal nVirtkey As Short) As Short
    Public appname As String

    ''' <summary>
    ''' Filters one typed key against okstr. Codes below 32 pass through unchanged. Any other key is
    ''' upper-cased and its new code is returned only if that character occurs in okstr; otherwise
    ''' it returns 0 and shows a message. With okstr "0123456789.", key 53 ("5") returns 53, and key
    ''' 97 ("a") becomes "A", is not found and returns 0. The binary compare is case-sensitive, so
    ''' letters are allowed only if okstr lists them in upper case.
    ''' </summary>
    Public Function gforceSTR(ByRef okstr As String, ByRef keyAsciix As Short) As Short
        Dim num As String
        Dim Acode As Integer

        ' if a control key then return it, and do nothing else
        If keyAsciix < 32 Then
            gforceSTR = keyAsciix
        Else
            num = Chr(keyAsciix)
            num = UCase(num)
            Acode = Asc(num)
            ' InStr gives the 1-based position, and any non-zero position counts as True.
            If InStr(okstr, num, CompareMethod.Binary) Then 'OK
                gforceSTR = Acode
                Exit Function
            Else 'not OK
                gforceSTR = 0
                MsgBox("Please enter a number.", , "TELUM")
            End If
        End If
    End Function

    ''' <summary>
    ''' Only the first line of the progress file is used: it is the saved screen name handed to
    ''' find_screen_name. A file longer than 100 lines overruns vals and takes the same error path
    ''' as a missing file.
    ''' </summary>
    Public Sub read_progress()
        Dim vals(100), vals2(100) As String
        Dim i As Integer
        On Error GoTo 1
        FileOpen(5, app_path & "\TELUM_SYS\progress2.txt", OpenMode.Input)
        i = 1
        Do While Not EOF(5)
            vals(i) = LineInput(5)
            i += 1
        Loop
        FileClose(5)

        ' Only this path records the name in tipu_screen_name; the fallback below opens the screen
        ' without setting it.
        tipu_screen_name = vals(1)
        find_screen_name(vals(1))
        Exit Sub

1:

        ' Any error while reading progress2.txt, including a missing file, lands here and falls
        ' back to the older progress file. GoTo -1 ends the first error, so that a second one
        ' reaches label 2 instead of Main's handler.
        On Error GoTo -1
        On Error GoTo 2
        ' Reads the older progress.txt in the same way, again using only its first line.
        FileOpen(4, app_path & "\TELUM_SYS\progress.txt", OpenMode.Input)
        i = 1
        Do While Not EOF(4)
            vals(i) = LineInput(4)
            i += 1
        Loop
        FileClose(4)

        find_screen_name(vals(1))
        Exit Sub

2:
        ' Reached only when neither progress file can be read.
        MsgBox("You cannot proceed to TIPU until IDEU has been completed.", , "TELUM")
    End Sub

    Sub create_settings2()
        Dim settings_text As String

        FileOpen(11, app_path + "\TELUM_SYS\settings2.txt", OpenMode.Output)

        PrintLine(11, "Is there impedance data available: " + yn_imped_data)
        PrintLine(11, "The average zone-to-zone impedance: " + avg_imped)
        PrintLine(11, "The smallest zone-to-zone impedance: " + small_imped)
        PrintLine(11, "The largest zone-to-zone impedance: " + large_imped)
        ' Values are joined with bare commas, which read_settings2 trims on the way back in.
        PrintLine(11, "The top 4x4 from the impedance table: " + top4x4_imped(0) + "," + top4x4_imped(1) + "," + top4x4_imped(2) + "," + top4x4_imped(3) + "," + top4x4_imped(4) + "," + top4x4_imped(5) + "," + top4x4_imped(6) + "," + top4x4_imped(7) + "," + top4x4_imped(8) + "," + top4x4_imped(9) + "," + top4x4_imped(10) + "," + top4x4_imped(11) + "," + top4x4_imped(12) + "," + top4x4_imped(13) + "," + top4x4_imped(14) + "," + top4x4_imped(15))


        PrintLine(11, "The bottom 4x4 from the impedance table: " + bottom4x4_imped(0) + "," + bottom4x4_imped(1) + "," + bottom4x4_imped(2) + "," + bottom4x4_imped(3) + "," + bottom4x4_imped(4) + "," + bottom4x4_imped(5) + "," + bottom4x4_imped(6) + "," + bottom4x4_imped(7) + "," + bottom4x4_imped(8) + "," + bottom4x4_imped(9) + "," + bottom4x4_imped(10) + "," + bottom4x4_imped(11) + "," + bottom4x4_imped(12) + "," + bottom4x4_imped(13) + "," + bottom4x4_imped(14) + "," + bottom4x4_imped(15))

        FileClose(11)


    End Sub
    ''' <summary>
    ''' Order matters: datacheck_read must run before the datacheck_flag test. read_settings has no
    ''' handler of its own, so a missing settings.txt raises to label 3. read_mapit, read_settings2
    ''' and datacheck_read catch their own errors and do not reach it.
    ''' </summary>
    Sub Main()
        Dim i, j, k As Integer
        Dim str, vals(100), vals2(100) As String
        Dim temp_str1(8), temp_str2(8) As String

        On Error GoTo 3

        LoadFormLocation()

        i = 1
        read_mapit()
        read_settings()
        read_settings2()
        datacheck_read()

        ' When Data Check.prn could not be read, datacheck_read has already opened P5_1, so the
        ' saved screen is not restored.
        If datacheck_flag Then read_progress()

        ' appname is set only when startup gets this far without an error.
        appname = "TIPU"
        Exit Sub
3:
        MsgBox("TELUM has experienced an error. Please exit and restart.", , "TELUM")
    End Sub

    Sub show_screen()
        Dim screen As Object

        screen.Show()
    End Sub

    Public Sub read_settings()
        Dim vals(100), vals2(100) As String
        Dim i As Integer
        Dim pos, length, j As Integer
        Dim capture As String

        Dim temp_str1(8), temp_str2(8) As String

        i = 1

        FileOpen(9, app_path & "\TELUM_SYS\settings.txt", OpenMode.Input)


        Do While Not EOF(9)
            vals(i) = LineInput(9)
            i += 1
        Loop
        FileClose(9)

        'read frm settings that used in later screens
        For j = 2 To i
            length = Len(vals(j))
            pos = InStr(vals(j), ":")
            ' If a line has no colon, InStr gives 0 and the whole line is kept. For "Number of
            ' zones: 25" the colon is at 16, Mid starts at 17 and gives " 25", and Trim leaves
            ' "25".
            capture = Trim(Mid(vals(j), pos + 1, length))
            vals2(j) = capture

        Next j
        If vals2(3) <> "" Then total_zones = vals2(3)
        If vals2(15) <> "" Then total_land_area = vals2(15)
        If vals2(2) <> "" Then region_name = vals2(2)

        ' Rewritten on every call. If total_zones was never set, the file holds a line of just two
        ' spaces.
        FileOpen(10, app_path & "\DATA\impsettings.txt", OpenMode.Output)
        PrintLine(10, "  " & total_zones)
        FileClose(10)
    End Sub

    Public Sub read_settings2()
        Dim vals(100), vals2(100) As String
        Dim capture As String
        Dim pos, length, i, j, k As Integer
        Dim mystr1, mystr2 As String
        'This subroutine will read the values from settings2.txt file.
        '"Impedance data available" variable has to be set to true in the section Basic Data Input and screens that follow.

        i = 1
        On Error GoTo read_settings2_error
        FileOpen(1, app_path & "\TELUM_SYS\settings2.txt", OpenMode.Input)


        Do While Not EOF(1)
            vals(i) = LineInput(1)
            i += 1
        Loop
        FileClose(1)
        mystr1 = CStr(True)
        'read values from settings2.txt
        For j = 1 To i
            length = Len(vals(j))
            pos = InStr(vals(j), ":")
            capture = Trim(Mid(vals(j), pos + 1, length))
            vals2(j) = capture
        Next j
        'a temporary variable becomes the actual variable if the variable is found
        For j = 1 To i
            If vals2(j) <> "" Then
                Select Case j
                    Case 1
                        yn_imped_data = vals2(j)
                    Case 2
                        avg_imped = vals2(j)
                    Case 3
                        small_imped = vals2(j)
                    Case 4
                        large_imped = vals2(j)
                    Case 5
                        'LINE 2 from settings_2 file
                        pos = 1
                        mystr2 = vals2(j)
                        k = 0
                        Do While k <= 15
                            If k <> 15 And InStr(mystr2, ",") <> 0 Then
                                ' The first 15 values are cut at each comma, and the 16th takes
                                ' whatever remains. For "1,2,...,16", entry 0 is "1" and entry 15
                                ' is "16". With fewer commas, the last value fills the entry after
                                ' them and the later entries keep their previous values.
                                length = InStr(mystr2, ",")
                                If length <> 0 Then
                                    top4x4_imped(k) = Trim(Mid(mystr2, pos, length - 1))
                                    ' Cuts off the value just taken and its comma; the third
                                    ' argument to Mid is only an upper bound on how much text
                                    ' remains.
                                    mystr2 = Mid(mystr2, length + 1, Len(vals2(j)))
                                End If
                            Else
                                ' Reached at k = 15 or once no comma remains. The whole remainder
                                ' becomes one entry, so with more than 16 values entry 15 keeps
                                ' the extra text, commas included. The remainder is then empty,
                                ' and later passes store nothing.
                                length = Len(mystr2)
                                If length <> 0 Then
                                    top4x4_imped(k) = Trim(Mid(mystr2, pos, length))
                                    mystr2 = Mid(mystr2, length + 1, Len(vals2(j)))
                                End If
                            End If
                            k += 1
                        Loop
                    Case 6
                        'LINE 3 from settings_2 file
                        pos = 1
                        mystr2 = vals2(j)
                        k = 0
                        Do While k <= 15
                            If k <> 15 And InStr(mystr2, ",") <> 0 Then
                                length = InStr(mystr2, ",")
                                If length <> 0 Then
                                    bottom4x4_imped(k) = Trim(Mid(mystr2, pos, length - 1))
                                    mystr2 = Mid(mystr2, length + 1, Len(vals2(j)))
                                End If
                            Else
                                length = Len(mystr2)
                                If length <> 0 Then
                                    bottom4x4_imped(k) = Trim(Mid(mystr2, pos, length))
                                    mystr2 = Mid(mystr2, length + 1, Len(vals2(j)))
                                End If
                            End If
                            k += 1
                        Loop
                End Select
            End If
        Next j

        Exit Sub
read_settings2_error:
        mystr1 = CStr(False)
        ' The integer 0 is converted and stored as the string "0" in these String fields and array
        ' entries.
        yn_imped_data = 0
        avg_imped = 0
        small_imped = 0
        large_imped = 0
        For k = 0 To 15
            top4x4_imped(k) = 0
        Next
        For k = 0 To 15
            bottom4x4_imped(k) = 0
        Next

    End Sub

    Sub datacheck_read()
        Dim vals(100) As String
        Dim i, j, pos, length As Integer
        Dim k, cat_index As Integer
        Dim str1, str2, capture As String
        Dim temp_string(100) As String
        Dim length1, length2, startpos, first_space_pos As Integer
        Dim z As String
        Dim first_space_char As String

        On Error GoTo 1
        datacheck_flag = True
        i = 1
        FileOpen(10, app_path & "\TELUM_SYS\Data Check.prn", OpenMode.Input)
        Do While Not EOF(10)
            vals(i) = LineInput(10)
            i += 1
        Loop
        FileClose(10)

        'read values from datacheck and save in temp_string(j)
        For j = 2 To 34
            If j <> 29 Then
                length = Len(vals(j))
                pos = InStr(vals(j), ";")
                temp_string(j) = Trim(Mid(vals(j), pos + 1, length))
            End If

        Next j
        pos = 18

        str1 = vals(32)
        str2 = Left(str1, 18)
        length = Len(str1)
        k = 18
        For cat_index = 1 To 8
            For i = k To length
                str2 = Mid(str1, i, 1)
                If str2 = " " Then
                    Exit For 'no data, so exit
                Else
                    curr_empl_cat(cat_index) += Mid(str1, i, 1)
                End If
            Next
            ' If a name ran to the end of the line with no space, i is length+1 here, so later
            ' names start past the end and stay empty.
            k = i + 7
            If k > 60 Then Exit For
        Next
        ' Empty categories are shown as "-".
        For i = 1 To 8
            If curr_empl_cat(i) = "" Then curr_empl_cat(i) = "-"
        Next
        ' Rows stop early at a line whose first 23 characters read "HOUSEHOLD CORRELATIONS" or are
        ' blank. Each row is split on runs of spaces into tokens 0–8. For "A  1.0 2", token 0 is
        ' "A", token 1 is "1.0" and token 2 is "2". Characters are appended to the existing
        ' entries, not assigned.
        For j = 39 To 46
            pos = 8
            first_space_pos = 1
            str1 = vals(j)
            capture = Trim(Mid(vals(j), 1, 23))
            If capture = "HOUSEHOLD CORRELATIONS" Or capture = "" Then Exit For
            length2 = Len(str1)
            For k = 0 To 8
                For i = first_space_pos To length2
                    str2 = Mid(vals(j), i, 1)
                    If str2 <> " " Then
                        Select Case j
                            Case 39
                                corr_text_value1(k) = corr_text_value1(k) + str2
                            Case 40
                                corr_text_value2(k) = corr_text_value2(k) + str2
                            Case 41
                                corr_text_value3(k) = corr_text_value3(k) + str2
                            Case 42
                                corr_text_value4(k) = corr_text_value4(k) + str2
                            Case 43
                                corr_text_value5(k) = corr_text_value5(k) + str2
                            Case 44
                                corr_text_value6(k) = corr_text_value6(k) + str2
                            Case 45
                                corr_text_value7(k) = corr_text_value7(k) + str2
                            Case 46
                                corr_text_value8(k) = corr_text_value8(k) + str2
                        End Select
                        ' A token ends when the next character is a space or the line ends, and
                        ' the scan for the next token resumes just after it.
                        z = Mid(vals(j), i + 1, 1)
                        If z = " " Or z = "" Then
                            first_space_pos = i + 1
                            Exit For
                        End If
                    End If
                Next
            Next
        Next

        For j = 1 To 34
            If temp_string(j) <> "" Then
                Select Case j
                    Case 2
                        If temp_string(j) <> "#DIV/0!" Then
                            HH = temp_string(j)
                        Else
                            HH = "-"
                        End If
                    Case 3
                        If temp_string(j) <> "#DIV/0!" Then
                            EMP = temp_string(j)
                        Else
                            EMP = "-"
                        End If
                    Case 4
                        If temp_string(j) <> "#DIV/0!" Then
                            HH_emp = temp_string(j)
                        Else
                            HH_emp = "-"
                        End If
                    Case 5
                        If temp_string(j) <> "#DIV/0!" Then
                            HH_pop = temp_string(j)
                        Else
                            HH_pop = "-"
                        End If
                    Case 6 To 13
                        If temp_string(j) <> "#DIV/0!" Then
                            HCat_HH(j - 5) = temp_string(j)
                        Else
                            HCat_HH(j - 5) = "-"
                        End If

                    Case 16
                        totCPop_HH = temp_string(j)
                    Case 17
                        totCPop_Emp = temp_string(j)
                    Case 18
                        fstCTotPop = temp_string(j)
                    Case 19
                        fstCTotEmp = temp_string(j)
                    Case 22
                        totLandUse = temp_string(j)
                    Case 25
                        pctTotHH = temp_string(j)
                    Case 26
                        pctTotEmp = temp_string(j)
                    Case 27
                        pctTotPop = temp_string(j)
                    Case 28
                        pctFstTotEmp = temp_string(j)
                    Case 30
                        tot_curr_pop = temp_string(j)
                    Case 31
                        fst_fore_pop = temp_string(j)
                    Case 33
                        tot_curr_emp = temp_string(j)
                    Case 34
                        fst_fore_emp = temp_string(j)
                End Select
            End If
        Next
        Exit Sub

1:
        ' Shows P5_1 whenever the data check file could not be read or parsed.
        P5_1.Show()
        datacheck_flag = False
        Exit Sub


    End Sub


    ''' <summary>
    ''' Opens the form that matches a saved screen name and returns no value. Most keys are
    ''' lower-case form names that open the form of the same name. The upper-case "P1_11" and
    ''' "P4_24" open P5_15 and P4_28 instead.
    ''' </summary>
    Public Function find_screen_name(ByRef screen_name As String)
        Dim p5_40_screen As Object
        Select Case screen_name

            Case "P1_11"
                P5_15.Show()
            Case "P4_24"
                P4_28.Show()
            Case "p5_15"
                P5_15.Show()
            Case "p4_28"
                P4_28.Show()
            Case "p4_29"
                P4_29.Show()
            Case "p4_30"
                P4_30.Show()
            Case "p4_30_1"
                P4_30_1.Show()
            Case "p4_30_2"
                P4_30_2.Show()
            Case "p4_30_3"
                P4_30_3.Show()
            Case "p4_30_a"
                P4_30_a.Show()
            Case "p4_30_b"
                P4_30_b.Show()
            Case "p4_30_c"
                P4_30_c.Show()
            Case "p4_30_d"
                P4_30_D.Show()
            Case "p4_30_e"
                P4_30_E.Show()
            Case "p4_31_a"
                P4_31_A.Show()
            Case "p4_31_b"
                P4_31_B.Show()
            Case "p4_31_c"
                P4_31_C.Show()
            Case "p5_1"
                P5_1.Show()
            Case "p5_2"
                P5_2.Show()
            Case "p5_3"
                P5_3.Show()
            Case "p5_29"
                P5_29.Show()
            Case "p5_30"
                P5_30.Show()
            Case "p5_30_1"
                P5_30_1.Show()
            Case "p5_30_1a"
                P5_30_1A.Show()
            Case "p5_30_1b"
                P5_30_1B.Show()
            Case "p5_30_1c"
                P5_30_1C.Show()
            Case "p5_30_1d"
                P5_30_1D.Show()
            Case "p5_30_1e"
                P5_30_1E.Show()
            Case "p5_30_1f"
                P5_30_1F.Show()
            Case "p5_30_2"
                P5_30_2.Show()
            Case "p5_30_3"
                P5_30_3.Show()
            Case "p5_30_4"
                P5_30_4.Show()
            Case "p5_30_5"
                P5_30_5.Show()
            Case "p5_30_6"
                P5_30_6.Show()
            Case "p5_30_7"
                P5_30_7.Show()
            Case "p5_30_8"
                P5_30_8.Show()
            Case "p5_30_a"
                P5_30_A.Show()
            Case "p5_30_b"
                P5_30_B.Show()
            Case "p5_31"
                P5_31.Show()
            Case "p5_31_a"
                P5_31_A.Show()
            Case "p5_31_b"
                P5_31_B.Show()
            Case "p5_31_c"
                P5_31_C.Show()
            Case "p5_32"
                P5_32.Show()
            Case "p5_32a"
                P5_32A.Show()
            Case "p5_32_c"
                P5_32_C.Show()
            Case "p5_32_d"
                P5_32_D.Show()
            Case "p5_32_e"
                P5_32_E.Show()
            Case "p5_33"
                P5_33.Show()
            Case "p5_34"
                P5_34.Show()
            Case "p5_40"
                p5_40_screen.Show()
            Case "mapit_4"
                mapit_4.Show()
            Case "mapit_5"
                mapit_5.Show()
            Case "mapit_5_1"
                mapit_5_1.Show()
            Case "mapit_6"
                mapit_6.Show()
            Case "mapit_7"
                mapit_7.Show()
            Case "mapit_8"
                mapit_8.Show()
            Case "mapit_9"
                mapit_9.Show()
            Case "mapit_10"
                Mapit_10.Show()
            Case "mapit_11"
                mapit_11.Show()
            Case "mapit_12"
                mapit_12.Show()
            ' Any unrecognised name, including an empty first line in the progress file, opens
            ' P5_30.
            Case Else

                P5_30.Show()
        End Select
    End Function

    ''' <summary>
    ''' Reads the first 8 lines of mapit.txt, takes the text after each colon and converts it to
    ''' Boolean. Any error, such as a missing file, ends the sub without a message, and flags not
    ''' yet assigned keep their previous values.
    ''' </summary>
    Public Sub read_mapit()
        'This sub will be reading the map highlight settings from mapit.txt.
        Dim i, j, pos, length As Integer
        Dim vals(800), vals2(800) As String

        On Error GoTo 1
        i = 1

        FileOpen(10, app_path & "\TELUM_SYS\mapit.txt", OpenMode.Input)

        Do While Not EOF(10)
            vals(i) = LineInput(10)
            i += 1
        Loop
        FileClose(10)

        For j = 1 To 8
            length = Len(vals(j))
            pos = InStr(vals(j), ":")

            vals2(j) = Trim(Mid(vals(j), pos + 1, length))
        Next j
        ' Each string is implicitly converted: "True"/"False" in any case, or a number where
        ' non-zero means True. An empty value, as from a short file, raises an error, so flags
        ' already assigned stay set and the rest are skipped.
        usingMapit(0) = vals2(1)
        usingMapit(1) = vals2(2)
        hiliteLargestZone(0) = vals2(3)
        hiliteLargestZone(1) = vals2(4)
        hiliteTotalEmp(0) = vals2(5)
        hiliteTotalEmp(1) = vals2(6)
        hiliteTotalHH(0) = vals2(7)
        hiliteTotalHH(1) = vals2(8)
        Exit Sub
1:
    End Sub


    ''' <summary>
    ''' Cuts a decimal string at its first "." without rounding, unless the whole-number part is "0"
    ''' or empty. "12.75" gives "12", "7" gives "7", "0.5" stays "0.5" and ".5" stays ".5". Only the
    ''' first two parts are used, so "1.2.3" gives "1".
    ''' </summary>
    Public Function DoubleToInteger(ByVal pDoubleValue As String) As String
        Dim strArr() As String
        Dim strInteger As String
        strArr = pDoubleValue.Split(".")
        If strArr.Length = 1 Then
            strInteger = strArr(0)
        Else
            If strArr(0) = "0" Then
                strInteger = strArr(0) & "." & strArr(1)
            ElseIf strArr(0) <> "" Then
                strInteger = strArr(0)
            Else
                strInteger = "." & strArr(1)
            End If
        End If

        Return strInteger
    End Function


End Module
