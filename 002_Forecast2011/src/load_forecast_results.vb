''' <summary>
''' Reads per-year forecast text files of comma-separated values and appends each non-empty line as
''' a new row of a matching table in the forecast output Access database. One function handles
''' employment files, with ten values per line, and the other household and land files, with
''' twenty-two. Each opens the shared bl_forecast_out database. Then, for each forecast year k, it
''' builds the file and table names from array_Forecast_Years(iFcst_run, k) and run_type(iFcst_run),
''' reads the whole file into a buffer and closes it before writing through the module-level
''' recordset numbered k. app_path and those module-level arrays must be set before either is
''' called.
''' </summary>
Module load_forecast_results
    ''' <summary>
    ''' Imports the EMPFCST file of every forecast year of the current run into its EMP_ table.
    ''' Returns True once the database is closed, or False after a message box if an error occurs
    ''' once the database is open. Rows are only appended and nothing here deletes existing rows, so
    ''' a second call for the same run adds every zone again.
    ''' </summary>
    Function load_empfcst() As Boolean
        Dim iLine, a, b As Object
        Dim fld_len As Short
        ' Buffer for one file's lines, reused for every year. It holds indices 0 to 800 and is
        ' filled from 1, so at most 800 lines fit; a longer file raises an index error that jumps
        ' to errload_empfcst. Lines left over from a longer earlier file are never read, because
        ' parsing stops at ilinelen - 1.
        Dim fcst(800) As String
        Dim fcstinl(100) As String
        Dim ilinelen As Short
        Dim field_nbr, empfcst_fy, j As Object
        ' Length of the unparsed rest of the current line; 0 means nothing is left to read.
        Dim i As Short
        ' Unparsed rest of the current line; each value read is cut from the front together with
        ' the comma after it.
        Dim tmpfield As Object
        Dim k, empflds, c, d As Object
        Dim so, dev_on As Boolean
        ' The database is opened before the error handler is installed, so a failure here is not
        ' caught by errload_empfcst and leaves the function as an error rather than a False
        ' result. The path is app_path, then TELUM_SYS, then the run type followed by
        ' _FORCST_OUT.mdb.
        bl_forecast_out = DBDE.OpenDatabase(app_path & "\TELUM_SYS\" & run_type(iFcst_run) & "_FORCST_OUT.mdb")
        ' From here on, every runtime error jumps to errload_empfcst. That includes a missing
        ' input file, an overlong file, a Mid$ length of -1, an unknown column name or a value a
        ' column cannot hold.
        On Error GoTo errload_empfcst
        ' One pass per forecast year, with the count taken from run_type_fy(iFcst_run). Only k
        ' from 1 to 6 has a branch in the Select Case below, so a later year's file is read from
        ' disk but nothing from it is written.
        For k = 1 To run_type_fy(iFcst_run)
            ' Each year's file is stored from index 1 of the buffer.
            empfcst_fy = 1
            ' FreeFile returns a file number not currently in use, so this read does not clash
            ' with other open files.
            iLine = FreeFile()
            ' The name uses characters 3 and 4 of the year value. A year of 2030 with run type X
            ' opens EMPFCST30X.TXT in the FORECASTING folder. A missing file fails the open and
            ' goes to the error handler.
            FileOpen(iLine, app_path & "\TELUM_SYS\FORECASTING\EMPFCST" & Mid$(array_Forecast_Years(iFcst_run, k), 3, 2) & run_type(iFcst_run) & ".TXT", OpenMode.Input)
            'load data from file.
            Do While Not EOF(iLine)
                ' LineInput returns one line without its line ending; after n lines, empfcst_fy is
                ' n + 1.
                fcst(empfcst_fy) = LineInput(iLine)
                empfcst_fy = empfcst_fy + 1
            Loop
            ' The file is closed before any database work, so errors while writing rows leave no
            ' input file open.
            FileClose(iLine)
            ' ilinelen is one past the last filled index. A three-line file ends with empfcst_fy =
            ' 4, so the parse loop runs a = 1 to 3. An empty file gives 1, the loop runs zero
            ' times and no row is added.
            ilinelen = empfcst_fy
            ' Each year k writes through its own module-level recordset, empfcst1 for k = 1 up to
            ' empfcst6 for k = 6. The six branches hold the same parsing steps, so any change to
            ' the line format has to be made in all of them.
            Select Case k
                Case 1
                    ' The target table is EMP_ plus the year value and the run type, such as
                    ' EMP_2030_X. It is opened as a dynaset so rows can be added.
                    empfcst1 = bl_forecast_out.OpenRecordset("EMP_" & array_Forecast_Years(iFcst_run, k) & "_" & run_type(iFcst_run), DAO.RecordsetTypeEnum.dbOpenDynaset)
                    ' A blank record is started before the first line and again after each saved
                    ' one, so exactly one record is pending whenever a line is parsed.
                    empfcst1.AddNew()
                    For a = 1 To ilinelen - 1
                        ' Blank lines are skipped without Update, so the pending record carries
                        ' over to the next non-empty line and no empty row is written.
                        If fcst(a) = "" Then GoTo next_line1
                        fld_len = 1
                        tmpfield = fcst(a)
                        'loop through till all of the land use are read in.
                        For b = 1 To 10
                            ' Position of the first comma in the remainder, or 0 when the
                            ' remainder holds no comma.
                            fld_len = InStr(tmpfield, ",")
                            i = Len(tmpfield)
                            Select Case b
                                Case 1
                                    ' The remainder becomes empty only when the line ends with a
                                    ' comma right after a value; the remaining positions are then
                                    ' skipped and their columns stay unset on the record. A
                                    ' remainder with no comma before position 10 instead gives
                                    ' fld_len 0 and a Mid$ length of -1, which raises an error.
                                    If i <> 0 Then
                                        ' The text before the first comma goes through Val, so a
                                        ' line starting "12,5,0" stores 12 in Zone. Val gives 0
                                        ' for text that does not begin with a number.
                                        empfcst1.Fields("Zone").Value = Val(Mid$(tmpfield, 1, fld_len - 1))
                                        ' The length argument is the whole line's length, which is
                                        ' never shorter than the remainder, so everything after
                                        ' the comma is kept.
                                        tmpfield = Mid$(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                ' Position 10 has no comma after it, so the whole remainder is
                                ' converted. Val reads only the leading number and stops at a
                                ' comma, so any extra values after the tenth are ignored.
                                Case 10
                                    If i <> 0 Then
                                        empfcst1.Fields("TOT_EMP").Value = Val(Mid$(tmpfield, 1, i))
                                    End If
                                Case Else
                                    If i <> 0 Then
                                        ' Positions 2 to 9 use the names in employment_category(1)
                                        ' to (8). An empty name falls back to EMP1 to EMP8,
                                        ' because & binds more loosely than -, so b = 2 gives
                                        ' "EMP" & 1 = EMP1.
                                        If employment_category(b - 1) <> "" Then
                                            ' Fields looks the column up by name, and a name the
                                            ' table lacks raises an error that ends the whole
                                            ' import through the handler.
                                            empfcst1.Fields(employment_category(b - 1)).Value = Val(Mid$(tmpfield, 1, fld_len - 1))
                                            tmpfield = Mid$(tmpfield, fld_len + 1, Len(fcst(a)))
                                        Else
                                            empfcst1.Fields("EMP" & b - 1).Value = Val(Mid$(tmpfield, 1, fld_len - 1))
                                            tmpfield = Mid$(tmpfield, fld_len + 1, Len(fcst(a)))
                                        End If
                                    End If
                            End Select
                        Next b
                        ' Writes the filled record as a new row. No transaction is open, so the
                        ' row stays in the table even if a later line fails.
                        empfcst1.Update(1)
                        ' Starts the next pending record. After the last line, this one is never
                        ' updated, and Close below discards it, so the table gains one row per
                        ' non-empty line.
                        empfcst1.AddNew()
' Target of the blank-line skip; parsing continues with the next line and the pending record is
' left untouched.
next_line1:
                    Next a
                    ' Each year's recordset is closed before the next file is read, so only the
                    ' database stays open between years.
                    empfcst1.Close()
                ' Second forecast year, written through empfcst2 into its own EMP_ table, with the
                ' same steps as the k = 1 branch.
                Case 2
                    empfcst2 = bl_forecast_out.OpenRecordset("EMP_" & array_Forecast_Years(iFcst_run, k) & "_" & run_type(iFcst_run), DAO.RecordsetTypeEnum.dbOpenDynaset)
                    empfcst2.AddNew()
                    For a = 1 To ilinelen - 1
                        ' Jumps to next_line2. Each branch needs its own label because a label
                        ' name may appear only once in a procedure.
                        If fcst(a) = "" Then GoTo next_line2
                        fld_len = 1
                        tmpfield = fcst(a)
                        'loop through till all of the land use are read in.
                        For b = 1 To 10
                            fld_len = InStr(tmpfield, ",")
                            i = Len(tmpfield)
                            Select Case b
                                Case 1
                                    If i <> 0 Then
                                        empfcst2.Fields("Zone").Value = Val(Mid$(tmpfield, 1, fld_len - 1))
                                        tmpfield = Mid$(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 10
                                    If i <> 0 Then
                                        empfcst2.Fields("TOT_EMP").Value = Val(Mid$(tmpfield, 1, i))
                                    End If
                                Case Else
                                    If i <> 0 Then
                                        If employment_category(b - 1) <> "" Then
                                            empfcst2.Fields(employment_category(b - 1)).Value = Val(Mid$(tmpfield, 1, fld_len - 1))
                                            tmpfield = Mid$(tmpfield, fld_len + 1, Len(fcst(a)))
                                        Else
                                            empfcst2.Fields("EMP" & b - 1).Value = Val(Mid$(tmpfield, 1, fld_len - 1))
                                            tmpfield = Mid$(tmpfield, fld_len + 1, Len(fcst(a)))
                                        End If
                                    End If
                            End Select
                        Next b
                        ' Each non-empty line becomes exactly one row of the second year's table.
                        empfcst2.Update(1)
                        empfcst2.AddNew()
next_line2:
                    Next a
                    ' Closed before the third year's file is opened.
                    empfcst2.Close()
                ' Third forecast year, through empfcst3; reached only when run_type_fy(iFcst_run)
                ' is at least 3.
                Case 3
                    empfcst3 = bl_forecast_out.OpenRecordset("EMP_" & array_Forecast_Years(iFcst_run, k) & "_" & run_type(iFcst_run), DAO.RecordsetTypeEnum.dbOpenDynaset)
                    empfcst3.AddNew()
                    For a = 1 To ilinelen - 1
                        ' Blank lines in the third year's file are skipped without saving, as in
                        ' the first branch.
                        If fcst(a) = "" Then GoTo next_line3
                        fld_len = 1
                        tmpfield = fcst(a)
                        'loop through till all of the land use are read in.
                        For b = 1 To 10
                            fld_len = InStr(tmpfield, ",")
                            i = Len(tmpfield)
                            Select Case b
                                Case 1
                                    If i <> 0 Then
                                        empfcst3.Fields("Zone").Value = Val(Mid$(tmpfield, 1, fld_len - 1))
                                        tmpfield = Mid$(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 10
                                    If i <> 0 Then
                                        empfcst3.Fields("TOT_EMP").Value = Val(Mid$(tmpfield, 1, i))
                                    End If
                                Case Else
                                    If i <> 0 Then
                                        If employment_category(b - 1) <> "" Then
                                            empfcst3.Fields(employment_category(b - 1)).Value = Val(Mid$(tmpfield, 1, fld_len - 1))
                                            tmpfield = Mid$(tmpfield, fld_len + 1, Len(fcst(a)))
                                        Else
                                            empfcst3.Fields("EMP" & b - 1).Value = Val(Mid$(tmpfield, 1, fld_len - 1))
                                            tmpfield = Mid$(tmpfield, fld_len + 1, Len(fcst(a)))
                                        End If
                                    End If
                            End Select
                        Next b
                        ' Saves the row for this zone of the third year.
                        empfcst3.Update(1)
                        empfcst3.AddNew()
next_line3:
                    Next a
                    ' Closing here discards the trailing blank record started after the last line.
                    empfcst3.Close()
                ' Fourth forecast year, through empfcst4; reached only when run_type_fy(iFcst_run)
                ' is at least 4.
                Case 4
                    empfcst4 = bl_forecast_out.OpenRecordset("EMP_" & array_Forecast_Years(iFcst_run, k) & "_" & run_type(iFcst_run), DAO.RecordsetTypeEnum.dbOpenDynaset)
                    empfcst4.AddNew()
                    For a = 1 To ilinelen - 1
                        If fcst(a) = "" Then GoTo next_line4
                        fld_len = 1
                        tmpfield = fcst(a)
                        'loop through till all of the land use are read in.
                        For b = 1 To 10
                            fld_len = InStr(tmpfield, ",")
                            i = Len(tmpfield)
                            Select Case b
                                Case 1
                                    If i <> 0 Then
                                        empfcst4.Fields("Zone").Value = Val(Mid$(tmpfield, 1, fld_len - 1))
                                        tmpfield = Mid$(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 10
                                    If i <> 0 Then
                                        empfcst4.Fields("TOT_EMP").Value = Val(Mid$(tmpfield, 1, i))
                                    End If
                                Case Else
                                    If i <> 0 Then
                                        If employment_category(b - 1) <> "" Then
                                            empfcst4.Fields(employment_category(b - 1)).Value = Val(Mid$(tmpfield, 1, fld_len - 1))
                                            tmpfield = Mid$(tmpfield, fld_len + 1, Len(fcst(a)))
                                        Else
                                            empfcst4.Fields("EMP" & b - 1).Value = Val(Mid$(tmpfield, 1, fld_len - 1))
                                            tmpfield = Mid$(tmpfield, fld_len + 1, Len(fcst(a)))
                                        End If
                                    End If
                            End Select
                        Next b
                        ' Saves the row for this zone of the fourth year.
                        empfcst4.Update(1)
                        empfcst4.AddNew()
next_line4:
                    Next a
                    empfcst4.Close()
                ' Fifth forecast year, through empfcst5, with the same parsing as the other
                ' branches.
                Case 5
                    empfcst5 = bl_forecast_out.OpenRecordset("EMP_" & array_Forecast_Years(iFcst_run, k) & "_" & run_type(iFcst_run), DAO.RecordsetTypeEnum.dbOpenDynaset)
                    empfcst5.AddNew()
                    For a = 1 To ilinelen - 1
                        If fcst(a) = "" Then GoTo next_line5
                        fld_len = 1
                        tmpfield = fcst(a)
                        'loop through till all of the land use are read in.
                        For b = 1 To 10
                            fld_len = InStr(tmpfield, ",")
                            i = Len(tmpfield)
                            Select Case b
                                Case 1
                                    If i <> 0 Then
                                        empfcst5.Fields("Zone").Value = Val(Mid$(tmpfield, 1, fld_len - 1))
                                        tmpfield = Mid$(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 10
                                    If i <> 0 Then
                                        empfcst5.Fields("TOT_EMP").Value = Val(Mid$(tmpfield, 1, i))
                                    End If
                                Case Else
                                    If i <> 0 Then
                                        If employment_category(b - 1) <> "" Then
                                            empfcst5.Fields(employment_category(b - 1)).Value = Val(Mid$(tmpfield, 1, fld_len - 1))
                                            tmpfield = Mid$(tmpfield, fld_len + 1, Len(fcst(a)))
                                        Else
                                            empfcst5.Fields("EMP" & b - 1).Value = Val(Mid$(tmpfield, 1, fld_len - 1))
                                            tmpfield = Mid$(tmpfield, fld_len + 1, Len(fcst(a)))
                                        End If
                                    End If
                            End Select
                        Next b
                        ' Saves the row for this zone of the fifth year.
                        empfcst5.Update(1)
                        empfcst5.AddNew()
next_line5:
                    Next a
                    empfcst5.Close()
                ' Sixth and last handled year, through empfcst6. A seventh year would match no
                ' branch and would add no rows.
                Case 6
                    empfcst6 = bl_forecast_out.OpenRecordset("EMP_" & array_Forecast_Years(iFcst_run, k) & "_" & run_type(iFcst_run), DAO.RecordsetTypeEnum.dbOpenDynaset)
                    empfcst6.AddNew()
                    For a = 1 To ilinelen - 1
                        If fcst(a) = "" Then GoTo next_line6
                        fld_len = 1
                        tmpfield = fcst(a)
                        'loop through till all of the land use are read in.
                        For b = 1 To 10
                            fld_len = InStr(tmpfield, ",")
                            i = Len(tmpfield)
                            Select Case b
                                Case 1
                                    If i <> 0 Then
                                        empfcst6.Fields("Zone").Value = Val(Mid$(tmpfield, 1, fld_len - 1))
                                        tmpfield = Mid$(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 10
                                    If i <> 0 Then
                                        empfcst6.Fields("TOT_EMP").Value = Val(Mid$(tmpfield, 1, i))
                                    End If
                                Case Else
                                    If i <> 0 Then
                                        If employment_category(b - 1) <> "" Then
                                            empfcst6.Fields(employment_category(b - 1)).Value = Val(Mid$(tmpfield, 1, fld_len - 1))
                                            tmpfield = Mid$(tmpfield, fld_len + 1, Len(fcst(a)))
                                        Else
                                            empfcst6.Fields("EMP" & b - 1).Value = Val(Mid$(tmpfield, 1, fld_len - 1))
                                            tmpfield = Mid$(tmpfield, fld_len + 1, Len(fcst(a)))
                                        End If
                                    End If
                            End Select
                        Next b
                        ' Saves the row for this zone of the sixth year.
                        empfcst6.Update(1)
                        empfcst6.AddNew()
next_line6:
                    Next a
                    ' Last of the six per-year branches; the loop then moves on to the next k or
                    ' ends.
                    empfcst6.Close()
            End Select
        Next k
        ' The database is closed only after every year has been processed, and the True result
        ' reports that point.
        bl_forecast_out.Close()
        load_empfcst = True
        Exit Function
' Every trapped error in any year lands here, whatever its cause. Rows saved earlier by Update
' stay in the tables, so a failed run can leave some years, or part of a year, already written.
errload_empfcst:
        bl_forecast_out.Close()
        load_empfcst = False
        ' The same fixed text is shown for every error, whatever its actual cause.
        MsgBox("One or more of your land use values is too large to complete the model forecast. Please make sure that the units of your land use values are in acres.", , "TELUM")
        Exit Function
    End Function
    ''' <summary>
    ''' Imports the DRMFCST file of every forecast year into its hh_ table, with twenty-two values
    ''' per line instead of ten. File reading, row handling, the six per-year branches and the True
    ''' or False result follow the same steps as load_empfcst.
    ''' </summary>
    Function load_drmfcst() As Boolean
        Dim iLine, a, b As Object
        Dim fld_len As Short
        ' Same 800-line buffer as in load_empfcst: filled from index 1, and a longer file raises
        ' an index error handled by errload_drmfcst.
        Dim fcst(800) As String
        Dim fcstinl(100) As String
        Dim ilinelen As Object
        Dim field_nbr, empfcst_fy, j As Object
        Dim i As Short
        Dim tmpfield As Object
        Dim k, empflds, c, d As Object
        Dim so, dev_on As Boolean
        k = 1
        ' Opened before the handler is installed, so a failure to open the database leaves the
        ' function as an error rather than a False result.
        bl_forecast_out = DBDE.OpenDatabase(app_path & "\TELUM_SYS\" & run_type(iFcst_run) & "_FORCST_OUT.mdb")
        ' Any later error, including a missing DRMFCST file or an unknown column, jumps to
        ' errload_drmfcst.
        On Error GoTo errload_drmfcst
        ' One pass per forecast year; only k from 1 to 6 has a branch below.
        For k = 1 To run_type_fy(iFcst_run)
            empfcst_fy = 1
            iLine = FreeFile()
            ' Same naming as the employment file with DRMFCST in front, so 2030 with run type X
            ' opens DRMFCST30X.TXT.
            FileOpen(iLine, app_path & "\TELUM_SYS\FORECASTING\DRMFCST" & Mid$(array_Forecast_Years(iFcst_run, k), 3, 2) & run_type(iFcst_run) & ".TXT", OpenMode.Input)
            'load data from file.
            Do While Not EOF(iLine)
                fcst(empfcst_fy) = LineInput(iLine)
                empfcst_fy = empfcst_fy + 1
            Loop
            FileClose(iLine)
            ' One past the last line read; a two-line file gives 3, so the parse loop runs a = 1
            ' to 2.
            ilinelen = empfcst_fy
            Select Case k
                Case 1
                    ' The table name starts with hh_, such as hh_2030_X, and is opened as a
                    ' dynaset for adding rows.
                    drmfcst1 = bl_forecast_out.OpenRecordset("hh_" & array_Forecast_Years(iFcst_run, k) & "_" & run_type(iFcst_run), DAO.RecordsetTypeEnum.dbOpenDynaset)
                    ' One blank record is kept pending throughout, as in load_empfcst; the one
                    ' left after the last line is discarded on Close.
                    drmfcst1.AddNew()
                    For a = 1 To ilinelen - 1
                        ' A blank line keeps the pending record for the next line, so no empty row
                        ' is saved.
                        If fcst(a) = "" Then GoTo next_line1
                        fld_len = 1
                        tmpfield = fcst(a)
                        'loop through till all of the land use are read in.
                        For b = 1 To 22
                            fld_len = InStr(tmpfield, ",")
                            i = Len(tmpfield)
                            Select Case b
                                Case 1
                                    If i <> 0 Then
                                        ' Zone takes the text before the first comma through Val,
                                        ' so "7,..." stores 7.
                                        drmfcst1.Fields("Zone").Value = Val(Mid(tmpfield, 1, fld_len - 1))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 10 '''total hh
                                    If i <> 0 Then
                                        ' Positions 10 to 22 convert the whole remainder rather
                                        ' than the text up to the comma. Val stops at the first
                                        ' comma, so "350,1200,..." still gives 350, the same as
                                        ' cutting at fld_len.
                                        drmfcst1.Fields("Total_HHs").Value = Val(Mid(tmpfield, 1, i))
                                        ' With no comma left, fld_len is 0 and Mid from position 1
                                        ' returns the remainder unchanged. Every later position
                                        ' then reads that same last value again; a line of fifteen
                                        ' values fills positions 16 to 22 with the fifteenth.
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 11 '''total pop
                                    If i <> 0 Then
                                        drmfcst1.Fields("Total_Popn").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 12 ''tepr
                                    If i <> 0 Then
                                        drmfcst1.Fields("TEPR").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 13 'gpar
                                    If i <> 0 Then
                                        drmfcst1.Fields("GPQRS").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 14 'ahu
                                    If i <> 0 Then
                                        drmfcst1.Fields("AHU").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 15 'totarea
                                    If i <> 0 Then
                                        drmfcst1.Fields("Total_area").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 16 'unuse
                                    If i <> 0 Then
                                        drmfcst1.Fields("Unusable").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 17 'basic
                                    If i <> 0 Then
                                        drmfcst1.Fields("Basic").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 18 'comm
                                    If i <> 0 Then
                                        drmfcst1.Fields("Commercial").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 19 'res
                                    If i <> 0 Then
                                        drmfcst1.Fields("Residential").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 20 'usa
                                    If i <> 0 Then
                                        drmfcst1.Fields("Usable").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 21 'streets
                                    If i <> 0 Then
                                        drmfcst1.Fields("Streets").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 22 'vacant
                                    If i <> 0 Then
                                        ' At position 22, the normal line end has no comma, so the
                                        ' remainder is left as it is; this does no harm because
                                        ' the loop ends here.
                                        drmfcst1.Fields("Vacant").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case Else
                                    ' Positions 2 to 9 read only the text before the comma, so a
                                    ' remainder with no comma there gives a Mid length of -1 and
                                    ' raises an error.
                                    If b = 2 OrElse b = 3 OrElse b = 4 OrElse b = 5 OrElse b = 6 OrElse b = 7 OrElse b = 8 OrElse b = 9 Then
                                        If i <> 0 Then
                                            ' Household columns take the names in
                                            ' household_Category(1) to (8), or hh1 to hh8 when a
                                            ' name is empty. For b = 5 with an empty
                                            ' household_Category(4), the column is hh4.
                                            If household_Category(b - 1) <> "" Then
                                                drmfcst1.Fields(household_Category(b - 1)).Value = Val(Mid(tmpfield, 1, fld_len - 1))
                                                tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                            Else
                                                drmfcst1.Fields("hh" & b - 1).Value = Val(Mid(tmpfield, 1, fld_len - 1))
                                                tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                            End If
                                        End If
                                    End If
                            End Select
                        Next b
                        ' Saves one row per non-empty line; each Update is kept even if a later
                        ' line fails.
                        drmfcst1.Update(1)
                        drmfcst1.AddNew()
' Target of the blank-line skip for the first year; the label names differ per branch because each
' must be unique within the procedure.
next_line1:
                    Next a
                    ' Closed before the next year's file is read.
                    drmfcst1.Close()
                ' Second forecast year, through drmfcst2 into its own hh_ table, with the same
                ' twenty-two-position parsing as the first branch.
                Case 2
                    drmfcst2 = bl_forecast_out.OpenRecordset("hh_" & array_Forecast_Years(iFcst_run, k) & "_" & run_type(iFcst_run), DAO.RecordsetTypeEnum.dbOpenDynaset)
                    drmfcst2.AddNew()
                    For a = 1 To ilinelen - 1
                        ' Blank lines jump to next_line2 and leave the pending record for the next
                        ' line.
                        If fcst(a) = "" Then GoTo next_line2
                        fld_len = 1
                        tmpfield = fcst(a)
                        'loop through till all of the land use are read in.
                        For b = 1 To 22
                            fld_len = InStr(tmpfield, ",")
                            i = Len(tmpfield)
                            Select Case b
                                Case 1
                                    If i <> 0 Then
                                        drmfcst2.Fields("Zone").Value = Val(Mid(tmpfield, 1, fld_len - 1))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 10 '''total hh
                                    If i <> 0 Then
                                        drmfcst2.Fields("Total_HHs").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 11 '''total pop
                                    If i <> 0 Then
                                        drmfcst2.Fields("Total_Popn").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 12 ''tepr
                                    If i <> 0 Then
                                        drmfcst2.Fields("TEPR").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 13 'gpar
                                    If i <> 0 Then
                                        drmfcst2.Fields("GPQRS").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 14 'ahu
                                    If i <> 0 Then
                                        drmfcst2.Fields("AHU").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 15 'totarea
                                    If i <> 0 Then
                                        drmfcst2.Fields("Total_area").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 16 'unuse
                                    If i <> 0 Then
                                        drmfcst2.Fields("Unusable").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 17 'basic
                                    If i <> 0 Then
                                        drmfcst2.Fields("Basic").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 18 'comm
                                    If i <> 0 Then
                                        drmfcst2.Fields("Commercial").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 19 'res
                                    If i <> 0 Then
                                        drmfcst2.Fields("Residential").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 20 'usa
                                    If i <> 0 Then
                                        drmfcst2.Fields("Usable").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 21 'streets
                                    If i <> 0 Then
                                        drmfcst2.Fields("Streets").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 22 'vacant
                                    If i <> 0 Then
                                        drmfcst2.Fields("Vacant").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case Else
                                    If b = 2 OrElse b = 3 OrElse b = 4 OrElse b = 5 OrElse b = 6 OrElse b = 7 OrElse b = 8 OrElse b = 9 Then
                                        If i <> 0 Then
                                            If household_Category(b - 1) <> "" Then
                                                drmfcst2.Fields(household_Category(b - 1)).Value = Val(Mid(tmpfield, 1, fld_len - 1))
                                                tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                            Else
                                                drmfcst2.Fields("hh" & b - 1).Value = Val(Mid(tmpfield, 1, fld_len - 1))
                                                tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                            End If
                                        End If
                                    End If
                            End Select
                        Next b
                        ' Saves the row for this zone of the second year.
                        drmfcst2.Update(1)
                        drmfcst2.AddNew()
next_line2:
                    Next a
                    ' Closing here discards the blank record started after the last line.
                    drmfcst2.Close()
                ' Third forecast year, through drmfcst3; reached only when run_type_fy(iFcst_run)
                ' is at least 3.
                Case 3
                    drmfcst3 = bl_forecast_out.OpenRecordset("hh_" & array_Forecast_Years(iFcst_run, k) & "_" & run_type(iFcst_run), DAO.RecordsetTypeEnum.dbOpenDynaset)
                    drmfcst3.AddNew()
                    For a = 1 To ilinelen - 1
                        If fcst(a) = "" Then GoTo next_line3
                        fld_len = 1
                        tmpfield = fcst(a)
                        'loop through till all of the land use are read in.
                        For b = 1 To 22
                            fld_len = InStr(tmpfield, ",")
                            i = Len(tmpfield)
                            Select Case b
                                Case 1
                                    If i <> 0 Then
                                        drmfcst3.Fields("Zone").Value = Val(Mid(tmpfield, 1, fld_len - 1))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 10 '''total hh
                                    If i <> 0 Then
                                        drmfcst3.Fields("Total_HHs").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 11 '''total pop
                                    If i <> 0 Then
                                        drmfcst3.Fields("Total_Popn").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 12 ''tepr
                                    If i <> 0 Then
                                        drmfcst3.Fields("TEPR").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 13 'gpar
                                    If i <> 0 Then
                                        drmfcst3.Fields("GPQRS").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 14 'ahu
                                    If i <> 0 Then
                                        drmfcst3.Fields("AHU").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 15 'totarea
                                    If i <> 0 Then
                                        drmfcst3.Fields("Total_area").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 16 'unuse
                                    If i <> 0 Then
                                        drmfcst3.Fields("Unusable").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 17 'basic
                                    If i <> 0 Then
                                        drmfcst3.Fields("Basic").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 18 'comm
                                    If i <> 0 Then
                                        drmfcst3.Fields("Commercial").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 19 'res
                                    If i <> 0 Then
                                        drmfcst3.Fields("Residential").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 20 'usa
                                    If i <> 0 Then
                                        drmfcst3.Fields("Usable").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 21 'streets
                                    If i <> 0 Then
                                        drmfcst3.Fields("Streets").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 22 'vacant
                                    If i <> 0 Then
                                        drmfcst3.Fields("Vacant").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case Else
                                    If b = 2 OrElse b = 3 OrElse b = 4 OrElse b = 5 OrElse b = 6 OrElse b = 7 OrElse b = 8 OrElse b = 9 Then
                                        If i <> 0 Then
                                            If household_Category(b - 1) <> "" Then
                                                drmfcst3.Fields(household_Category(b - 1)).Value = Val(Mid(tmpfield, 1, fld_len - 1))
                                                tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                            Else
                                                drmfcst3.Fields("hh" & b - 1).Value = Val(Mid(tmpfield, 1, fld_len - 1))
                                                tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                            End If
                                        End If
                                    End If
                            End Select
                        Next b
                        ' Saves the row for this zone of the third year.
                        drmfcst3.Update(1)
                        drmfcst3.AddNew()
next_line3:
                    Next a
                    drmfcst3.Close()
                ' Fourth forecast year, through drmfcst4; reached only when run_type_fy(iFcst_run)
                ' is at least 4.
                Case 4
                    drmfcst4 = bl_forecast_out.OpenRecordset("hh_" & array_Forecast_Years(iFcst_run, k) & "_" & run_type(iFcst_run), DAO.RecordsetTypeEnum.dbOpenDynaset)
                    drmfcst4.AddNew()
                    For a = 1 To ilinelen - 1
                        If fcst(a) = "" Then GoTo next_line4
                        fld_len = 1
                        tmpfield = fcst(a)
                        'loop through till all of the land use are read in.
                        For b = 1 To 22
                            fld_len = InStr(tmpfield, ",")
                            i = Len(tmpfield)
                            Select Case b
                                Case 1
                                    If i <> 0 Then
                                        drmfcst4.Fields("Zone").Value = Val(Mid(tmpfield, 1, fld_len - 1))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 10 '''total hh
                                    If i <> 0 Then
                                        drmfcst4.Fields("Total_HHs").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 11 '''total pop
                                    If i <> 0 Then
                                        drmfcst4.Fields("Total_Popn").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 12 ''tepr
                                    If i <> 0 Then
                                        drmfcst4.Fields("TEPR").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 13 'gpar
                                    If i <> 0 Then
                                        drmfcst4.Fields("GPQRS").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 14 'ahu
                                    If i <> 0 Then
                                        drmfcst4.Fields("AHU").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 15 'totarea
                                    If i <> 0 Then
                                        drmfcst4.Fields("Total_area").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 16 'unuse
                                    If i <> 0 Then
                                        drmfcst4.Fields("Unusable").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 17 'basic
                                    If i <> 0 Then
                                        drmfcst4.Fields("Basic").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 18 'comm
                                    If i <> 0 Then
                                        drmfcst4.Fields("Commercial").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 19 'res
                                    If i <> 0 Then
                                        drmfcst4.Fields("Residential").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 20 'usa
                                    If i <> 0 Then
                                        drmfcst4.Fields("Usable").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 21 'streets
                                    If i <> 0 Then
                                        drmfcst4.Fields("Streets").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 22 'vacant
                                    If i <> 0 Then
                                        drmfcst4.Fields("Vacant").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case Else
                                    If b = 2 OrElse b = 3 OrElse b = 4 OrElse b = 5 OrElse b = 6 OrElse b = 7 OrElse b = 8 OrElse b = 9 Then
                                        If i <> 0 Then
                                            If household_Category(b - 1) <> "" Then
                                                drmfcst4.Fields(household_Category(b - 1)).Value = Val(Mid(tmpfield, 1, fld_len - 1))
                                                tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                            Else
                                                drmfcst4.Fields("hh" & b - 1).Value = Val(Mid(tmpfield, 1, fld_len - 1))
                                                tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                            End If
                                        End If
                                    End If
                            End Select
                        Next b
                        ' Saves the row for this zone of the fourth year.
                        drmfcst4.Update(1)
                        drmfcst4.AddNew()
next_line4:
                    Next a
                    drmfcst4.Close()
                ' Fifth forecast year, through drmfcst5, with the same parsing as the other
                ' branches.
                Case 5
                    drmfcst5 = bl_forecast_out.OpenRecordset("hh_" & array_Forecast_Years(iFcst_run, k) & "_" & run_type(iFcst_run), DAO.RecordsetTypeEnum.dbOpenDynaset)
                    drmfcst5.AddNew()
                    For a = 1 To ilinelen - 1
                        If fcst(a) = "" Then GoTo next_line5
                        fld_len = 1
                        tmpfield = fcst(a)
                        'loop through till all of the land use are read in.
                        For b = 1 To 22
                            fld_len = InStr(tmpfield, ",")
                            i = Len(tmpfield)
                            Select Case b
                                Case 1
                                    If i <> 0 Then
                                        drmfcst5.Fields("Zone").Value = Val(Mid(tmpfield, 1, fld_len - 1))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 10 '''total hh
                                    If i <> 0 Then
                                        drmfcst5.Fields("Total_HHs").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 11 '''total pop
                                    If i <> 0 Then
                                        drmfcst5.Fields("Total_Popn").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 12 ''tepr
                                    If i <> 0 Then
                                        drmfcst5.Fields("TEPR").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 13 'gpar
                                    If i <> 0 Then
                                        drmfcst5.Fields("GPQRS").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 14 'ahu
                                    If i <> 0 Then
                                        drmfcst5.Fields("AHU").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 15 'totarea
                                    If i <> 0 Then
                                        drmfcst5.Fields("Total_area").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 16 'unuse
                                    If i <> 0 Then
                                        drmfcst5.Fields("Unusable").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 17 'basic
                                    If i <> 0 Then
                                        drmfcst5.Fields("Basic").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 18 'comm
                                    If i <> 0 Then
                                        drmfcst5.Fields("Commercial").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 19 'res
                                    If i <> 0 Then
                                        drmfcst5.Fields("Residential").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 20 'usa
                                    If i <> 0 Then
                                        drmfcst5.Fields("Usable").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 21 'streets
                                    If i <> 0 Then
                                        drmfcst5.Fields("Streets").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 22 'vacant
                                    If i <> 0 Then
                                        drmfcst5.Fields("Vacant").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case Else
                                    If b = 2 OrElse b = 3 OrElse b = 4 OrElse b = 5 OrElse b = 6 OrElse b = 7 OrElse b = 8 OrElse b = 9 Then
                                        If i <> 0 Then
                                            If household_Category(b - 1) <> "" Then
                                                drmfcst5.Fields(household_Category(b - 1)).Value = Val(Mid(tmpfield, 1, fld_len - 1))
                                                tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                            Else
                                                drmfcst5.Fields("hh" & b - 1).Value = Val(Mid(tmpfield, 1, fld_len - 1))
                                                tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                            End If
                                        End If
                                    End If
                            End Select
                        Next b
                        ' Saves the row for this zone of the fifth year.
                        drmfcst5.Update(1)
                        drmfcst5.AddNew()
next_line5:
                    Next a
                    drmfcst5.Close()
                ' Sixth and last handled year, through drmfcst6. A seventh year's file would be
                ' read but no rows would be added.
                Case 6
                    drmfcst6 = bl_forecast_out.OpenRecordset("hh_" & array_Forecast_Years(iFcst_run, k) & "_" & run_type(iFcst_run), DAO.RecordsetTypeEnum.dbOpenDynaset)
                    drmfcst6.AddNew()
                    For a = 1 To ilinelen - 1
                        If fcst(a) = "" Then GoTo next_line6
                        fld_len = 1
                        tmpfield = fcst(a)
                        'loop through till all of the land use are read in.
                        For b = 1 To 22
                            fld_len = InStr(tmpfield, ",")
                            i = Len(tmpfield)
                            Select Case b
                                Case 1
                                    If i <> 0 Then
                                        drmfcst6.Fields("Zone").Value = Val(Mid(tmpfield, 1, fld_len - 1))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 10 '''total hh
                                    If i <> 0 Then
                                        drmfcst6.Fields("Total_HHs").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 11 '''total pop
                                    If i <> 0 Then
                                        drmfcst6.Fields("Total_Popn").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 12 ''tepr
                                    If i <> 0 Then
                                        drmfcst6.Fields("TEPR").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 13 'gpar
                                    If i <> 0 Then
                                        drmfcst6.Fields("GPQRS").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 14 'ahu
                                    If i <> 0 Then
                                        drmfcst6.Fields("AHU").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 15 'totarea
                                    If i <> 0 Then
                                        drmfcst6.Fields("Total_area").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 16 'unuse
                                    If i <> 0 Then
                                        drmfcst6.Fields("Unusable").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 17 'basic
                                    If i <> 0 Then
                                        drmfcst6.Fields("Basic").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 18 'comm
                                    If i <> 0 Then
                                        drmfcst6.Fields("Commercial").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 19 'res
                                    If i <> 0 Then
                                        drmfcst6.Fields("Residential").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 20 'usa
                                    If i <> 0 Then
                                        drmfcst6.Fields("Usable").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 21 'streets
                                    If i <> 0 Then
                                        drmfcst6.Fields("Streets").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case 22 'vacant
                                    If i <> 0 Then
                                        drmfcst6.Fields("Vacant").Value = Val(Mid(tmpfield, 1, i))
                                        tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                    End If
                                Case Else
                                    If b = 2 OrElse b = 3 OrElse b = 4 OrElse b = 5 OrElse b = 6 OrElse b = 7 OrElse b = 8 OrElse b = 9 Then
                                        If i <> 0 Then
                                            If household_Category(b - 1) <> "" Then
                                                drmfcst6.Fields(household_Category(b - 1)).Value = Val(Mid(tmpfield, 1, fld_len - 1))
                                                tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                            Else
                                                drmfcst6.Fields("hh" & b - 1).Value = Val(Mid(tmpfield, 1, fld_len - 1))
                                                tmpfield = Mid(tmpfield, fld_len + 1, Len(fcst(a)))
                                            End If
                                        End If
                                    End If
                            End Select
                        Next b
                        ' Saves the row for this zone of the sixth year.
                        drmfcst6.Update(1)
                        drmfcst6.AddNew()
next_line6:
                    Next a
                    ' Last of the six per-year branches for household files.
                    drmfcst6.Close()
            End Select
        Next k
        ' The database is closed once after all years, and True is returned only from this point.
        bl_forecast_out.Close()
        load_drmfcst = True
        Exit Function
' Every trapped error in any year lands here. Rows already saved by Update remain in their tables,
' so a False result can follow a partly written import.
errload_drmfcst:
        bl_forecast_out.Close()
        load_drmfcst = False
        ' The same fixed text as in load_empfcst is shown, whatever the actual error was.
        MsgBox("One or more of your land use values is too large to complete the model forecast. Please make sure that the units of your land use values are in acres.", , "TELUM")
        Exit Function
    End Function
End Module
