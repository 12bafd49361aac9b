' Loads a calibration run's inputs into module-wide state, then opens the screen recorded in
' progress3.txt. Main opens parameters.mdb and parmfiles.mdb and keeps each recordset in a public
' field. It reads settings.txt into the region, year and category globals and copies them into
' calib_settings. It loads the 8x8 matrix from output.prn and pulls switches and parameter values
' from record ID 1 of each parameter table, closing each of those recordsets once read.
' read_settings must run before calib_settings is written, because that write takes its values
' from the globals; the text files are all parsed by line position, keeping the trimmed text after
' each line's first colon.
Option Explicit On
Imports System.IO
Module modCalib

Public f_exit As String
Public f_back As String

Public username As String
Public vacant_flag As String
Public streets_flag As String
Public residential_flag As String
Public commercial_flag As String
Public basic_flag As String
Public usable_flag As String
Public unusable_flag As String
    Public total_land_flag As String

Public data_check_emp As Integer
Public data_check_hh As Integer
Public data_check_land_use As Integer
Public data_check As Integer

Public region_name As String
Public zone_number As String
Public population_number As String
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
Public empl_hh_ratio As String
Public empl_hh_inc As String
Public unemp_rate As String
Public net_comm_rate As String
Public reg_jobs_per_empl As String
Public tot_num_jobs As String
Public tot_num_per_empl As String
Public ratio_job_to_empl As String
Public yn_imped_data As String
Public avg_imped As String
Public small_imped As String
Public large_imped As String

Public found As Boolean
Public HH As String
Public EMP As String
Public HH_emp As String
Public HH_pop As String
Public totCPop_HH As String
Public totCPop_Emp As String
Public fstCTotPop As String
Public fstCTotEmp As String
Public totLandUse As String
Public pctTotHH As String
Public pctTotEmp As String
Public pctTotPop As String
Public pctFstTotEmp As String
Public avg_imped_txt As String
Public small_imped_txt As String
Public large_imped_txt As String

Public err_flag As Boolean
Public datacheck_flag As Boolean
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

Public tot_curr_pop As String
Public fst_fore_pop As String
Public tot_curr_emp As String
Public fst_fore_emp As String

Public timeticker As Integer

Public total_zones As String

Public tipu_screen_name As String

''' <summary>
''' Main opens this on TELUM_SYS\parameters.mdb. Each of its recordsets is read once at startup and
''' then closed by the sub that read it, so any later use needs a fresh OpenRecordset.
''' </summary>
Public parameters As DAO.Database
Public calib_settings As DAO.Recordset
Public conv_matrix_output As DAO.Recordset
Public dcalib_switches As DAO.Recordset
Public dparm_A_values As DAO.Recordset
Public dparm_B_hhcat4 As DAO.Recordset
Public dparm_B_hhcat5 As DAO.Recordset
Public dparm_B_hhcat6 As DAO.Recordset
Public dparm_B_hhcat7 As DAO.Recordset
Public dparm_B_hhcat8 As DAO.Recordset
Public ecalib_switches As DAO.Recordset
Public eparm_values As DAO.Recordset

''' <summary>
''' Main opens this on TELUM_SYS\parmfiles.mdb. No code in this module reads these recordsets; they
''' stay open until CleanDatabase closes them.
''' </summary>
Public parmfiles As DAO.Database
Public emprese_temp As DAO.Recordset
Public emprese1 As DAO.Recordset
Public emprese2 As DAO.Recordset
Public emprese3 As DAO.Recordset
Public emprese4 As DAO.Recordset
Public emprese5 As DAO.Recordset
Public emprese6 As DAO.Recordset
Public emprese7 As DAO.Recordset
Public emprese8 As DAO.Recordset
Public parmse_temp As DAO.Recordset
Public parmse1 As DAO.Recordset
Public parmse2 As DAO.Recordset
Public parmse3 As DAO.Recordset
Public parmse4 As DAO.Recordset
Public parmse5 As DAO.Recordset
Public parmse6 As DAO.Recordset
Public parmse7 As DAO.Recordset
Public parmse8 As DAO.Recordset
Public drmres_temp As DAO.Recordset
Public drmres1 As DAO.Recordset
Public drmres2 As DAO.Recordset
Public drmres3 As DAO.Recordset
Public drmres4 As DAO.Recordset
Public drmres5 As DAO.Recordset
Public drmres6 As DAO.Recordset
Public drmres7 As DAO.Recordset
Public drmres8 As DAO.Recordset
Public parmsh_temp As DAO.Recordset
Public parmsh1 As DAO.Recordset
Public parmsh2 As DAO.Recordset
Public parmsh3 As DAO.Recordset
Public parmsh4 As DAO.Recordset
Public parmsh5 As DAO.Recordset
Public parmsh6 As DAO.Recordset
Public parmsh7 As DAO.Recordset
Public parmsh8 As DAO.Recordset
Public estatsumm_temp As DAO.Recordset
Public hstatsumm_temp As DAO.Recordset
Public estatsumm1 As DAO.Recordset
Public estatsumm2 As DAO.Recordset
Public estatsumm3 As DAO.Recordset
Public estatsumm4 As DAO.Recordset
Public estatsumm5 As DAO.Recordset
Public estatsumm6 As DAO.Recordset
Public estatsumm7 As DAO.Recordset
Public estatsumm8 As DAO.Recordset
Public hstatsumm1 As DAO.Recordset
Public hstatsumm2 As DAO.Recordset
Public hstatsumm3 As DAO.Recordset
Public hstatsumm4 As DAO.Recordset
Public hstatsumm5 As DAO.Recordset
Public hstatsumm6 As DAO.Recordset
Public hstatsumm7 As DAO.Recordset
Public hstatsumm8 As DAO.Recordset

Public r2_lnd_con As String
Public r2_bas_con As String
Public r2_com_con As String

''' <summary>
''' The e_ values come from record eparmID = 1 of eparm_values, and the d_ values from record
''' dparmID = 1 of dparm_A_values.
''' </summary>
Public e_tr_func As String
Public e_beta As String
Public e_emp_attr As String
Public e_land_attr As String
Public e_lag_term As String
Public d_tr_func As String
Public d_beta As String
Public d_vac_dev_land As String
Public d_pct_dev_land As String
Public d_res_attr As String
Public d_lag_term As String

''' <summary>
''' The e_ names hold record ecalibID = 1 of ecalib_switches, and the d_ names hold record dcalibID
''' = 1 of dcalib_switches. e_num_hh_var has no d_ counterpart, and d_lag_hh has no e_ one.
''' </summary>
Public e_calib_run As String
Public e_std_run As String
Public e_num_lu_var As String
Public e_num_hh_var As String
Public e_scale_imped As String
Public e_corr_func As String
Public e_travel_func As String
Public e_residuals As String
Public e_output_wktrip As String
Public e_print_std As String
Public e_reg_run As String
Public e_num_parm_examined As String
Public d_calib_run As String
Public d_std_run As String
Public d_num_lu_var As String
Public d_scale_imped As String
Public d_corr_func As String
Public d_travel_func As String
Public d_residuals As String
Public d_output_wktrip As String
Public d_print_std As String
Public d_reg_run As String
Public d_num_parm_examined As String
Public d_lag_hh As String


Public Declare Function GetActiveWindow Lib "user32" () As Long
Public Declare Function closeActiveWindow Lib "user32" () As Long
Public Declare Function IsWindow Lib "user32" (ByVal hwnd As Long) As Long

Public Const WAIT_FAILED = -1&
Public Const WAIT_OBJECT_0 = 0&
Public Const WAIT_ABANDONED = &H80&
Public Const WAIT_TIMEOUT = &H102&

