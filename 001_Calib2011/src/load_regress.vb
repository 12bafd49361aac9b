Option Strict Off
Option Explicit On

Module load_regress
    ''' <summary>
    ''' Reads regressreport.txt and fills the module-level res_regress_val1..6 strings and
    ''' res_regress_value1..10 arrays from fixed line numbers, returning nothing.
    ''' load_regressreport_ind and load_regressreport_com repeat the same steps 26 and 52 lines
    ''' further down the same file.
    ''' </summary>
    Public Sub load_regressreport_res()
        Dim str As String
        Dim iretval1 As Integer
        Dim index As Integer = 1
        Dim coun As Integer
        Dim cstart As Integer
        Dim x As Integer
        Dim totstr As String
        Dim Tempstore(100) As String
        Dim temp As Integer
        Dim tempstr As String
        Dim temparray1(100) As String
        Dim ind As Integer
        Dim um As Integer
        Dim loop_count As Integer
        Dim tempc(100, 6) As String
        Dim endstrint As String
        'Array to store the output values
        res_regress_val1 = ""
        res_regress_val2 = ""
        res_regress_val3 = ""
        res_regress_val4 = ""
        res_regress_val5 = ""
        res_regress_val6 = ""
        ' Every slot is reset first because tokens are appended with +. Without the reset, a
        ' second call would add new text onto the previous run's values, and a failed read would
        ' leave stale values instead of empty ones.
        For ind = 1 To 6
            res_regress_value1(ind) = ""
            res_regress_value2(ind) = ""
            res_regress_value3(ind) = ""
            res_regress_value4(ind) = ""
            res_regress_value5(ind) = ""
            res_regress_value6(ind) = ""
            res_regress_value7(ind) = ""
            res_regress_value8(ind) = ""
            res_regress_value9(ind) = ""
            res_regress_value10(ind) = ""
        Next ind

        ' FreeFile gives a file number not already in use, so this read does not clash with files
        ' opened elsewhere.
        iretval1 = FreeFile()
        ' Any runtime error from here on, including a missing report file, jumps to errorhandle,
        ' which shows the message and disables P6_13.btnNext.
        On Error GoTo errorhandle
        FileOpen(iretval1, app_path & "\TELUM_SYS\regressreport.txt", OpenMode.Input)
        ind = 1
        While Not EOF(iretval1)
            ' Tempstore is filled from index 1, so each index matches its file line number and at
            ' most 99 lines are kept. Lines past the end of a shorter file stay unset.
            If ind = 100 Then Exit While
            Tempstore(ind) = LineInput(iretval1)
            ind = ind + 1
        End While
        FileClose(iretval1)
        For index = 3 To 8
            ' Using the whole line length as the Mid length always reaches the end of the line.
            ' Only the first colon counts, so "a:b:c" gives "b:c". With no colon, InStr returns 0
            ' and the whole trimmed line is kept. For example, "Label:   0.87 " gives "0.87".
            cstart = Len(Tempstore(index))
            temp = InStr(Tempstore(index), ":")
            temparray1(index) = Trim(Mid(Tempstore(index), temp + 1, cstart))
        Next index
        res_regress_val1 = temparray1(3)
        res_regress_val2 = temparray1(4)
        res_regress_val3 = temparray1(5)
        res_regress_val4 = temparray1(6)
        res_regress_val5 = temparray1(7)
        res_regress_val6 = temparray1(8)
        temp = 1
        For index = 12 To 14
            cstart = Len(Tempstore(index))
            temp = InStr(Tempstore(index), ":")
            temparray1(index) = Trim(Mid(Tempstore(index), temp + 1, cstart))
        Next index
        For index = 17 To 23
            cstart = Len(Tempstore(index))
            temp = InStr(Tempstore(index), ":")
            temparray1(index) = Trim(Mid(Tempstore(index), temp + 1, cstart))
        Next index
        For index = 12 To 23
            coun = 8
            ind = 1
            str = temparray1(index)
            totstr = Trim(Mid(temparray1(index), 1, 8))
            ' A row whose first eight characters trim to SUMMARY ends the whole routine without an
            ' error, leaving that row and every later row empty.
            If (totstr = "SUMMARY") Then Exit Sub
            ' Each row yields at most six tokens. Extra tokens are ignored, and missing ones leave
            ' their slots empty. ind carries the scan position from one token to the next.
            For um = 1 To 6
                ' x stays fixed for the row while ind moves forward. After the last token, ind is
                ' past x, so any remaining um passes run zero iterations and leave their slots
                ' empty.
                x = Len(str)
                ' Runs of spaces are skipped, not turned into empty tokens. For "1.5  2", token 1
                ' closes at position 3 with ind = 4. The next pass skips the space at 4 and starts
                ' token 2 at position 5. Trim has already removed leading spaces, so token 1
                ' starts at position 1.
                For loop_count = ind To x
                    tempstr = Mid(temparray1(index), loop_count, 1)
                    ' Only a space separates tokens, so any other character, including a tab,
                    ' becomes part of the current token.
                    If tempstr <> Space(1) Then
                        If tempstr <> " " Or tempstr <> "" Then
                            Select Case index
                                Case 12 'Year
                                    res_regress_value1(um) = res_regress_value1(um) + tempstr
                                Case 13 'Park
                                    res_regress_value2(um) = res_regress_value2(um) + tempstr
                                Case 14 'Reference
                                    res_regress_value3(um) = res_regress_value3(um) + tempstr
                                Case 17 'AADT
                                    res_regress_value4(um) = res_regress_value4(um) + tempstr
                                Case 18 'STC
                                    res_regress_value5(um) = res_regress_value5(um) + tempstr
                                Case 19 'STFT
                                    res_regress_value6(um) = res_regress_value6(um) + tempstr
                                Case 20 'ROI
                                    res_regress_value7(um) = res_regress_value7(um) + tempstr
                                Case 21 'NOISE DB
                                    res_regress_value8(um) = res_regress_value8(um) + tempstr
                                Case 22 'Km
                                    res_regress_value9(um) = res_regress_value9(um) + tempstr
                                Case 23 'Reco Time
                                    res_regress_value10(um) = res_regress_value10(um) + tempstr
                            End Select
                            ' The next character is checked: a space or the end of the line closes
                            ' the token, since Mid past the end returns "". For example, "1.5
                            ' -2.3 0.8" fills slots 1 to 3 with "1.5", "-2.3" and "0.8" and leaves
                            ' 4 to 6 empty.
                            endstrint = Mid(temparray1(index), loop_count + 1, 1)
                            If endstrint = " " Or endstrint = "" Then
                                ' The next pass starts on the closing space itself, and the space
                                ' check above skips it.
                                ind = loop_count + 1
                                Exit For
                            End If
                        End If
                    End If
                Next loop_count
            Next um
        Next index
        ' Keeps the normal path from falling into the error message.
        Exit Sub
