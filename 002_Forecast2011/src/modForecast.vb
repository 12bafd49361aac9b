Imports ADODB
Imports DAO
Imports Scripting
Imports Microsoft.VisualBasic.Compatibility

''' <summary>
''' Holds the state every screen shares: values parsed from settings.txt, settings2.txt and
''' regressreport.txt, DAO recordsets opened once in Main, and the routines that turn that state
''' into fixed-width card files under the FORECASTING folder. Main must run first, because the card
''' writers read recordsets and globals that it fills. Several recordsets are closed right after
''' their first read, so those loaders cannot run a second time in the same session.
''' </summary>
Module modForecast

    'Windows API Function Declarations
    Public Declare Function GetActiveWindow Lib "user32" () As Integer
    Public Declare Function closeActiveWindow Lib "user32" () As Integer
    ''' <summary>
    ''' Win32 IsWindow returns nonzero when the handle names an existing window and 0 otherwise. The
    ''' handle is passed as a 32-bit Integer.
    ''' </summary>
    Public Declare Function IsWindow Lib "user32" (ByVal hwnd As Integer) As Integer
    Public objData As TelumDABase

    ''' <summary>
    ''' Element type of frmlist, which holds 21 entries at indices 0 to 20.
    ''' </summary>
    Public Structure frmdesc
        Dim ConstraintType As Short
        Dim emphh As String
        Dim Period As Short
    End Structure

    ''' <summary>
    ''' The calibration arrays residential, commercial and industrial further down are declared with
    ''' a literal 800, not with this constant. Changing this value therefore does not resize them.
    ''' </summary>
    Public Const MAXZONES As Short = 800

    ''' <summary>
    ''' These match the return values of the Win32 wait functions; the SW_ values below are
    ''' ShowWindow commands.
    ''' </summary>
    Public Const WAIT_FAILED As Short = -1
    Public Const WAIT_OBJECT_0 As Short = 0
    Public Const WAIT_ABANDONED As Integer = &H80
    Public Const WAIT_TIMEOUT As Integer = &H102

    Public Const IGNORE As Short = 0
    ''' <summary>
    ''' As a Short, -1 widens to the all-ones 32-bit value, which the Win32 wait functions read as
    ''' no timeout.
    ''' </summary>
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

    ' Global variables used for variable initialization during screen creation
    Public app_path As String = My.Application.Info.DirectoryPath
    Public f_exit As String
    Public f_back As String
    Public username As String
    Public missing_data_flag(3) As Short
    Public HCat_HH(8) As String 'used in the check data screen
    Public vacant_flag As String
    Public streets_flag As String
    Public residential_flag As String
    Public commercial_flag As String
    Public basic_flag As String
    Public usable_flag As String
    Public unusable_flag As String
    Public total_land_flag As String
    Public data_check_emp As Short
    Public data_check_hh As Short
    Public data_check_land_use As Short
    Public data_check As Short
    ' region data variables
    Public region_name As String
    Public zone_number As String
    Public population_number As String
    Public hh_cat_count As Short
    Public total_land_area As String
    Public empl_cat_count As Short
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
    ''' <summary>
    ''' A VB bound of (8) gives indices 0 to 8. This module fills categories from 1 to 8.
    ''' </summary>
    Public curr_empl_cat(8) As String
    Public lag_empl_cat(8) As String
    Public top4x4_imped(15) As String
    Public bottom4x4_imped(15) As String
    Public yn_TIPU_input As Short
    Public loop_num As Short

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
    Public top4x4_imped_txt_1(3) As String
    Public top4x4_imped_txt_2(3) As String
    Public top4x4_imped_txt_3(3) As String
    Public top4x4_imped_txt_4(3) As String
    Public bottom4x4_imped_txt_1(3) As String
    Public bottom4x4_imped_txt_2(3) As String
    Public bottom4x4_imped_txt_3(3) As String
    Public bottom4x4_imped_txt_4(3) As String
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
    Public corr_text_value1(8) As String
    Public corr_text_value2(8) As String
    Public corr_text_value3(8) As String
    Public corr_text_value4(8) As String
    Public corr_text_value5(8) As String
    Public corr_text_value6(8) As String
    Public corr_text_value7(8) As String
    Public corr_text_value8(8) As String
    Public value1 As Single
    Public value2 As Single
    Public value3 As Single
    Public value4 As Single
    Public tot_curr_pop As String
    Public fst_fore_pop As String
    Public tot_curr_emp As String
    Public fst_fore_emp As String
    Public empcat_chk(7) As Short
    Public hhlowcat_chk(7) As Short
    Public hhhighcat_chk(7) As Short
    Public d_hhcat8(8, 8) As String
    Public d_hhcat7(7, 7) As String
    Public d_hhcat6(6, 6) As String
    Public d_hhcat5(5, 5) As String
    Public d_hhcat4(4, 4) As String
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
    Public numfile As Short
    Public res_regress_val1 As String
    Public res_regress_val2 As String
    Public res_regress_val3 As String
    Public res_regress_val4 As String
    Public res_regress_val5 As String
    Public res_regress_val6 As String
    Public res_regress_value1(6) As String
    Public res_regress_value2(6) As String
    Public res_regress_value3(6) As String
    Public res_regress_value4(6) As String
    Public res_regress_value5(6) As String
    Public res_regress_value6(6) As String
    Public res_regress_value7(6) As String
    Public res_regress_value8(6) As String
    Public res_regress_value9(6) As String
    Public res_regress_value10(6) As String
    Public bas_regress_val1 As String
    Public bas_regress_val2 As String
    Public bas_regress_val3 As String
    Public bas_regress_val4 As String
    Public bas_regress_val5 As String
    Public bas_regress_val6 As String
    Public bas_regress_value1(6) As String
    Public bas_regress_value2(6) As String
    Public bas_regress_value3(6) As String
    Public bas_regress_value4(6) As String
    Public bas_regress_value5(6) As String
    Public bas_regress_value6(6) As String
    Public bas_regress_value7(6) As String
    Public bas_regress_value8(6) As String
    Public bas_regress_value9(6) As String
    Public com_regress_val1 As String
    Public com_regress_val2 As String
    Public com_regress_val3 As String
    Public com_regress_val4 As String
    Public com_regress_val5 As String
    Public com_regress_val6 As String
    Public com_regress_value1(6) As String
    Public com_regress_value2(6) As String
    Public com_regress_value3(6) As String
    Public com_regress_value4(6) As String
    Public com_regress_value5(6) As String
    Public com_regress_value6(6) As String
    Public com_regress_value7(6) As String
    Public com_regress_value8(6) As String
    Public com_regress_value9(6) As String
    ' Flags used to indicate successful completion of runs
    Public success As Boolean
    Public calib_processing As Short
    ' Screen name variable= screen currently on
    Public tipu_screen_name As String
    'Global variable which indicates which screen to "go back" to
    Public boolMapItTxt As Boolean
    Public prior_screen As String
    Public mapit_prior_screen As String
    Public appname As String
    Public usingMapit(1) As Boolean
    Public hiliteLargestZone(1) As Boolean
    Public hiliteTotalEmp(1) As Boolean
    Public hiliteTotalHH(1) As Boolean

    Public option_calib_exit_flag As Boolean
    Public option_calib_rerun_flag As Boolean
    Public option_calib_view_flag As Boolean
    ' Forecasting predefined variables
    Public nrun As Short
    ''' <summary>
    ''' load_telum_emp_card fills most of these ec_ values from record ID 1 as text. The ec_ifkfac
    ''' through ec_ndat8 values go into the first line of every EMPAL card in 4- or 5-column fields.
    ''' </summary>
    Public ec_ifcon As String
    Public ec_ifkfac As String
    Public ec_akfac As String
    Public ec_iex As String
    Public ec_nvarx1 As String
    Public ec_nvarx2 As String
    Public ec_ndat1 As String
    Public ec_ndat2 As String
    Public ec_ndat3 As String
    Public ec_ndat4 As String
    Public ec_ndat5 As String
    Public ec_ndat6 As String
    Public ec_ndat7 As String
    Public ec_ndat8 As String
    Public ec_region As String
    Public ec_run_type As String
    Public ec_run_date As String
    ''' <summary>
    ''' load_telum_HH_card fills these hc_ values from record ID 1. Most of them become 5-column
    ''' fields of the first DRAM card line, in the order in which that header is built.
    ''' </summary>
    Public hc_trip_gen As String
    Public hc_ifcon As String
    Public hc_ifkk As String
    Public hc_ifland As String
    Public hc_kfac_att As String
    Public hc_ieqsln As String
    Public hc_luit As String
    Public hc_itrhh As String
    Public hc_bet4 As String
    Public hc_ilagv As String
    Public hc_iextv As String
    Public hc_region As String
    Public hc_run_type As String
    Public hc_run_date As String
    Public hc_forcast_run As String
    Public hc_base_year As String
    Public hc_forecast_year As String
    Public res1 As String
    Public res2 As String
    Public res3 As String
    Public res4 As String
    Public res5 As String
    Public res6 As String
    Public res7 As String
    Public ind1 As String
    Public ind2 As String
    Public ind3 As String
    Public ind4 As String
    Public ind5 As String
    Public ind6 As String
    Public com1 As String
    Public com2 As String
    Public com3 As String
    Public com4 As String
    Public com5 As String
    Public com6 As String

    ''' <summary>
    ''' Opened in Main through DBDE, and every recordset in this block is opened from it. It is
    ''' never closed in this module, so it stays open for the whole session.
    ''' </summary>
    Public bl_forecast_in As DAO.Database
    ''' <summary>
    ''' emp_atrmod, res_atrmod and the two CARD recordsets are each closed by their loader right
    ''' after record ID 1 is read. RUN_TYPE_tbl is closed by read_runtype. Any later use of these
    ''' handles needs a fresh OpenRecordset.
    ''' </summary>
    Public emp_atrmod As DAO.Recordset
    Public reg_commuting As DAO.Recordset
    Public REG_EMP_HH As DAO.Recordset
    Public res_atrmod As DAO.Recordset
    Public TELUM_EMP_CARD As DAO.Recordset
    Public TELUM_RES_CARD As DAO.Recordset
    ''' <summary>
    ''' UN_EMP stays open for the session, as do REG_EMP, CONV_MATRIX_tbl and reg_commuting.
    ''' create_forecast_hh_crd starts each of them with MoveFirst, so the position left by an
    ''' earlier card does not affect the next one.
    ''' </summary>
    Public UN_EMP As DAO.Recordset
    ''' <summary>
    ''' PROJ is read only in Main, where it fills array_Forecast_Years. The card writers open
    ''' "Projections_" plus the run code instead.
    ''' </summary>
    Public PROJ As DAO.Recordset
    Public REG_EMP As DAO.Recordset
    Public CONV_MATRIX_tbl As DAO.Recordset
    Public RUN_TYPE_tbl As DAO.Recordset
    ''' <summary>
    ''' Filled as text by load_emp_atrmod. create_atrmod_crd pads these e_ values into ATRMOD.CRD
    ''' when it is called with "EMP".
    ''' </summary>
    Public e_atrmod_run As String
    Public e_res_4_dram As String
    Public e_res_source As String
    Public e_mod_procedure As String
    Public e_atten_factor As String
    Public e_input_file1 As String
    Public e_input_file2 As String
    Public e_input_file3 As String
    Public e_input_file4 As String
    Public e_input_file5 As String
    Public e_input_file6 As String
    Public e_input_file7 As String
    Public e_input_file8 As String
    ''' <summary>
    ''' Filled by load_res_atrmod and written by create_atrmod_crd when it is called with "RES".
    ''' </summary>
    Public r_atrmod_run As String
    Public r_res_4_dram As String
    Public r_res_source As String
    Public r_mod_procedure As String
    Public r_atten_factor As String
    Public r_input_file1 As String
    Public r_input_file2 As String
    Public r_input_file3 As String
    Public r_input_file4 As String
    Public r_input_file5 As String
    Public r_input_file6 As String
    Public r_input_file7 As String
    Public r_input_file8 As String
    Public forecast_processing As Short
    Public new_forecast_time_pds As Short
    ''' <summary>
    ''' The first index is the run (1 to 100, as in run_type); the second is the forecast period (1
    ''' to 10).
    ''' </summary>
    Public array_Forecast_Years(100, 10) As Short
    Public new_array_Forecast_Years(100, 10) As Short
    Public new_impds As Short
    Public tot_num_runs As Short
    ''' <summary>
    ''' Row index of the current run in run_type and array_Forecast_Years. read_runtype sets it to
    ''' the highest-numbered row flagged current. Card file names and the Projections_ table name
    ''' both use run_type at this index.
    ''' </summary>
    Public iFcst_run As Short
    ''' <summary>
    ''' read_runtype fills indices 1 to tot_num_runs and never sets index 0. A runtype table with
    ''' more than 100 rows fails on index 101, and the same holds for the three parallel arrays
    ''' below.
    ''' </summary>
    Public run_type(100) As String
    Public run_type_desc(100) As String
    Public run_type_fy(100) As Short
    Public yn_current_run(100) As Boolean
    Public avg_imped_FY(5) As String
    Public small_imped_FY(5) As String
    Public large_imped_FY(5) As String
    Public top4x4_imped_FY(5, 15) As String
    Public bottom4x4_imped_FY(5, 15) As String
    Public avg_imped_FY_txt As String
    Public small_imped_FY_txt As String
    Public large_imped_FY_txt As String
    Public top4x4_imped_FY_txt_1(3) As String
    Public top4x4_imped_FY_txt_2(3) As String
    Public top4x4_imped_FY_txt_3(3) As String
    Public top4x4_imped_FY_txt_4(3) As String
    Public bottom4x4_imped_FY_txt_1(3) As String
    Public bottom4x4_imped_FY_txt_2(3) As String
    Public bottom4x4_imped_FY_txt_3(3) As String
    Public bottom4x4_imped_FY_txt_4(3) As String
    Public strForecast(10) As String
    Public drmfcst_totpop_1st As Single
    Public drmfcst_tothh_1st As Single
    Public empfcst_totemp_1st As Single
    Public drmfcst_totpop_2nd As Single
    Public drmfcst_tothh_2nd As Single
    Public empfcst_totemp_2nd As Single
    Public emp1tot As Single
    Public emp2tot As Single
    Public emp3tot As Single
    Public emp4tot As Single
    Public emp5tot As Single
    Public emp6tot As Single
    Public emp7tot As Single
    Public emp8tot As Single
    Public totemp As Single
    Public hh1tot As Single
    Public hh2tot As Single
    Public hh3tot As Single
    Public hh4tot As Single
    Public hh5tot As Single
    Public hh6tot As Single
    Public hh7tot As Single
    Public hh8tot As Single
    Public tothh As Single
    Public totpop As Single
    Public bl_forecast_out As DAO.Database
    Public empfcst1 As DAO.Recordset
    Public empfcst2 As DAO.Recordset
    Public empfcst3 As DAO.Recordset
    Public empfcst4 As DAO.Recordset
    Public empfcst5 As DAO.Recordset
    Public empfcst6 As DAO.Recordset
    Public empfcst7 As DAO.Recordset
    Public empfcst8 As DAO.Recordset
    Public drmfcst1 As DAO.Recordset
    Public drmfcst2 As DAO.Recordset
    Public drmfcst3 As DAO.Recordset
    Public drmfcst4 As DAO.Recordset
    Public drmfcst5 As DAO.Recordset
    Public drmfcst6 As DAO.Recordset
    Public drmfcst7 As DAO.Recordset
    Public drmfcst8 As DAO.Recordset
    Public restot As Single
    Public indtot As Single
    Public comtot As Single
    Public strtot As Single
    Public vactot As Single
    Public unutot As Single
    Public ustot As Single
    Public devtot As Single
    Public areatot As Single
    Public drmfcst_vacant_1st As Single
    Public drmfcst_developed_1st As Single
    Public drmfcst_vacant_2nd As Single
    Public drmfcst_developed_2nd As Single
    Public timeticker As Short
    Public option_forecast_new_flag As Boolean
    Public option_forecast_rerun_flag As Boolean
    Public option_forecast_view_flag As Boolean
    Public flag_impd_orig As Boolean
    Public yn_constraints_kfac As Boolean
    Public yn_constraints1 As Boolean
    Public yn_constraints2 As Boolean
    Public yn_constraints3 As Boolean
    Public yn_constraints4 As Boolean
    Public oldFcstDir As String
    Public confirmation_flag As Boolean
    Public ifConstraint(4, 10, 2) As Boolean
    Public total_zones As String

    Public mZoneCount As Integer
    Public mEmpCategoryCount As Integer
    Public mHHCategoryCount As Integer
    Public mCurrentDataYear As Short
    Public mEmploymentCategoryCodes() As String
    Public mHouseholdCategoryCodes() As String
    Public mPolicies As Scripting.Dictionary
    Public mPolicyYears As Scripting.Dictionary
    Public mPolicyNames() As Object
    Public mPolicyIndices As Object
    Public mZoneFieldInShapefile As String
    Public mVariables As Scripting.Dictionary
    Public mOIDToZoneNumber As Scripting.Dictionary
    Public mNeighborCount As Scripting.Dictionary
    Public mAdjacenciesByZone As Scripting.Dictionary
    Public mWeightedEmpDensities As Scripting.Dictionary
    Public mWeightedHHDensities As Scripting.Dictionary
    Public mHHDensityGradients As Scripting.Dictionary
    Public mUserDidNotSelectAFieldName As Boolean
    Public mLandUseCategoryNames(0) As String

    Public Const dblNoValue As Double = 777777777.0

    'constants for error handling
    Public Const ignoreErrorNumber As Short = 514

    Public frmlist(20) As frmdesc

    'telum form navigation constants and variable
    Public Const TELUMExit As Short = 1   'end app
    ''' <summary>
    ''' The three navigation values are 1, 2 and 4, which are distinct bits.
    ''' </summary>
    Public Const TELUMBack As Short = 2   'go back to the previous screen of the same type
    Public Const TELUMNext As Short = 4   'go forward o to continue see 2 and 3
    Public TELUMFORMReturnValue As Short 'variable to hold the form navigation (on return from form) exit, next or back

    Public household_Category(8) As String
    Public employment_category(8) As String
    Public land_use_type(8) As String

    Public conv_matrix(8, 8) As String

    ''' <summary>
    ''' A single DAO engine for the process. Main opens bl_forecast_in through it, and that handle
    ''' stays open.
    ''' </summary>
    Public DBDE As New DBEngine

    ' Arrays used in calibration process
    Public residential(800, 3) As String
    Public commercial(800, 3) As String
    Public industrial(800, 3) As String

    Public hSettingsFile As New Hashtable

    ''' <summary>
    ''' Filters one key code. Codes below 32 (control keys such as backspace) come back unchanged.
    ''' Any other key is upper-cased and kept only if it appears in okstr; otherwise the message is
    ''' shown and 0 is returned. With okstr "0123456789.", "7" returns 55 and "a" returns 0. An
    ''' accepted letter comes back as its upper-case code.
    ''' </summary>
    Public Function gforceSTR(ByRef okstr As String, ByRef keyAsciix As Short) As Short
        Dim keyText As String
        Dim result As Short
        ' Codes under 32 pass through untouched, so backspace (8) and Enter (13) still work in a
        ' box that filters its keys this way.
        If keyAsciix < 32 Then
            result = keyAsciix
        Else
            keyText = Chr(keyAsciix)
            ' Upper-casing happens before the lookup, so okstr must list letters in upper case. A
            ' lower-case letter in okstr can never match.
            keyText = UCase(keyText)
            Dim keyCode As Short = CShort(Asc(keyText))
            ' InStr returns 0 when keyText is absent, so an empty okstr rejects every printable
            ' key.
            If InStr(okstr, keyText) <> 0 Then
                result = keyCode
            Else
                ' 0 marks a rejected key. keyAsciix is passed ByRef but is not changed here; only
                ' the return value carries the result.
                result = 0
                MsgBox("Please enter a number.", MsgBoxStyle.OkOnly, "TELUM")
            End If
        End If
        Return result
    End Function

    ''' <summary>
    ''' The first line of progress4.txt names the screen to reopen. Any error falls back to P7_1,
    ''' including a missing file, a file over 100 lines, or a failure while showing that screen.
    ''' </summary>
    Public Sub read_progress4()
        Dim fileNum, lineCount As Integer
        Dim lines(100) As String
        On Error GoTo ErrorHandler
        fileNum = FreeFile()
        FileOpen(fileNum, app_path & "\TELUM_SYS\progress4.txt", OpenMode.Input)
        ' lineCount starts at 1, so lines(1) holds the first line and lines(0) is never written.
        ' After the loop, lineCount is one past the last line read.
        lineCount = 1
        Do While Not EOF(fileNum)
            lines(lineCount) = LineInput(fileNum)
            lineCount = lineCount + 1
        Loop
        FileClose(fileNum)
        ' An empty file leaves lines(1) as Nothing. That matches no case in find_screen_name, so
        ' P7_1 opens and tipu_screen_name is left as Nothing.
        tipu_screen_name = lines(1)
        find_screen_name(lines(1))
        Exit Sub
ErrorHandler:
        ' The handler shows P7_1 without setting tipu_screen_name. After an error raised before
        ' that assignment, the global keeps whatever value it held before.
        My.Forms.P7_1.Show()
    End Sub

    Public Function use_mapit() As Boolean
        Dim fileNum, lineCount, i, lineLength As Integer
        Dim lines(100) As String
        Dim colonPos As Integer
        Dim values(100) As String
        lineCount = 1
        fileNum = FreeFile()
        FileOpen(fileNum, app_path & "\TELUM_SYS\mapit.txt", OpenMode.Input)
        Do While Not EOF(fileNum)
            lines(lineCount) = LineInput(fileNum)
            lineCount = lineCount + 1
        Loop
        FileClose(fileNum)
        For i = 1 To lineCount
            lineLength = Len(lines(i))
            colonPos = InStr(lines(i), ":")
            values(i) = Trim(Mid(lines(i), colonPos + 1, lineLength))
        Next
        If values(1) = "True" Then
            use_mapit = True
        Else
            use_mapit = False
        End If
    End Function

    ''' <summary>
    ''' Startup entry point, and the only place where the shared recordsets are opened. The
    ''' settings, record-ID-1 loads and runtype must be read before any screen can write a card,
    ''' because the card writers read the globals filled here.
    ''' </summary>
    Public Sub Main()
        Dim rowIndex, runIndex As Integer
        ' These Object variables are late-bound, so the Access calls below are resolved through
        ' COM at run time. CreateObject fails when Access is not installed.
        Dim sourceName, accessApp As Object
        Dim blProjections As DAO.Recordset
        ModGlobal.LoadFormLocation()
        ' read_regressreport swallows its own errors. A missing report only leaves res, ind and
        ' com empty for the DRAM cards written later.
        read_regressreport()
        Dim recCount As Integer
        ' Running the "transfer" macro doubles as the check that Access macros are enabled. Any
        ' failure here is reported as disabled macros.
        Try
            accessApp = CreateObject("Access.Application")
            accessApp.OpenCurrentDatabase(FilePath:=app_path & "\TELUM_SYS\BL_FORCST_IN2.mdb")
            accessApp.Visible = False
            accessApp.Run("transfer")
            accessApp.CloseCurrentDatabase()
            accessApp.Quit()
            accessApp = Nothing
        Catch ex As Exception
            If accessApp IsNot Nothing Then accessApp.Quit()
            accessApp = Nothing
            MessageBox.Show("Macros are not enabled in MS Access. Click OK to exit the application and enable macros in MS Access before returning to TELUM. Consult the TELUM installation instructions for details.", "TELUM", MessageBoxButtons.OK, MessageBoxIcon.Hand)
            ' Application.Exit asks the message loops to close and then returns. Exit Sub is still
            ' needed to stop the rest of Main from running.
            Application.Exit()
            Exit Sub
        End Try
        ' Projections is copied to Projections_BL on every start, and that copy supplies the years
        ' for run 1 below.
        sourceName = "Projections_BL"
        ' This second Access session has no Try block, so a failure to start Access or to copy the
        ' table raises out of Main.
        accessApp = CreateObject("Access.Application")
        accessApp.OpenCurrentDatabase(FilePath:=app_path & "\TELUM_SYS\BL_FORCST_IN2.mdb")
        accessApp.DoCmd.CopyObject(, sourceName, Microsoft.Office.Interop.Access.AcObjectType.acTable, "Projections")
        accessApp.Quit()
        accessApp = Nothing
        ' Access has already quit by this point. From here on, the database is reached only
        ' through DAO, and later ADO connections in the card writers open the same file again.
        bl_forecast_in = DBDE.OpenDatabase(app_path & "\TELUM_SYS\BL_FORCST_IN2.mdb")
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
        ' The runtype table is read once by read_runtype and then closed, so later screens rely on
        ' the arrays that routine fills.
        RUN_TYPE_tbl = bl_forecast_in.OpenRecordset("runtype", DAO.RecordsetTypeEnum.dbOpenDynaset)
        ' read_settings must come before read_runtype, which writes forecast_time_pds into the
        ' "BL" row. Each load_ call reads record ID 1 and then closes its recordset.
        read_settings()
        load_res_atrmod()
        load_emp_atrmod()
        load_telum_emp_card()
        load_telum_HH_card()
        read_runtype()
        ' Projections must hold at least one row. MoveFirst inside the loop below has no current
        ' record to move to on an empty table, and nothing in Main catches the error.
        If PROJ.RecordCount = 0 Then
            recCount = 0
        ElseIf PROJ.RecordCount > 0 Then
            PROJ.MoveLast()
            recCount = PROJ.RecordCount
        End If
        ' Rows 1 and 2 of Projections are skipped; row 3 onward gives forecast period 1 onward,
        ' and every run from 1 to 100 gets the same years. With 5 rows, periods 1 to 3 are filled.
        ' The period index stops at 10, so at most 12 rows fit.
        For runIndex = 1 To 100
            PROJ.MoveFirst()
            PROJ.Move(2)
            For rowIndex = 1 To recCount - 2
                ' CShort raises on a null or non-numeric F1, and also on a year outside the Short
                ' range.
                array_Forecast_Years(runIndex, rowIndex) = CShort(PROJ.Fields("F1").Value)
                PROJ.MoveNext()
            Next
        Next
        blProjections = bl_forecast_in.OpenRecordset("Projections_BL", DAO.RecordsetTypeEnum.dbOpenDynaset)
        If blProjections.RecordCount = 0 Then
            recCount = 0
        ElseIf blProjections.RecordCount > 0 Then
            blProjections.MoveLast()
            recCount = blProjections.RecordCount
        End If
        ' Projections_BL is under the same rule: MoveFirst needs at least one row. When the table
        ' has exactly two rows, the loop below never runs and run 1 keeps the years taken from
        ' Projections.
        blProjections.MoveFirst()
        blProjections.Move(2)
        ' Run 1 is then overwritten from Projections_BL, using the same two-row offset.
        For rowIndex = 1 To recCount - 2
            array_Forecast_Years(1, rowIndex) = CShort(blProjections.Fields("F1").Value)
            blProjections.MoveNext()
        Next
        blProjections.Close()
        read_prn_files.read_emp_prn()
        read_prn_files.read_hh_prn()
        read_prn_files.read_lu_prn()
        ' The saved screen is reopened only after all tables and files are loaded.
        read_progress4()
    End Sub

    Public Sub read_runtype()
        Dim i As Integer
        ' MoveFirst raises on an empty table, so runtype needs at least one row.
        RUN_TYPE_tbl.MoveFirst()
        RUN_TYPE_tbl.MoveLast()
        ' MoveLast first, so RecordCount covers every row. IDs must run from 1 to RecordCount
        ' without gaps, since each row is fetched by ID.
        tot_num_runs = CShort(RUN_TYPE_tbl.RecordCount)
        ' tot_num_runs also bounds the four arrays filled below, which end at index 100.
        For i = 1 To tot_num_runs
            RUN_TYPE_tbl.FindFirst("ID = " & i)
            ' The "BL" row always takes its number of forecast years from settings.txt, so
            ' read_settings must have run first.
            If RUN_TYPE_tbl.Fields("run_type").Value = "BL" Then
                RUN_TYPE_tbl.Edit()
                RUN_TYPE_tbl.Fields("run_type_num_fcst_yrs").Value = forecast_time_pds
                RUN_TYPE_tbl.Update()
            End If
            ' CStr, CShort and CBool raise on a null field, so every column read here must be
            ' filled in each row.
            run_type(i) = CStr(RUN_TYPE_tbl.Fields("run_type").Value)
            run_type_desc(i) = CStr(RUN_TYPE_tbl.Fields("run_type_desc").Value)
            ' This is read after the edit above, so the "BL" row reports the count just written
            ' from settings.
            run_type_fy(i) = CShort(RUN_TYPE_tbl.Fields("run_type_num_fcst_yrs").Value)
            yn_current_run(i) = CBool(RUN_TYPE_tbl.Fields("yn_current_run").Value)
            ' If several rows are flagged current, the one with the highest ID wins. If none is,
            ' iFcst_run keeps its earlier value.
            If yn_current_run(i) Then
                iFcst_run = CShort(i)
            End If
        Next
        ' The recordset is closed here, so this routine can run only once per session.
        RUN_TYPE_tbl.Close()
    End Sub

    ''' <summary>
    ''' No error handler is set. A missing settings.txt, a file of more than 100 lines, or a
    ''' non-numeric category count raises to the caller. Globals set before the failing case keep
    ''' their new values.
    ''' </summary>
    Public Sub read_settings()
        Dim fileNum As Integer
        Dim lineCount, i, j, k As Integer
        Dim charCount As Short
        Dim lines(100) As String
        Dim pos As Short
        Dim empList, hhList, luList As String
        Dim values(100) As String
        lineCount = 1
        fileNum = FreeFile()
        FileOpen(fileNum, app_path & "\TELUM_SYS\settings.txt", OpenMode.Input)
        Do While Not EOF(fileNum)
            lines(lineCount) = LineInput(fileNum)
            lineCount = lineCount + 1
        Loop
        FileClose(fileNum)
        ' The loop runs one past the last line read. That slot has no text, so its value is empty
        ' and the second loop skips it.
        For i = 2 To lineCount
            charCount = CShort(Len(lines(i)))
            pos = CShort(InStr(lines(i), ":"))
            ' Only the first colon separates label from value, so a value may itself contain
            ' colons. For "The current data year: 2010", pos is 22 and Mid from 23 gives " 2010",
            ' which Trim turns into "2010".
            values(i) = Trim(Mid(lines(i), pos + 1, charCount))
        Next
        For j = 1 To lineCount
            If values(j) <> "" Then
                ' The line number alone fixes the meaning, so these cases must follow the order of
                ' the PrintLine calls in create_settings. An empty value leaves the global as it
                ' was.
                Select Case j
                    Case 2
                        region_name = values(j)
                    Case 3
                        zone_number = values(j)
                    Case 4
                        population_number = values(j)
                    Case 5
                        curr_year = values(j)
                    Case 6
                        lag_year = values(j)
                    Case 7
                        curr_yr_empl_type = values(j)
                    Case 8
                        lag_yr_empl_type = values(j)
                    Case 9
                        ' CShort throws on a non-numeric count, and nothing in this routine
                        ' catches it.
                        empl_cat_count = CShort(values(j))
                    Case 10
                        ' pos is reused here as the start index for Mid. Its earlier colon
                        ' position is no longer needed, because values() is already filled.
                        pos = 1
                        empList = values(10)
                        ' The list is split into up to 8 slots. Slots 1 to 7 each take the text
                        ' before the next comma, and slot 8 takes whatever is left.
                        ' create_settings always writes seven commas, so "A,B,C,,,,," fills slots
                        ' 1 to 3, sets 4 to 7 to empty and leaves 8 unchanged. "A,B,C" with no
                        ' trailing commas puts C into slot 3 and leaves 4 to 8 unchanged.
                        For k = 1 To 8
                            ' The first branch takes the whole remaining list, which happens at
                            ' slot 8 or when no comma is left. The other branch takes the text
                            ' before the first comma.
                            If k = 8 Or InStr(empList, ",") = 0 Then
                                charCount = CShort(Len(empList))
                                If charCount <> 0 Then
                                    employment_category(k) = Trim(Mid(empList, pos, charCount))
                                    ' Mid past the end returns "", so once the whole remainder is
                                    ' taken the list is empty. Every later slot then hits the
                                    ' zero-length test and keeps its old value.
                                    empList = Mid(empList, charCount + 1, Len(values(10)))
                                End If
                            Else
                                charCount = CShort(InStr(empList, ","))
                                If charCount <> 0 Then
                                    employment_category(k) = Trim(Mid(empList, pos, charCount - 1))
                                    ' The list is cut just after the comma. Len(values(10)) is
                                    ' always long enough to keep the rest of the text.
                                    empList = Mid(empList, charCount + 1, Len(values(10)))
                                End If
                            End If
                        Next
                    Case 11
                        curr_yr_hh_type = values(j)
                    Case 12
                        lag_yr_hh_type = values(j)
                    Case 13
                        ' Uses the same CShort conversion as the employment count, so a
                        ' non-numeric household count also raises.
                        hh_cat_count = CShort(values(j))
                    Case 14
                        pos = 1
                        hhList = values(14)
                        ' Uses the same eight-slot split as the employment list, here filling
                        ' household_Category.
                        For k = 1 To 8
                            If k = 8 Or InStr(hhList, ",") = 0 Then
                                charCount = CShort(Len(hhList))
                                If charCount <> 0 Then
                                    household_Category(k) = Trim(Mid(hhList, pos, charCount))
                                    hhList = Mid(hhList, charCount + 1, Len(values(14)))
                                End If
                            Else
                                charCount = CShort(InStr(hhList, ","))
                                If charCount <> 0 Then
                                    household_Category(k) = Trim(Mid(hhList, pos, charCount - 1))
                                    hhList = Mid(hhList, charCount + 1, Len(values(14)))
                                End If
                            End If
                        Next
                    Case 15
                        total_land_area = values(j)
                    Case 16
                        pos = 1
                        luList = values(16)
                        ' Uses the same eight-slot split again, here filling land_use_type.
                        For k = 1 To 8
                            If k = 8 Or InStr(luList, ",") = 0 Then
                                charCount = CShort(Len(luList))
                                If charCount <> 0 Then
                                    land_use_type(k) = Trim(Mid(luList, pos, charCount))
                                    luList = Mid(luList, charCount + 1, Len(values(16)))
                                End If
                            Else
                                charCount = CShort(InStr(luList, ","))
                                If charCount <> 0 Then
                                    land_use_type(k) = Trim(Mid(luList, pos, charCount - 1))
                                    luList = Mid(luList, charCount + 1, Len(values(16)))
                                End If
                            End If
                        Next
                    Case 17
                        ' Kept as text. read_runtype later stores it in the "BL" row of the
                        ' runtype table.
                        forecast_time_pds = values(j)
                    Case 18
                        empl_hh_ratio = values(j)
                    Case 19
                        empl_hh_inc = values(j)
                    Case 20
                        unemp_rate = values(j)
                    Case 21
                        net_comm_rate = values(j)
                    Case 22
                        reg_jobs_per_empl = values(j)
                    Case 23
                        tot_num_jobs = values(j)
                    Case 24
                        tot_num_per_empl = values(j)
                    Case 25
                        ratio_job_to_empl = values(j)
                    Case 26
                        year_match = values(j)
                End Select
            End If
        Next
    End Sub

    Public Sub create_settings()
        Dim fileNum As Short = CShort(FreeFile())
        ' Rewrites settings.txt in full. read_settings reads it back by line position, so the
        ' order of these lines is fixed.
        FileOpen(fileNum, app_path & "\TELUM_SYS\settings.txt", OpenMode.Output)
        ' This header line goes out in print zones without a label; read_settings skips it.
        PrintLine(fileNum, zone_number, empl_cat_count, hh_cat_count)
        PrintLine(fileNum, "The name of the region: " & region_name)
        PrintLine(fileNum, "The Number of Zones: " & zone_number)
        PrintLine(fileNum, "The total region population: " & population_number)
        PrintLine(fileNum, "The current data year: " & curr_year)
        PrintLine(fileNum, "The lag data year: " & lag_year)
        PrintLine(fileNum, "The Current year employment types available: " & curr_yr_empl_type)
        PrintLine(fileNum, "The Lag year employment types available: " & lag_yr_empl_type)
        PrintLine(fileNum, "The number of employment categories: " & CStr(empl_cat_count))
        ' There is no space after the colon here, but read_settings trims the value, so the list
        ' reads back the same. A category name that contains a comma would push every later name
        ' one slot along when read back.
        PrintLine(fileNum, "The employment categories:" & employment_category(1) & "," & employment_category(2) & "," & employment_category(3) & "," & employment_category(4) & "," & employment_category(5) & "," & employment_category(6) & "," & employment_category(7) & "," & employment_category(8))
        PrintLine(fileNum, "The Current year household types available: " & curr_yr_hh_type)
        PrintLine(fileNum, "The Lag year household types available: " & lag_yr_hh_type)
        PrintLine(fileNum, "The number of household categories: " & CStr(hh_cat_count))
        PrintLine(fileNum, "The household categories:" & household_Category(1) & "," & household_Category(2) & "," & household_Category(3) & "," & household_Category(4) & "," & household_Category(5) & "," & household_Category(6) & "," & household_Category(7) & "," & household_Category(8))
        PrintLine(fileNum, "The total land area of the region: " & total_land_area)
        PrintLine(fileNum, "The land use types checked off:" & land_use_type(1) & "," & land_use_type(2) & "," & land_use_type(3) & "," & land_use_type(4) & "," & land_use_type(5) & "," & land_use_type(6) & "," & land_use_type(7) & "," & land_use_type(8))
        PrintLine(fileNum, "The number of forecast time periods: " & forecast_time_pds)
        PrintLine(fileNum, "The employment to household conversion ratio: " & empl_hh_ratio)
        PrintLine(fileNum, "The employment per household by income category ratio: " & empl_hh_inc)
        PrintLine(fileNum, "The Unemployment rates: " & unemp_rate)
        PrintLine(fileNum, "The net commutation rate: " & net_comm_rate)
        PrintLine(fileNum, "The option chose for RJPE: " & reg_jobs_per_empl)
        PrintLine(fileNum, "Total number of reported jobs: " & tot_num_jobs)
        PrintLine(fileNum, "Total number of reported number of persons employed: " & tot_num_per_empl)
        PrintLine(fileNum, "The ratio of jobs to persons employed: " & ratio_job_to_empl)
        ' The comma in this call and the next writes the value in the next print zone rather than
        ' straight after the label.
        PrintLine(fileNum, "The employment categories do or don't match: ", year_match)
        PrintLine(fileNum, "New forecast time periods: ", new_forecast_time_pds)
        FileClose(fileNum)
    End Sub

    ''' <summary>
    ''' Reads settings2.txt by line position, as read_settings does. Any error ends the read
    ''' silently and leaves the remaining globals unchanged.
    ''' </summary>
    Public Sub read_settings2()
        Dim fileNum, lineCount, i, j, k As Integer
        Dim charCount As Short
        Dim lines(100) As String
        Dim pos As Short
        Dim impedList As String
        Dim values(100) As String
        lineCount = 1
        On Error GoTo ErrorHandler
        fileNum = FreeFile()
        FileOpen(fileNum, app_path & "\TELUM_SYS\settings2.txt", OpenMode.Input)
        Do While Not EOF(fileNum)
            lines(lineCount) = LineInput(fileNum)
            lineCount = lineCount + 1
        Loop
        FileClose(fileNum)
        For i = 1 To lineCount
            charCount = CShort(Len(lines(i)))
            pos = CShort(InStr(lines(i), ":"))
            values(i) = Trim(Mid(lines(i), pos + 1, charCount))
        Next
        For j = 1 To lineCount
            If values(j) <> "" Then
                Select Case j
                    Case 1
                        yn_imped_data = values(j)
                    Case 2
                        avg_imped = values(j)
                    Case 3
                        small_imped = values(j)
                    Case 4
                        large_imped = values(j)
                    Case 5
                        pos = 1
                        impedList = values(j)
                        ' Sixteen comma-separated values fill indices 0 to 15. The last slot takes
                        ' the text after the fifteenth comma.
                        For k = 0 To 15
                            If k = 15 Or InStr(impedList, ",") = 0 Then
                                charCount = CShort(Len(impedList))
                                If charCount <> 0 Then
                                    top4x4_imped(k) = Trim(Mid(impedList, pos, charCount))
                                    impedList = Mid(impedList, charCount + 1, Len(values(j)))
                                End If
                            Else
                                charCount = CShort(InStr(impedList, ","))
                                If charCount <> 0 Then
                                    top4x4_imped(k) = Trim(Mid(impedList, pos, charCount - 1))
                                    impedList = Mid(impedList, charCount + 1, Len(values(j)))
                                End If
                            End If
                        Next
                    Case 6
                        pos = 1
                        impedList = values(j)
                        For k = 0 To 15
                            If k = 15 Or InStr(impedList, ",") = 0 Then
                                charCount = CShort(Len(impedList))
                                If charCount <> 0 Then
                                    bottom4x4_imped(k) = Trim(Mid(impedList, pos, charCount))
                                    impedList = Mid(impedList, charCount + 1, Len(values(j)))
                                End If
                            Else
                                charCount = CShort(InStr(impedList, ","))
                                If charCount <> 0 Then
                                    bottom4x4_imped(k) = Trim(Mid(impedList, pos, charCount - 1))
                                    impedList = Mid(impedList, charCount + 1, Len(values(j)))
                                End If
                            End If
                        Next
                End Select
            End If
        Next
        Exit Sub
ErrorHandler:
    End Sub

    Public Sub read_regressreport()
        Dim fileNum, lineCount, i As Integer
        Dim charCount As Short
        Dim lines(100) As String
        Dim colonPos As Short
        Dim values(100) As String
        lineCount = 1
        On Error GoTo ErrorHandler
        fileNum = FreeFile()
        FileOpen(fileNum, app_path & "\TELUM_SYS\regressreport.txt", OpenMode.Input)
        Do While Not EOF(fileNum)
            lines(lineCount) = LineInput(fileNum)
            lineCount = lineCount + 1
        Loop
        FileClose(fileNum)
        For i = 1 To lineCount
            charCount = CShort(Len(lines(i)))
            ' colonPos comes from the full line but is applied to the 21-character value. The two
            ' line up only when the line starts with its label and has no leading spaces.
            colonPos = CShort(InStr(lines(i), ":"))
            ' Each value must sit within the first 21 characters of its line, after the colon.
            values(i) = Trim(Mid(lines(i), 1, 21))
            If values(i) <> "" Then
                charCount = CShort(Len(values(i)))
                Select Case i
                    Case 17
                        ' For a line "R1:2.5", colonPos is 3, Mid from 4 gives "2.5", and the
                        ' stored value is "2.5000".
                        res1 = VB6.Format(Trim(Mid(values(i), colonPos + 1, charCount)), "0.0000")
                    Case 18
                        res2 = VB6.Format(Trim(Mid(values(i), colonPos + 1, charCount)), "0.0000")
                    Case 19
                        res3 = VB6.Format(Trim(Mid(values(i), colonPos + 1, charCount)), "0.0000")
                    Case 20
                        res4 = VB6.Format(Trim(Mid(values(i), colonPos + 1, charCount)), "0.0000")
                    Case 21
                        res5 = VB6.Format(Trim(Mid(values(i), colonPos + 1, charCount)), "0.0000")
                    Case 22
                        res6 = VB6.Format(Trim(Mid(values(i), colonPos + 1, charCount)), "0.0000")
                    Case 23
                        res7 = VB6.Format(Trim(Mid(values(i), colonPos + 1, charCount)), "0.0000")
                    Case 43
                        ind1 = VB6.Format(Trim(Mid(values(i), colonPos + 1, charCount)), "0.0000")
                    Case 44
                        ind2 = VB6.Format(Trim(Mid(values(i), colonPos + 1, charCount)), "0.0000")
                    Case 45
                        ind3 = VB6.Format(Trim(Mid(values(i), colonPos + 1, charCount)), "0.0000")
                    Case 46
                        ind4 = VB6.Format(Trim(Mid(values(i), colonPos + 1, charCount)), "0.0000")
                    Case 47
                        ind5 = VB6.Format(Trim(Mid(values(i), colonPos + 1, charCount)), "0.0000")
                    Case 48
                        ind6 = VB6.Format(Trim(Mid(values(i), colonPos + 1, charCount)), "0.0000")
                    Case 69
                        com1 = VB6.Format(Trim(Mid(values(i), colonPos + 1, charCount)), "0.0000")
                    Case 70
                        com2 = VB6.Format(Trim(Mid(values(i), colonPos + 1, charCount)), "0.0000")
                    Case 71
                        com3 = VB6.Format(Trim(Mid(values(i), colonPos + 1, charCount)), "0.0000")
                    Case 72
                        com4 = VB6.Format(Trim(Mid(values(i), colonPos + 1, charCount)), "0.0000")
                    Case 73
                        com5 = VB6.Format(Trim(Mid(values(i), colonPos + 1, charCount)), "0.0000")
                    Case 74
                        com6 = VB6.Format(Trim(Mid(values(i), colonPos + 1, charCount)), "0.0000")
                End Select
            End If
        Next
        Exit Sub
ErrorHandler:
    End Sub

    Public Sub read_empchklist(ByRef fnum As Short)
        Dim codes As String
        Dim cat1, cat2, cat3, cat4, cat5, cat6, cat7, cat8 As Short
        Dim fileNum, lineCount, i, j As Integer
        Dim charCount As Short
        Dim lines(100) As String
        Dim colonPos, selectedCount, otherCount As Short
        Dim values(100) As String
        lineCount = 1
        ' On any error, nothing at all is written to fnum.
        On Error GoTo ErrorHandler
        fileNum = FreeFile()
        FileOpen(fileNum, app_path & "\TELUM_SYS\empchklist.txt", OpenMode.Input)
        Do While Not EOF(fileNum)
            lines(lineCount) = LineInput(fileNum)
            lineCount = lineCount + 1
        Loop
        FileClose(fileNum)
        For i = 1 To lineCount
            charCount = CShort(Len(lines(i)))
            colonPos = CShort(InStr(lines(i), ":"))
            ' Val turns a missing or non-numeric value into 0, so such a line counts as unchecked
            ' and values(j) is never empty.
            values(i) = CStr(Val(Trim(Mid(lines(i), colonPos + 1, charCount))))
        Next
        For j = 1 To lineCount
            If values(j) <> "" Then
                Select Case j
                    Case 1
                        cat1 = CShort(values(j))
                    Case 2
                        cat2 = CShort(values(j))
                    Case 3
                        cat3 = CShort(values(j))
                    Case 4
                        cat4 = CShort(values(j))
                    Case 5
                        cat5 = CShort(values(j))
                    Case 6
                        cat6 = CShort(values(j))
                    Case 7
                        cat7 = CShort(values(j))
                    Case 8
                        cat8 = CShort(values(j))
                End Select
            End If
        Next
        ' Each flag adds its own value, so the lines are expected to hold 0 or 1. A 2 would count
        ' as two selections.
        selectedCount = cat1 + cat2 + cat3 + cat4 + cat5 + cat6 + cat7 + cat8
        ' If selectedCount is larger than empl_cat_count, this goes negative and the second line
        ' carries only "00" codes after the count.
        otherCount = empl_cat_count - selectedCount
        ' Only the number of checked lines matters, not which ones were checked. The first line
        ' numbers codes 01 to selectedCount; the second continues from selectedCount+1 to
        ' empl_cat_count. Each code is right-aligned in three columns, and " 00" fills the unused
        ' of the eight slots. With 5 categories and 2 checked, the lines are " 2 01 02 00 00 00 00
        ' 00 00" and " 3 03 04 05 00 00 00 00 00".
        For lineCount = 1 To 8
            If lineCount <= selectedCount Then
                codes = codes & PadRightString(VB6.Format(lineCount, "0#"), 3)
            Else
                codes = codes & PadRightString("00", 3)
            End If
        Next
        PrintLine(fnum, PadRightString(CStr(selectedCount), 3) & codes)
        codes = ""
        For lineCount = 1 To 8
            If selectedCount + lineCount <= empl_cat_count Then
                codes = codes & PadRightString(VB6.Format(selectedCount + lineCount, "0#"), 3)
            Else
                codes = codes & PadRightString("00", 3)
            End If
        Next
        PrintLine(fnum, PadRightString(CStr(otherCount), 3) & codes)
        Exit Sub
ErrorHandler:
    End Sub

    ''' <summary>
    ''' Names must match a case exactly; an unknown name shows P7_1. The startup form is hidden
    ''' first. The P7_8_1 variants and P7_8_3 and P7_8_4 all open P7_8_1.
    ''' </summary>
    Public Function find_screen_name(ByRef screen_name As String) As Object
        Dim P7_10, P7_11, P7_12, P7_30_2a, P7_30_3a, P7_31_2 As Object
        Dim P7_5_1B, P7_5_1C, P7_5_1D, P7_5_1E, P7_5_2C, P7_5_2E As Object
        Dim P7_5_3C, P7_5_3E, P7_5_4C, P7_5_4E, P7_6a_1, P7_6a_2, P7_6a_3 As Object
        My.Forms.frmStartup.Hide()
        ' Names are compared exactly as written. "P7_2a" opens form P7_2A, while "P7_2A" matches
        ' no case and falls through to P7_1.
        Select Case screen_name
            Case "P7_1"
                My.Forms.P7_1.Show()
            Case "P7_2"
                My.Forms.P7_2.Show()
            Case "P7_2a"
                My.Forms.P7_2A.Show()
            Case "P7_2_1"
                My.Forms.P7_2_1.Show()
            Case "P7_2_1a"
                My.Forms.P7_2_1A.Show()
            Case "P7_2_1b"
                My.Forms.P7_2_1B.Show()
            Case "P7_2_2"
                My.Forms.P7_2_2.Show()
            Case "P7_3"
                My.Forms.P7_3.Show()
            Case "P7_3a"
                My.Forms.P7_3A.Show()
            Case "P7_4"
                My.Forms.P7_4.Show()
            Case "P7_5"
                My.Forms.P7_5.Show()
            Case "P7_5a"
                My.Forms.P7_5A.Show()
            Case "P7_5b"
                My.Forms.P7_5B.Show()
            Case "P7_5A_1"
                My.Forms.P7_5A_1.Show()
            Case "P7_5A_2"
                My.Forms.P7_5A_2.Show()
            Case "P7_5A_3"
                My.Forms.P7_5A_3.Show()
            Case "P7_5A_4"
                My.Forms.P7_5A_4.Show()
            Case "P7_5A_1"
                My.Forms.P7_5A_1.Show()
            Case "P7_5_1"
                My.Forms.P7_5_1.Show()
            Case "P7_5_1A"
                My.Forms.P7_5_1A.Show()
            Case "P7_5_1B"
                P7_5_1B.Show()
            Case "P7_5_1C"
                P7_5_1C.Show()
            Case "P7_5_1D"
                P7_5_1D.Show()
            Case "P7_5_1E"
                P7_5_1E.Show()
            Case "P7_5_2"
                My.Forms.P7_5_2.Show()
            Case "P7_5_2A"
                My.Forms.P7_5_2A.Show()
            Case "P7_5_2C"
                P7_5_2C.Show()
            Case "P7_5_2E"
                P7_5_2E.Show()
            Case "P7_5_3"
                My.Forms.P7_5_3.Show()
            Case "P7_5_3A"
                My.Forms.P7_5_3A.Show()
            Case "P7_5_3C"
                P7_5_3C.Show()
            Case "P7_5_3E"
                P7_5_3E.Show()
            Case "P7_5_4"
                My.Forms.P7_5_4.Show()
            Case "P7_5_4A"
                My.Forms.P7_5_4A.Show()
            Case "P7_5_4C"
                P7_5_4C.Show()
            Case "P7_5_4E"
                P7_5_4E.Show()
            Case "P7_5_5"
                My.Forms.P7_5_5.Show()
            Case "P7_6"
                My.Forms.P7_6.Show()
            Case "P7_6a"
                My.Forms.P7_6A.Show()
            Case "P7_6a_1"
                P7_6a_1.Show()
            Case "P7_6a_2"
                P7_6a_2.Show()
            Case "P7_6a_3"
                P7_6a_3.Show()
            Case "P7_7"
                My.Forms.P7_7.Show()
            Case "P7_8"
                My.Forms.P7_8.Show()
            Case "P7_8_1"
                My.Forms.P7_8_1.Show()
            Case "P7_8_1a"
                My.Forms.P7_8_1.Show()
            Case "P7_8_1b"
                My.Forms.P7_8_1.Show()
            Case "P7_8_1c"
                My.Forms.P7_8_1.Show()
            Case "P7_8_3"
                My.Forms.P7_8_1.Show()
            Case "P7_8_4"
                My.Forms.P7_8_1.Show()
            Case "P7_9"
                My.Forms.P7_9.Show()
            Case "P7_10"
                P7_10.Show()
            Case "P7_11"
                P7_11.Show()
            Case "P7_12"
                P7_12.Show()
            Case "P7_13"
                My.Forms.P7_13.Show()
            Case "P7_13a"
                My.Forms.P7_13A.Show()
            Case "P7_14"
                My.Forms.P7_14.Show()
            Case "P7_14a"
                My.Forms.P7_14A.Show()
            Case "P7_15"
                My.Forms.P7_15.Show()
            Case "P7_15_1"
                My.Forms.P7_15_1.Show()
            Case "P7_16"
                My.Forms.P7_16.Show()
            Case "P7_17"
                My.Forms.P7_17.Show()
            Case "P7_17_1"
                My.Forms.P7_17_1.Show()
            Case "P7_17_1a"
                My.Forms.P7_17_1A.Show()
            Case "P7_17_2"
                My.Forms.P7_17_2.Show()
            Case "P7_17_2a"
                My.Forms.P7_17_2A.Show()
            Case "P7_18_1"
                My.Forms.P7_18_1.Show()
            Case "P7_19"
                My.Forms.P7_19.Show()
            Case "P7_20"
                My.Forms.P7_20.Show()
            Case "P7_21"
                My.Forms.P7_21.Show()
            Case "P7_22"
                My.Forms.P7_22.Show()
            Case "P7_23"
                My.Forms.P7_23.Show()
            Case "P7_24"
                My.Forms.P7_24.Show()
            Case "P7_25"
                My.Forms.P7_25.Show()
            Case "P7_26"
                My.Forms.P7_26.Show()
            Case "P7_26_1"
                My.Forms.P7_26_1.Show()
            Case "P7_27"
                My.Forms.P7_27.Show()
            Case "P7_30"
                My.Forms.P7_30.Show()
            Case "P7_30_1a"
                My.Forms.P7_30_1A.Show()
            ' These two names reopen P7_1 rather than a P7_30 screen.
            Case "P7_30_1b"
                My.Forms.P7_1.Show()
            Case "P7_30_1c"
                My.Forms.P7_1.Show()
            Case "P7_30_1d"
                My.Forms.P7_30_1D.Show()
            Case "P7_30_1e"
                My.Forms.P7_30_1E.Show()
            Case "P7_30_2"
                My.Forms.P7_30_2.Show()
            Case "P7_30_2a"
                P7_30_2a.Show()
            Case "P7_30_3"
                My.Forms.P7_30_3.Show()
            Case "P7_30_3a"
                P7_30_3a.Show()
            Case "P7_30_4"
                My.Forms.P7_30_4.Show()
            Case "P7_31_2"
                P7_31_2.Show()
            Case "P7_45"
                My.Forms.P7_45.Show()
            Case "P7_50"
                My.Forms.P7_50.Show()
            ' The only name outside the P7_ series that is recognized here.
            Case "MAPIT_7_1"
                My.Forms.MAPIT_7_1.Show()
            Case Else
                My.Forms.P7_1.Show()
        End Select
    End Function

    ''' <summary>
    ''' Reads only the record with ID 1, then closes the recordset, so this runs once per session.
    ''' Every field must be non-null, because CStr of a database null throws.
    ''' </summary>
    Public Sub load_emp_atrmod()
        ' MoveFirst raises on an empty table, before the search for ID 1 is even tried.
        emp_atrmod.MoveFirst()
        emp_atrmod.FindFirst("ID = 1")
        ' Values are kept as text and later padded into ATRMOD.CRD by create_atrmod_crd when it is
        ' called with "EMP".
        e_atrmod_run = CStr(emp_atrmod.Fields("ATRMOD_RUN").Value)
        e_res_4_dram = CStr(emp_atrmod.Fields("RES_4_DRAM").Value)
        e_res_source = CStr(emp_atrmod.Fields("RES_SOURCE").Value)
        e_mod_procedure = CStr(emp_atrmod.Fields("MOD_PROCEDURE").Value)
        e_atten_factor = CStr(emp_atrmod.Fields("ATTEN_FACTOR").Value)
        e_input_file1 = CStr(emp_atrmod.Fields("INPUT_FILE1").Value)
        e_input_file2 = CStr(emp_atrmod.Fields("INPUT_FILE2").Value)
        e_input_file3 = CStr(emp_atrmod.Fields("INPUT_FILE3").Value)
        e_input_file4 = CStr(emp_atrmod.Fields("INPUT_FILE4").Value)
        e_input_file5 = CStr(emp_atrmod.Fields("INPUT_FILE5").Value)
        e_input_file6 = CStr(emp_atrmod.Fields("INPUT_FILE6").Value)
        e_input_file7 = CStr(emp_atrmod.Fields("INPUT_FILE7").Value)
        e_input_file8 = CStr(emp_atrmod.Fields("INPUT_FILE8").Value)
        emp_atrmod.Close()
    End Sub

    ''' <summary>
    ''' Same rules as load_emp_atrmod: only record ID 1, non-null fields, and the recordset closed
    ''' afterwards.
    ''' </summary>
    Public Sub load_res_atrmod()
        res_atrmod.MoveFirst()
        res_atrmod.FindFirst("ID = 1")
        ' These values feed the "RES" line of create_atrmod_crd, with the same column widths as
        ' the "EMP" line.
        r_atrmod_run = CStr(res_atrmod.Fields("ATRMOD_RUN").Value)
        r_res_4_dram = CStr(res_atrmod.Fields("RES_4_DRAM").Value)
        r_res_source = CStr(res_atrmod.Fields("RES_SOURCE").Value)
        r_mod_procedure = CStr(res_atrmod.Fields("MOD_PROCEDURE").Value)
        r_atten_factor = CStr(res_atrmod.Fields("ATTEN_FACTOR").Value)
        r_input_file1 = CStr(res_atrmod.Fields("INPUT_FILE1").Value)
        r_input_file2 = CStr(res_atrmod.Fields("INPUT_FILE2").Value)
        r_input_file3 = CStr(res_atrmod.Fields("INPUT_FILE3").Value)
        r_input_file4 = CStr(res_atrmod.Fields("INPUT_FILE4").Value)
        r_input_file5 = CStr(res_atrmod.Fields("INPUT_FILE5").Value)
        r_input_file6 = CStr(res_atrmod.Fields("INPUT_FILE6").Value)
        r_input_file7 = CStr(res_atrmod.Fields("INPUT_FILE7").Value)
        r_input_file8 = CStr(res_atrmod.Fields("INPUT_FILE8").Value)
        res_atrmod.Close()
    End Sub

    ''' <summary>
    ''' Same rules as load_emp_atrmod: only record ID 1, non-null fields, and the recordset closed
    ''' afterwards.
    ''' </summary>
    Public Sub load_telum_emp_card()
        TELUM_EMP_CARD.MoveFirst()
        TELUM_EMP_CARD.FindFirst("ID = 1")
        ec_ifcon = CStr(TELUM_EMP_CARD.Fields("IFCON").Value)
        ' ec_ifkfac through ec_ndat8 go into the first line of each EMPAL card, in that order,
        ' after the four count and constraint columns.
        ec_ifkfac = CStr(TELUM_EMP_CARD.Fields("IFKFAC").Value)
        ec_akfac = CStr(TELUM_EMP_CARD.Fields("AKFAC").Value)
        ec_iex = CStr(TELUM_EMP_CARD.Fields("IEX").Value)
        ec_nvarx1 = CStr(TELUM_EMP_CARD.Fields("NVARX1").Value)
        ec_nvarx2 = CStr(TELUM_EMP_CARD.Fields("NVARX2").Value)
        ec_ndat1 = CStr(TELUM_EMP_CARD.Fields("NDAT1").Value)
        ec_ndat2 = CStr(TELUM_EMP_CARD.Fields("NDAT2").Value)
        ec_ndat3 = CStr(TELUM_EMP_CARD.Fields("NDAT3").Value)
        ec_ndat4 = CStr(TELUM_EMP_CARD.Fields("NDAT4").Value)
        ec_ndat5 = CStr(TELUM_EMP_CARD.Fields("NDAT5").Value)
        ec_ndat6 = CStr(TELUM_EMP_CARD.Fields("NDAT6").Value)
        ec_ndat7 = CStr(TELUM_EMP_CARD.Fields("NDAT7").Value)
        ec_ndat8 = CStr(TELUM_EMP_CARD.Fields("NDAT8").Value)
        ec_run_type = CStr(TELUM_EMP_CARD.Fields("RUN_TYPE").Value)
        TELUM_EMP_CARD.Close()
    End Sub

    ''' <summary>
    ''' Same rules as load_emp_atrmod: only record ID 1, non-null fields, and the recordset closed
    ''' afterwards.
    ''' </summary>
    Public Sub load_telum_HH_card()
        TELUM_RES_CARD.MoveFirst()
        TELUM_RES_CARD.FindFirst("ID = 1")
        ' hc_trip_gen becomes the fourth 5-column field of the DRAM card header, right after the
        ' two category counts.
        hc_trip_gen = CStr(TELUM_RES_CARD.Fields("TRIP_GEN").Value)
        hc_ifcon = CStr(TELUM_RES_CARD.Fields("IFCON").Value)
        hc_ifkk = CStr(TELUM_RES_CARD.Fields("IFKK").Value)
        hc_ifland = CStr(TELUM_RES_CARD.Fields("IFLAND").Value)
        hc_kfac_att = CStr(TELUM_RES_CARD.Fields("KFAC_ATT").Value)
        hc_ieqsln = CStr(TELUM_RES_CARD.Fields("IEQSLN").Value)
        hc_luit = CStr(TELUM_RES_CARD.Fields("LUIT").Value)
        hc_itrhh = CStr(TELUM_RES_CARD.Fields("ITRHH").Value)
        ' Kept as text here. create_forecast_hh_crd formats it with three decimals, so "1.5" is
        ' written as "  1.500" in seven columns.
        hc_bet4 = CStr(TELUM_RES_CARD.Fields("BET4").Value)
        hc_ilagv = CStr(TELUM_RES_CARD.Fields("ILAGV").Value)
        hc_iextv = CStr(TELUM_RES_CARD.Fields("IEXTV").Value)
        hc_run_type = CStr(TELUM_RES_CARD.Fields("RUN_TYPE").Value)
        TELUM_RES_CARD.Close()
    End Sub

    ''' <summary>
    ''' Writes one fixed-width line. Each field is right-aligned and cut to its width, so a longer
    ''' value loses its rightmost characters. A runtype other than "RES" or "EMP" writes only the
    ''' blank line.
    ''' </summary>
    Public Sub create_atrmod_crd(ByRef runtype As String)
        Dim fileNum As Short = CShort(FreeFile())
        ' Output mode replaces any earlier ATRMOD.CRD, so the file holds only the line from the
        ' latest call.
        FileOpen(fileNum, app_path & "\TELUM_SYS\FORECASTING\ATRMOD\ATRMOD.CRD", OpenMode.Output)
        If runtype = "RES" Then
            ' The widths add up to 64 columns: six 4-column fields, 7 for the attenuation factor,
            ' seven 4-column input fields and 5 for the last one. The category count in this line
            ' is hh_cat_count.
            PrintLine(fileNum, PadRightString(zone_number, 4) & PadRightString(r_atrmod_run, 4) & PadRightString(r_res_4_dram, 4) & PadRightString(CStr(hh_cat_count), 4) & PadRightString(r_res_source, 4) & PadRightString(r_mod_procedure, 4) & PadRightString(r_atten_factor, 7) & PadRightString(r_input_file1, 4) & PadRightString(r_input_file2, 4) & PadRightString(r_input_file3, 4) & PadRightString(r_input_file4, 4) & PadRightString(r_input_file5, 4) & PadRightString(r_input_file6, 4) & PadRightString(r_input_file7, 4) & PadRightString(r_input_file8, 5))
        ElseIf runtype = "EMP" Then
            ' Same layout as the "RES" line, using empl_cat_count and the e_ values.
            PrintLine(fileNum, PadRightString(zone_number, 4) & PadRightString(e_atrmod_run, 4) & PadRightString(e_res_4_dram, 4) & PadRightString(CStr(empl_cat_count), 4) & PadRightString(e_res_source, 4) & PadRightString(e_mod_procedure, 4) & PadRightString(e_atten_factor, 7) & PadRightString(e_input_file1, 4) & PadRightString(e_input_file2, 4) & PadRightString(e_input_file3, 4) & PadRightString(e_input_file4, 4) & PadRightString(e_input_file5, 4) & PadRightString(e_input_file6, 4) & PadRightString(e_input_file7, 4) & PadRightString(e_input_file8, 5))
        End If
        ' PrintLine with no value writes an empty line, so the file always ends with a blank line,
        ' even for an unknown runtype.
        PrintLine(fileNum)
        FileClose(fileNum)
    End Sub

    ''' <summary>
    ''' fyear is the forecast year and num is its period number within the current run. The routine
    ''' writes one EMPAL card and returns True. There is no error handler, so any failure raises to
    ''' the caller instead of returning False.
    ''' </summary>
    Public Function create_forecast_emp_crd(ByRef fyear As Short, ByRef num As Short) As Boolean
        Dim conn As ADODB.Connection
        Dim proj1, proj2, proj3, proj4, proj5, proj6, proj7, proj8, empHeader, period As String
        Dim projYears(10) As String
        Dim fileNum As Short
        Dim projLine, hhHeader As String
        Dim q As Short
        Dim ifcon As Integer
        Dim parmLine As String
        Dim projections As DAO.Recordset
        Dim rs As ADODB.Recordset
        Dim dayText, monthText, yearText, extraValue, totalValue As String
        Dim recCount As Integer
        ' Month and day are not zero-padded, so the width of the stamp line varies.
        monthText = Month(Today).ToString()
        dayText = Today.Day.ToString()
        ' Substring(2, 2) of the four-digit year keeps its last two digits, so 2030 gives "30".
        yearText = CStr(Year(Today)).Substring(2, 2)
        ' The first period starts at the current data year. Later periods start at the previous
        ' forecast year of the current run. With forecast years 2015 and 2020, num 2 and fyear
        ' 2020 give "2015-2020".
        If num = 1 Then
            period = curr_year & "-" & CStr(fyear)
        Else
            ' Main fills rows 1 to 100 of array_Forecast_Years, and row 0 stays 0. num - 1 must
            ' also name a period that Main filled, or the start year reads 0.
            period = CStr(array_Forecast_Years(iFcst_run, num - 1)) & "-" & CStr(fyear)
        End If
        fileNum = CShort(FreeFile())
        ' The card name is EMPAL, then the last two digits of the forecast year, then the current
        ' run code. For example, fyear 2030 in run "BL" gives EMPAL30BL.CRD. A later call for the
        ' same year and run overwrites the file.
        FileOpen(fileNum, app_path & "\TELUM_SYS\FORECASTING\EMPAL" & Mid(CStr(fyear), 3, 2) & run_type(iFcst_run) & ".CRD", OpenMode.Output)
        ' The same ifcon value is written into the header below and then decides which constraint
        ' blocks end the card.
        ifcon = constraints_subs.calculateifcon(fyear, "Employee")
        ' The widths add up to 74 columns: six 5-column fields (zones, the two category counts,
        ' ifcon, ifkfac and akfac), then eleven 4-column fields from iex to ndat8.
        PrintLine(fileNum, PadRightString(zone_number, 5) & PadRightString(CStr(empl_cat_count), 5) & PadRightString(CStr(hh_cat_count), 5) & PadRightString(CStr(ifcon), 5) & PadRightString(ec_ifkfac, 5) & PadRightString(ec_akfac, 5) & PadRightString(ec_iex, 4) & PadRightString(ec_nvarx1, 4) & PadRightString(ec_nvarx2, 4) & PadRightString(ec_ndat1, 4) & PadRightString(ec_ndat2, 4) & PadRightString(ec_ndat3, 4) & PadRightString(ec_ndat4, 4) & PadRightString(ec_ndat5, 4) & PadRightString(ec_ndat6, 4) & PadRightString(ec_ndat7, 4) & PadRightString(ec_ndat8, 4))
        ' A stamp line with the region name, two spaces, then month-day-year, with the year cut to
        ' two digits.
        PrintLine(fileNum, region_name & Space(2) & monthText & "-" & dayText & "-" & yearText)
        ' For run "BL" and period 2015 to 2020, this line reads "BL 2015-2020".
        PrintLine(fileNum, run_type(iFcst_run) & Space(1) & period)
        For q = 1 To empl_cat_count
            ' Each category name is right-aligned in 8 columns and cut to its first 8 characters,
            ' so "Retail" becomes "  Retail".
            empHeader = empHeader & PadRightString(employment_category(q), 8)
        Next
        PrintLine(fileNum, empHeader)
        For q = 1 To hh_cat_count
            hhHeader = hhHeader & PadRightString(household_Category(q), 8)
        Next
        PrintLine(fileNum, hhHeader)
        ' The two Mid calls split "2015-2020" into 2015 and 2020, so both years must have four
        ' digits.
        PrintLine(fileNum, Space(6) & Mid(period, 1, 4) & Space(6) & Mid(period, 6, 4))
        For q = 1 To empl_cat_count
            ' One line per employment category, printed exactly as load_parmse returns it for
            ' index q.
            parmLine = load_parm_files.load_parmse(q)
            PrintLine(fileNum, parmLine)
        Next
        ' The table must hold a row whose F1 equals fyear. F2 is the total, and F3 to F10 are the
        ' values for categories 1 to 8; only the first empl_cat_count of them reach the card. DAO
        ' leaves no current record when FindFirst finds nothing, and reading a field then fails.
        projections = bl_forecast_in.OpenRecordset("Projections_" & run_type(iFcst_run), DAO.RecordsetTypeEnum.dbOpenDynaset)
        ' A dynaset's RecordCount counts only rows already visited, so MoveLast comes before it is
        ' read.
        If projections.RecordCount = 0 Then
            recCount = 0
        ElseIf projections.RecordCount > 0 Then
            projections.MoveLast()
            recCount = projections.RecordCount
        End If
        projections.MoveFirst()
        ReDim projYears(recCount - 1)
        For q = 1 To CShort(recCount - 1)
            projYears(q) = CStr(projections.Fields("F1").Value)
            projections.MoveNext()
        Next
        projections.MoveFirst()
        projections.FindFirst("F1 = " & CStr(fyear))
        totalValue = CStr(projections.Fields("F2").Value)
        proj1 = CStr(projections.Fields("F3").Value)
        proj2 = CStr(projections.Fields("F4").Value)
        proj3 = CStr(projections.Fields("F5").Value)
        proj4 = CStr(projections.Fields("F6").Value)
        proj5 = CStr(projections.Fields("F7").Value)
        proj6 = CStr(projections.Fields("F8").Value)
        proj7 = CStr(projections.Fields("F9").Value)
        proj8 = CStr(projections.Fields("F10").Value)
        extraValue = CStr(projections.Fields("F11").Value)
        ' Each category value takes 10 right-aligned columns, so three categories give a 30-column
        ' line.
        For q = 1 To empl_cat_count
            Select Case q
                Case 1
                    projLine = projLine & PadRightString(proj1, 10)
                Case 2
                    projLine = projLine & PadRightString(proj2, 10)
                Case 3
                    projLine = projLine & PadRightString(proj3, 10)
                Case 4
                    projLine = projLine & PadRightString(proj4, 10)
                Case 5
                    projLine = projLine & PadRightString(proj5, 10)
                Case 6
                    projLine = projLine & PadRightString(proj6, 10)
                Case 7
                    projLine = projLine & PadRightString(proj7, 10)
                Case 8
                    projLine = projLine & PadRightString(proj8, 10)
            End Select
        Next
        PrintLine(fileNum, projLine)
        projections.Close()
        ' The connection is opened and closed on each call. The one ADO recordset is closed after
        ' every query because it cannot be opened again while open.
        conn = New ADODB.Connection
        ' The Jet 4.0 OLE DB provider exists only for 32-bit processes, so this connection opens
        ' only when the program runs as 32-bit.
        conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & app_path & "\TELUM_SYS\BL_FORCST_IN2.mdb"
        conn.Open()
        rs = New ADODB.Recordset
        For q = 1 To 4
            ' The four tests decode ifcon. Its low three bits pick a combination of constraint
            ' types 1 to 3: 1, 2 or 3 alone; 4 = 1+2; 5 = 1+3; 6 = 2+3; 7 = all three. Adding 8
            ' switches on type 4. For example, ifcon 13 = 8 + 5 writes blocks for types 1, 3 and
            ' 4, in that order. Any other value, including 0, writes no constraint block.
            If q = 1 And (ifcon = 1 Or ifcon = 4 Or ifcon = 5 Or ifcon = 7 Or ifcon = 9 Or ifcon = 12 Or ifcon = 13 Or ifcon = 15) Or q = 2 And (ifcon = 2 Or ifcon = 4 Or ifcon = 6 Or ifcon = 7 Or ifcon = 10 Or ifcon = 12 Or ifcon = 14 Or ifcon = 15) Or q = 3 And (ifcon = 3 Or ifcon = 5 Or ifcon = 6 Or ifcon = 7 Or ifcon = 11 Or ifcon = 13 Or ifcon = 14 Or ifcon = 15) Or q = 4 And (ifcon >= 8 And ifcon <= 15) Then
                ' Each enabled type writes a count line first, then one line per [const] row for
                ' that type, 'employees' and the forecast year. A count query always returns one
                ' row, so a type with no rows still writes a count of 0 and nothing after it.
                rs.Open("select count(*) as totalnum from const where contype = " & CStr(q) & " and emphh = 'employees' and [year] = " & CStr(fyear), conn)
                If Not rs.EOF Then
                    PrintLine(fileNum, PadRightString(CStr(rs.Fields("totalnum").Value), 7))
                End If
                rs.Close()
                ' Type 2 lines hold zone and value only (7 + 10 columns). The other types also
                ' carry [type] (7 + 5 + 10 columns).
                If q <> 2 Then
                    rs.Open("select [zone], [type], [value] from [const] where [contype] = " & CStr(q) & " and [emphh] = 'employees' and [year] = " & CStr(fyear), conn)
                Else
                    rs.Open("select [zone], [value] from [const] where [contype] = " & CStr(q) & " and [emphh] = 'employees' and [year] = " & CStr(fyear), conn)
                End If
                If Not rs.EOF Then
                    ' Neither query has an ORDER BY clause, so the constraint lines appear in
                    ' whatever order the engine returns them.
                    Do While Not rs.EOF
                        If q <> 2 Then
                            PrintLine(fileNum, PadRightString(CStr(rs.Fields("zone").Value), 7) & PadRightString(CStr(rs.Fields("type").Value), 5) & PadRightString(CStr(rs.Fields("value").Value), 10))
                        Else
                            PrintLine(fileNum, PadRightString(CStr(rs.Fields("zone").Value), 7) & PadRightString(CStr(rs.Fields("value").Value), 10))
                        End If
                        rs.MoveNext()
                    Loop
                End If
                rs.Close()
            End If
        Next
        conn.Close()
        FileClose(fileNum)
        ' This is reached only after every write succeeds, so the function has no path that
        ' returns False.
        create_forecast_emp_crd = True
    End Function

    ''' <summary>
    ''' Builds the DRAM card for fyear and period num of the current run. The card holds the same
    ''' three opening lines as the EMPAL card, then parameters, regression rows, employment splits,
    ''' the regional tables, the commuting ratios, the total and the constraint blocks.
    ''' </summary>
    Public Function create_forecast_hh_crd(ByRef fyear As Short, ByRef num As Short) As Boolean
        Dim conn As ADODB.Connection
        Dim convValues(8, 8) As String
        Dim empHeader, period As String
        Dim fileNum As Short
        Dim hhHeader As String
        Dim h As Short
        Dim ifcon As Integer
        Dim j, k As Short
        Dim outLine, parmLine As String
        Dim projections As DAO.Recordset
        Dim regEmp(8) As String
        Dim rs As ADODB.Recordset
        Dim dayText, monthText, yearText, totalValue As String
        Dim recCount As Integer
        Dim unEmp(8) As String
        monthText = Month(Today).ToString()
        dayText = Today.Day.ToString()
        yearText = CStr(Year(Today)).Substring(2, 2)
        If num = 1 Then
            period = curr_year & "-" & CStr(fyear)
        Else
            period = CStr(array_Forecast_Years(iFcst_run, num - 1)) & "-" & CStr(fyear)
        End If
        fileNum = CShort(FreeFile())
        ' Named like the employment card: fyear 2030 in run "BL" gives DRAM30BL.CRD.
        FileOpen(fileNum, app_path & "\TELUM_SYS\FORECASTING\DRAM" & Mid(CStr(fyear), 3, 2) & run_type(iFcst_run) & ".CRD", OpenMode.Output)
        ' Uses the "Household" code, so the constraint blocks below read rows whose emphh is
        ' 'households'.
        ifcon = constraints_subs.calculateifcon(fyear, "Household")
        ' The widths add up to 70 columns: eleven 5-column fields, 7 for bet4, then two 4-column
        ' fields. The household count comes before the employment count here, the reverse of the
        ' EMPAL header.
        PrintLine(fileNum, PadRightString(zone_number, 5) & PadRightString(CStr(hh_cat_count), 5) & PadRightString(CStr(empl_cat_count), 5) & PadRightString(hc_trip_gen, 5) & PadRightString(CStr(ifcon), 5) & PadRightString(hc_ifkk, 5) & PadRightString(hc_ifland, 5) & PadRightString(hc_kfac_att, 5) & PadRightString(hc_ieqsln, 5) & PadRightString(hc_luit, 5) & PadRightString(hc_itrhh, 5) & PadRightString(VB6.Format(hc_bet4, "0.000"), 7) & PadRightString(hc_ilagv, 4) & PadRightString(hc_iextv, 4))
        PrintLine(fileNum, region_name & Space(2) & monthText & "-" & dayText & "-" & yearText)
        PrintLine(fileNum, run_type(iFcst_run) & Space(1) & period)
        For h = 1 To empl_cat_count
            empHeader = empHeader & PadRightString(employment_category(h), 8)
        Next
        PrintLine(fileNum, empHeader)
        For h = 1 To hh_cat_count
            hhHeader = hhHeader & PadRightString(household_Category(h), 8)
        Next
        PrintLine(fileNum, hhHeader)
        ' Six spaces, the start year, six spaces and the end year make a 20-column line.
        PrintLine(fileNum, Space(6) & Mid(period, 1, 4) & Space(6) & Mid(period, 6, 4))
        ' load_parmsh is called on all three passes with the open file number. Only the lines it
        ' returns on passes 1 and 3 are printed here.
        For j = 1 To 3
            For k = 1 To hh_cat_count
                parmLine = load_parm_files.load_parmsh(k, j, fileNum)
                If j <> 2 Then
                    PrintLine(fileNum, parmLine)
                End If
            Next
        Next
        ' res, ind and com come from read_regressreport. If that report could not be read, these
        ' lines are all spaces.
        PrintLine(fileNum, PadRightString(res1, 10) & PadRightString(res2, 10) & PadRightString(res3, 10) & PadRightString(res4, 10) & PadRightString(res5, 10) & PadRightString(res6, 10) & PadRightString(res7, 10))
        PrintLine(fileNum, PadRightString(ind1, 10) & PadRightString(ind2, 10) & PadRightString(ind3, 10) & PadRightString(ind4, 10) & PadRightString(ind5, 10) & PadRightString(ind6, 10))
        PrintLine(fileNum, PadRightString(com1, 10) & PadRightString(com2, 10) & PadRightString(com3, 10) & PadRightString(com4, 10) & PadRightString(com5, 10) & PadRightString(com6, 10))
        ' Writes the two employment-category split lines. If empchklist.txt cannot be read, both
        ' lines are left out of the card.
        read_empchklist(fileNum)
        If UN_EMP.RecordCount = 0 Then
            recCount = 0
        ElseIf UN_EMP.RecordCount > 0 Then
            UN_EMP.MoveLast()
            recCount = UN_EMP.RecordCount
        End If
        UN_EMP.MoveFirst()
        ' UN_EMP needs at least 8 rows even when fewer categories are in use. All 8 are read
        ' before the output is cut to empl_cat_count, so a shorter table fails on the read past
        ' its end. CONV_MATRIX below follows the same rule.
        For h = 1 To 8
            ' Each rate is formatted with four decimals and later right-aligned in 8 columns, so
            ' 0.05 becomes "  0.0500".
            unEmp(h) = VB6.Format(UN_EMP.Fields("F1").Value, "0.0000")
            UN_EMP.MoveNext()
        Next
        outLine = ""
        For h = 1 To empl_cat_count
            outLine = outLine & PadRightString(unEmp(h), 8)
        Next
        PrintLine(fileNum, outLine)
        If REG_EMP.RecordCount = 0 Then
            recCount = 0
        ElseIf REG_EMP.RecordCount > 0 Then
            REG_EMP.MoveLast()
            recCount = REG_EMP.RecordCount
        End If
        REG_EMP.MoveFirst()
        ' REG_EMP is one row whose fields F1 to F8 line up with household categories, not
        ' employment ones.
        regEmp(1) = VB6.Format(REG_EMP.Fields("F1").Value, "0.0000")
        regEmp(2) = VB6.Format(REG_EMP.Fields("F2").Value, "0.0000")
        regEmp(3) = VB6.Format(REG_EMP.Fields("F3").Value, "0.0000")
        regEmp(4) = VB6.Format(REG_EMP.Fields("F4").Value, "0.0000")
        regEmp(5) = VB6.Format(REG_EMP.Fields("F5").Value, "0.0000")
        regEmp(6) = VB6.Format(REG_EMP.Fields("F6").Value, "0.0000")
        regEmp(7) = VB6.Format(REG_EMP.Fields("F7").Value, "0.0000")
        regEmp(8) = VB6.Format(REG_EMP.Fields("F8").Value, "0.0000")
        outLine = ""
        For h = 1 To hh_cat_count
            outLine = outLine & PadRightString(regEmp(h), 8)
        Next
        PrintLine(fileNum, outLine)
        If CONV_MATRIX_tbl.RecordCount = 0 Then
            recCount = 0
        ElseIf CONV_MATRIX_tbl.RecordCount > 0 Then
            CONV_MATRIX_tbl.MoveLast()
            recCount = CONV_MATRIX_tbl.RecordCount
        End If
        CONV_MATRIX_tbl.MoveFirst()
        ' Matrix row h is employment category h and column j is household category j. Only the
        ' top-left block, empl_cat_count by hh_cat_count, is written.
        For h = 1 To 8
            convValues(h, 1) = VB6.Format(CONV_MATRIX_tbl.Fields("F1").Value, "0.0000")
            convValues(h, 2) = VB6.Format(CONV_MATRIX_tbl.Fields("F2").Value, "0.0000")
            convValues(h, 3) = VB6.Format(CONV_MATRIX_tbl.Fields("F3").Value, "0.0000")
            convValues(h, 4) = VB6.Format(CONV_MATRIX_tbl.Fields("F4").Value, "0.0000")
            convValues(h, 5) = VB6.Format(CONV_MATRIX_tbl.Fields("F5").Value, "0.0000")
            convValues(h, 6) = VB6.Format(CONV_MATRIX_tbl.Fields("F6").Value, "0.0000")
            convValues(h, 7) = VB6.Format(CONV_MATRIX_tbl.Fields("F7").Value, "0.0000")
            convValues(h, 8) = VB6.Format(CONV_MATRIX_tbl.Fields("F8").Value, "0.0000")
            CONV_MATRIX_tbl.MoveNext()
        Next
        outLine = ""
        For h = 1 To empl_cat_count
            For j = 1 To hh_cat_count
                ' Each employment category becomes its own line of 8-column values. With 3
                ' employment and 4 household categories, this writes 3 lines of 32 columns.
                outLine = outLine & PadRightString(convValues(h, j), 8)
            Next
            PrintLine(fileNum, outLine)
            outLine = ""
        Next
        ' Row 1 of reg_commuting is the net commuting rate and row 2 the regional jobs per
        ' employed person. Both overwrite the values read from settings.txt, and the jobs figure
        ' is written first.
        reg_commuting.MoveFirst()
        net_comm_rate = CStr(reg_commuting.Fields("F1").Value)
        reg_commuting.MoveNext()
        reg_jobs_per_empl = CStr(reg_commuting.Fields("F1").Value)
        ' Both values are written with three decimals in 10 columns, so a ratio of 1.05 appears as
        ' "     1.050".
        PrintLine(fileNum, PadRightString(VB6.Format(reg_jobs_per_empl, "0.000"), 10) & PadRightString(VB6.Format(net_comm_rate, "0.000"), 10))
        projections = bl_forecast_in.OpenRecordset("Projections_" & run_type(iFcst_run), DAO.RecordsetTypeEnum.dbOpenDynaset)
        If projections.RecordCount = 0 Then
            recCount = 0
        ElseIf projections.RecordCount > 0 Then
            projections.MoveLast()
            recCount = projections.RecordCount
        End If
        ' No MoveFirst is needed here, because FindFirst always searches from the first record.
        projections.FindFirst("F1 = " & CStr(fyear))
        ' The row for fyear must exist, because reading F2 with no current record fails. The total
        ' is right-aligned in 15 columns.
        totalValue = CStr(projections.Fields("F2").Value)
        PrintLine(fileNum, PadRightString(totalValue, 15))
        projections.Close()
        conn = New ADODB.Connection
        conn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & app_path & "\TELUM_SYS\BL_FORCST_IN2.mdb"
        conn.Open()
        rs = New ADODB.Recordset
        For h = 1 To 4
            ' Same decoding of ifcon as in create_forecast_emp_crd, so both must agree with the
            ' codes calculateifcon returns.
            If h = 1 And (ifcon = 1 Or ifcon = 4 Or ifcon = 5 Or ifcon = 7 Or ifcon = 9 Or ifcon = 12 Or ifcon = 13 Or ifcon = 15) Or h = 2 And (ifcon = 2 Or ifcon = 4 Or ifcon = 6 Or ifcon = 7 Or ifcon = 10 Or ifcon = 12 Or ifcon = 14 Or ifcon = 15) Or h = 3 And (ifcon = 3 Or ifcon = 5 Or ifcon = 6 Or ifcon = 7 Or ifcon = 11 Or ifcon = 13 Or ifcon = 14 Or ifcon = 15) Or h = 4 And (ifcon >= 8 And ifcon <= 15) Then
                ' Reads the same const table as the employment card, filtered on 'households'.
                rs.Open("select count(*) as totalnum from const where contype = " & CStr(h) & " and emphh='households' and [year] = " & CStr(fyear), conn)
                If Not rs.EOF Then
                    PrintLine(fileNum, PadRightString(CStr(rs.Fields("totalnum").Value), 7))
                End If
                rs.Close()
                If h <> 2 Then
                    rs.Open("select [zone], [type], [value] from [const] where [contype] = " & CStr(h) & " and [emphh] = 'households' and [year] = " & CStr(fyear), conn)
                Else
                    rs.Open("select [zone], [value] from [const] where [contype] = " & CStr(h) & " and [emphh] = 'households' and [year] = " & CStr(fyear), conn)
                End If
                If Not rs.EOF Then
                    Do While Not rs.EOF
                        If h <> 2 Then
                            PrintLine(fileNum, PadRightString(CStr(rs.Fields("zone").Value), 7) & PadRightString(CStr(rs.Fields("type").Value), 5) & PadRightString(CStr(rs.Fields("value").Value), 10))
                        Else
                            PrintLine(fileNum, PadRightString(CStr(rs.Fields("zone").Value), 7) & PadRightString(CStr(rs.Fields("value").Value), 10))
                        End If
                        rs.MoveNext()
                    Loop
                End If
                rs.Close()
            End If
        Next
        conn.Close()
        ' Assigning to the function name does not return from the function, so FileClose on the
        ' next line still runs.
        create_forecast_hh_crd = True
        FileClose(fileNum)
    End Function

    ''' <summary>
    ''' Puts spaces in front, so the text ends at the right edge of the column. Longer text keeps
    ''' its first width characters. For example, "12" in 5 gives "   12" and "123456" in 4 gives
    ''' "1234". Every fixed-width card column depends on this.
    ''' </summary>
    Public Function PadRightString(ByVal Astring As String, ByVal width As Short) As String
        Dim i As Short
        Dim result As String = Astring
        ' Text exactly width long comes back unchanged, and an empty string with width 0 gives "".
        If Len(Astring) < width Then
            For i = 1 To width - Len(Astring)
                result = " " & result
            Next
        ElseIf Len(Astring) > width Then
            result = SizeString(Astring, width)
        End If
        PadRightString = result
    End Function

    ''' <summary>
    ''' Puts spaces after the text. Longer text keeps its first width characters.
    ''' </summary>
    Public Function padleftstring(ByVal Astring As String, ByVal width As Object) As String
        Dim i As Short
        Dim result As String = Astring
        ' width is an Object, so the comparison and the loop bound are resolved at run time. A
        ' numeric width works, and "ab" in 4 gives "ab  ".
        If Len(Astring) < width Then
            For i = 1 To width - Len(Astring)
                result = result & " "
            Next
        ElseIf Len(result) > width Then
            result = SizeString(Astring, width)
        End If
        padleftstring = result
    End Function

    ''' <summary>
    ''' Keeps the first width characters. Shorter input comes back unchanged, because Mid past the
    ''' end returns "".
    ''' </summary>
    Public Function SizeString(ByVal Astring As String, ByVal width As Object) As String
        Dim i As Short
        Dim result As String
        ' With width 0 the loop never runs and result stays Nothing, which VB string functions
        ' treat as "".
        For i = 1 To width
            result = result & Mid(Astring, i, 1)
        Next
        SizeString = result
    End Function

    ''' <summary>
    ''' Drops the fractional part unless the integer part is "0" or empty. So "12.75" gives "12",
    ''' "0.25" stays "0.25", ".5" stays ".5" and "7" stays "7". Text after a second dot is also
    ''' dropped: "1.2.3" gives "1".
    ''' </summary>
    Public Function DoubleToInteger(ByVal pDoubleValue As String) As String
        Dim result As String
        Dim parts() As String
        ' Splits on every dot. A leading minus sign stays in the integer part, so "-0.5" gives
        ' "-0" rather than keeping the fraction, and "" comes back as "".
        parts = pDoubleValue.Split("."c)
        If parts.Length = 1 Then
            result = parts(0)
        ElseIf parts(0) = "0" Then
            result = parts(0) & "." & parts(1)
        ElseIf parts(0) <> "" Then
            result = parts(0)
        Else
            result = "." & parts(1)
        End If
        Return result
    End Function

End Module