''' <summary>
''' Equals the first bound of residential, commercial and industrial, which therefore take indexes 0
''' to 801.
''' </summary>
Public Const MAXZONES = 801

''' <summary>
''' VB6's red as an OLE colour, for the t-values that P6_53 marks.
''' </summary>
Public Const vbRed As Integer = &HFF

Public Const IGNORE = 0&
Public Const INFINITE = -1&

''' <summary>
''' Window show-state codes numbered as the Windows ShowWindow call numbers them. No code in this
''' module passes them anywhere.
''' </summary>
Public Const SW_HIDE = 0&
Public Const SW_SHOWNORMAL = 1&
Public Const SW_SHOWMINIMIZED = 2&
Public Const SW_SHOWMAXIMIZED = 3&
Public Const SW_SHOWNOACTIVATE = 4&
Public Const SW_SHOW = 5&
Public Const SW_MINIMIZE = 6&
Public Const SW_SHOWMINNOACTIVE = 7&
Public Const SW_SHOWNA = 8&
Public Const SW_RESTORE = 9&

''' <summary>
''' Every file and database path in this module is app_path plus \TELUM_SYS\..., so the TELUM_SYS
''' folder must sit in the application's own directory.
''' </summary>
Public app_path As String = My.Application.Info.DirectoryPath
Public missing_data_flag(3) As Integer
Public household_Category(8) As String
Public employment_category(8) As String
Public land_use_type(8) As String
Public top4x4_imped(15) As String
Public bottom4x4_imped(15) As String
Public HCat_HH(8) As String
Public corr_text_value1(8) As String
Public corr_text_value2(8) As String
Public corr_text_value3(8) As String
Public corr_text_value4(8) As String
Public corr_text_value5(8) As String
Public corr_text_value6(8) As String
Public corr_text_value7(8) As String
Public corr_text_value8(8) As String
Public top4x4_imped_txt_1(3) As String
Public top4x4_imped_txt_2(3) As String
Public top4x4_imped_txt_3(3) As String
Public top4x4_imped_txt_4(3) As String
Public bottom4x4_imped_txt_1(3) As String
Public bottom4x4_imped_txt_2(3) As String
Public bottom4x4_imped_txt_3(3) As String
Public bottom4x4_imped_txt_4(3) As String
Public curr_empl_cat(8) As String
Public lag_empl_cat(8) As String
Public empcat_chk(7) As Integer
Public hhlowcat_chk(7) As Integer
Public hhhighcat_chk(7) As Integer
''' <summary>
''' Rows 1 to 8 are the first eight lines of output.prn, and columns 1 to 8 are each line's
''' 10-character fields. Index 0 stays unused on both sides.
''' </summary>
Public conv_matrix(8, 8) As String
''' <summary>
''' d_hhcatN holds the N by N table from dparm_B_hhcat_N, indexed (hhcatID, column number) from 1.
''' Row and column 0 stay unused.
''' </summary>
Public d_hhcat8(8, 8) As String
Public d_hhcat7(7, 7) As String
Public d_hhcat6(6, 6) As String
Public d_hhcat5(5, 5) As String
Public d_hhcat4(4, 4) As String

Public res_regress_value1(0 To 6) As String
Public res_regress_value2(0 To 6) As String
Public res_regress_value3(0 To 6) As String
Public res_regress_value4(0 To 6) As String
Public res_regress_value5(0 To 6) As String
Public res_regress_value6(0 To 6) As String
Public res_regress_value7(0 To 6) As String
Public res_regress_value8(0 To 6) As String
Public res_regress_value9(0 To 6) As String
Public res_regress_value10(0 To 6) As String

Public res_regress_val1 As String
Public res_regress_val2 As String
Public res_regress_val3 As String
Public res_regress_val4 As String
Public res_regress_val5 As String
Public res_regress_val6 As String

Public bas_regress_value1(0 To 6) As String
Public bas_regress_value2(0 To 6) As String
Public bas_regress_value3(0 To 6) As String
Public bas_regress_value4(0 To 6) As String
Public bas_regress_value5(0 To 6) As String
Public bas_regress_value6(0 To 6) As String
Public bas_regress_value7(0 To 6) As String
Public bas_regress_value8(0 To 6) As String
Public bas_regress_value9(0 To 6) As String

Public bas_regress_val1 As String
Public bas_regress_val2 As String
Public bas_regress_val3 As String
Public bas_regress_val4 As String
Public bas_regress_val5 As String
Public bas_regress_val6 As String

Public com_regress_value1(0 To 6) As String
Public com_regress_value2(0 To 6) As String
Public com_regress_value3(0 To 6) As String
Public com_regress_value4(0 To 6) As String
Public com_regress_value5(0 To 6) As String
Public com_regress_value6(0 To 6) As String
Public com_regress_value7(0 To 6) As String
Public com_regress_value8(0 To 6) As String
Public com_regress_value9(0 To 6) As String

Public com_regress_val1 As String
Public com_regress_val2 As String
Public com_regress_val3 As String
Public com_regress_val4 As String
Public com_regress_val5 As String
Public com_regress_val6 As String

Public usingMapit(1) As Boolean
Public hiliteLargestZone(1) As Boolean
Public hiliteTotalEmp(1) As Boolean
Public hiliteTotalHH(1) As Boolean
''' <summary>
''' The first index runs 0 to 801 to match MAXZONES; the second runs 0 to 3.
''' </summary>
Public residential(801, 3) As String
Public commercial(801, 3) As String
Public industrial(801, 3) As String

Public numfile As Integer
Public success As Boolean

Public calib_processing As Integer
Public boolMapItTxt As Boolean

Public mapit_prior_screen As String

Public appname As String

Public option_calib_exit_flag As Boolean
Public option_calib_rerun_flag As Boolean
Public option_calib_view_flag As Boolean

Public Function gforceSTR(ByRef okstr As String, ByRef keyAsciix As Integer) As Integer
    Dim keychar As String
    Dim keycode As Integer

    ' Control codes below 32, such as backspace (8) and Enter (13), are returned unchanged, so
    ' they are never rejected by the okstr check.
    If keyAsciix < 32 Then
        gforceSTR = keyAsciix
    Else
        ' Printable keys are upper-cased before the lookup, so okstr must list letters in upper
        ' case, and an accepted letter comes back as its upper-case code ("x" with "X" in okstr
        ' returns 88). With okstr "0123456789", a "5" returns 53. An "a" becomes "A", is not
        ' found, returns 0 and shows the message.
        keychar = Chr(keyAsciix)
        keychar = UCase(keychar)
        keycode = Asc(keychar)
        If InStr(okstr, keychar) <> 0 Then
            gforceSTR = keycode
        Else
            gforceSTR = 0
            MsgBox("Please enter a number.", MsgBoxStyle.OkOnly, "TELUM")
        End If
    End If
End Function

Public Sub read_progress()
    Dim cur As Integer
    Dim j As Integer
    Dim line(100) As String

    ' Any failure below jumps to Error_handler and opens P6_1 instead of the saved screen. This
    ' includes a missing progress3.txt and a file longer than the 100 lines that line() can hold.
    On Error GoTo Error_handler
    cur = FreeFile()
    FileOpen(cur, app_path & "\TELUM_SYS\progress3.txt", OpenMode.Input)
    j = 1
    Do Until EOF(cur)
        line(j) = LineInput(cur)
        j = j + 1
    Loop
    FileClose(cur)

    ' Only the first line is used. An empty file leaves line(1) unset; that matches no key, so
    ' find_screen_name reaches its Case Else unless ERR_CALIB.txt exists.
    tipu_screen_name = line(1)
    find_screen_name(line(1))
    Exit Sub

Error_handler:
    P6_1.Show()
End Sub