errorhandle:
        MsgBox("TELUM is unable to read the Regression Report created from lancon2.xls. Please exit TELUM and restart.", MsgBoxStyle.OkOnly, "Troubleshoot")
        P6_13.btnNext.Enabled = False
    End Sub
    Public Sub load_regressreport_ind()
        Dim str As String
        Dim iretval1 As Integer
        Dim index As Integer = 1
        Dim coun As Integer
        Dim cstart As Integer
        Dim x As Integer
        Dim totstr As String
        Dim Tempstore(100) As String
        Dim temp As Integer
        Dim tempstr As String
        Dim temparray1(100) As String
        Dim ind As Integer
        Dim um As Integer
        Dim loop_count As Integer
        Dim tempc(100, 6) As String
        Dim endstrint As String
        'Array to store the output values
        bas_regress_val1 = ""
        bas_regress_val2 = ""
        bas_regress_val3 = ""
        bas_regress_val4 = ""
        bas_regress_val5 = ""
        bas_regress_val6 = ""
        ' The reset is needed for the same append reason as in load_regressreport_res. Each of the
        ' nine arrays uses slots 1 to 6, one per token.
        For ind = 1 To 6
            bas_regress_value1(ind) = ""
            bas_regress_value2(ind) = ""
            bas_regress_value3(ind) = ""
            bas_regress_value4(ind) = ""
            bas_regress_value5(ind) = ""
            bas_regress_value6(ind) = ""
            bas_regress_value7(ind) = ""
            bas_regress_value8(ind) = ""
            bas_regress_value9(ind) = ""
        Next ind

        iretval1 = FreeFile()
        ' A failure to open or read the file jumps to this routine's own handler at the end.
        On Error GoTo errorhandle
        FileOpen(iretval1, app_path & "\TELUM_SYS\regressreport.txt", OpenMode.Input)
        ind = 1
        While Not EOF(iretval1)
            If ind = 100 Then Exit While
            Tempstore(ind) = LineInput(iretval1)
            ind = ind + 1
        End While
        FileClose(iretval1)
        For index = 29 To 34
            cstart = Len(Tempstore(index))
            temp = InStr(Tempstore(index), ":")
            temparray1(index) = Trim(Mid(Tempstore(index), temp + 1, cstart))
        Next index
        bas_regress_val1 = temparray1(29)
        bas_regress_val2 = temparray1(30)
        bas_regress_val3 = temparray1(31)
        bas_regress_val4 = temparray1(32)
        bas_regress_val5 = temparray1(33)
        bas_regress_val6 = temparray1(34)
        temp = 1
        ' Labels are removed from rows 38 to 40 and 43 to 48 before token splitting.
        For index = 38 To 40
            cstart = Len(Tempstore(index))
            temp = InStr(Tempstore(index), ":")
            temparray1(index) = Trim(Mid(Tempstore(index), temp + 1, cstart))
        Next index
        For index = 43 To 48
            cstart = Len(Tempstore(index))
            temp = InStr(Tempstore(index), ":")
            temparray1(index) = Trim(Mid(Tempstore(index), temp + 1, cstart))
        Next index
        For index = 38 To 48
            coun = 8
            ind = 1
            str = temparray1(index)
            totstr = Trim(Mid(temparray1(index), 1, 8))
            ' Exit Sub ends this routine at once, so the bas arrays for that row and every later
            ' row keep the empty values set at the start.
            If (totstr = "SUMMARY") Then Exit Sub
            ' Each row fills at most six slots. ind carries the scan position from one token to
            ' the next.
            For um = 1 To 6
                x = Len(str)
                For loop_count = ind To x
                    tempstr = Mid(temparray1(index), loop_count, 1)
                    If tempstr <> Space(1) Then
                        If tempstr <> " " Then
                            Select Case index
                                Case 38 'Year
                                    bas_regress_value1(um) = bas_regress_value1(um) + tempstr
                                Case 39 'Park
                                    bas_regress_value2(um) = bas_regress_value2(um) + tempstr
                                Case 40 'Reference
                                    bas_regress_value3(um) = bas_regress_value3(um) + tempstr
                                Case 43 'AADT
                                    bas_regress_value4(um) = bas_regress_value4(um) + tempstr
                                Case 44 'STC
                                    bas_regress_value5(um) = bas_regress_value5(um) + tempstr
                                Case 45 'STFT
                                    bas_regress_value6(um) = bas_regress_value6(um) + tempstr
                                Case 46 'ROI
                                    bas_regress_value7(um) = bas_regress_value7(um) + tempstr
                                Case 47 'Noise DB
                                    bas_regress_value8(um) = bas_regress_value8(um) + tempstr
                                Case 48 'KM
                                    bas_regress_value9(um) = bas_regress_value9(um) + tempstr
                            End Select
                            ' For "12 7", the 1 is appended and the following 2 does not close the
                            ' token. The 2 is appended, the following space closes slot 1 with ind
                            ' = 3, and on the next pass 7 is closed by the empty string Mid
                            ' returns past the end.
                            endstrint = Mid(temparray1(index), loop_count + 1, 1)
                            If endstrint = " " Or endstrint = "" Then
                                ind = loop_count + 1
                                Exit For
                            End If
                        End If
                    End If
                Next loop_count
            Next um
        Next index
        Exit Sub
