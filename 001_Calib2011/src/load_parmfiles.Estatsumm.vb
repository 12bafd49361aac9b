' Reads a fixed-column text report of calibration statistics from statsumm.txt in the calibration
' folder under modCalib.app_path, and stores 38 of its values as one database record.
' load_estatsumm first buffers up to 801 lines in memory. It then slices set column ranges from
' set lines among the first 24 into the string array pvalue, indexed in the order the fields are
' later written. The scratch recordset estatsumm_temp is emptied and given a single new record
' built from pvalue. Only after that is one of eight recordsets, chosen by numfile from 1 to 8,
' emptied and refilled by copying every row of estatsumm_temp, so the scratch record must be
' written before the copy runs. Any runtime error jumps to one handler that closes the file, shows
' a message and returns False; success returns True.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports ESRI.ArcGIS
Imports ESRI.ArcGIS.DataManagementTools
Imports ESRI.ArcGIS.ArcMapUI
Imports ESRI.ArcGIS.Framework
Imports ESRI.ArcGIS.Geoprocessor
Partial Module load_parmfiles

    ''' <summary>
    ''' Returns True after estatsumm_temp and the chosen target have been rewritten, or False after
    ''' an error. numfile values 1 to 8 pick estatsumm1 to estatsumm8. Any other value still empties
    ''' and refills estatsumm_temp, but copies nowhere and returns True. numfile is passed ByRef but
    ''' never assigned here, so the caller's variable keeps its value.
    ''' </summary>
    Public Function load_estatsumm(ByRef numfile As Short) As Boolean
        Dim vararray(801, 5) As String
        ' File number from FreeFile; the error handler tests it to decide whether a file may still
        ' be open.
        Dim inpparfile As Integer
        ' Reused in turn as the line counter while reading, the loop counter while deleting rows,
        ' and the line number while parsing. Each stage sets it afresh, so no value carries over
        ' from one stage to the next.
        Dim linect As Integer
        ' Index into pvalue inside the per-line loops; each pass of such a loop fills exactly one
        ' slot.
        Dim numparms As Integer
        Dim endptr As Short
        ' Holds the file's lines by 1-based line number, up to 801 of them; slot 0 is never
        ' written.
        Dim retstr(801) As String
        Dim dictstr(100) As String
        ' Counts the rows copied out of estatsumm_temp into the chosen target.
        Dim idrecord As Integer
        ' Number of lines actually read, from 0 for an empty file up to 801.
        Dim max_linect As Integer
        ' Slots 1 to 38 carry the parsed text values. The slot number follows the order in which
        ' fields are written below, which is not always the order of the lines they come from.
        ' Slots the parser never reaches stay Nothing.
        Dim pvalue(100) As String
        ' Row count of a recordset about to be emptied, which fixes how many delete passes run.
        Dim forrecord As Integer

        '**********************************************************

        On Error GoTo errhand
        ' FreeFile returns an unused file number of at least 1, so once this line has run the
        ' handler's inpparfile > 0 test holds.
        inpparfile = FreeFile()
        ' Opens the report for sequential reading. If the file is missing or cannot be opened, the
        ' call raises an error and the handler returns False before any recordset has been
        ' changed.
        FileOpen(inpparfile, modCalib.app_path & "\TELUM_SYS\CALIB\statsumm.txt", OpenMode.Input)

        ' Starting at 1 makes the retstr indices equal the file's line numbers, which the parser
        ' below relies on.
        linect = 1
        ' Stops at end of file or at the 801-line cap, whichever comes first.
        Do While Not EOF(inpparfile)
            If linect = 802 Then
                Exit Do
            End If
            ' LineInput returns the line without its terminator, so the column positions counted
            ' below start at the first character of the text.
            retstr(linect) = LineInput(inpparfile)
            linect = linect + 1
        Loop
        ' The file is closed before any recordset work; everything after this reads only from
        ' retstr.
        FileClose(inpparfile)
        ' linect is one past the last stored line. A 24-line file ends the loop with linect 25,
        ' giving 24. An empty file never enters the loop, giving 0, so the parse loop below does
        ' not run and every pvalue stays Nothing.
        max_linect = linect - 1
        ' Emptying estatsumm_temp first means that after the AddNew below it holds exactly one
        ' row, the one parsed from this file.
        If estatsumm_temp.RecordCount > 0 Then
            estatsumm_temp.MoveFirst()
            ' Moving to the last row before reading RecordCount puts the cursor at the end. For
            ' recordsets that count rows as they fetch them, this makes the count cover every row
            ' rather than only those fetched so far.
            estatsumm_temp.MoveLast()
            forrecord = estatsumm_temp.RecordCount
            ' Each pass goes back to the first row and deletes it, so rows are removed front to
            ' back. With 3 rows the loop runs 3 times and leaves the recordset empty. linect is
            ' free to use here because the parse loop restarts it at 1.
            For linect = 1 To forrecord
                estatsumm_temp.MoveFirst()
                estatsumm_temp.Delete()
            Next
        End If
        For linect = 1 To max_linect
            ' The first line that is exactly empty ends parsing, and every later line is ignored
            ' even if it carries values; their pvalue slots stay Nothing. A line of spaces is not
            ' empty, so it is parsed and yields empty strings after Trim.
            If retstr(linect) = "" Then
                Exit For
            End If
            If linect = 1 Then
                pvalue(1) = Trim(Mid(retstr(linect), 31, 20))
            ElseIf linect = 2 Then

                pvalue(2) = Trim(Mid(retstr(linect), 31, 20))
            ElseIf linect = 3 Then

                pvalue(3) = Trim(Mid(retstr(linect), 31, 20))
            ElseIf linect = 4 Then
                For numparms = 4 To 8
                    endptr = Len(retstr(linect))
                    If numparms = 4 Then
                        pvalue(numparms) = Trim(Mid(retstr(linect), 10, 10))
                    ElseIf numparms = 5 Then
                        pvalue(numparms) = Trim(Mid(retstr(linect), 20, 10))
                    ElseIf numparms = 6 Then
                        pvalue(numparms) = Trim(Mid(retstr(linect), 30, 10))
                    ElseIf numparms = 7 Then
                        pvalue(numparms) = Trim(Mid(retstr(linect), 40, 10))
                    ElseIf numparms = 8 Then
                        pvalue(numparms) = Trim(Mid(retstr(linect), 50, 10))
                    End If
                Next numparms
            ElseIf linect = 5 Then
                pvalue(9) = Trim(Mid(retstr(linect), 25, 20))
            ElseIf linect = 7 Then

                For numparms = 10 To 12
                    endptr = Len(retstr(linect))
                    If numparms = 10 Then
                        pvalue(numparms) = Trim(Mid(retstr(linect), 18, 11))
                    ElseIf numparms = 11 Then
                        pvalue(numparms) = Trim(Mid(retstr(linect), 29, 11))
                    ElseIf numparms = 12 Then
                        pvalue(numparms) = Trim(Mid(retstr(linect), 40, 11))
                    End If
                Next numparms
            ElseIf linect = 8 Then

                For numparms = 13 To 15
                    endptr = Len(retstr(linect))
                    If numparms = 13 Then
                        pvalue(numparms) = Trim(Mid(retstr(linect), 18, 11))
                    ElseIf numparms = 14 Then
                        pvalue(numparms) = Trim(Mid(retstr(linect), 29, 11))
                    ElseIf numparms = 15 Then
                        pvalue(numparms) = Trim(Mid(retstr(linect), 40, 11))
                    End If
                Next numparms
            ElseIf linect = 9 Then

                For numparms = 16 To 18
                    endptr = Len(retstr(linect))
                    If numparms = 16 Then
                        pvalue(numparms) = Trim(Mid(retstr(linect), 18, 11))
                    ElseIf numparms = 17 Then
                        pvalue(numparms) = Trim(Mid(retstr(linect), 29, 11))
                    ElseIf numparms = 18 Then
                        pvalue(numparms) = Trim(Mid(retstr(linect), 40, 11))
                    End If
                Next numparms
            ElseIf linect = 10 Then

                For numparms = 19 To 21
                    endptr = Len(retstr(linect))
                    If numparms = 19 Then
                        pvalue(numparms) = Trim(Mid(retstr(linect), 18, 11))
                    ElseIf numparms = 20 Then
                        pvalue(numparms) = Trim(Mid(retstr(linect), 29, 11))
                    ElseIf numparms = 21 Then
                        pvalue(numparms) = Trim(Mid(retstr(linect), 40, 11))
                    End If
                Next numparms
            ElseIf linect = 11 Then

                For numparms = 22 To 24
                    endptr = Len(retstr(linect))
                    If numparms = 22 Then
                        pvalue(numparms) = Trim(Mid(retstr(linect), 18, 11))
                    ElseIf numparms = 23 Then
                        pvalue(numparms) = Trim(Mid(retstr(linect), 29, 11))
                    ElseIf numparms = 24 Then
                        pvalue(numparms) = Trim(Mid(retstr(linect), 40, 11))
                    End If
                Next numparms
            ElseIf linect = 12 Then

                pvalue(25) = Trim(Mid(retstr(linect), 10, 7))
            ElseIf linect = 13 Then

                pvalue(26) = Trim(Mid(retstr(linect), 28, 7))
            ElseIf linect = 16 Then

                For numparms = 27 To 28
                    endptr = Len(retstr(linect))
                    If numparms = 27 Then
                        pvalue(numparms) = Trim(Mid(retstr(linect), 15, 14))
                    ElseIf numparms = 28 Then
                        pvalue(numparms) = Trim(Mid(retstr(linect), 29, 11))
                    End If
                Next numparms
            ElseIf linect = 17 Then

                For numparms = 29 To 30
                    endptr = Len(retstr(linect))
                    If numparms = 29 Then
                        ' Here the first field is 11 characters wide, characters 18 to 28.
                        ' Character 29 is therefore read only into pvalue 30.
                        pvalue(numparms) = Trim(Mid(retstr(linect), 18, 11))
                    ElseIf numparms = 30 Then
                        pvalue(numparms) = Trim(Mid(retstr(linect), 29, 11))
                    End If
                Next numparms
            ElseIf linect = 18 Then

                For numparms = 31 To 32
                    endptr = Len(retstr(linect))
                    If numparms = 31 Then
                        pvalue(numparms) = Trim(Mid(retstr(linect), 18, 11))
                    ElseIf numparms = 32 Then
                        pvalue(numparms) = Trim(Mid(retstr(linect), 29, 11))
                    End If
                Next numparms
            ElseIf linect = 19 Then

                pvalue(33) = Trim(Mid(retstr(linect), 28, 10))
            ElseIf linect = 20 Then

                pvalue(34) = Trim(Mid(retstr(linect), 30, 9))
            ElseIf linect = 22 Then

                pvalue(35) = Trim(Mid(retstr(linect), 29, 9))
            ElseIf linect = 24 Then

                pvalue(36) = Trim(Mid(retstr(linect), 44, 9))
            ElseIf linect = 21 Then

                pvalue(37) = Trim(Mid(retstr(linect), 17, 6))
            ElseIf linect = 23 Then

                pvalue(38) = Trim(Mid(retstr(linect), 17, 6))
            End If
        Next linect

        '***********************************************************
        ' Write values to database file

        estatsumm_temp.AddNew()
        ' ID is set to 1 for the single scratch row. Each later assignment hands a string to
        ' Field.Value, and with Option Strict Off nothing is checked at compile time. If a field
        ' cannot accept the text, the error is raised here at run time and the handler returns
        ' False.
        estatsumm_temp.Fields("ID").Value = 1
        ' Slots 1 to 38 are written in index order, so a field's slot number is its position among
        ' these pvalue assignments.
        estatsumm_temp.Fields("uniform_dist").Value = pvalue(1)
        estatsumm_temp.Fields("perfect_dist").Value = pvalue(2)
        estatsumm_temp.Fields("max_search").Value = pvalue(3)
        estatsumm_temp.Fields("startval1").Value = pvalue(4)
        estatsumm_temp.Fields("startval2").Value = pvalue(5)
        estatsumm_temp.Fields("startval3").Value = pvalue(6)
        estatsumm_temp.Fields("startval4").Value = pvalue(7)
        estatsumm_temp.Fields("startval5").Value = pvalue(8)
        estatsumm_temp.Fields("final_criterion").Value = pvalue(9)
        estatsumm_temp.Fields("alpha_par_value").Value = pvalue(10)
        estatsumm_temp.Fields("alpha_std_err").Value = pvalue(11)
        estatsumm_temp.Fields("alpha_t_val").Value = pvalue(12)
        estatsumm_temp.Fields("beta_par_value").Value = pvalue(13)
        estatsumm_temp.Fields("beta_std_err").Value = pvalue(14)
        estatsumm_temp.Fields("beta_t_val").Value = pvalue(15)
        estatsumm_temp.Fields("employ_par_value").Value = pvalue(16)
        estatsumm_temp.Fields("employ_std_err").Value = pvalue(17)
        estatsumm_temp.Fields("employ_t_val").Value = pvalue(18)
        estatsumm_temp.Fields("totlnd_par_value").Value = pvalue(19)
        estatsumm_temp.Fields("totlnd_std_err").Value = pvalue(20)
        estatsumm_temp.Fields("totlnd_t_val").Value = pvalue(21)
        estatsumm_temp.Fields("lag_par_value").Value = pvalue(22)
        estatsumm_temp.Fields("lag_std_err").Value = pvalue(23)
        estatsumm_temp.Fields("lag_t_val").Value = pvalue(24)
        estatsumm_temp.Fields("r_squared").Value = pvalue(25)
        estatsumm_temp.Fields("bw_likelihood").Value = pvalue(26)
        estatsumm_temp.Fields("imp_avg_elas").Value = pvalue(27)
        estatsumm_temp.Fields("imp_std_dev").Value = pvalue(28)
        estatsumm_temp.Fields("employ_avg_elas").Value = pvalue(29)
        estatsumm_temp.Fields("employ_std_dev").Value = pvalue(30)
        estatsumm_temp.Fields("totlnd_avg_elas").Value = pvalue(31)
        estatsumm_temp.Fields("totlnd_std_dev").Value = pvalue(32)
        estatsumm_temp.Fields("abs_pct_err").Value = pvalue(33)
        estatsumm_temp.Fields("mape_smallest").Value = pvalue(34)
        estatsumm_temp.Fields("mape_largest").Value = pvalue(35)
        estatsumm_temp.Fields("marmo").Value = pvalue(36)
        estatsumm_temp.Fields("mape_region_smallest").Value = pvalue(37)
        estatsumm_temp.Fields("mape_region_largest").Value = pvalue(38)
        ' Update saves the new row. Without it the values set after AddNew are not stored, and
        ' estatsumm_temp would stay empty for the copy below.
        estatsumm_temp.Update()
        ' numfile chooses which of estatsumm1 to estatsumm8 receives the copy. Every branch runs
        ' the same steps: empty the target with the delete loop, then copy each row of
        ' estatsumm_temp field by field.
        If numfile = 1 Then
            ' This is the same front-to-back delete as for estatsumm_temp, so the target ends up
            ' with only the rows copied below.
            If estatsumm1.RecordCount > 0 Then
                estatsumm1.MoveFirst()
                estatsumm1.MoveLast()
                forrecord = estatsumm1.RecordCount
                For linect = 1 To forrecord
                    estatsumm1.MoveFirst()
                    estatsumm1.Delete()
                Next
            End If
            ' Moves to the scratch row written above so the copy starts from it.
            estatsumm_temp.MoveFirst()
            ' The upper bound is read once when the loop starts. After the clearing and the single
            ' AddNew above it is 1, so one row is copied.
            For idrecord = 1 To estatsumm_temp.RecordCount
                ' ID is not among the copied fields, so the target row's ID is whatever the target
                ' recordset gives a new row.
                estatsumm1.AddNew()
                estatsumm1.Fields("uniform_dist").Value = estatsumm_temp.Fields("uniform_dist").Value
                estatsumm1.Fields("perfect_dist").Value = estatsumm_temp.Fields("perfect_dist").Value
                estatsumm1.Fields("max_search").Value = estatsumm_temp.Fields("max_search").Value
                estatsumm1.Fields("startval1").Value = estatsumm_temp.Fields("startval1").Value
                estatsumm1.Fields("startval2").Value = estatsumm_temp.Fields("startval2").Value
                estatsumm1.Fields("startval3").Value = estatsumm_temp.Fields("startval3").Value
                estatsumm1.Fields("startval4").Value = estatsumm_temp.Fields("startval4").Value
                estatsumm1.Fields("startval5").Value = estatsumm_temp.Fields("startval5").Value
                estatsumm1.Fields("final_criterion").Value = estatsumm_temp.Fields("final_criterion").Value
                estatsumm1.Fields("alpha_par_value").Value = estatsumm_temp.Fields("alpha_par_value").Value
                estatsumm1.Fields("alpha_std_err").Value = estatsumm_temp.Fields("alpha_std_err").Value
                estatsumm1.Fields("alpha_t_val").Value = estatsumm_temp.Fields("alpha_t_val").Value
                estatsumm1.Fields("beta_par_value").Value = estatsumm_temp.Fields("beta_par_value").Value
                estatsumm1.Fields("beta_std_err").Value = estatsumm_temp.Fields("beta_std_err").Value
                estatsumm1.Fields("beta_t_val").Value = estatsumm_temp.Fields("beta_t_val").Value
                estatsumm1.Fields("employ_par_value").Value = estatsumm_temp.Fields("employ_par_value").Value
                estatsumm1.Fields("employ_std_err").Value = estatsumm_temp.Fields("employ_std_err").Value
                estatsumm1.Fields("employ_t_val").Value = estatsumm_temp.Fields("employ_t_val").Value
                estatsumm1.Fields("totlnd_par_value").Value = estatsumm_temp.Fields("totlnd_par_value").Value
                estatsumm1.Fields("totlnd_std_err").Value = estatsumm_temp.Fields("totlnd_std_err").Value
                estatsumm1.Fields("totlnd_t_val").Value = estatsumm_temp.Fields("totlnd_t_val").Value
                estatsumm1.Fields("lag_par_value").Value = estatsumm_temp.Fields("lag_par_value").Value
                estatsumm1.Fields("lag_std_err").Value = estatsumm_temp.Fields("lag_std_err").Value
                estatsumm1.Fields("lag_t_val").Value = estatsumm_temp.Fields("lag_t_val").Value
                estatsumm1.Fields("r_squared").Value = estatsumm_temp.Fields("r_squared").Value
                estatsumm1.Fields("bw_likelihood").Value = estatsumm_temp.Fields("bw_likelihood").Value
                estatsumm1.Fields("imp_avg_elas").Value = estatsumm_temp.Fields("imp_avg_elas").Value
                estatsumm1.Fields("imp_std_dev").Value = estatsumm_temp.Fields("imp_std_dev").Value
                estatsumm1.Fields("employ_avg_elas").Value = estatsumm_temp.Fields("employ_avg_elas").Value
                estatsumm1.Fields("employ_std_dev").Value = estatsumm_temp.Fields("employ_std_dev").Value
                estatsumm1.Fields("totlnd_avg_elas").Value = estatsumm_temp.Fields("totlnd_avg_elas").Value
                estatsumm1.Fields("totlnd_std_dev").Value = estatsumm_temp.Fields("totlnd_std_dev").Value
                estatsumm1.Fields("abs_pct_err").Value = estatsumm_temp.Fields("abs_pct_err").Value
                ' mape_largest is copied before mape_smallest here, unlike the write order above.
                ' Fields are set by name, so the order of these assignments does not change the
                ' stored row.
                estatsumm1.Fields("mape_largest").Value = estatsumm_temp.Fields("mape_largest").Value
                estatsumm1.Fields("mape_smallest").Value = estatsumm_temp.Fields("mape_smallest").Value
                estatsumm1.Fields("marmo").Value = estatsumm_temp.Fields("marmo").Value
                estatsumm1.Fields("mape_region_smallest").Value = estatsumm_temp.Fields("mape_region_smallest").Value
                estatsumm1.Fields("mape_region_largest").Value = estatsumm_temp.Fields("mape_region_largest").Value
                ' Saves the copied row in estatsumm1.
                estatsumm1.Update()
                ' Advances the source to its next row for the next pass. After the last row the
                ' loop bound has been reached, so the position past the end is never read.
                estatsumm_temp.MoveNext()
            Next
        ElseIf numfile = 2 Then
            ' For numfile 2 the target is estatsumm2, and the block mirrors the numfile 1 branch
            ' line for line.
            If estatsumm2.RecordCount > 0 Then
                estatsumm2.MoveFirst()
                estatsumm2.MoveLast()
                forrecord = estatsumm2.RecordCount
                For linect = 1 To forrecord
                    estatsumm2.MoveFirst()
                    estatsumm2.Delete()
                Next
            End If
            estatsumm_temp.MoveFirst()
            ' Copies every scratch row, one per pass, into estatsumm2 with the same field list as
            ' the first branch.
            For idrecord = 1 To estatsumm_temp.RecordCount
                estatsumm2.AddNew()
                estatsumm2.Fields("uniform_dist").Value = estatsumm_temp.Fields("uniform_dist").Value
                estatsumm2.Fields("perfect_dist").Value = estatsumm_temp.Fields("perfect_dist").Value
                estatsumm2.Fields("max_search").Value = estatsumm_temp.Fields("max_search").Value
                estatsumm2.Fields("startval1").Value = estatsumm_temp.Fields("startval1").Value
                estatsumm2.Fields("startval2").Value = estatsumm_temp.Fields("startval2").Value
                estatsumm2.Fields("startval3").Value = estatsumm_temp.Fields("startval3").Value
                estatsumm2.Fields("startval4").Value = estatsumm_temp.Fields("startval4").Value
                estatsumm2.Fields("startval5").Value = estatsumm_temp.Fields("startval5").Value
                estatsumm2.Fields("final_criterion").Value = estatsumm_temp.Fields("final_criterion").Value
                estatsumm2.Fields("alpha_par_value").Value = estatsumm_temp.Fields("alpha_par_value").Value
                estatsumm2.Fields("alpha_std_err").Value = estatsumm_temp.Fields("alpha_std_err").Value
                estatsumm2.Fields("alpha_t_val").Value = estatsumm_temp.Fields("alpha_t_val").Value
                estatsumm2.Fields("beta_par_value").Value = estatsumm_temp.Fields("beta_par_value").Value
                estatsumm2.Fields("beta_std_err").Value = estatsumm_temp.Fields("beta_std_err").Value
                estatsumm2.Fields("beta_t_val").Value = estatsumm_temp.Fields("beta_t_val").Value
                estatsumm2.Fields("employ_par_value").Value = estatsumm_temp.Fields("employ_par_value").Value
                estatsumm2.Fields("employ_std_err").Value = estatsumm_temp.Fields("employ_std_err").Value
                estatsumm2.Fields("employ_t_val").Value = estatsumm_temp.Fields("employ_t_val").Value
                estatsumm2.Fields("totlnd_par_value").Value = estatsumm_temp.Fields("totlnd_par_value").Value
                estatsumm2.Fields("totlnd_std_err").Value = estatsumm_temp.Fields("totlnd_std_err").Value
                estatsumm2.Fields("totlnd_t_val").Value = estatsumm_temp.Fields("totlnd_t_val").Value
                estatsumm2.Fields("lag_par_value").Value = estatsumm_temp.Fields("lag_par_value").Value
                estatsumm2.Fields("lag_std_err").Value = estatsumm_temp.Fields("lag_std_err").Value
                estatsumm2.Fields("lag_t_val").Value = estatsumm_temp.Fields("lag_t_val").Value
                estatsumm2.Fields("r_squared").Value = estatsumm_temp.Fields("r_squared").Value
                estatsumm2.Fields("bw_likelihood").Value = estatsumm_temp.Fields("bw_likelihood").Value
                estatsumm2.Fields("imp_avg_elas").Value = estatsumm_temp.Fields("imp_avg_elas").Value
                estatsumm2.Fields("imp_std_dev").Value = estatsumm_temp.Fields("imp_std_dev").Value
                estatsumm2.Fields("employ_avg_elas").Value = estatsumm_temp.Fields("employ_avg_elas").Value
                estatsumm2.Fields("employ_std_dev").Value = estatsumm_temp.Fields("employ_std_dev").Value
                estatsumm2.Fields("totlnd_avg_elas").Value = estatsumm_temp.Fields("totlnd_avg_elas").Value
                estatsumm2.Fields("totlnd_std_dev").Value = estatsumm_temp.Fields("totlnd_std_dev").Value
                estatsumm2.Fields("abs_pct_err").Value = estatsumm_temp.Fields("abs_pct_err").Value
                estatsumm2.Fields("mape_largest").Value = estatsumm_temp.Fields("mape_largest").Value
                estatsumm2.Fields("mape_smallest").Value = estatsumm_temp.Fields("mape_smallest").Value
                estatsumm2.Fields("marmo").Value = estatsumm_temp.Fields("marmo").Value
                estatsumm2.Fields("mape_region_smallest").Value = estatsumm_temp.Fields("mape_region_smallest").Value
                estatsumm2.Fields("mape_region_largest").Value = estatsumm_temp.Fields("mape_region_largest").Value
                ' Saves the copied row in estatsumm2.
                estatsumm2.Update()
                estatsumm_temp.MoveNext()
            Next
        ElseIf numfile = 3 Then
            ' numfile 3 targets estatsumm3, which is emptied first so it ends with only the rows
            ' copied from estatsumm_temp.
            If estatsumm3.RecordCount > 0 Then
                estatsumm3.MoveFirst()
                estatsumm3.MoveLast()
                forrecord = estatsumm3.RecordCount
                For linect = 1 To forrecord
                    estatsumm3.MoveFirst()
                    estatsumm3.Delete()
                Next
            End If
            estatsumm_temp.MoveFirst()
            For idrecord = 1 To estatsumm_temp.RecordCount
                estatsumm3.AddNew()
                estatsumm3.Fields("uniform_dist").Value = estatsumm_temp.Fields("uniform_dist").Value
                estatsumm3.Fields("perfect_dist").Value = estatsumm_temp.Fields("perfect_dist").Value
                estatsumm3.Fields("max_search").Value = estatsumm_temp.Fields("max_search").Value
                estatsumm3.Fields("startval1").Value = estatsumm_temp.Fields("startval1").Value
                estatsumm3.Fields("startval2").Value = estatsumm_temp.Fields("startval2").Value
                estatsumm3.Fields("startval3").Value = estatsumm_temp.Fields("startval3").Value
                estatsumm3.Fields("startval4").Value = estatsumm_temp.Fields("startval4").Value
                estatsumm3.Fields("startval5").Value = estatsumm_temp.Fields("startval5").Value
                estatsumm3.Fields("final_criterion").Value = estatsumm_temp.Fields("final_criterion").Value
                estatsumm3.Fields("alpha_par_value").Value = estatsumm_temp.Fields("alpha_par_value").Value
                estatsumm3.Fields("alpha_std_err").Value = estatsumm_temp.Fields("alpha_std_err").Value
                estatsumm3.Fields("alpha_t_val").Value = estatsumm_temp.Fields("alpha_t_val").Value
                estatsumm3.Fields("beta_par_value").Value = estatsumm_temp.Fields("beta_par_value").Value
                estatsumm3.Fields("beta_std_err").Value = estatsumm_temp.Fields("beta_std_err").Value
                estatsumm3.Fields("beta_t_val").Value = estatsumm_temp.Fields("beta_t_val").Value
                estatsumm3.Fields("employ_par_value").Value = estatsumm_temp.Fields("employ_par_value").Value
                estatsumm3.Fields("employ_std_err").Value = estatsumm_temp.Fields("employ_std_err").Value
                estatsumm3.Fields("employ_t_val").Value = estatsumm_temp.Fields("employ_t_val").Value
                estatsumm3.Fields("totlnd_par_value").Value = estatsumm_temp.Fields("totlnd_par_value").Value
                estatsumm3.Fields("totlnd_std_err").Value = estatsumm_temp.Fields("totlnd_std_err").Value
                estatsumm3.Fields("totlnd_t_val").Value = estatsumm_temp.Fields("totlnd_t_val").Value
                estatsumm3.Fields("lag_par_value").Value = estatsumm_temp.Fields("lag_par_value").Value
                estatsumm3.Fields("lag_std_err").Value = estatsumm_temp.Fields("lag_std_err").Value
                estatsumm3.Fields("lag_t_val").Value = estatsumm_temp.Fields("lag_t_val").Value
                estatsumm3.Fields("r_squared").Value = estatsumm_temp.Fields("r_squared").Value
                estatsumm3.Fields("bw_likelihood").Value = estatsumm_temp.Fields("bw_likelihood").Value
                estatsumm3.Fields("imp_avg_elas").Value = estatsumm_temp.Fields("imp_avg_elas").Value
                estatsumm3.Fields("imp_std_dev").Value = estatsumm_temp.Fields("imp_std_dev").Value
                estatsumm3.Fields("employ_avg_elas").Value = estatsumm_temp.Fields("employ_avg_elas").Value
                estatsumm3.Fields("employ_std_dev").Value = estatsumm_temp.Fields("employ_std_dev").Value
                estatsumm3.Fields("totlnd_avg_elas").Value = estatsumm_temp.Fields("totlnd_avg_elas").Value
                estatsumm3.Fields("totlnd_std_dev").Value = estatsumm_temp.Fields("totlnd_std_dev").Value
                estatsumm3.Fields("abs_pct_err").Value = estatsumm_temp.Fields("abs_pct_err").Value
                estatsumm3.Fields("mape_largest").Value = estatsumm_temp.Fields("mape_largest").Value
                estatsumm3.Fields("mape_smallest").Value = estatsumm_temp.Fields("mape_smallest").Value
                estatsumm3.Fields("marmo").Value = estatsumm_temp.Fields("marmo").Value
                estatsumm3.Fields("mape_region_smallest").Value = estatsumm_temp.Fields("mape_region_smallest").Value
                estatsumm3.Fields("mape_region_largest").Value = estatsumm_temp.Fields("mape_region_largest").Value
                ' Saves the copied row in estatsumm3.
                estatsumm3.Update()
                estatsumm_temp.MoveNext()
            Next
        ElseIf numfile = 4 Then
            ' numfile 4 targets estatsumm4 with the same empty-then-copy steps.
            If estatsumm4.RecordCount > 0 Then
                estatsumm4.MoveFirst()
                estatsumm4.MoveLast()
                forrecord = estatsumm4.RecordCount
                For linect = 1 To forrecord
                    estatsumm4.MoveFirst()
                    estatsumm4.Delete()
                Next
            End If
            estatsumm_temp.MoveFirst()
            For idrecord = 1 To estatsumm_temp.RecordCount
                estatsumm4.AddNew()
                estatsumm4.Fields("uniform_dist").Value = estatsumm_temp.Fields("uniform_dist").Value
                estatsumm4.Fields("perfect_dist").Value = estatsumm_temp.Fields("perfect_dist").Value
                estatsumm4.Fields("max_search").Value = estatsumm_temp.Fields("max_search").Value
                estatsumm4.Fields("startval1").Value = estatsumm_temp.Fields("startval1").Value
                estatsumm4.Fields("startval2").Value = estatsumm_temp.Fields("startval2").Value
                estatsumm4.Fields("startval3").Value = estatsumm_temp.Fields("startval3").Value
                estatsumm4.Fields("startval4").Value = estatsumm_temp.Fields("startval4").Value
                estatsumm4.Fields("startval5").Value = estatsumm_temp.Fields("startval5").Value
                estatsumm4.Fields("final_criterion").Value = estatsumm_temp.Fields("final_criterion").Value
                estatsumm4.Fields("alpha_par_value").Value = estatsumm_temp.Fields("alpha_par_value").Value
                estatsumm4.Fields("alpha_std_err").Value = estatsumm_temp.Fields("alpha_std_err").Value
                estatsumm4.Fields("alpha_t_val").Value = estatsumm_temp.Fields("alpha_t_val").Value
                estatsumm4.Fields("beta_par_value").Value = estatsumm_temp.Fields("beta_par_value").Value
                estatsumm4.Fields("beta_std_err").Value = estatsumm_temp.Fields("beta_std_err").Value
                estatsumm4.Fields("beta_t_val").Value = estatsumm_temp.Fields("beta_t_val").Value
                estatsumm4.Fields("employ_par_value").Value = estatsumm_temp.Fields("employ_par_value").Value
                estatsumm4.Fields("employ_std_err").Value = estatsumm_temp.Fields("employ_std_err").Value
                estatsumm4.Fields("employ_t_val").Value = estatsumm_temp.Fields("employ_t_val").Value
                estatsumm4.Fields("totlnd_par_value").Value = estatsumm_temp.Fields("totlnd_par_value").Value
                estatsumm4.Fields("totlnd_std_err").Value = estatsumm_temp.Fields("totlnd_std_err").Value
                estatsumm4.Fields("totlnd_t_val").Value = estatsumm_temp.Fields("totlnd_t_val").Value
                estatsumm4.Fields("lag_par_value").Value = estatsumm_temp.Fields("lag_par_value").Value
                estatsumm4.Fields("lag_std_err").Value = estatsumm_temp.Fields("lag_std_err").Value
                estatsumm4.Fields("lag_t_val").Value = estatsumm_temp.Fields("lag_t_val").Value
                estatsumm4.Fields("r_squared").Value = estatsumm_temp.Fields("r_squared").Value
                estatsumm4.Fields("bw_likelihood").Value = estatsumm_temp.Fields("bw_likelihood").Value
                estatsumm4.Fields("imp_avg_elas").Value = estatsumm_temp.Fields("imp_avg_elas").Value
                estatsumm4.Fields("imp_std_dev").Value = estatsumm_temp.Fields("imp_std_dev").Value
                estatsumm4.Fields("employ_avg_elas").Value = estatsumm_temp.Fields("employ_avg_elas").Value
                estatsumm4.Fields("employ_std_dev").Value = estatsumm_temp.Fields("employ_std_dev").Value
                estatsumm4.Fields("totlnd_avg_elas").Value = estatsumm_temp.Fields("totlnd_avg_elas").Value
                estatsumm4.Fields("totlnd_std_dev").Value = estatsumm_temp.Fields("totlnd_std_dev").Value
                estatsumm4.Fields("abs_pct_err").Value = estatsumm_temp.Fields("abs_pct_err").Value
                estatsumm4.Fields("mape_largest").Value = estatsumm_temp.Fields("mape_largest").Value
                estatsumm4.Fields("mape_smallest").Value = estatsumm_temp.Fields("mape_smallest").Value
                estatsumm4.Fields("marmo").Value = estatsumm_temp.Fields("marmo").Value
                estatsumm4.Fields("mape_region_smallest").Value = estatsumm_temp.Fields("mape_region_smallest").Value
                estatsumm4.Fields("mape_region_largest").Value = estatsumm_temp.Fields("mape_region_largest").Value
                ' Saves the copied row in estatsumm4.
                estatsumm4.Update()
                estatsumm_temp.MoveNext()
            Next
        ElseIf numfile = 5 Then

            ' numfile 5 targets estatsumm5.
            If estatsumm5.RecordCount > 0 Then
                estatsumm5.MoveFirst()
                estatsumm5.MoveLast()
                forrecord = estatsumm5.RecordCount
                For linect = 1 To forrecord
                    estatsumm5.MoveFirst()
                    estatsumm5.Delete()
                Next
            End If
            estatsumm_temp.MoveFirst()
            For idrecord = 1 To estatsumm_temp.RecordCount
                estatsumm5.AddNew()
                estatsumm5.Fields("uniform_dist").Value = estatsumm_temp.Fields("uniform_dist").Value
                estatsumm5.Fields("perfect_dist").Value = estatsumm_temp.Fields("perfect_dist").Value
                estatsumm5.Fields("max_search").Value = estatsumm_temp.Fields("max_search").Value
                estatsumm5.Fields("startval1").Value = estatsumm_temp.Fields("startval1").Value
                estatsumm5.Fields("startval2").Value = estatsumm_temp.Fields("startval2").Value
                estatsumm5.Fields("startval3").Value = estatsumm_temp.Fields("startval3").Value
                estatsumm5.Fields("startval4").Value = estatsumm_temp.Fields("startval4").Value
                estatsumm5.Fields("startval5").Value = estatsumm_temp.Fields("startval5").Value
                estatsumm5.Fields("final_criterion").Value = estatsumm_temp.Fields("final_criterion").Value
                estatsumm5.Fields("alpha_par_value").Value = estatsumm_temp.Fields("alpha_par_value").Value
                estatsumm5.Fields("alpha_std_err").Value = estatsumm_temp.Fields("alpha_std_err").Value
                estatsumm5.Fields("alpha_t_val").Value = estatsumm_temp.Fields("alpha_t_val").Value
                estatsumm5.Fields("beta_par_value").Value = estatsumm_temp.Fields("beta_par_value").Value
                estatsumm5.Fields("beta_std_err").Value = estatsumm_temp.Fields("beta_std_err").Value
                estatsumm5.Fields("beta_t_val").Value = estatsumm_temp.Fields("beta_t_val").Value
                estatsumm5.Fields("employ_par_value").Value = estatsumm_temp.Fields("employ_par_value").Value
                estatsumm5.Fields("employ_std_err").Value = estatsumm_temp.Fields("employ_std_err").Value
                estatsumm5.Fields("employ_t_val").Value = estatsumm_temp.Fields("employ_t_val").Value
                estatsumm5.Fields("totlnd_par_value").Value = estatsumm_temp.Fields("totlnd_par_value").Value
                estatsumm5.Fields("totlnd_std_err").Value = estatsumm_temp.Fields("totlnd_std_err").Value
                estatsumm5.Fields("totlnd_t_val").Value = estatsumm_temp.Fields("totlnd_t_val").Value
                estatsumm5.Fields("lag_par_value").Value = estatsumm_temp.Fields("lag_par_value").Value
                estatsumm5.Fields("lag_std_err").Value = estatsumm_temp.Fields("lag_std_err").Value
                estatsumm5.Fields("lag_t_val").Value = estatsumm_temp.Fields("lag_t_val").Value
                estatsumm5.Fields("r_squared").Value = estatsumm_temp.Fields("r_squared").Value
                estatsumm5.Fields("bw_likelihood").Value = estatsumm_temp.Fields("bw_likelihood").Value
                estatsumm5.Fields("imp_avg_elas").Value = estatsumm_temp.Fields("imp_avg_elas").Value
                estatsumm5.Fields("imp_std_dev").Value = estatsumm_temp.Fields("imp_std_dev").Value
                estatsumm5.Fields("employ_avg_elas").Value = estatsumm_temp.Fields("employ_avg_elas").Value
                estatsumm5.Fields("employ_std_dev").Value = estatsumm_temp.Fields("employ_std_dev").Value
                estatsumm5.Fields("totlnd_avg_elas").Value = estatsumm_temp.Fields("totlnd_avg_elas").Value
                estatsumm5.Fields("totlnd_std_dev").Value = estatsumm_temp.Fields("totlnd_std_dev").Value
                estatsumm5.Fields("abs_pct_err").Value = estatsumm_temp.Fields("abs_pct_err").Value
                estatsumm5.Fields("mape_largest").Value = estatsumm_temp.Fields("mape_largest").Value
                estatsumm5.Fields("mape_smallest").Value = estatsumm_temp.Fields("mape_smallest").Value
                estatsumm5.Fields("marmo").Value = estatsumm_temp.Fields("marmo").Value
                estatsumm5.Fields("mape_region_smallest").Value = estatsumm_temp.Fields("mape_region_smallest").Value
                estatsumm5.Fields("mape_region_largest").Value = estatsumm_temp.Fields("mape_region_largest").Value
                ' Saves the copied row in estatsumm5.
                estatsumm5.Update()
                estatsumm_temp.MoveNext()
            Next
        ElseIf numfile = 6 Then
            ' numfile 6 targets estatsumm6.
            If estatsumm6.RecordCount > 0 Then
                estatsumm6.MoveFirst()
                estatsumm6.MoveLast()
                forrecord = estatsumm6.RecordCount
                For linect = 1 To forrecord
                    estatsumm6.MoveFirst()
                    estatsumm6.Delete()
                Next
            End If
            estatsumm_temp.MoveFirst()
            For idrecord = 1 To estatsumm_temp.RecordCount
                estatsumm6.AddNew()
                estatsumm6.Fields("uniform_dist").Value = estatsumm_temp.Fields("uniform_dist").Value
                estatsumm6.Fields("perfect_dist").Value = estatsumm_temp.Fields("perfect_dist").Value
                estatsumm6.Fields("max_search").Value = estatsumm_temp.Fields("max_search").Value
                estatsumm6.Fields("startval1").Value = estatsumm_temp.Fields("startval1").Value
                estatsumm6.Fields("startval2").Value = estatsumm_temp.Fields("startval2").Value
                estatsumm6.Fields("startval3").Value = estatsumm_temp.Fields("startval3").Value
                estatsumm6.Fields("startval4").Value = estatsumm_temp.Fields("startval4").Value
                estatsumm6.Fields("startval5").Value = estatsumm_temp.Fields("startval5").Value
                estatsumm6.Fields("final_criterion").Value = estatsumm_temp.Fields("final_criterion").Value
                estatsumm6.Fields("alpha_par_value").Value = estatsumm_temp.Fields("alpha_par_value").Value
                estatsumm6.Fields("alpha_std_err").Value = estatsumm_temp.Fields("alpha_std_err").Value
                estatsumm6.Fields("alpha_t_val").Value = estatsumm_temp.Fields("alpha_t_val").Value
                estatsumm6.Fields("beta_par_value").Value = estatsumm_temp.Fields("beta_par_value").Value
                estatsumm6.Fields("beta_std_err").Value = estatsumm_temp.Fields("beta_std_err").Value
                estatsumm6.Fields("beta_t_val").Value = estatsumm_temp.Fields("beta_t_val").Value
                estatsumm6.Fields("employ_par_value").Value = estatsumm_temp.Fields("employ_par_value").Value
                estatsumm6.Fields("employ_std_err").Value = estatsumm_temp.Fields("employ_std_err").Value
                estatsumm6.Fields("employ_t_val").Value = estatsumm_temp.Fields("employ_t_val").Value
                estatsumm6.Fields("totlnd_par_value").Value = estatsumm_temp.Fields("totlnd_par_value").Value
                estatsumm6.Fields("totlnd_std_err").Value = estatsumm_temp.Fields("totlnd_std_err").Value
                estatsumm6.Fields("totlnd_t_val").Value = estatsumm_temp.Fields("totlnd_t_val").Value
                estatsumm6.Fields("lag_par_value").Value = estatsumm_temp.Fields("lag_par_value").Value
                estatsumm6.Fields("lag_std_err").Value = estatsumm_temp.Fields("lag_std_err").Value
                estatsumm6.Fields("lag_t_val").Value = estatsumm_temp.Fields("lag_t_val").Value
                estatsumm6.Fields("r_squared").Value = estatsumm_temp.Fields("r_squared").Value
                estatsumm6.Fields("bw_likelihood").Value = estatsumm_temp.Fields("bw_likelihood").Value
                estatsumm6.Fields("imp_avg_elas").Value = estatsumm_temp.Fields("imp_avg_elas").Value
                estatsumm6.Fields("imp_std_dev").Value = estatsumm_temp.Fields("imp_std_dev").Value
                estatsumm6.Fields("employ_avg_elas").Value = estatsumm_temp.Fields("employ_avg_elas").Value
                estatsumm6.Fields("employ_std_dev").Value = estatsumm_temp.Fields("employ_std_dev").Value
                estatsumm6.Fields("totlnd_avg_elas").Value = estatsumm_temp.Fields("totlnd_avg_elas").Value
                estatsumm6.Fields("totlnd_std_dev").Value = estatsumm_temp.Fields("totlnd_std_dev").Value
                estatsumm6.Fields("abs_pct_err").Value = estatsumm_temp.Fields("abs_pct_err").Value
                estatsumm6.Fields("mape_largest").Value = estatsumm_temp.Fields("mape_largest").Value
                estatsumm6.Fields("mape_smallest").Value = estatsumm_temp.Fields("mape_smallest").Value
                estatsumm6.Fields("marmo").Value = estatsumm_temp.Fields("marmo").Value
                estatsumm6.Fields("mape_region_smallest").Value = estatsumm_temp.Fields("mape_region_smallest").Value
                estatsumm6.Fields("mape_region_largest").Value = estatsumm_temp.Fields("mape_region_largest").Value
                ' Saves the copied row in estatsumm6.
                estatsumm6.Update()
                estatsumm_temp.MoveNext()
            Next
        ElseIf numfile = 7 Then
            ' numfile 7 targets estatsumm7.
            If estatsumm7.RecordCount > 0 Then
                estatsumm7.MoveFirst()
                estatsumm7.MoveLast()
                forrecord = estatsumm7.RecordCount
                For linect = 1 To forrecord
                    estatsumm7.MoveFirst()
                    estatsumm7.Delete()
                Next
            End If
            estatsumm_temp.MoveFirst()
            For idrecord = 1 To estatsumm_temp.RecordCount
                estatsumm7.AddNew()
                estatsumm7.Fields("uniform_dist").Value = estatsumm_temp.Fields("uniform_dist").Value
                estatsumm7.Fields("perfect_dist").Value = estatsumm_temp.Fields("perfect_dist").Value
                estatsumm7.Fields("max_search").Value = estatsumm_temp.Fields("max_search").Value
                estatsumm7.Fields("startval1").Value = estatsumm_temp.Fields("startval1").Value
                estatsumm7.Fields("startval2").Value = estatsumm_temp.Fields("startval2").Value
                estatsumm7.Fields("startval3").Value = estatsumm_temp.Fields("startval3").Value
                estatsumm7.Fields("startval4").Value = estatsumm_temp.Fields("startval4").Value
                estatsumm7.Fields("startval5").Value = estatsumm_temp.Fields("startval5").Value
                estatsumm7.Fields("final_criterion").Value = estatsumm_temp.Fields("final_criterion").Value
                estatsumm7.Fields("alpha_par_value").Value = estatsumm_temp.Fields("alpha_par_value").Value
                estatsumm7.Fields("alpha_std_err").Value = estatsumm_temp.Fields("alpha_std_err").Value
                estatsumm7.Fields("alpha_t_val").Value = estatsumm_temp.Fields("alpha_t_val").Value
                estatsumm7.Fields("beta_par_value").Value = estatsumm_temp.Fields("beta_par_value").Value
                estatsumm7.Fields("beta_std_err").Value = estatsumm_temp.Fields("beta_std_err").Value
                estatsumm7.Fields("beta_t_val").Value = estatsumm_temp.Fields("beta_t_val").Value
                estatsumm7.Fields("employ_par_value").Value = estatsumm_temp.Fields("employ_par_value").Value
                estatsumm7.Fields("employ_std_err").Value = estatsumm_temp.Fields("employ_std_err").Value
                estatsumm7.Fields("employ_t_val").Value = estatsumm_temp.Fields("employ_t_val").Value
                estatsumm7.Fields("totlnd_par_value").Value = estatsumm_temp.Fields("totlnd_par_value").Value
                estatsumm7.Fields("totlnd_std_err").Value = estatsumm_temp.Fields("totlnd_std_err").Value
                estatsumm7.Fields("totlnd_t_val").Value = estatsumm_temp.Fields("totlnd_t_val").Value
                estatsumm7.Fields("lag_par_value").Value = estatsumm_temp.Fields("lag_par_value").Value
                estatsumm7.Fields("lag_std_err").Value = estatsumm_temp.Fields("lag_std_err").Value
                estatsumm7.Fields("lag_t_val").Value = estatsumm_temp.Fields("lag_t_val").Value
                estatsumm7.Fields("r_squared").Value = estatsumm_temp.Fields("r_squared").Value
                estatsumm7.Fields("bw_likelihood").Value = estatsumm_temp.Fields("bw_likelihood").Value
                estatsumm7.Fields("imp_avg_elas").Value = estatsumm_temp.Fields("imp_avg_elas").Value
                estatsumm7.Fields("imp_std_dev").Value = estatsumm_temp.Fields("imp_std_dev").Value
                estatsumm7.Fields("employ_avg_elas").Value = estatsumm_temp.Fields("employ_avg_elas").Value
                estatsumm7.Fields("employ_std_dev").Value = estatsumm_temp.Fields("employ_std_dev").Value
                estatsumm7.Fields("totlnd_avg_elas").Value = estatsumm_temp.Fields("totlnd_avg_elas").Value
                estatsumm7.Fields("totlnd_std_dev").Value = estatsumm_temp.Fields("totlnd_std_dev").Value
                estatsumm7.Fields("abs_pct_err").Value = estatsumm_temp.Fields("abs_pct_err").Value
                estatsumm7.Fields("mape_largest").Value = estatsumm_temp.Fields("mape_largest").Value
                estatsumm7.Fields("mape_smallest").Value = estatsumm_temp.Fields("mape_smallest").Value
                estatsumm7.Fields("marmo").Value = estatsumm_temp.Fields("marmo").Value
                estatsumm7.Fields("mape_region_smallest").Value = estatsumm_temp.Fields("mape_region_smallest").Value
                estatsumm7.Fields("mape_region_largest").Value = estatsumm_temp.Fields("mape_region_largest").Value
                ' Saves the copied row in estatsumm7.
                estatsumm7.Update()
                estatsumm_temp.MoveNext()
            Next
        ElseIf numfile = 8 Then
            ' numfile 8 targets estatsumm8, the last choice. Any numfile outside 1 to 8 falls past
            ' End If with no target written.
            If estatsumm8.RecordCount > 0 Then
                estatsumm8.MoveFirst()
                estatsumm8.MoveLast()
                forrecord = estatsumm8.RecordCount
                For linect = 1 To forrecord
                    estatsumm8.MoveFirst()
                    estatsumm8.Delete()
                Next
            End If
            estatsumm_temp.MoveFirst()
            For idrecord = 1 To estatsumm_temp.RecordCount
                estatsumm8.AddNew()
                estatsumm8.Fields("uniform_dist").Value = estatsumm_temp.Fields("uniform_dist").Value
                estatsumm8.Fields("perfect_dist").Value = estatsumm_temp.Fields("perfect_dist").Value
                estatsumm8.Fields("max_search").Value = estatsumm_temp.Fields("max_search").Value
                estatsumm8.Fields("startval1").Value = estatsumm_temp.Fields("startval1").Value
                estatsumm8.Fields("startval2").Value = estatsumm_temp.Fields("startval2").Value
                estatsumm8.Fields("startval3").Value = estatsumm_temp.Fields("startval3").Value
                estatsumm8.Fields("startval4").Value = estatsumm_temp.Fields("startval4").Value
                estatsumm8.Fields("startval5").Value = estatsumm_temp.Fields("startval5").Value
                estatsumm8.Fields("final_criterion").Value = estatsumm_temp.Fields("final_criterion").Value
                estatsumm8.Fields("alpha_par_value").Value = estatsumm_temp.Fields("alpha_par_value").Value
                estatsumm8.Fields("alpha_std_err").Value = estatsumm_temp.Fields("alpha_std_err").Value
                estatsumm8.Fields("alpha_t_val").Value = estatsumm_temp.Fields("alpha_t_val").Value
                estatsumm8.Fields("beta_par_value").Value = estatsumm_temp.Fields("beta_par_value").Value
                estatsumm8.Fields("beta_std_err").Value = estatsumm_temp.Fields("beta_std_err").Value
                estatsumm8.Fields("beta_t_val").Value = estatsumm_temp.Fields("beta_t_val").Value
                estatsumm8.Fields("employ_par_value").Value = estatsumm_temp.Fields("employ_par_value").Value
                estatsumm8.Fields("employ_std_err").Value = estatsumm_temp.Fields("employ_std_err").Value
                estatsumm8.Fields("employ_t_val").Value = estatsumm_temp.Fields("employ_t_val").Value
                estatsumm8.Fields("totlnd_par_value").Value = estatsumm_temp.Fields("totlnd_par_value").Value
                estatsumm8.Fields("totlnd_std_err").Value = estatsumm_temp.Fields("totlnd_std_err").Value
                estatsumm8.Fields("totlnd_t_val").Value = estatsumm_temp.Fields("totlnd_t_val").Value
                estatsumm8.Fields("lag_par_value").Value = estatsumm_temp.Fields("lag_par_value").Value
                estatsumm8.Fields("lag_std_err").Value = estatsumm_temp.Fields("lag_std_err").Value
                estatsumm8.Fields("lag_t_val").Value = estatsumm_temp.Fields("lag_t_val").Value
                estatsumm8.Fields("r_squared").Value = estatsumm_temp.Fields("r_squared").Value
                estatsumm8.Fields("bw_likelihood").Value = estatsumm_temp.Fields("bw_likelihood").Value
                estatsumm8.Fields("imp_avg_elas").Value = estatsumm_temp.Fields("imp_avg_elas").Value
                estatsumm8.Fields("imp_std_dev").Value = estatsumm_temp.Fields("imp_std_dev").Value
                estatsumm8.Fields("employ_avg_elas").Value = estatsumm_temp.Fields("employ_avg_elas").Value
                estatsumm8.Fields("employ_std_dev").Value = estatsumm_temp.Fields("employ_std_dev").Value
                estatsumm8.Fields("totlnd_avg_elas").Value = estatsumm_temp.Fields("totlnd_avg_elas").Value
                estatsumm8.Fields("totlnd_std_dev").Value = estatsumm_temp.Fields("totlnd_std_dev").Value
                estatsumm8.Fields("abs_pct_err").Value = estatsumm_temp.Fields("abs_pct_err").Value
                estatsumm8.Fields("mape_largest").Value = estatsumm_temp.Fields("mape_largest").Value
                estatsumm8.Fields("mape_smallest").Value = estatsumm_temp.Fields("mape_smallest").Value
                estatsumm8.Fields("marmo").Value = estatsumm_temp.Fields("marmo").Value
                estatsumm8.Fields("mape_region_smallest").Value = estatsumm_temp.Fields("mape_region_smallest").Value
                estatsumm8.Fields("mape_region_largest").Value = estatsumm_temp.Fields("mape_region_largest").Value
                ' Saves the copied row in estatsumm8.
                estatsumm8.Update()
                estatsumm_temp.MoveNext()
            Next
        End If

        ' Returning here keeps the success path from running into errhand.
        Return True
' Reached only through the On Error jump set at the start.
errhand:
        ' Closes the report if the error struck while it was open, for example during LineInput;
        ' inpparfile is at least 1 once FreeFile has run.
        If inpparfile > 0 Then FileClose(inpparfile)
        ' MsgBox with no buttons argument shows an OK button only and waits for the user before
        ' the function returns.
        MsgBox("TELUM has experienced an error. Please exit and restart Calibration.", , "TELUM")
        ' False tells the caller the load failed. Nothing here undoes earlier steps, so rows
        ' already deleted or added in estatsumm_temp or the target stay as they were when the
        ' error struck.
        Return False
    End Function

End Module