Public Sub create_textfile()
    ' Writes settings2.txt in the exact line order that read_settings2 selects by: flag, average,
    ' smallest, largest, then the two 16-value lists. Each label ends with a colon, and the reader
    ' keeps only the trimmed text after the first colon. OpenMode.Output replaces any existing
    ' file.
    Dim cur As Integer = FreeFile()

    FileOpen(cur, app_path & "\TELUM_SYS\settings2.txt", OpenMode.Output)
    PrintLine(cur, "Is there impedance data available: " & yn_imped_data)
    PrintLine(cur, "The average zone-to-zone impedance: " & avg_imped)
    PrintLine(cur, "The smallest zone-to-zone impedance: " & small_imped)
    PrintLine(cur, "The largest zone-to-zone impedance: " & large_imped)
    ' The sixteen entries are joined with commas in index order 0 to 15, which read_settings2
    ' splits back into the same slots.
    PrintLine(cur, "The top 4x4 from the impedance table: " & top4x4_imped(0) & "," & top4x4_imped(1) & "," & top4x4_imped(2) & "," & top4x4_imped(3) & "," & top4x4_imped(4) & "," & top4x4_imped(5) & "," & top4x4_imped(6) & "," & top4x4_imped(7) & "," & top4x4_imped(8) & "," & top4x4_imped(9) & "," & top4x4_imped(10) & "," & top4x4_imped(11) & "," & top4x4_imped(12) & "," & top4x4_imped(13) & "," & top4x4_imped(14) & "," & top4x4_imped(15))
    PrintLine(cur, "The bottom 4x4 from the impedance table: " & bottom4x4_imped(0) & "," & bottom4x4_imped(1) & "," & bottom4x4_imped(2) & "," & bottom4x4_imped(3) & "," & bottom4x4_imped(4) & "," & bottom4x4_imped(5) & "," & bottom4x4_imped(6) & "," & bottom4x4_imped(7) & "," & bottom4x4_imped(8) & "," & bottom4x4_imped(9) & "," & bottom4x4_imped(10) & "," & bottom4x4_imped(11) & "," & bottom4x4_imped(12) & "," & bottom4x4_imped(13) & "," & bottom4x4_imped(14) & "," & bottom4x4_imped(15))
    FileClose(cur)
End Sub

Public Sub Main()
Dim corr_row(8) As String
Dim corr_col(8) As String

Call ModGlobal.LoadFormLocation()

' Neither Main nor the subs it calls here, up to read_progress, have an error handler. A missing
' database, table or settings file therefore ends startup with an exception.
parameters = UpgradeSupport.DAODBEngine_definst.OpenDatabase(app_path & "\TELUM_SYS\parameters.mdb")
calib_settings = parameters.OpenRecordset("calib_settings", DAO.RecordsetTypeEnum.dbOpenDynaset)
conv_matrix_output = parameters.OpenRecordset("conv_matrix_output", DAO.RecordsetTypeEnum.dbOpenDynaset)
dcalib_switches = parameters.OpenRecordset("dcalib_switches", DAO.RecordsetTypeEnum.dbOpenDynaset)
dparm_A_values = parameters.OpenRecordset("dparm_A_values", DAO.RecordsetTypeEnum.dbOpenDynaset)
dparm_B_hhcat4 = parameters.OpenRecordset("dparm_B_hhcat_4", DAO.RecordsetTypeEnum.dbOpenDynaset)
dparm_B_hhcat5 = parameters.OpenRecordset("dparm_B_hhcat_5", DAO.RecordsetTypeEnum.dbOpenDynaset)
dparm_B_hhcat6 = parameters.OpenRecordset("dparm_B_hhcat_6", DAO.RecordsetTypeEnum.dbOpenDynaset)
dparm_B_hhcat7 = parameters.OpenRecordset("dparm_B_hhcat_7", DAO.RecordsetTypeEnum.dbOpenDynaset)
dparm_B_hhcat8 = parameters.OpenRecordset("dparm_B_hhcat_8", DAO.RecordsetTypeEnum.dbOpenDynaset)
ecalib_switches = parameters.OpenRecordset("ecalib_switches", DAO.RecordsetTypeEnum.dbOpenDynaset)
eparm_values = parameters.OpenRecordset("eparm_values", DAO.RecordsetTypeEnum.dbOpenDynaset)

