' Loads fixed-width calibration results from empres.txt into a scratch recordset, then copies them
' into one of eight numbered recordsets. The function reads the whole file into a line buffer and
' empties emprese_temp. It parses each line into Observed, Estimated, Residual and PctDifference
' values and appends one record per line. It then empties the target recordset chosen by numfile
' and copies emprese_temp into it row by row. emprese_temp and emprese1 to emprese8 are declared
' outside this function and must be open before the call; any runtime error shows a message and
' returns False.
Partial Module load_parmfiles

    ''' <summary>
    ''' Returns True after loading and copying, and False when a runtime error is trapped. A numfile
    ''' outside 1 to 8 still reloads emprese_temp but copies nothing, and the function still returns
    ''' True.
    ''' </summary>
    Public Function load_emprese(ByRef numfile As Short) As Boolean
        Dim file_num As Integer
        ' Lines are stored at indices 1 to 801 and slot 0 is never used, so at most 801 lines are
        ' kept.
        Dim temp_array(801) As String
        Dim temp_text(100) As String
        Dim last_line As Integer
        Dim i As Integer
        Dim j As Integer
        Dim z As Integer
        Dim length As Short
        Dim total_temp As Integer
        ' Slots 1 to 5 hold the five trimmed columns of the current line; only slots 2 to 5 are
        ' written to the recordset.
        Dim var_text(100) As String
        Dim var_text_temp(801, 5) As String

        ' Any runtime error from here on jumps to errorhandler, including a missing file or a
        ' failed recordset write.
        On Error GoTo errorhandler

        file_num = FreeFile()
        FileOpen(file_num, app_path & "\TELUM_SYS\CALIB\empres.txt", OpenMode.Input)
        last_line = 1
        While Not EOF(file_num)
            ' Reading stops once index 801 is filled, so lines after the 801st are ignored instead
            ' of overrunning the array.
            If last_line = 802 Then Exit While
            temp_array(last_line) = LineInput(file_num)
            last_line = last_line + 1
        End While
        FileClose(file_num)
        ' last_line ends one past the last line read, so total_temp is the last slot filled.
        total_temp = last_line - 1
        ' Existing scratch rows are removed so that emprese_temp holds only this file's data
        ' before parsing begins.
        If emprese_temp.RecordCount = 0 Then
            z = 0
        ElseIf emprese_temp.RecordCount > 0 Then
            emprese_temp.MoveLast()
            z = emprese_temp.RecordCount
            ' z is fixed before the loop and each pass deletes the current first record, so after
            ' z passes every counted row is gone.
            For i = 1 To z
                emprese_temp.MoveFirst()
                emprese_temp.Delete()
            Next
        End If

        For j = 1 To total_temp
            ' Parsing stops at the first empty line, so a blank line in the middle of the file
            ' drops every line after it.
            If temp_array(j) = "" Then Exit For
            i = 1
            ' Each line is cut into fixed-width columns with 1-based Mid and then trimmed:
            ' characters 1-5, 6-19, 21-36, 38-52 and 53-67. Characters 20 and 37 fall between
            ' fields and are dropped. On a 60-character line the fifth field is characters 53 to
            ' 60. On a 50-character line Mid starts past the end, so the fifth field becomes an
            ' empty string.
            Do
                length = Len(temp_array(j))
                If i = 1 Then
                    var_text(i) = Trim(Mid(temp_array(j), 1, 5))
                ElseIf i = 2 Then
                    var_text(i) = Trim(Mid(temp_array(j), 6, 14))
                ElseIf i = 3 Then
                    var_text(i) = Trim(Mid(temp_array(j), 21, 16))
                ElseIf i = 4 Then
                    var_text(i) = Trim(Mid(temp_array(j), 38, 15))
                ElseIf i = 5 Then
                    var_text(i) = Trim(Mid(temp_array(j), 53, 15))
                End If
                i = i + 1
            Loop Until i > 5
            ' One record is added per parsed line, holding the trimmed text of columns 2 to 5.
            emprese_temp.AddNew()
            ' ID is set to the constant 1 on every record rather than taken from the first column.
            emprese_temp.Fields("ID").Value = 1
            emprese_temp.Fields("Observed").Value = var_text(2)
            emprese_temp.Fields("Estimated").Value = var_text(3)
            emprese_temp.Fields("Residual").Value = var_text(4)
            emprese_temp.Fields("PctDifference").Value = var_text(5)
            emprese_temp.Update()

        Next j

        'add it to emprese1 table
        If numfile = 1 Then
            ' Every numfile branch uses the same two steps on its own recordset. First it clears
            ' the target by deleting its first record z times. Then it rewinds emprese_temp and
            ' copies every row into the target.
            If emprese1.RecordCount > 0 Then
                emprese1.MoveFirst()
                emprese1.MoveLast()
                z = emprese1.RecordCount
                For i = 1 To z
                    emprese1.MoveFirst()
                    emprese1.Delete()
                Next
                emprese_temp.MoveFirst()
            End If
            emprese_temp.MoveFirst()
            ' The loop runs once per scratch row and advances emprese_temp by one row each pass,
            ' so every row reaches the target in the scratch recordset's order.
            For i = 1 To emprese_temp.RecordCount
                emprese1.AddNew()
                emprese1.Fields("ID").Value = emprese_temp.Fields("ID").Value
                emprese1.Fields("Observed").Value = emprese_temp.Fields("Observed").Value
                emprese1.Fields("Estimated").Value = emprese_temp.Fields("Estimated").Value
                emprese1.Fields("Residual").Value = emprese_temp.Fields("Residual").Value
                emprese1.Fields("PctDifference").Value = emprese_temp.Fields("PctDifference").Value
                emprese1.Update()
                emprese_temp.MoveNext()
            Next
        ElseIf numfile = 2 Then
            ' Same clear-and-copy steps as for numfile 1, aimed at emprese2.
            If emprese2.RecordCount > 0 Then
                emprese2.MoveFirst()
                emprese2.MoveLast()
                z = emprese2.RecordCount
                For i = 1 To z
                    emprese2.MoveFirst()
                    emprese2.Delete()
                Next
                emprese_temp.MoveFirst()
            End If
            emprese_temp.MoveFirst()
            For i = 1 To emprese_temp.RecordCount
                emprese2.AddNew()
                emprese2.Fields("ID").Value = emprese_temp.Fields("ID").Value
                emprese2.Fields("Observed").Value = emprese_temp.Fields("Observed").Value
                emprese2.Fields("Estimated").Value = emprese_temp.Fields("Estimated").Value
                emprese2.Fields("Residual").Value = emprese_temp.Fields("Residual").Value
                emprese2.Fields("PctDifference").Value = emprese_temp.Fields("PctDifference").Value
                emprese2.Update()
                emprese_temp.MoveNext()
            Next
        ElseIf numfile = 3 Then
            If emprese3.RecordCount > 0 Then
                emprese3.MoveFirst()
                emprese3.MoveLast()
                z = emprese3.RecordCount
                For i = 1 To z
                    emprese3.MoveFirst()
                    emprese3.Delete()
                Next
                emprese_temp.MoveFirst()
            End If
            emprese_temp.MoveFirst()
            For i = 1 To emprese_temp.RecordCount
                emprese3.AddNew()
                emprese3.Fields("ID").Value = emprese_temp.Fields("ID").Value
                emprese3.Fields("Observed").Value = emprese_temp.Fields("Observed").Value
                emprese3.Fields("Estimated").Value = emprese_temp.Fields("Estimated").Value
                emprese3.Fields("Residual").Value = emprese_temp.Fields("Residual").Value
                emprese3.Fields("PctDifference").Value = emprese_temp.Fields("PctDifference").Value
                emprese3.Update()
                emprese_temp.MoveNext()
            Next
        ElseIf numfile = 4 Then
            If emprese4.RecordCount > 0 Then
                emprese4.MoveFirst()
                emprese4.MoveLast()
                z = emprese4.RecordCount
                For i = 1 To z
                    emprese4.MoveFirst()
                    emprese4.Delete()
                Next
                emprese_temp.MoveFirst()
            End If
            emprese_temp.MoveFirst()
            For i = 1 To emprese_temp.RecordCount
                emprese4.AddNew()
                emprese4.Fields("ID").Value = emprese_temp.Fields("ID").Value
                emprese4.Fields("Observed").Value = emprese_temp.Fields("Observed").Value
                emprese4.Fields("Estimated").Value = emprese_temp.Fields("Estimated").Value
                emprese4.Fields("Residual").Value = emprese_temp.Fields("Residual").Value
                emprese4.Fields("PctDifference").Value = emprese_temp.Fields("PctDifference").Value
                emprese4.Update()
                emprese_temp.MoveNext()
            Next
        ElseIf numfile = 5 Then
            If emprese5.RecordCount > 0 Then
                emprese5.MoveFirst()
                emprese5.MoveLast()
                z = emprese5.RecordCount
                For i = 1 To z
                    emprese5.MoveFirst()
                    emprese5.Delete()
                Next
                emprese_temp.MoveFirst()
            End If
            emprese_temp.MoveFirst()
            For i = 1 To emprese_temp.RecordCount
                emprese5.AddNew()
                emprese5.Fields("ID").Value = emprese_temp.Fields("ID").Value
                emprese5.Fields("Observed").Value = emprese_temp.Fields("Observed").Value
                emprese5.Fields("Estimated").Value = emprese_temp.Fields("Estimated").Value
                emprese5.Fields("Residual").Value = emprese_temp.Fields("Residual").Value
                emprese5.Fields("PctDifference").Value = emprese_temp.Fields("PctDifference").Value
                emprese5.Update()
                emprese_temp.MoveNext()
            Next
        ElseIf numfile = 6 Then
            If emprese6.RecordCount > 0 Then
                emprese6.MoveFirst()
                emprese6.MoveLast()
                z = emprese6.RecordCount
                For i = 1 To z
                    emprese6.MoveFirst()
                    emprese6.Delete()
                Next
                emprese_temp.MoveFirst()
            End If
            emprese_temp.MoveFirst()
            For i = 1 To emprese_temp.RecordCount
                emprese6.AddNew()
                emprese6.Fields("ID").Value = emprese_temp.Fields("ID").Value
                emprese6.Fields("Observed").Value = emprese_temp.Fields("Observed").Value
                emprese6.Fields("Estimated").Value = emprese_temp.Fields("Estimated").Value
                emprese6.Fields("Residual").Value = emprese_temp.Fields("Residual").Value
                emprese6.Fields("PctDifference").Value = emprese_temp.Fields("PctDifference").Value
                emprese6.Update()
                emprese_temp.MoveNext()
            Next
        ElseIf numfile = 7 Then
            If emprese7.RecordCount > 0 Then
                emprese7.MoveFirst()
                emprese7.MoveLast()
                z = emprese7.RecordCount
                For i = 1 To z
                    emprese7.MoveFirst()
                    emprese7.Delete()
                Next
                emprese_temp.MoveFirst()
            End If
            emprese_temp.MoveFirst()
            For i = 1 To emprese_temp.RecordCount
                emprese7.AddNew()
                emprese7.Fields("ID").Value = emprese_temp.Fields("ID").Value
                emprese7.Fields("Observed").Value = emprese_temp.Fields("Observed").Value
                emprese7.Fields("Estimated").Value = emprese_temp.Fields("Estimated").Value
                emprese7.Fields("Residual").Value = emprese_temp.Fields("Residual").Value
                emprese7.Fields("PctDifference").Value = emprese_temp.Fields("PctDifference").Value
                emprese7.Update()
                emprese_temp.MoveNext()
            Next
        ElseIf numfile = 8 Then
            ' This is the last branch; any other numfile value leaves all eight target recordsets
            ' unchanged.
            If emprese8.RecordCount > 0 Then
                emprese8.MoveFirst()
                emprese8.MoveLast()
                z = emprese8.RecordCount
                For i = 1 To z
                    emprese8.MoveFirst()
                    emprese8.Delete()
                Next
                emprese_temp.MoveFirst()
            End If
            emprese_temp.MoveFirst()
            For i = 1 To emprese_temp.RecordCount
                emprese8.AddNew()
                emprese8.Fields("ID").Value = emprese_temp.Fields("ID").Value
                emprese8.Fields("Observed").Value = emprese_temp.Fields("Observed").Value
                emprese8.Fields("Estimated").Value = emprese_temp.Fields("Estimated").Value
                emprese8.Fields("Residual").Value = emprese_temp.Fields("Residual").Value
                emprese8.Fields("PctDifference").Value = emprese_temp.Fields("PctDifference").Value
                emprese8.Update()
                emprese_temp.MoveNext()
            Next
        End If

        ' Returning here keeps a successful run from falling through into the error message and
        ' the False result.
        Return True

errorhandler:
        ' file_num stays 0 until FreeFile has run, so an error raised before that point skips the
        ' close.
        If file_num > 0 Then FileClose(file_num)
        MsgBox("TELUM has experienced an error. Please exit and restart Calibration.", MsgBoxStyle.OkOnly, "TELUM")

        ' Callers see False after the message box; records written before the error are not undone
        ' here.
        Return False
    End Function

End Module
