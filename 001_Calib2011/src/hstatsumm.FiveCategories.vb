' Parses a fixed-column text report, held one line per element of the module-level lineoftext
' array, into numbered slots of the shared text_value array. Each line number selects a hard-coded
' layout of column start and width pairs. Each field is cut with Mid, trimmed and stored in a
' fixed slot. Lines are read in order from 1 to rec_num, and reading stops at the first empty
' line, so lineoftext and rec_num must be filled before fivecats runs and text_value is read
' afterwards. One slot from the fourth line is computed by subtraction instead of copied, and
' three more are set to zero.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module hstatsumm

    Private Sub fivecats()
        ' grain_tot and Single_tot are late-bound locals, and their only use is the slot 91
        ' subtraction on the fourth line.
        Dim grain_tot As Object
        Dim Single_tot As Object
        ' reccnt is the module-level loop counter, so after this sub returns it holds the index
        ' where scanning stopped: the empty line's index, or rec_num + 1 if no line was empty.
        For reccnt = 1 To rec_num
            ' The first empty line ends parsing. Slots tied to that line and to later lines are
            ' not touched and keep whatever values text_value already held.
            If lineoftext(reccnt) = "" Then Exit For
            If reccnt = 1 Then
                text_value(1) = Trim(Mid(lineoftext(reccnt), 31, 20))
            ElseIf reccnt = 2 Then
                text_value(2) = Trim(Mid(lineoftext(reccnt), 31, 20))
            ElseIf reccnt = 3 Then
                text_value(3) = Trim(Mid(lineoftext(reccnt), 31, 20))
            ElseIf reccnt = 4 Then
                ' Each pass of valcnt runs exactly one branch of the If chain, so the loop fills
                ' slots 4 to 13 in order. Mid is 1-based and returns a shorter or empty string
                ' when the line ends early, so a short line gives empty slots rather than an
                ' error.
                For valcnt = 4 To 13
                    ' length is overwritten with the current line's length on every pass, and the
                    ' extraction below does not read it.
                    length = Len(lineoftext(reccnt))
                    If valcnt = 4 Then
                        ' Slots 4 to 12 are ten-wide fields whose start column is 10 times (slot
                        ' minus 3). For example, slot 7 gives 10 × 4 = 40, so it takes columns 40
                        ' to 49.
                        text_value(4) = Trim(Mid(lineoftext(reccnt), 10, 10))
                    ElseIf valcnt = 5 Then
                        text_value(5) = Trim(Mid(lineoftext(reccnt), 20, 10))
                    ElseIf valcnt = 6 Then
                        text_value(6) = Trim(Mid(lineoftext(reccnt), 30, 10))
                    ElseIf valcnt = 7 Then
                        text_value(7) = Trim(Mid(lineoftext(reccnt), 40, 10))
                    ElseIf valcnt = 8 Then
                        text_value(8) = Trim(Mid(lineoftext(reccnt), 50, 10))
                    ElseIf valcnt = 9 Then
                        text_value(9) = Trim(Mid(lineoftext(reccnt), 60, 10))
                    ElseIf valcnt = 10 Then
                        text_value(10) = Trim(Mid(lineoftext(reccnt), 70, 10))
                    ElseIf valcnt = 11 Then
                        text_value(11) = Trim(Mid(lineoftext(reccnt), 80, 10))
                    ElseIf valcnt = 12 Then
                        text_value(12) = Trim(Mid(lineoftext(reccnt), 90, 10))
                    ElseIf valcnt = 13 Then
                        ' Slot 13 jumps to column 110. Columns 100 to 109 go into slot 91 below
                        ' instead of into this sequence.
                        text_value(13) = Trim(Mid(lineoftext(reccnt), 110, 10))
                    End If
                Next valcnt
                ' Slot 91 takes the field at columns 100 to 109 and subtracts the two locals. With
                ' Option Strict Off, the trimmed text is converted to a number at run time, so
                ' non-numeric text in that field raises an InvalidCastException instead of giving
                ' a string result.
                text_value(91) = Trim(Mid(lineoftext(reccnt), 100, 10)) - Single_tot - grain_tot
                ' Slots 92 to 94 are set to zero whenever the fourth line is parsed, so no earlier
                ' values survive in them once that line is present.
                text_value(92) = 0
                text_value(93) = 0
                text_value(94) = 0
            ElseIf reccnt = 5 Then
                text_value(14) = Trim(Mid(lineoftext(reccnt), 25, 20))
            ElseIf reccnt = 7 Then
                For valcnt = 15 To 17
                    length = Len(lineoftext(reccnt))
                    If valcnt = 15 Then
                        text_value(15) = Trim(Mid(lineoftext(reccnt), 18, 10))
                    ElseIf valcnt = 16 Then
                        text_value(16) = Trim(Mid(lineoftext(reccnt), 29, 10))
                    ElseIf valcnt = 17 Then
                        ' The third field is one character wider than the first two (11 against
                        ' 10), so it ends at column 50.
                        text_value(17) = Trim(Mid(lineoftext(reccnt), 40, 11))
                    End If
                Next valcnt
            ElseIf reccnt = 8 Then
                For valcnt = 18 To 20
                    length = Len(lineoftext(reccnt))
                    If valcnt = 18 Then
                        text_value(18) = Trim(Mid(lineoftext(reccnt), 18, 10))
                    ElseIf valcnt = 19 Then
                        text_value(19) = Trim(Mid(lineoftext(reccnt), 29, 10))
                    ElseIf valcnt = 20 Then
                        text_value(20) = Trim(Mid(lineoftext(reccnt), 40, 11))
                    End If
                Next valcnt
            ElseIf reccnt = 9 Then
                For valcnt = 21 To 23
                    length = Len(lineoftext(reccnt))
                    If valcnt = 21 Then
                        text_value(21) = Trim(Mid(lineoftext(reccnt), 18, 10))
                    ElseIf valcnt = 22 Then
                        text_value(22) = Trim(Mid(lineoftext(reccnt), 29, 10))
                    ElseIf valcnt = 23 Then
                        text_value(23) = Trim(Mid(lineoftext(reccnt), 40, 11))
                    End If
                Next valcnt
            ElseIf reccnt = 10 Then
                For valcnt = 24 To 26
                    length = Len(lineoftext(reccnt))
                    If valcnt = 24 Then
                        text_value(24) = Trim(Mid(lineoftext(reccnt), 18, 10))
                    ElseIf valcnt = 25 Then
                        text_value(25) = Trim(Mid(lineoftext(reccnt), 29, 10))
                    ElseIf valcnt = 26 Then
                        text_value(26) = Trim(Mid(lineoftext(reccnt), 40, 11))
                    End If
                Next valcnt
            ElseIf reccnt = 11 Then
                For valcnt = 27 To 29
                    length = Len(lineoftext(reccnt))
                    If valcnt = 27 Then
                        text_value(27) = Trim(Mid(lineoftext(reccnt), 18, 10))
                    ElseIf valcnt = 28 Then
                        text_value(28) = Trim(Mid(lineoftext(reccnt), 29, 10))
                    ElseIf valcnt = 29 Then
                        text_value(29) = Trim(Mid(lineoftext(reccnt), 40, 11))
                    End If
                Next valcnt
            ElseIf reccnt = 12 Then
                For valcnt = 30 To 32
                    length = Len(lineoftext(reccnt))
                    If valcnt = 30 Then
                        text_value(30) = Trim(Mid(lineoftext(reccnt), 18, 10))
                    ElseIf valcnt = 31 Then
                        text_value(31) = Trim(Mid(lineoftext(reccnt), 29, 10))
                    ElseIf valcnt = 32 Then
                        text_value(32) = Trim(Mid(lineoftext(reccnt), 40, 11))
                    End If
                Next valcnt
            ElseIf reccnt = 13 Then
                For valcnt = 33 To 35
                    length = Len(lineoftext(reccnt))
                    If valcnt = 33 Then
                        text_value(33) = Trim(Mid(lineoftext(reccnt), 18, 10))
                    ElseIf valcnt = 34 Then
                        text_value(34) = Trim(Mid(lineoftext(reccnt), 29, 10))
                    ElseIf valcnt = 35 Then
                        text_value(35) = Trim(Mid(lineoftext(reccnt), 40, 11))
                    End If
                Next valcnt
            ElseIf reccnt = 14 Then
                For valcnt = 36 To 38
                    length = Len(lineoftext(reccnt))
                    If valcnt = 36 Then
                        text_value(36) = Trim(Mid(lineoftext(reccnt), 18, 10))
                    ElseIf valcnt = 37 Then
                        text_value(37) = Trim(Mid(lineoftext(reccnt), 29, 10))
                    ElseIf valcnt = 38 Then
                        text_value(38) = Trim(Mid(lineoftext(reccnt), 40, 11))
                    End If
                Next valcnt
            ElseIf reccnt = 15 Then
                For valcnt = 39 To 41
                    length = Len(lineoftext(reccnt))
                    If valcnt = 39 Then
                        text_value(39) = Trim(Mid(lineoftext(reccnt), 18, 10))
                    ElseIf valcnt = 40 Then
                        text_value(40) = Trim(Mid(lineoftext(reccnt), 29, 10))
                    ElseIf valcnt = 41 Then
                        text_value(41) = Trim(Mid(lineoftext(reccnt), 40, 11))
                    End If
                Next valcnt
            ElseIf reccnt = 16 Then
                For valcnt = 42 To 44
                    length = Len(lineoftext(reccnt))
                    If valcnt = 42 Then
                        text_value(42) = Trim(Mid(lineoftext(reccnt), 18, 10))
                    ElseIf valcnt = 43 Then
                        text_value(43) = Trim(Mid(lineoftext(reccnt), 29, 10))
                    ElseIf valcnt = 44 Then
                        text_value(44) = Trim(Mid(lineoftext(reccnt), 40, 11))
                    End If
                Next valcnt
            ElseIf reccnt = 17 Then
                For valcnt = 88 To 90
                    length = Len(lineoftext(reccnt))
                    If valcnt = 88 Then
                        text_value(88) = Trim(Mid(lineoftext(reccnt), 18, 10))
                    ElseIf valcnt = 89 Then
                        text_value(89) = Trim(Mid(lineoftext(reccnt), 29, 10))
                    ElseIf valcnt = 90 Then
                        text_value(90) = Trim(Mid(lineoftext(reccnt), 40, 11))
                    End If
                Next valcnt
            ElseIf reccnt = 18 Then
                text_value(54) = Trim(Mid(lineoftext(reccnt), 10, 7))
            ElseIf reccnt = 19 Then
                text_value(55) = Trim(Mid(lineoftext(reccnt), 28, 7))
            ElseIf reccnt = 22 Then
                For valcnt = 56 To 57
                    length = Len(lineoftext(reccnt))
                    If valcnt = 56 Then
                        text_value(56) = Trim(Mid(lineoftext(reccnt), 15, 14))
                    ElseIf valcnt = 57 Then
                        text_value(57) = Trim(Mid(lineoftext(reccnt), 29, 11))
                    End If
                Next valcnt
            ElseIf reccnt = 23 Then
                For valcnt = 58 To 59
                    length = Len(lineoftext(reccnt))
                    If valcnt = 58 Then
                        ' This field is 11 wide from column 18, so its last character is column
                        ' 28. Slot 59 starts at column 29.
                        text_value(58) = Trim(Mid(lineoftext(reccnt), 18, 11))
                    ElseIf valcnt = 59 Then
                        text_value(59) = Trim(Mid(lineoftext(reccnt), 29, 11))
                    End If
                Next valcnt
            ElseIf reccnt = 24 Then
                For valcnt = 60 To 61
                    length = Len(lineoftext(reccnt))
                    If valcnt = 60 Then
                        text_value(60) = Trim(Mid(lineoftext(reccnt), 18, 11))
                    ElseIf valcnt = 61 Then
                        text_value(61) = Trim(Mid(lineoftext(reccnt), 29, 11))
                    End If
                Next valcnt
            ElseIf reccnt = 25 Then
                For valcnt = 62 To 63
                    length = Len(lineoftext(reccnt))
                    If valcnt = 62 Then
                        text_value(62) = Trim(Mid(lineoftext(reccnt), 18, 11))
                    ElseIf valcnt = 63 Then
                        text_value(63) = Trim(Mid(lineoftext(reccnt), 29, 11))
                    End If
                Next valcnt
            ElseIf reccnt = 26 Then
                For valcnt = 64 To 65
                    length = Len(lineoftext(reccnt))
                    If valcnt = 64 Then
                        text_value(64) = Trim(Mid(lineoftext(reccnt), 18, 11))
                    ElseIf valcnt = 65 Then
                        text_value(65) = Trim(Mid(lineoftext(reccnt), 29, 11))
                    End If
                Next valcnt
            ElseIf reccnt = 27 Then
                For valcnt = 66 To 67
                    length = Len(lineoftext(reccnt))
                    If valcnt = 66 Then
                        text_value(66) = Trim(Mid(lineoftext(reccnt), 18, 11))
                    ElseIf valcnt = 67 Then
                        text_value(67) = Trim(Mid(lineoftext(reccnt), 29, 11))
                    End If
                Next valcnt
            ElseIf reccnt = 28 Then
                For valcnt = 68 To 69
                    length = Len(lineoftext(reccnt))
                    If valcnt = 68 Then
                        text_value(68) = Trim(Mid(lineoftext(reccnt), 18, 11))
                    ElseIf valcnt = 69 Then
                        text_value(69) = Trim(Mid(lineoftext(reccnt), 29, 11))
                    End If
                Next valcnt
            ElseIf reccnt = 29 Then
                For valcnt = 70 To 71
                    length = Len(lineoftext(reccnt))
                    If valcnt = 70 Then
                        text_value(70) = Trim(Mid(lineoftext(reccnt), 18, 11))
                    ElseIf valcnt = 71 Then
                        text_value(71) = Trim(Mid(lineoftext(reccnt), 29, 11))
                    End If
                Next valcnt
            ElseIf reccnt = 30 Then
                For valcnt = 72 To 73
                    length = Len(lineoftext(reccnt))
                    If valcnt = 72 Then
                        text_value(72) = Trim(Mid(lineoftext(reccnt), 18, 11))
                    ElseIf valcnt = 73 Then
                        text_value(73) = Trim(Mid(lineoftext(reccnt), 29, 11))
                    End If
                Next valcnt
            ElseIf reccnt = 31 Then
                For valcnt = 80 To 81
                    length = Len(lineoftext(reccnt))
                    If valcnt = 80 Then
                        text_value(80) = Trim(Mid(lineoftext(reccnt), 18, 11))
                    ElseIf valcnt = 81 Then
                        text_value(81) = Trim(Mid(lineoftext(reccnt), 29, 11))
                    End If
                Next valcnt
            ElseIf reccnt = 32 Then
                text_value(82) = Trim(Mid(lineoftext(reccnt), 28, 10))
            ElseIf reccnt = 33 Then
                text_value(83) = Trim(Mid(lineoftext(reccnt), 30, 9))
            ElseIf reccnt = 35 Then
                text_value(84) = Trim(Mid(lineoftext(reccnt), 29, 9))
            ElseIf reccnt = 37 Then
                text_value(85) = Trim(Mid(lineoftext(reccnt), 44, 9))
            ElseIf reccnt = 34 Then
                text_value(86) = Trim(Mid(lineoftext(reccnt), 17, 6))
            ElseIf reccnt = 36 Then
                text_value(87) = Trim(Mid(lineoftext(reccnt), 17, 6))
            End If

        Next reccnt
    End Sub

End Module