parmfiles = UpgradeSupport.DAODBEngine_definst.OpenDatabase(app_path & "\TELUM_SYS\parmfiles.mdb")
emprese_temp = parmfiles.OpenRecordset("emprese_temp", DAO.RecordsetTypeEnum.dbOpenDynaset)
emprese1 = parmfiles.OpenRecordset("emprese1", DAO.RecordsetTypeEnum.dbOpenDynaset)
emprese2 = parmfiles.OpenRecordset("emprese2", DAO.RecordsetTypeEnum.dbOpenDynaset)
emprese3 = parmfiles.OpenRecordset("emprese3", DAO.RecordsetTypeEnum.dbOpenDynaset)
emprese4 = parmfiles.OpenRecordset("emprese4", DAO.RecordsetTypeEnum.dbOpenDynaset)
emprese5 = parmfiles.OpenRecordset("emprese5", DAO.RecordsetTypeEnum.dbOpenDynaset)
emprese6 = parmfiles.OpenRecordset("emprese6", DAO.RecordsetTypeEnum.dbOpenDynaset)
emprese7 = parmfiles.OpenRecordset("emprese7", DAO.RecordsetTypeEnum.dbOpenDynaset)
emprese8 = parmfiles.OpenRecordset("emprese8", DAO.RecordsetTypeEnum.dbOpenDynaset)
parmse_temp = parmfiles.OpenRecordset("parmse_temp", DAO.RecordsetTypeEnum.dbOpenDynaset)
parmse1 = parmfiles.OpenRecordset("parmse1", DAO.RecordsetTypeEnum.dbOpenDynaset)
parmse2 = parmfiles.OpenRecordset("parmse2", DAO.RecordsetTypeEnum.dbOpenDynaset)
parmse3 = parmfiles.OpenRecordset("parmse3", DAO.RecordsetTypeEnum.dbOpenDynaset)
parmse4 = parmfiles.OpenRecordset("parmse4", DAO.RecordsetTypeEnum.dbOpenDynaset)
parmse5 = parmfiles.OpenRecordset("parmse5", DAO.RecordsetTypeEnum.dbOpenDynaset)
parmse6 = parmfiles.OpenRecordset("parmse6", DAO.RecordsetTypeEnum.dbOpenDynaset)
parmse7 = parmfiles.OpenRecordset("parmse7", DAO.RecordsetTypeEnum.dbOpenDynaset)
parmse8 = parmfiles.OpenRecordset("parmse8", DAO.RecordsetTypeEnum.dbOpenDynaset)
drmres_temp = parmfiles.OpenRecordset("drmres_temp", DAO.RecordsetTypeEnum.dbOpenDynaset)
drmres1 = parmfiles.OpenRecordset("drmres1", DAO.RecordsetTypeEnum.dbOpenDynaset)
drmres2 = parmfiles.OpenRecordset("drmres2", DAO.RecordsetTypeEnum.dbOpenDynaset)
drmres3 = parmfiles.OpenRecordset("drmres3", DAO.RecordsetTypeEnum.dbOpenDynaset)
drmres4 = parmfiles.OpenRecordset("drmres4", DAO.RecordsetTypeEnum.dbOpenDynaset)
drmres5 = parmfiles.OpenRecordset("drmres5", DAO.RecordsetTypeEnum.dbOpenDynaset)
drmres6 = parmfiles.OpenRecordset("drmres6", DAO.RecordsetTypeEnum.dbOpenDynaset)
drmres7 = parmfiles.OpenRecordset("drmres7", DAO.RecordsetTypeEnum.dbOpenDynaset)
drmres8 = parmfiles.OpenRecordset("drmres8", DAO.RecordsetTypeEnum.dbOpenDynaset)
parmsh_temp = parmfiles.OpenRecordset("parmsh_temp", DAO.RecordsetTypeEnum.dbOpenDynaset)
parmsh1 = parmfiles.OpenRecordset("parmsh1", DAO.RecordsetTypeEnum.dbOpenDynaset)
parmsh2 = parmfiles.OpenRecordset("parmsh2", DAO.RecordsetTypeEnum.dbOpenDynaset)
parmsh3 = parmfiles.OpenRecordset("parmsh3", DAO.RecordsetTypeEnum.dbOpenDynaset)
parmsh4 = parmfiles.OpenRecordset("parmsh4", DAO.RecordsetTypeEnum.dbOpenDynaset)
parmsh5 = parmfiles.OpenRecordset("parmsh5", DAO.RecordsetTypeEnum.dbOpenDynaset)
parmsh6 = parmfiles.OpenRecordset("parmsh6", DAO.RecordsetTypeEnum.dbOpenDynaset)
parmsh7 = parmfiles.OpenRecordset("parmsh7", DAO.RecordsetTypeEnum.dbOpenDynaset)
parmsh8 = parmfiles.OpenRecordset("parmsh8", DAO.RecordsetTypeEnum.dbOpenDynaset)
estatsumm_temp = parmfiles.OpenRecordset("estatsumm_temp", DAO.RecordsetTypeEnum.dbOpenDynaset)
hstatsumm_temp = parmfiles.OpenRecordset("hstatsumm_temp", DAO.RecordsetTypeEnum.dbOpenDynaset)
estatsumm1 = parmfiles.OpenRecordset("estatsumm1", DAO.RecordsetTypeEnum.dbOpenDynaset)
estatsumm2 = parmfiles.OpenRecordset("estatsumm2", DAO.RecordsetTypeEnum.dbOpenDynaset)
estatsumm3 = parmfiles.OpenRecordset("estatsumm3", DAO.RecordsetTypeEnum.dbOpenDynaset)
estatsumm4 = parmfiles.OpenRecordset("estatsumm4", DAO.RecordsetTypeEnum.dbOpenDynaset)
estatsumm5 = parmfiles.OpenRecordset("estatsumm5", DAO.RecordsetTypeEnum.dbOpenDynaset)
estatsumm6 = parmfiles.OpenRecordset("estatsumm6", DAO.RecordsetTypeEnum.dbOpenDynaset)
estatsumm7 = parmfiles.OpenRecordset("estatsumm7", DAO.RecordsetTypeEnum.dbOpenDynaset)
estatsumm8 = parmfiles.OpenRecordset("estatsumm8", DAO.RecordsetTypeEnum.dbOpenDynaset)
hstatsumm1 = parmfiles.OpenRecordset("hstatsumm1", DAO.RecordsetTypeEnum.dbOpenDynaset)
hstatsumm2 = parmfiles.OpenRecordset("hstatsumm2", DAO.RecordsetTypeEnum.dbOpenDynaset)
hstatsumm3 = parmfiles.OpenRecordset("hstatsumm3", DAO.RecordsetTypeEnum.dbOpenDynaset)
hstatsumm4 = parmfiles.OpenRecordset("hstatsumm4", DAO.RecordsetTypeEnum.dbOpenDynaset)
hstatsumm5 = parmfiles.OpenRecordset("hstatsumm5", DAO.RecordsetTypeEnum.dbOpenDynaset)
hstatsumm6 = parmfiles.OpenRecordset("hstatsumm6", DAO.RecordsetTypeEnum.dbOpenDynaset)
hstatsumm7 = parmfiles.OpenRecordset("hstatsumm7", DAO.RecordsetTypeEnum.dbOpenDynaset)
hstatsumm8 = parmfiles.OpenRecordset("hstatsumm8", DAO.RecordsetTypeEnum.dbOpenDynaset)
appname = "CALIB"

' Order matters: read_settings fills the globals that load_calib_settings writes. Each of the
' seven recordset readers after it closes the recordsets it uses, so none can run a second time
' without its table being reopened.
Call read_settings()
Call load_calib_settings()
Call load_conv_matrix_output()
Call read_dcalib_switches()
Call read_dparm_A_values()
Call read_dparm_hhcat()
Call read_ecalib_switches()
Call read_eparm_values()

Call load_mapit_and_lancon_files.load_mapit_text()
' read_progress opens one screen, chosen from progress3.txt or falling back to P6_1, before
' create_emp_crd and create_hh_crd are called.
Call read_progress()

Call create_clb_files.create_emp_crd()
Call create_clb_files.create_hh_crd()

End Sub


Public Sub read_settings()

Dim formatted_line() As String
Dim line() As String
Dim i, j As Integer
Dim cur As Integer
Dim lin_len As Integer
Dim q_mark As Integer
Dim n_bytes As Integer
Dim screen_name As String
Dim num_lu_var As Integer
Dim length As Integer
Dim temp_line As String
Dim temp_line2 As String
Dim addr As Integer
Dim found As Boolean

ReDim line(0 To 100)
ReDim formatted_line(0 To 100)

' Reads every line of settings.txt into line(1) onward, and j ends one past the last line read.
' The array stops at index 100 and there is no error handler, so a missing file or one longer than
' 100 lines raises an exception out of the sub.
j = 1
cur = FreeFile()  ' Next file number.
FileOpen(cur, app_path & "\TELUM_SYS\settings.txt", OpenMode.Input)
Do Until EOF(cur)
    line(j) = LineInput(cur)
    j = j + 1
Loop

FileClose(cur)

For i = 2 To j
    lin_len = Len(line(i))
    q_mark = InStr(line(i), ":")
    formatted_line(i) = Trim(Mid(line(i), q_mark + 1, lin_len))
Next i

