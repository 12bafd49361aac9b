' Loads one calibration run's statistical summary from statsumm.txt into the hstatsumm_temp
' recordset. load_hstatsumm reads the file's lines into the module-level lineoftext array and
' resets text_value. It then empties the recordset and picks a category routine by how many lines
' were read; after that routine, text_value supplies every field of one new record whose ID is
' numfile. Last, it hands off to the numfileN routine for that run number. The function returns
' True on success, and False after showing a message on any runtime error.
Option Strict Off
Option Explicit On

Imports ESRI.ArcGIS.Geoprocessor
Imports ESRI.ArcGIS.DataManagementTools

Partial Module hstatsumm
    ''' <summary>
    ''' Holds the file's lines at indices 1 to 801; load_hstatsumm never fills index 0, and 801 is
    ''' the most lines its read loop will store.
    ''' </summary>
    Private lineoftext(801) As String
    Private lineoftext2(100) As String
    ''' <summary>
    ''' Holds the values written into the hstatsumm_temp record at indices 1 to 100; load_hstatsumm
    ''' resets them to "0" before the category routine runs, so any index that routine leaves alone
    ''' is stored as "0".
    ''' </summary>
    Private text_value(100) As String
    Private length As Integer
    Private loctxt As Integer
    Private temp_matrix As String
    ''' <summary>
    ''' Set to one more than the number of lines read, because j is incremented after each line; a
    ''' 34-line file gives 35.
    ''' </summary>
    Private rec_num As Integer
    ''' <summary>
    ''' Set once from hh_cat_count when the module is first used, so it does not follow later
    ''' changes to hh_cat_count.
    ''' </summary>
    Dim k As Integer = hh_cat_count 'holds value of the number of hh categories
    Private emprese_text(801, 5) As String
    ''' <summary>
    ''' numfile becomes the record ID and selects which numfileN routine runs after the record is
    ''' saved.
    ''' </summary>
    Public Function load_hstatsumm(ByRef numfile As Integer) As Boolean
        ' Any runtime error below jumps to ErrHand, so the function returns False instead of
        ' raising.
        On Error GoTo ErrHand

        Dim file_num As Integer
        Dim j As Integer

        'Initializes file_num and opens the output file for reading
        file_num = FreeFile()
        FileOpen(file_num, app_path & "\TELUM_SYS\CALIB\statsumm.txt", OpenMode.Input, OpenAccess.Default, OpenShare.Default)

        'Reads text from file
        j = 1
        Do While Not EOF(file_num)
            ' Stops once 801 lines are stored so the index stays within lineoftext; extra lines
            ' are ignored, and rec_num then becomes 802, which matches no category case.
            If j = 802 Then Exit Do
            lineoftext(j) = LineInput(file_num)
            j = j + 1
        Loop

        'Closes file
        FileClose(file_num)

        rec_num = j

        For j = 1 To 100
            ' With Option Strict Off, the integer 0 is stored as the string "0"; index 0 is not
            ' reset.
            text_value(j) = 0
        Next j

        'Deletes existing records from the hstatsumm_temp database to make room for the new records
        If hstatsumm_temp.RecordCount > 0 Then
            hstatsumm_temp.MoveFirst()
            ' Moving to the last record before RecordCount is read lets the count cover the whole
            ' recordset rather than only the records visited so far.
            hstatsumm_temp.MoveLast(0)
            ' The loop bound is taken once when the loop starts, and each pass deletes whatever
            ' record is first, so the loop removes every existing record.
            For j = 1 To hstatsumm_temp.RecordCount
                hstatsumm_temp.MoveFirst()
                hstatsumm_temp.Delete()
            Next j
        End If

        'Calls the following subroutine(s) to load the correct values into the database according to the number of categories used.
        Select Case rec_num
            ' Each pair of rec_num values maps to one routine; a 36-line file gives rec_num 37,
            ' which selects fivecats. Any rec_num outside 35 to 44 calls no routine and leaves
            ' every text_value entry as "0".
            Case 35, 36
                fourcats()
            Case 37, 38
                fivecats()
            Case 39, 40
                sixcats()
            Case 41, 42
                sevencats()
            Case 43, 44
                eightcats()
        End Select

        'Inserts values from the text matrix into the correct fields of the hstatsumm data matrix
        hstatsumm_temp.AddNew()
        hstatsumm_temp.Fields("ID").Value = numfile
        hstatsumm_temp.Fields("uniform_dist").Value = text_value(1)
        hstatsumm_temp.Fields("perfect_dist").Value = text_value(2)
        hstatsumm_temp.Fields("max_search").Value = text_value(3)
        hstatsumm_temp.Fields("startval1").Value = text_value(4)
        hstatsumm_temp.Fields("startval2").Value = text_value(5)
        hstatsumm_temp.Fields("startval3").Value = text_value(6)
        hstatsumm_temp.Fields("startval4").Value = text_value(7)
        hstatsumm_temp.Fields("startval5").Value = text_value(8)
        hstatsumm_temp.Fields("startval6").Value = text_value(9)
        hstatsumm_temp.Fields("startval7").Value = text_value(10)
        hstatsumm_temp.Fields("startval8").Value = text_value(11)
        hstatsumm_temp.Fields("startval9").Value = text_value(12)
        hstatsumm_temp.Fields("startval10").Value = text_value(13)
        hstatsumm_temp.Fields("startval11").Value = text_value(91)
        hstatsumm_temp.Fields("startval12").Value = text_value(92)
        hstatsumm_temp.Fields("startval13").Value = text_value(93)
        hstatsumm_temp.Fields("startval14").Value = text_value(94)
        hstatsumm_temp.Fields("final_criterion").Value = text_value(14)
        hstatsumm_temp.Fields("alpha_par_value").Value = text_value(15)
        hstatsumm_temp.Fields("alpha_std_err").Value = text_value(16)
        hstatsumm_temp.Fields("alpha_t_val").Value = text_value(17)
        hstatsumm_temp.Fields("beta_par_value").Value = text_value(18)
        hstatsumm_temp.Fields("beta_std_err").Value = text_value(19)
        hstatsumm_temp.Fields("beta_t_val").Value = text_value(20)
        hstatsumm_temp.Fields("vacdev_par_value").Value = text_value(21)
        hstatsumm_temp.Fields("vacdev_std_err").Value = text_value(22)
        hstatsumm_temp.Fields("vacdev_t_val").Value = text_value(23)
        hstatsumm_temp.Fields("perdev_par_value").Value = text_value(24)
        hstatsumm_temp.Fields("perdev_std_err").Value = text_value(25)
        hstatsumm_temp.Fields("perdev_t_val").Value = text_value(26)
        hstatsumm_temp.Fields("reslnd_par_value").Value = text_value(27)
        hstatsumm_temp.Fields("reslnd_std_err").Value = text_value(28)
        hstatsumm_temp.Fields("reslnd_t_val").Value = text_value(29)
        hstatsumm_temp.Fields("hh1_par_value").Value = text_value(30)
        hstatsumm_temp.Fields("hh1_std_err").Value = text_value(31)
        hstatsumm_temp.Fields("hh1_t_val").Value = text_value(32)
        hstatsumm_temp.Fields("hh2_par_value").Value = text_value(33)
        hstatsumm_temp.Fields("hh2_std_err").Value = text_value(34)
        hstatsumm_temp.Fields("hh2_t_val").Value = text_value(35)
        hstatsumm_temp.Fields("hh3_par_value").Value = text_value(36)
        hstatsumm_temp.Fields("hh3_std_err").Value = text_value(37)
        hstatsumm_temp.Fields("hh3_t_val").Value = text_value(38)
        hstatsumm_temp.Fields("hh4_par_value").Value = text_value(39)
        hstatsumm_temp.Fields("hh4_std_err").Value = text_value(40)
        hstatsumm_temp.Fields("hh4_t_val").Value = text_value(41)
        hstatsumm_temp.Fields("hh5_par_value").Value = text_value(42)
        hstatsumm_temp.Fields("hh5_std_err").Value = text_value(43)
        hstatsumm_temp.Fields("hh5_t_val").Value = text_value(44)
        hstatsumm_temp.Fields("hh6_par_value").Value = text_value(45)
        hstatsumm_temp.Fields("hh6_std_err").Value = text_value(46)
        hstatsumm_temp.Fields("hh6_t_val").Value = text_value(47)
        hstatsumm_temp.Fields("hh7_par_value").Value = text_value(48)
        hstatsumm_temp.Fields("hh7_std_err").Value = text_value(49)
        hstatsumm_temp.Fields("hh7_t_val").Value = text_value(50)
        hstatsumm_temp.Fields("hh8_par_value").Value = text_value(51)
        hstatsumm_temp.Fields("hh8_std_err").Value = text_value(52)
        hstatsumm_temp.Fields("hh8_t_val").Value = text_value(53)
        hstatsumm_temp.Fields("r_squared").Value = text_value(54)
        hstatsumm_temp.Fields("bw_likelihood").Value = text_value(55)
        hstatsumm_temp.Fields("imp_avg_elas").Value = text_value(56)
        hstatsumm_temp.Fields("imp_std_dev").Value = text_value(57)
        hstatsumm_temp.Fields("vacdev_avg_elas").Value = text_value(58)
        hstatsumm_temp.Fields("vacdev_std_dev").Value = text_value(59)
        hstatsumm_temp.Fields("perdev_avg_elas").Value = text_value(60)
        hstatsumm_temp.Fields("perdev_std_dev").Value = text_value(61)
        hstatsumm_temp.Fields("reslnd_avg_elas").Value = text_value(62)
        hstatsumm_temp.Fields("reslnd_std_dev").Value = text_value(63)
        hstatsumm_temp.Fields("hh1_avg_elas").Value = text_value(64)
        hstatsumm_temp.Fields("hh1_std_dev").Value = text_value(65)
        hstatsumm_temp.Fields("hh2_avg_elas").Value = text_value(66)
        hstatsumm_temp.Fields("hh2_std_dev").Value = text_value(67)
        hstatsumm_temp.Fields("hh3_avg_elas").Value = text_value(68)
        hstatsumm_temp.Fields("hh3_std_dev").Value = text_value(69)
        hstatsumm_temp.Fields("hh4_avg_elas").Value = text_value(70)
        hstatsumm_temp.Fields("hh4_std_dev").Value = text_value(71)
        hstatsumm_temp.Fields("hh5_avg_elas").Value = text_value(72)
        hstatsumm_temp.Fields("hh5_std_dev").Value = text_value(73)
        hstatsumm_temp.Fields("hh6_avg_elas").Value = text_value(74)
        hstatsumm_temp.Fields("hh6_std_dev").Value = text_value(75)
        hstatsumm_temp.Fields("hh7_avg_elas").Value = text_value(76)
        hstatsumm_temp.Fields("hh7_std_dev").Value = text_value(77)
        hstatsumm_temp.Fields("hh8_avg_elas").Value = text_value(78)
        hstatsumm_temp.Fields("hh8_std_dev").Value = text_value(79)
        hstatsumm_temp.Fields("lambda_avg_elas").Value = text_value(80)
        hstatsumm_temp.Fields("lambda_std_dev").Value = text_value(81)
        hstatsumm_temp.Fields("abs_pct_err").Value = text_value(82)
        hstatsumm_temp.Fields("mape_largest").Value = text_value(84)
        hstatsumm_temp.Fields("mape_smallest").Value = text_value(83)
        hstatsumm_temp.Fields("marmo").Value = text_value(85)
        hstatsumm_temp.Fields("mape_region_smallest").Value = text_value(86)
        hstatsumm_temp.Fields("mape_region_largest").Value = text_value(87)
        hstatsumm_temp.Fields("lambda_par_value").Value = text_value(88)
        hstatsumm_temp.Fields("lambda_std_err").Value = text_value(89)
        hstatsumm_temp.Fields("lambda_t_val").Value = text_value(90)
        ' Saves the new record, which is the only record left in hstatsumm_temp after the earlier
        ' deletions.
        hstatsumm_temp.Update(1, False)

        ' The numfileN routine runs only after the record is saved, and only for runs 1 to 8; any
        ' other numfile still writes the record, calls no routine and returns True.
        If numfile = 1 Then
            numfile1()
        ElseIf numfile = 2 Then
            numfile2()
        ElseIf numfile = 3 Then
            numfile3()
        ElseIf numfile = 4 Then
            numfile4()
        ElseIf numfile = 5 Then
            numfile5()
        ElseIf numfile = 6 Then
            numfile6()
        ElseIf numfile = 7 Then
            numfile7()
        ElseIf numfile = 8 Then
            numfile8()
        End If

        load_hstatsumm = True
        Exit Function

ErrHand:
        ' file_num stays 0 until FreeFile runs, so an error before that point skips the close.
        If file_num > 0 Then FileClose(file_num)
        MsgBox("TELUM has experienced an error. Please exit and restart Calibration.", MsgBoxStyle.OkOnly, "TELUM")
        ' Callers see False only after the user dismisses the message box.
        load_hstatsumm = False
    End Function
End Module