' All three routines show the same message and disable the same button, so the message does not
' tell which block failed.
errorhandle:
        MsgBox("TELUM is unable to read the Regression Report created from lancon2.xls. Please exit TELUM and restart.", MsgBoxStyle.OkOnly, "Troubleshoot")
        P6_13.btnNext.Enabled = False
    End Sub
    Public Sub load_regressreport_com()
        Dim str As String
        Dim iretval1 As Integer
        Dim index As Integer = 1
        Dim coun As Integer
        Dim cstart As Integer
        Dim x As Integer
        Dim totstr As String
        Dim Tempstore(100) As String
        Dim temp As Integer
        Dim tempstr As String
        Dim temparray1(100) As String
        Dim ind As Integer
        Dim um As Integer
        Dim loop_count As Integer
        Dim tempc(100, 6) As String
        Dim endstrint As String
        'Array to store the output values
        com_regress_val1 = ""
        com_regress_val2 = ""
        com_regress_val3 = ""
        com_regress_val4 = ""
        com_regress_val5 = ""
        com_regress_val6 = ""
        ' All nine arrays are cleared, so an early SUMMARY stop or a read failure leaves empty
        ' strings rather than earlier values.
        For ind = 1 To 6
            com_regress_value1(ind) = ""
            com_regress_value2(ind) = ""
            com_regress_value3(ind) = ""
            com_regress_value4(ind) = ""
            com_regress_value5(ind) = ""
            com_regress_value6(ind) = ""
            com_regress_value7(ind) = ""
            com_regress_value8(ind) = ""
            com_regress_value9(ind) = ""
        Next ind

        iretval1 = FreeFile()
        On Error GoTo errorhandle
        FileOpen(iretval1, app_path & "\TELUM_SYS\regressreport.txt", OpenMode.Input)
        ind = 1
        While Not EOF(iretval1)
            If ind = 100 Then Exit While
            Tempstore(ind) = LineInput(iretval1)
            ind = ind + 1
        End While
        FileClose(iretval1)
        ' Only the first colon splits the label from the value. A line with no colon is kept whole
        ' after trimming.
        For index = 55 To 60
            cstart = Len(Tempstore(index))
            temp = InStr(Tempstore(index), ":")
            temparray1(index) = Trim(Mid(Tempstore(index), temp + 1, cstart))
        Next index
        com_regress_val1 = temparray1(55)
        com_regress_val2 = temparray1(56)
        com_regress_val3 = temparray1(57)
        com_regress_val4 = temparray1(58)
        com_regress_val5 = temparray1(59)
        com_regress_val6 = temparray1(60)
        temp = 1
        For index = 64 To 66
            cstart = Len(Tempstore(index))
            temp = InStr(Tempstore(index), ":")
            temparray1(index) = Trim(Mid(Tempstore(index), temp + 1, cstart))
        Next index
        For index = 69 To 74
            cstart = Len(Tempstore(index))
            temp = InStr(Tempstore(index), ":")
            temparray1(index) = Trim(Mid(Tempstore(index), temp + 1, cstart))
        Next index
        For index = 64 To 74
            coun = 8
            ind = 1
            str = temparray1(index)
            totstr = Trim(Mid(temparray1(index), 1, 8))
            ' A SUMMARY row ends the routine at once. The com arrays for this row and any later
            ' row stay empty, while the six values above are already set.
            If (totstr = "SUMMARY") Then Exit Sub
            For um = 1 To 6
                x = Len(str)
                For loop_count = ind To x
                    tempstr = Mid(temparray1(index), loop_count, 1)
                    If tempstr <> Space(1) Then
                        If tempstr <> " " Then
                            Select Case index
                                Case 64 'Year
                                    com_regress_value1(um) = com_regress_value1(um) + tempstr
                                Case 65 'Park
                                    com_regress_value2(um) = com_regress_value2(um) + tempstr
                                Case 66 'Reference
                                    com_regress_value3(um) = com_regress_value3(um) + tempstr
                                Case 69 'AADT
                                    com_regress_value4(um) = com_regress_value4(um) + tempstr
                                Case 70 'STC
                                    com_regress_value5(um) = com_regress_value5(um) + tempstr
                                Case 71 'STFT
                                    com_regress_value6(um) = com_regress_value6(um) + tempstr
                                Case 72 'ROI
                                    com_regress_value7(um) = com_regress_value7(um) + tempstr
                                Case 73 'Noise DB
                                    com_regress_value8(um) = com_regress_value8(um) + tempstr
                                Case 74 'KM
                                    com_regress_value9(um) = com_regress_value9(um) + tempstr
                            End Select
                            endstrint = Mid(temparray1(index), loop_count + 1, 1)
                            ' A token ends at the next space or at the end of the row. A final
                            ' token with no trailing space is therefore still closed and stored.
                            If endstrint = " " Or endstrint = "" Then
                                ind = loop_count + 1
                                Exit For
                            End If
                        End If
                    End If
                Next loop_count
            Next um
        Next index
        Exit Sub
' Any runtime error after On Error, including one raised while splitting tokens, reaches this
' handler rather than leaving the routine silently.
errorhandle:
        MsgBox("TELUM is unable to read the Regression Report created from lancon2.xls. Please exit TELUM and restart.", MsgBoxStyle.OkOnly, "Troubleshoot")
        P6_13.btnNext.Enabled = False
    End Sub
End Module