For i = 1 To j
    
    ' Blank values are skipped, so the matching global keeps what it held before. The Select picks
    ' the global purely by line number, so adding or removing a line in settings.txt shifts every
    ' later value onto the wrong global.
    If formatted_line(i) = "" Then
    Else
        Select Case i
            
        Case 2
            region_name = formatted_line(i)
        Case 3
            zone_number = formatted_line(i)
        Case 4
            population_number = formatted_line(i)
        Case 5
            curr_year = formatted_line(i)
        Case 6
            lag_year = formatted_line(i)
        Case 7
            curr_yr_empl_type = formatted_line(i)
        Case 8
            lag_yr_empl_type = formatted_line(i)
        Case 9
            ' CInt raises an exception on non-numeric text, and nothing in this sub or in Main
            ' catches it.
            empl_cat_count = CInt(formatted_line(i))
        Case 10
            q_mark = 1
            temp_line = formatted_line(10)
            ' Splits a comma list into slots 1 to 8. Slots 1 to 7 take the text before each comma,
            ' and slot 8 takes whatever is left. With fewer than eight items, the last item lands
            ' in its own slot. For example, "A,B,C" gives 1 = "A", 2 = "B" and 3 = "C", and slots
            ' 4 to 8 keep their earlier values. With more than eight items, slot 8 holds the rest,
            ' commas included.
            For addr = 1 To 8
                If addr = 8 Or InStr(temp_line, ",") = 0 Then
                    lin_len = Len(temp_line)
                    If lin_len = 0 Then

                    Else
                        employment_category(addr) = Trim(Mid(temp_line, q_mark, lin_len))
                        ' Cutting at lin_len + 1, the whole length, leaves temp_line empty, so
                        ' each remaining slot finds nothing and keeps its old value.
                        temp_line = Mid(temp_line, lin_len + 1, Len(formatted_line(10)))

                    End If
                Else
                    lin_len = InStr(temp_line, ",")
                    If lin_len = 0 Then

                    Else

                        employment_category(addr) = Trim(Mid(temp_line, q_mark, lin_len - 1))
                        ' Drops the item and its comma. q_mark stays 1, so each slot reads from
                        ' the start of whatever remains.
                        temp_line = Mid(temp_line, lin_len + 1, Len(formatted_line(10)))
                    End If
                End If
            Next addr
        Case 11
            curr_yr_hh_type = formatted_line(i)
        Case 12
            lag_yr_hh_type = formatted_line(i)
        
        Case 13
            hh_cat_count = CInt(formatted_line(i))
        Case 14
            q_mark = 1
            temp_line = formatted_line(14)
            For addr = 1 To 8
                If addr = 8 Or InStr(temp_line, ",") = 0 Then
                    lin_len = Len(temp_line)
                    If lin_len = 0 Then

                    Else
                        household_Category(addr) = Trim(Mid(temp_line, q_mark, lin_len))
                        temp_line = Mid(temp_line, lin_len + 1, Len(formatted_line(14)))
                    End If
                Else
                    lin_len = InStr(temp_line, ",")
                    If lin_len = 0 Then

                    Else
                        household_Category(addr) = Trim(Mid(temp_line, q_mark, lin_len - 1))
                        temp_line = Mid(temp_line, lin_len + 1, Len(formatted_line(14)))
                    End If
                End If
            Next addr
        Case 15
            total_land_area = formatted_line(i)
        Case 16
            q_mark = 1
            temp_line = formatted_line(16)
            For addr = 1 To 8
                If addr = 8 Or InStr(temp_line, ",") = 0 Then
                    lin_len = Len(temp_line)
                    If lin_len = 0 Then

                    Else
                        land_use_type(addr) = Trim(Mid(temp_line, q_mark, lin_len))
                        temp_line = Mid(temp_line, lin_len + 1, Len(formatted_line(16)))
                    End If
                Else
                    lin_len = InStr(temp_line, ",")
                    If lin_len = 0 Then

                    Else
                        land_use_type(addr) = Trim(Mid(temp_line, q_mark, lin_len - 1))
                        temp_line = Mid(temp_line, lin_len + 1, Len(formatted_line(16)))
                    End If
                End If
            Next addr
        Case 17
            forecast_time_pds = formatted_line(i)
        Case 18
            empl_hh_ratio = formatted_line(i)
        Case 19
            empl_hh_inc = formatted_line(i)
        Case 20
            unemp_rate = formatted_line(i)
        Case 21
            net_comm_rate = formatted_line(i)
        Case 22
            reg_jobs_per_empl = formatted_line(i)
        Case 23
            tot_num_jobs = formatted_line(i)
        Case 24
            tot_num_per_empl = formatted_line(i)
        Case 25
            ratio_job_to_empl = formatted_line(i)
        Case 26
            year_match = formatted_line(i)
        Case Else
            
        End Select
        End If
Next i

found = False


End Sub

Public Sub read_settings2()
Dim i, j As Integer
Dim cur As Integer
Dim line() As String
Dim addr As Integer
Dim lin_len As Integer
Dim q_mark As Integer
Dim n_bytes As Integer
Dim screen_name As String
Dim length As Integer
Dim temp_line As String
Dim temp_line2 As String
Dim formatted_line() As String

ReDim line(0 To 100)
ReDim formatted_line(0 To 100)

j = 1
' Any error, including a missing settings2.txt, goes to Error_handler, which simply ends the sub
' and leaves the impedance globals with their previous values.
On Error GoTo Error_handler
cur = FreeFile()
FileOpen(cur, app_path & "\TELUM_SYS\settings2.txt", OpenMode.Input)
Do Until EOF(cur)
    line(j) = LineInput(cur)
    j = j + 1
Loop

FileClose(cur)

yn_imped_data = CStr(True)
For i = 1 To j
    lin_len = Len(line(i))
    q_mark = InStr(line(i), ":")
    formatted_line(i) = Trim(Mid(line(i), q_mark + 1, lin_len))
Next i

For i = 1 To j
    
    If formatted_line(i) = "" Then
    Else
        Select Case i
        
        Case 1
            yn_imped_data = formatted_line(i)
        Case 2
            avg_imped = formatted_line(i)
        Case 3
            small_imped = formatted_line(i)
        Case 4
            large_imped = formatted_line(i)
        Case 5
            q_mark = 1
            temp_line = formatted_line(i)
            ' The split from read_settings, widened to 16 slots numbered 0 to 15, with slot 15
            ' taking any remainder. For "1,2,3", slots 0 to 2 get "1", "2" and "3", and slots 3 to
            ' 15 keep their old values.
            For addr = 0 To 15
                If addr = 15 Or InStr(temp_line, ",") = 0 Then
                    lin_len = Len(temp_line)
                    If lin_len = 0 Then
                    Else
                        top4x4_imped(addr) = Trim(Mid(temp_line, q_mark, lin_len))
                        temp_line = Mid(temp_line, lin_len + 1, Len(formatted_line(i)))
                    End If
                Else
                    lin_len = InStr(temp_line, ",")
                    If lin_len = 0 Then
                    Else
                        top4x4_imped(addr) = Trim(Mid(temp_line, q_mark, lin_len - 1))
                        temp_line = Mid(temp_line, lin_len + 1, Len(formatted_line(i)))
                    End If
                End If
            Next addr
        Case 6
            q_mark = 1
            temp_line = formatted_line(i)
            For addr = 0 To 15
                If addr = 15 Or InStr(temp_line, ",") = 0 Then
                    lin_len = Len(temp_line)
                    If lin_len = 0 Then
                    Else
                        bottom4x4_imped(addr) = Trim(Mid(temp_line, q_mark, lin_len))
                        temp_line = Mid(temp_line, lin_len + 1, Len(formatted_line(i)))
                    End If
                Else
                    lin_len = InStr(temp_line, ",")
                    If lin_len = 0 Then
                    Else
                        bottom4x4_imped(addr) = Trim(Mid(temp_line, q_mark, lin_len - 1))
                        temp_line = Mid(temp_line, lin_len + 1, Len(formatted_line(i)))
                    End If
                End If
            Next addr
        End Select
        End If
Next i

Exit Sub

Error_handler:

End Sub

''' <summary>
''' If ERR_CALIB.txt exists in TELUM_SYS, P6_18A opens whatever name was passed. Otherwise the name
''' is matched against the keys below, and an unknown or empty name opens P6_1.
''' </summary>
Public Function find_screen_name(ByRef screen_name As String) As Object
Dim string_len As Integer
Dim length As Integer
Dim x As Integer
Dim values_string As String
Dim str_formatted As String
Dim delim_pos(10) As Integer
Dim pos As Integer
Dim time_stamp As String
Dim stat As Long

'open file like error checking file and see if we have an error

If Dir(app_path & "\TELUM_SYS\ERR_CALIB.txt", vbNormal) <> "" Then
    ' Only the file's presence is tested, not its content, and the function returns here without
    ' reaching the lookup below.
    P6_18A.Show()
    Exit Function
End If

' A name saved in progress3.txt must use the key spelling listed here, which can differ from the
' form it opens. For example, "P6_1_1a" opens P6_1_1A, "P6_1_1b1" opens P6_1_1B_1, and "mapit_5"
' opens Mapit_5_mcpu.
Select Case screen_name
    Case "P6_1"
        P6_1.Show()
    Case "P6_1_1"
        P6_1_1.Show()
    Case "P6_1_1a"
        P6_1_1A.Show()
    Case "P6_1_1a1"
        P6_1_1A1.Show()
    Case "P6_1_1B"
        P6_1_1B.Show()
    Case "P6_1_1b1"
        P6_1_1B_1.Show()
    Case "P6_1_1c1"
        P6_1_1C1.Show()
    Case ("P6_2")
        P6_2.Show()
    Case ("P6_2b")
        P6_2B.Show()
    Case ("P6_4")
        P6_4.Show()
    Case ("P6_6")
        P6_6.Show()
    Case ("P6_7")
        P6_7.Show()
    Case ("P6_8")
        P6_8.Show()
    Case ("P6_8a")
        P6_8A.Show()
    Case ("P6_9")
        P6_9.Show()
    Case ("P6_10")
        P6_10.Show()
    Case ("P6_10a")
        P6_10A.Show()
    Case ("P6_10b")
        P6_10B.Show()
    Case ("P6_10c")
        P6_10C.Show()
    Case ("P6_10d1")
        P6_10D1.Show()
    Case ("P6_10d2")
        P6_10D2.Show()
    Case ("P6_10_1")
        P6_10_1.Show()
    Case ("P6_11")
        P6_11.Show()
    Case ("P6_11a")
        P6_11A.Show()
    Case ("P6_11b")
        P6_11B.Show()
    Case ("P6_11c")
        P6_11C.Show()
    Case ("P6_12")
        P6_12.Show()
    Case ("P6_12b")
        P6_12B.Show()
    Case ("P6_12c")
        P6_12C.Show()
    Case ("P6_13")
        P6_13.Show()
    Case ("P6_14")
        P6_14.Show()
    Case ("P6_15")
        P6_15.Show()
    Case ("P6_16")
        P6_16.Show()
    Case ("P6_17")
        P6_17.Show()
    Case ("P6_18")
        P6_18.Show()
    Case ("P6_18a")
        P6_18A.Show()
    Case ("P6_19")
        P6_19.Show()
    Case ("P6_20")
        P6_20.Show()
    Case ("P6_40")
        P6_40.Show()
    Case ("P6_41")
        P6_41.Show()
    Case ("P6_42")
        P6_42.Show()
    Case ("P6_43")
        P6_43.Show()
    Case ("P6_44")
        P6_44.Show()
    Case ("P6_45")
        P6_45.Show()
    Case ("P6_46")
        P6_46.Show()
    Case ("P6_47")
        P6_47.Show()
    Case ("P6_48")
        P6_48.Show()
    Case ("P6_49")
        P6_49.Show()
    Case ("P6_50")
        P6_50.Show()
    Case ("P6_51")
        P6_51.Show()
    Case ("P6_52")
        P6_52.Show()
    Case ("P6_53")
        P6_53.Show()
    Case ("P6_54")
        P6_54.Show()
    Case ("P6_55")
        P6_55.Show()
    
    Case ("P6_56")
        P6_56.Show()
    Case ("P6_57")
        P6_57.Show()

    Case ("P6_58")
        P6_58.Show()
    Case ("P6_59")
        P6_59.Show()

    Case ("P6_60")
        P6_60.Show()
    Case ("P6_61")
        P6_61.Show()
    Case ("P6_62")
        P6_62.Show()

    Case ("mapit_14")
        mapit_14.Show()

    Case ("mapit_5")
        Mapit_5_mcpu.Show()
    Case ("mapit_6")
        mapit_6_mcpu.Show()
    Case ("mapit_7")
        Mapit_7_mcpu.Show()
    Case ("mapit_8")
        Mapit_8_mcpu.Show()
    Case ("mapit_9")
        Mapit_9_mcpu.Show()
    Case ("mapit_10")
        mapit_10_mcpu.Show()
    Case ("mapit_11")
        mapit_11_mcpu.Show()
    Case ("mapit_12")
        mapit_12_mcpu.Show()
    Case ("mapit_13")
        mapit_13.Show()
    Case ("mapit_14")
        mapit_14.Show()
    Case ("mapit_15")
        mapit_15.Show()
    
    Case Else
        P6_1.Show()
    End Select
End Function

Public Sub load_calib_settings()

    ' Clears the table before adding, but only the first record is deleted, so any further rows
    ' remain. An empty table skips the delete because MoveFirst on it would raise an error.
    If (calib_settings.RecordCount > 0) Then
        calib_settings.MoveFirst()
        calib_settings.Delete()
    End If
    ' Every value comes from globals set by read_settings, so that sub must run first. All eight
    ' slots of each category list are written, and slots the settings did not fill are written as
    ' they stand.
    calib_settings.AddNew()
    calib_settings.Fields("num_zones").Value = zone_number
    calib_settings.Fields("num_Emp_cats").Value = empl_cat_count
    calib_settings.Fields("Num_hh_cats").Value = hh_cat_count
    calib_settings.Fields("region").Value = region_name
    calib_settings.Fields("emp_cat1").Value = employment_category(1)
    calib_settings.Fields("emp_cat2").Value = employment_category(2)
    calib_settings.Fields("emp_cat3").Value = employment_category(3)
    calib_settings.Fields("emp_cat4").Value = employment_category(4)
    calib_settings.Fields("emp_cat5").Value = employment_category(5)
    calib_settings.Fields("emp_cat6").Value = employment_category(6)
    calib_settings.Fields("emp_cat7").Value = employment_category(7)
    calib_settings.Fields("emp_cat8").Value = employment_category(8)
    calib_settings.Fields("hh_cat1").Value = household_Category(1)
    calib_settings.Fields("hh_cat2").Value = household_Category(2)
    calib_settings.Fields("hh_cat3").Value = household_Category(3)
    calib_settings.Fields("hh_cat4").Value = household_Category(4)
    calib_settings.Fields("hh_cat5").Value = household_Category(5)
    calib_settings.Fields("hh_cat6").Value = household_Category(6)
    calib_settings.Fields("hh_cat7").Value = household_Category(7)
    calib_settings.Fields("hh_cat8").Value = household_Category(8)
    ' Update(1, False) is a regular update that does not force over another user's change. The
    ' recordset is closed right after, so this sub can write only once per run.
    calib_settings.Update(1, False)
    calib_settings.Close()
End Sub

Public Sub load_conv_matrix_output()
Dim cur As Integer
Dim i, j As Integer
Dim line() As String
Dim addr As Integer
Dim lin_len As Integer
Dim q_mark As Integer
Dim n_bytes As Integer
Dim screen_name As String
Dim length As Integer
Dim temp_line As String
Dim temp_line2 As String
Dim formatted_line() As String

ReDim line(0 To 100)
ReDim formatted_line(0 To 100)

cur = FreeFile()
FileOpen(cur, app_path & "\TELUM_SYS\output.prn", OpenMode.Input)

' Reads at most the first eight lines of output.prn: the check at j = 9 stops the loop before a
' ninth read. There is no error handler, so a missing file raises an exception.
j = 1
Do Until EOF(cur)
    If (j = 9) Then
        Exit Do
    End If
    line(j) = LineInput(cur)
    j = j + 1
Loop
FileClose(cur)

For i = 1 To 8
    lin_len = Len(line(i))
    q_mark = InStr(line(i), ":")
    formatted_line(i) = Trim(Mid(line(i), q_mark + 1, lin_len))
Next i
q_mark = 1
j = 1
Do Until (j > 8)
    temp_line = formatted_line(j)
    length = 1
    lin_len = Len(line(j))
    ' Treats each line as eight fixed 10-character columns (characters 1-10, 11-20, up to 71-80),
    ' each trimmed. A line with 0.50 right-aligned in characters 1-10 and 0.25 in 11-20 gives
    ' "0.50" in column 1 and "0.25" in column 2. A short or missing line yields empty strings past
    ' its end.
    For addr = 1 To 8
        conv_matrix(j, addr) = Trim(Mid(line(j), length, 10))
        length = length + 10
    Next addr
    j = j + 1
Loop

'delete current records
j = 1
' Deletes the first record eight times, once per industry row. The table must already hold at
' least eight records, because MoveFirst on an empty recordset raises an error; any rows past the
' eighth remain.
Do Until (j > 8)
    conv_matrix_output.MoveFirst()
    conv_matrix_output.Delete()
    j = j + 1
Loop

'put out new records
j = 1

' Adds rows Industry 1 to 8. HH1 goes through Val, so blank text becomes 0 and "0.25" becomes
' 0.25, while HH2 to HH8 are assigned the raw text.
Do While (j <= 8)
    conv_matrix_output.AddNew()
    conv_matrix_output.Fields("Industry").Value = j
    conv_matrix_output.Fields("HH1").Value = Val(conv_matrix(j, 1))
    conv_matrix_output.Fields("HH2").Value = conv_matrix(j, 2)
    conv_matrix_output.Fields("HH3").Value = conv_matrix(j, 3)
    conv_matrix_output.Fields("HH4").Value = conv_matrix(j, 4)
    conv_matrix_output.Fields("HH5").Value = conv_matrix(j, 5)
    conv_matrix_output.Fields("HH6").Value = conv_matrix(j, 6)
    conv_matrix_output.Fields("HH7").Value = conv_matrix(j, 7)
    conv_matrix_output.Fields("HH8").Value = conv_matrix(j, 8)
    conv_matrix_output.Update(1, False)
    j = j + 1
Loop
conv_matrix_output.Close()

End Sub

Public Sub read_dcalib_switches()
Dim counter As Integer
counter = 0
' MoveLast makes a dynaset's RecordCount cover the whole table rather than only visited records.
' MoveFirst raises an error on an empty table, so the table must have rows.
dcalib_switches.MoveFirst()
dcalib_switches.MoveLast(0)
counter = dcalib_switches.RecordCount()
' NoMatch is not checked, and the reads below take the current record, so a row with dcalibID = 1
' must exist.
dcalib_switches.FindFirst("dcalibID = 1")

    d_calib_run = dcalib_switches.Fields("calib_run").Value
    d_std_run = dcalib_switches.Fields("standard_run").Value
    d_num_lu_var = dcalib_switches.Fields("num_landuse_var").Value
    d_scale_imped = dcalib_switches.Fields("scale_imped").Value
    d_corr_func = dcalib_switches.Fields("correlation_function").Value
    d_travel_func = dcalib_switches.Fields("travel_function").Value
    d_residuals = dcalib_switches.Fields("residuals").Value
    d_output_wktrip = dcalib_switches.Fields("output_worktrip").Value
    d_print_std = dcalib_switches.Fields("print").Value
    d_reg_run = dcalib_switches.Fields("reg_calib_run").Value
    d_num_parm_examined = dcalib_switches.Fields("Num_parm_examined").Value
    d_lag_hh = dcalib_switches.Fields("lag_hh").Value
    ' After this Close the sub cannot run again without the table being reopened. CleanDatabase's
    ' later Close on it is absorbed by its On Error Resume Next.
    dcalib_switches.Close()
End Sub

Public Sub read_ecalib_switches()
Dim counter As Integer
counter = 0
ecalib_switches.MoveFirst()
ecalib_switches.MoveLast(0)
counter = ecalib_switches.RecordCount()

' Follows the same pattern as read_dcalib_switches on ecalibID = 1, with num_hh_var in place of
' lag_hh, and has the same need for a matching row.
ecalib_switches.FindFirst("ecalibID = 1")

e_calib_run = ecalib_switches.Fields("calib_run").Value
e_std_run = ecalib_switches.Fields("standard_run").Value
e_num_lu_var = ecalib_switches.Fields("num_landuse_var").Value
e_num_hh_var = ecalib_switches.Fields("num_hh_var").Value
e_scale_imped = ecalib_switches.Fields("scale_imped").Value
e_corr_func = ecalib_switches.Fields("correlation_function").Value
e_travel_func = ecalib_switches.Fields("travel_function").Value
e_residuals = ecalib_switches.Fields("residuals").Value
e_output_wktrip = ecalib_switches.Fields("output_worktrip").Value
e_print_std = ecalib_switches.Fields("print").Value
e_reg_run = ecalib_switches.Fields("reg_calib_run").Value
e_num_parm_examined = ecalib_switches.Fields("Num_parm_examined").Value

ecalib_switches.Close()
End Sub

Public Sub read_dparm_A_values()
Dim counter As Integer
counter = 0
dparm_A_values.MoveFirst()
dparm_A_values.MoveLast(0)
counter = dparm_A_values.RecordCount
' Reads record dparmID = 1. Each value is also echoed with Debug.Print, which writes only to debug
' output in builds with DEBUG defined.
dparm_A_values.FindFirst("dparmID = 1")


d_tr_func = dparm_A_values.Fields("travelfunction").Value
Debug.Print(d_tr_func)
d_beta = dparm_A_values.Fields("BETA").Value
Debug.Print(d_beta)
d_vac_dev_land = dparm_A_values.Fields("Vacant_Dev_Land").Value
Debug.Print(d_vac_dev_land)
d_pct_dev_land = dparm_A_values.Fields("pct_dev_land").Value
Debug.Print(d_pct_dev_land)
d_res_attr = dparm_A_values.Fields("res_attr").Value
Debug.Print(d_res_attr)
d_lag_term = dparm_A_values.Fields("lag_term").Value
Debug.Print(d_lag_term)
dparm_A_values.Close()
End Sub

Public Sub read_eparm_values()
Dim counter As Integer
counter = 0
eparm_values.MoveFirst()
eparm_values.MoveLast(0)
counter = eparm_values.RecordCount
' Record eparmID = 1 supplies the five e_ parameter values, under the same preconditions as the
' switch readers: a non-empty table and an existing row with that ID.
eparm_values.FindFirst("eparmID = 1")

e_tr_func = eparm_values.Fields("travelfunction").Value
e_beta = eparm_values.Fields("BETA").Value
e_emp_attr = eparm_values.Fields("emp_attractor").Value
e_land_attr = eparm_values.Fields("land_attractor").Value
e_lag_term = eparm_values.Fields("lag_term").Value

eparm_values.Close()

End Sub

Public Sub read_dparm_hhcat()
Dim addr As Integer

' Each of the five tables is read the same way: for size N, rows hhcatID 1 to N are located with
' FindFirst and columns HH1 to HHN are copied into d_hhcatN(row, column). For example, HH3 of row
' hhcatID = 2 in dparm_B_hhcat_4 lands in d_hhcat4(2, 3). NoMatch is not checked after any of the
' searches.
dparm_B_hhcat4.MoveFirst()
dparm_B_hhcat4.MoveLast(0)
Dim counter As Integer
counter = dparm_B_hhcat4.RecordCount

For addr = 1 To 4
    dparm_B_hhcat4.FindFirst("hhcatID = " & addr)
    d_hhcat4(addr, 1) = dparm_B_hhcat4.Fields("HH1").Value
    d_hhcat4(addr, 2) = dparm_B_hhcat4.Fields("HH2").Value
    d_hhcat4(addr, 3) = dparm_B_hhcat4.Fields("HH3").Value
    d_hhcat4(addr, 4) = dparm_B_hhcat4.Fields("HH4").Value
Next addr
dparm_B_hhcat4.Close()


dparm_B_hhcat5.MoveFirst()
dparm_B_hhcat5.MoveLast(0)
counter = dparm_B_hhcat5.RecordCount

For addr = 1 To 5
    dparm_B_hhcat5.FindFirst("hhcatID = " & addr)
    d_hhcat5(addr, 1) = dparm_B_hhcat5.Fields("HH1").Value
    d_hhcat5(addr, 2) = dparm_B_hhcat5.Fields("HH2").Value
    d_hhcat5(addr, 3) = dparm_B_hhcat5.Fields("HH3").Value
    d_hhcat5(addr, 4) = dparm_B_hhcat5.Fields("HH4").Value
    d_hhcat5(addr, 5) = dparm_B_hhcat5.Fields("HH5").Value
Next addr
dparm_B_hhcat5.Close()

dparm_B_hhcat6.MoveFirst()
dparm_B_hhcat6.MoveLast(0)
counter = dparm_B_hhcat6.RecordCount

For addr = 1 To 6
    dparm_B_hhcat6.FindFirst("hhcatID = " & addr)
    d_hhcat6(addr, 1) = dparm_B_hhcat6.Fields("HH1").Value
    d_hhcat6(addr, 2) = dparm_B_hhcat6.Fields("HH2").Value
    d_hhcat6(addr, 3) = dparm_B_hhcat6.Fields("HH3").Value
    d_hhcat6(addr, 4) = dparm_B_hhcat6.Fields("HH4").Value
    d_hhcat6(addr, 5) = dparm_B_hhcat6.Fields("HH5").Value
    d_hhcat6(addr, 6) = dparm_B_hhcat6.Fields("HH6").Value
Next addr
dparm_B_hhcat6.Close()


dparm_B_hhcat7.MoveFirst()
dparm_B_hhcat7.MoveLast(0)
counter = dparm_B_hhcat7.RecordCount

For addr = 1 To 7
    dparm_B_hhcat7.FindFirst("hhcatID = " & addr)
    d_hhcat7(addr, 1) = dparm_B_hhcat7.Fields("HH1").Value
    d_hhcat7(addr, 2) = dparm_B_hhcat7.Fields("HH2").Value
    d_hhcat7(addr, 3) = dparm_B_hhcat7.Fields("HH3").Value
    d_hhcat7(addr, 4) = dparm_B_hhcat7.Fields("HH4").Value
    d_hhcat7(addr, 5) = dparm_B_hhcat7.Fields("HH5").Value
    d_hhcat7(addr, 6) = dparm_B_hhcat7.Fields("HH6").Value
    d_hhcat7(addr, 7) = dparm_B_hhcat7.Fields("HH7").Value
Next addr
dparm_B_hhcat7.Close()


dparm_B_hhcat8.MoveFirst()
dparm_B_hhcat8.MoveLast(0)
counter = dparm_B_hhcat8.RecordCount

For addr = 1 To 8
    dparm_B_hhcat8.FindFirst("hhcatID = " & addr)
    d_hhcat8(addr, 1) = dparm_B_hhcat8.Fields("HH1").Value
    d_hhcat8(addr, 2) = dparm_B_hhcat8.Fields("HH2").Value
    d_hhcat8(addr, 3) = dparm_B_hhcat8.Fields("HH3").Value
    d_hhcat8(addr, 4) = dparm_B_hhcat8.Fields("HH4").Value
    d_hhcat8(addr, 5) = dparm_B_hhcat8.Fields("HH5").Value
    d_hhcat8(addr, 6) = dparm_B_hhcat8.Fields("HH6").Value
    d_hhcat8(addr, 7) = dparm_B_hhcat8.Fields("HH7").Value
    d_hhcat8(addr, 8) = dparm_B_hhcat8.Fields("HH8").Value
Next addr
dparm_B_hhcat8.Close()

End Sub

Public Sub read_regressreport()
Dim i, j As Integer
Dim cur As Integer
Dim line() As String
Dim addr As Integer
Dim lin_len As Integer
Dim q_mark As Integer
Dim n_bytes As Integer
Dim screen_name As String
Dim length As Integer
Dim temp_line As String
Dim temp_line2 As String
Dim formatted_line() As String

ReDim line(0 To 100)
ReDim formatted_line(0 To 100)

j = 1
' Errors end the sub silently through Error_handler, leaving r2_lnd_con, r2_bas_con and r2_com_con
' as they were. These include a missing regressreport.txt and a report over 100 lines.
On Error GoTo Error_handler
cur = FreeFile()
FileOpen(cur, app_path & "\TELUM_SYS\regressreport.txt", OpenMode.Input)
Do Until EOF(cur)
    line(j) = LineInput(cur)
    j = j + 1
Loop

FileClose(cur)

For i = 2 To j
    lin_len = Len(line(i))
    q_mark = InStr(line(i), ":")
    formatted_line(i) = Trim(Mid(line(i), q_mark + 1, lin_len))
Next i
For i = 1 To j
    
    If formatted_line(i) = "" Then
    Else
        Select Case i
        Case 5
            r2_lnd_con = formatted_line(i)
        Case 31
            r2_bas_con = formatted_line(i)
        Case 57
            r2_com_con = formatted_line(i)
        End Select
        End If
Next i

Exit Sub

Error_handler:

End Sub

Public Sub CleanDatabase()
    ' Resume Next lets each Close run even when an earlier one fails, so recordsets already closed
    ' during startup do not stop the rest from closing.
    On Error Resume Next
    
    emprese1.Close()
    emprese2.Close()
    emprese3.Close()
    emprese4.Close()
    emprese5.Close()
    emprese6.Close()
    emprese7.Close()
    emprese8.Close()
    emprese_temp.Close()

    drmres1.Close()
    drmres2.Close()
    drmres3.Close()
    drmres4.Close()
    drmres5.Close()
    drmres6.Close()
    drmres7.Close()
    drmres8.Close()
    drmres_temp.Close()

    estatsumm1.Close()
    estatsumm2.Close()
    estatsumm3.Close()
    estatsumm4.Close()
    estatsumm5.Close()
    estatsumm6.Close()
    estatsumm7.Close()
    estatsumm8.Close()
    estatsumm_temp.Close()

    hstatsumm1.Close()
    hstatsumm2.Close()
    hstatsumm3.Close()
    hstatsumm4.Close()
    hstatsumm5.Close()
    hstatsumm6.Close()
    hstatsumm7.Close()
    hstatsumm8.Close()
    hstatsumm_temp.Close()

    parmse1.Close()
    parmse2.Close()
    parmse3.Close()
    parmse4.Close()
    parmse5.Close()
    parmse6.Close()
    parmse7.Close()
    parmse8.Close()
    parmse_temp.Close()

    parmsh1.Close()
    parmsh2.Close()
    parmsh3.Close()
    parmsh4.Close()
    parmsh5.Close()
    parmsh6.Close()
    parmsh7.Close()
    parmsh8.Close()
    parmsh_temp.Close()

    ' If Main has run, each of these eleven was already closed by the startup sub that read it,
    ' and its Close here is skipped by the error handling.
    calib_settings.Close()
    conv_matrix_output.Close()
    dcalib_switches.Close()
    dparm_A_values.Close()
    dparm_B_hhcat4.Close()
    dparm_B_hhcat5.Close()
    dparm_B_hhcat6.Close()
    dparm_B_hhcat7.Close()
    dparm_B_hhcat8.Close()
    ecalib_switches.Close()
    eparm_values.Close()
End Sub

    ''' <summary>
    ''' When the two values are equal the first argument is returned: Minimum(3, 2) gives 2, and
    ''' Minimum(2, 2) gives a.
    ''' </summary>
    Public Function Minimum(ByVal a As Single, ByVal b As Single) As Single
        Dim c As Single
        c = a
        If b < c Then c = b
        Minimum = c
    End Function
    ''' <summary>
    ''' Same tie rule as Minimum: Maximum(1.5, 4) gives 4, and equal values return a.
    ''' </summary>
    Public Function Maximum(ByVal a As Single, ByVal b As Single) As Single
        Dim c As Single
        c = a
        If b > c Then c = b
        Maximum = c
    End Function

End Module
