' Cuts fixed-width fields out of a numbered list of report text lines and stores them, trimmed, in
' numbered slots of text_value. eightcats walks lineoftext from record 1 up to rec_num and stops
' at the first empty line. For each record, its number picks which columns are cut and which slots
' receive them. Most records follow one of two layouts: three columns per line for records 7 to
' 20, and two columns per line for records 26 to 37. Record 4 and a few single-value records have
' positions of their own. Slot numbers are fixed per record and run up to 94, so text_value must
' hold at least that index, and later code finds each value by its slot.
Partial Module hstatsumm

    ''' <summary>
    ''' Each matched record overwrites its slots in place. Records with no case leave their slots
    ''' untouched, so slots this pass does not reach keep whatever text_value already held before
    ''' the call.
    ''' </summary>
    Private Sub eightcats()
        ' z1 to z4 and x1 to x4 are typed Object, so the subtractions that fill slots 91 to 94 are
        ' late-bound and convert their operands at run time.
        Dim z1, z2, z3, z4 As Object
        Dim x1, x2, x3, x4 As Object

        '   cat 1 and 8
        '   removal summary
        For j = 1 To rec_num
            ' A blank line ends parsing even when j is still below rec_num, so nothing after the
            ' first empty record is read. rec_num must not exceed the upper bound of lineoftext.
            If lineoftext(j) = "" Then Exit For
            ' The record number alone selects the layout. Mid$ returns an empty string when the
            ' start column lies past the end of the line, so a line shorter than its layout yields
            ' blank values instead of an error.
            Select Case j
                Case 1
                    ' Records 1 to 3 each carry a single value in the twenty columns from 31 to
                    ' 50.
                    text_value(1) = Trim(Mid$(lineoftext(j), 31, 20))
                Case 2
                    text_value(2) = Trim(Mid$(lineoftext(j), 31, 20))
                Case 3
                    text_value(3) = Trim(Mid$(lineoftext(j), 31, 20))
                Case 4
                    ' Record 4 is a wide row. Slots 4 to 12 take consecutive ten-column fields
                    ' starting at column 10*(i-3); slot 7, for example, reads columns 40 to 49 and
                    ' slot 12 reads 90 to 99.
                    For i = 4 To 13
                        length = Len(lineoftext(j))
                        Select Case i
                            Case 4
                                text_value(i) = Trim(Mid$(lineoftext(j), 10, 10))
                            Case 5
                                text_value(i) = Trim(Mid$(lineoftext(j), 20, 10))
                            Case 6
                                text_value(i) = Trim(Mid$(lineoftext(j), 30, 10))
                            Case 7
                                text_value(i) = Trim(Mid$(lineoftext(j), 40, 10))
                            Case 8
                                text_value(i) = Trim(Mid$(lineoftext(j), 50, 10))
                            Case 9
                                text_value(i) = Trim(Mid$(lineoftext(j), 60, 10))
                            Case 10
                                text_value(i) = Trim(Mid$(lineoftext(j), 70, 10))
                            Case 11
                                text_value(i) = Trim(Mid$(lineoftext(j), 80, 10))
                            Case 12
                                text_value(i) = Trim(Mid$(lineoftext(j), 90, 10))
                            Case 13
                                ' Slot 13 starts at column 140. This jumps over the four fields at
                                ' columns 100 to 139, which slots 91 to 94 read below.
                                text_value(i) = Trim(Mid$(lineoftext(j), 140, 10))
                            Case Else
                        End Select
                    Next
                    ' Slots 91 to 94 take the fields at columns 100, 110, 120 and 130 and subtract
                    ' the matching z and x values. The subtraction turns the trimmed text into a
                    ' number, so these slots hold numbers rather than strings, and non-numeric
                    ' text in these fields makes the conversion fail at run time.
                    text_value(91) = Trim$(Mid$(lineoftext(j), 100, 10)) - z1 - x1
                    text_value(92) = Trim$(Mid$(lineoftext(j), 110, 10)) - z2 - x2
                    text_value(93) = Trim$(Mid$(lineoftext(j), 120, 10)) - z3 - x3
                    text_value(94) = Trim$(Mid$(lineoftext(j), 130, 10)) - z4 - x4

                Case 5
                    ' Record 5 carries one value in the twenty columns from 25 to 44. Record 6 has
                    ' no case and is skipped.
                    text_value(14) = Trim(Mid$(lineoftext(j), 25, 20))

                Case 7
                    ' Records 7 to 19 share one three-field layout and fill consecutive triplets
                    ' starting at slot 15 + 3*(j - 7). Record 12, for example, fills slots 30 to
                    ' 32, and record 19 fills 51 to 53.
                    For i = 15 To 17
                        length = Len(lineoftext(j))

                        Select Case i
                            Case 15
                                ' The first two fields are ten wide, covering columns 18 to 27 and
                                ' 29 to 38. Columns 28 and 39 fall between fields and are never
                                ' read.
                                text_value(i) = Trim(Mid$(lineoftext(j), 18, 10))
                            Case 16
                                text_value(i) = Trim(Mid$(lineoftext(j), 29, 10))
                            Case 17
                                ' The third field is eleven wide and ends at column 50, one column
                                ' further than a ten-wide field would reach.
                                text_value(i) = Trim(Mid$(lineoftext(j), 40, 11))
                            Case Else
                        End Select
                    Next

                Case 8
                    For i = 18 To 20
                        length = Len(lineoftext(j))

                        Select Case i
                            Case 18
                                text_value(i) = Trim(Mid$(lineoftext(j), 18, 10))
                            Case 19
                                text_value(i) = Trim(Mid$(lineoftext(j), 29, 10))
                            Case 20
                                text_value(i) = Trim(Mid$(lineoftext(j), 40, 11))
                            Case Else
                        End Select
                    Next

                Case 9
                    For i = 21 To 23
                        length = Len(lineoftext(j))

                        Select Case i
                            Case 21
                                text_value(i) = Trim(Mid$(lineoftext(j), 18, 10))
                            Case 22
                                text_value(i) = Trim(Mid$(lineoftext(j), 29, 10))
                            Case 23
                                text_value(i) = Trim(Mid$(lineoftext(j), 40, 11))
                            Case Else
                        End Select
                    Next

                Case 10
                    For i = 24 To 26
                        length = Len(lineoftext(j))

                        Select Case i
                            Case 24
                                text_value(i) = Trim(Mid$(lineoftext(j), 18, 10))
                            Case 25
                                text_value(i) = Trim(Mid$(lineoftext(j), 29, 10))
                            Case 26
                                text_value(i) = Trim(Mid$(lineoftext(j), 40, 11))
                            Case Else
                        End Select
                    Next

                Case 11
                    For i = 27 To 29
                        length = Len(lineoftext(j))

                        Select Case i
                            Case 27
                                text_value(i) = Trim(Mid$(lineoftext(j), 18, 10))
                            Case 28
                                text_value(i) = Trim(Mid$(lineoftext(j), 29, 10))
                            Case 29
                                text_value(i) = Trim(Mid$(lineoftext(j), 40, 11))
                            Case Else
                        End Select
                    Next

                Case 12
                    For i = 30 To 32
                        length = Len(lineoftext(j))

                        Select Case i
                            Case 30
                                text_value(i) = Trim(Mid$(lineoftext(j), 18, 10))
                            Case 31
                                text_value(i) = Trim(Mid$(lineoftext(j), 29, 10))
                            Case 32
                                text_value(i) = Trim(Mid$(lineoftext(j), 40, 11))
                            Case Else
                        End Select
                    Next

                Case 13
                    For i = 33 To 35
                        length = Len(lineoftext(j))

                        Select Case i
                            Case 33
                                text_value(i) = Trim(Mid$(lineoftext(j), 18, 10))
                            Case 34
                                text_value(i) = Trim(Mid$(lineoftext(j), 29, 10))
                            Case 35
                                text_value(i) = Trim(Mid$(lineoftext(j), 40, 11))
                            Case Else
                        End Select
                    Next

                Case 14
                    For i = 36 To 38
                        length = Len(lineoftext(j))

                        Select Case i
                            Case 36
                                text_value(i) = Trim(Mid$(lineoftext(j), 18, 10))
                            Case 37
                                text_value(i) = Trim(Mid$(lineoftext(j), 29, 10))
                            Case 38
                                text_value(i) = Trim(Mid$(lineoftext(j), 40, 11))
                            Case Else
                        End Select
                    Next

                Case 15
                    For i = 39 To 41
                        length = Len(lineoftext(j))

                        Select Case i
                            Case 39
                                text_value(i) = Trim(Mid$(lineoftext(j), 18, 10))
                            Case 40
                                text_value(i) = Trim(Mid$(lineoftext(j), 29, 10))
                            Case 41
                                text_value(i) = Trim(Mid$(lineoftext(j), 40, 11))
                            Case Else
                        End Select
                    Next

                Case 16
                    For i = 42 To 44
                        length = Len(lineoftext(j))

                        Select Case i
                            Case 42
                                text_value(i) = Trim(Mid$(lineoftext(j), 18, 10))
                            Case 43
                                text_value(i) = Trim(Mid$(lineoftext(j), 29, 10))
                            Case 44
                                text_value(i) = Trim(Mid$(lineoftext(j), 40, 11))
                            Case Else
                        End Select
                    Next

                Case 17
                    For i = 45 To 47
                        length = Len(lineoftext(j))

                        Select Case i
                            Case 45
                                text_value(i) = Trim(Mid$(lineoftext(j), 18, 10))
                            Case 46
                                text_value(i) = Trim(Mid$(lineoftext(j), 29, 10))
                            Case 47
                                text_value(i) = Trim(Mid$(lineoftext(j), 40, 11))
                            Case Else
                        End Select
                    Next

                Case 18
                    For i = 48 To 50
                        length = Len(lineoftext(j))

                        Select Case i
                            Case 48
                                text_value(i) = Trim(Mid$(lineoftext(j), 18, 10))
                            Case 49
                                text_value(i) = Trim(Mid$(lineoftext(j), 29, 10))
                            Case 50
                                text_value(i) = Trim(Mid$(lineoftext(j), 40, 11))
                            Case Else
                        End Select
                    Next

                Case 19
                    For i = 51 To 53
                        length = Len(lineoftext(j))

                        Select Case i
                            Case 51
                                text_value(i) = Trim(Mid$(lineoftext(j), 18, 10))
                            Case 52
                                text_value(i) = Trim(Mid$(lineoftext(j), 29, 10))
                            Case 53
                                text_value(i) = Trim(Mid$(lineoftext(j), 40, 11))
                            Case Else
                        End Select
                    Next

                Case 20
                    ' Record 20 uses the same three columns but breaks the triplet sequence. It
                    ' writes slots 88 to 90 rather than 54 to 56, because slots 54 onward are
                    ' filled by records 21 to 37.
                    For i = 88 To 90
                        length = Len(lineoftext(j))

                        Select Case i
                            Case 88
                                text_value(i) = Trim(Mid$(lineoftext(j), 18, 10))
                            Case 89
                                text_value(i) = Trim(Mid$(lineoftext(j), 29, 10))
                            Case 90
                                text_value(i) = Trim(Mid$(lineoftext(j), 40, 11))
                            Case Else
                        End Select
                    Next

                Case 21
                    '   cat 3 and 10
                    text_value(54) = Trim$(Mid$(lineoftext(j), 10, 7))

                Case 22
                    text_value(55) = Trim$(Mid$(lineoftext(j), 28, 7))

                Case 25
                    ' Record 25 splits differently from the records after it. Slot 56 reads
                    ' fourteen columns, 15 to 28, and slot 57 reads eleven, 29 to 39, so the two
                    ' fields cover columns 15 to 39 with no gap.
                    For i = 56 To 57
                        length = Len(lineoftext(j))

                        Select Case i
                            Case 56
                                text_value(i) = Trim(Mid$(lineoftext(j), 15, 14))
                            Case 57
                                text_value(i) = Trim(Mid$(lineoftext(j), 29, 11))
                            Case Else
                        End Select
                    Next

                Case 26
                    ' Records 26 to 37 share a two-field layout, columns 18 to 28 and 29 to 39,
                    ' and fill pairs starting at slot 58 + 2*(j - 26). Record 30 fills 66 and 67,
                    ' and record 37 fills the last pair, 80 and 81.
                    For i = 58 To 59
                        length = Len(lineoftext(j))

                        Select Case i
                            Case 58
                                ' Unlike the triplet layout, these two fields sit edge to edge at
                                ' column 29, so no column between 18 and 39 is dropped.
                                text_value(i) = Trim(Mid$(lineoftext(j), 18, 11))
                            Case 59
                                text_value(i) = Trim(Mid$(lineoftext(j), 29, 11))
                            Case Else
                        End Select
                    Next

                Case 27
                    For i = 60 To 61
                        length = Len(lineoftext(j))

                        Select Case i
                            Case 60
                                text_value(i) = Trim(Mid$(lineoftext(j), 18, 11))
                            Case 61
                                text_value(i) = Trim(Mid$(lineoftext(j), 29, 11))
                            Case Else
                        End Select
                    Next

                Case 28
                    For i = 62 To 63
                        length = Len(lineoftext(j))

                        Select Case i
                            Case 62
                                text_value(i) = Trim(Mid$(lineoftext(j), 18, 11))
                            Case 63
                                text_value(i) = Trim(Mid$(lineoftext(j), 29, 11))
                            Case Else
                        End Select
                    Next

                Case 29
                    For i = 64 To 65
                        length = Len(lineoftext(j))

                        Select Case i
                            Case 64
                                text_value(i) = Trim(Mid$(lineoftext(j), 18, 11))
                            Case 65
                                text_value(i) = Trim(Mid$(lineoftext(j), 29, 11))
                            Case Else
                        End Select
                    Next

                Case 30
                    For i = 66 To 67
                        length = Len(lineoftext(j))

                        Select Case i
                            Case 66
                                text_value(i) = Trim(Mid$(lineoftext(j), 18, 11))
                            Case 67
                                text_value(i) = Trim(Mid$(lineoftext(j), 29, 11))
                            Case Else
                        End Select
                    Next

                Case 31
                    For i = 68 To 69
                        length = Len(lineoftext(j))

                        Select Case i
                            Case 68
                                text_value(i) = Trim(Mid$(lineoftext(j), 18, 11))
                            Case 69
                                text_value(i) = Trim(Mid$(lineoftext(j), 29, 11))
                            Case Else
                        End Select
                    Next

                Case 32
                    For i = 70 To 71
                        length = Len(lineoftext(j))

                        Select Case i
                            Case 70
                                text_value(i) = Trim(Mid$(lineoftext(j), 18, 11))
                            Case 71
                                text_value(i) = Trim(Mid$(lineoftext(j), 29, 11))
                            Case Else
                        End Select
                    Next

                Case 33
                    For i = 72 To 73
                        length = Len(lineoftext(j))

                        Select Case i
                            Case 72
                                text_value(i) = Trim(Mid$(lineoftext(j), 18, 11))
                            Case 73
                                text_value(i) = Trim(Mid$(lineoftext(j), 29, 11))
                            Case Else
                        End Select
                    Next

                Case 34
                    For i = 74 To 75
                        length = Len(lineoftext(j))

                        Select Case i
                            Case 74
                                text_value(i) = Trim(Mid$(lineoftext(j), 18, 11))
                            Case 75
                                text_value(i) = Trim(Mid$(lineoftext(j), 29, 11))
                            Case Else
                        End Select
                    Next

                Case 35
                    For i = 76 To 77
                        length = Len(lineoftext(j))

                        Select Case i
                            Case 76
                                text_value(i) = Trim(Mid$(lineoftext(j), 18, 11))
                            Case 77
                                text_value(i) = Trim(Mid$(lineoftext(j), 29, 11))
                            Case Else
                        End Select
                    Next

                Case 36
                    For i = 78 To 79
                        length = Len(lineoftext(j))

                        Select Case i
                            Case 78
                                text_value(i) = Trim(Mid$(lineoftext(j), 18, 11))
                            Case 79
                                text_value(i) = Trim(Mid$(lineoftext(j), 29, 11))
                            Case Else
                        End Select
                    Next

                Case 37
                    For i = 80 To 81
                        length = Len(lineoftext(j))

                        Select Case i
                            Case 80
                                text_value(i) = Trim(Mid$(lineoftext(j), 18, 11))
                            Case 81
                                text_value(i) = Trim(Mid$(lineoftext(j), 29, 11))
                            Case Else
                        End Select
                    Next

                Case 38
                    ' From record 38 onward each record holds a single value, and its column and
                    ' width differ from record to record; record 38 reads ten characters starting
                    ' at column 28.
                    text_value(82) = Trim$(Mid$(lineoftext(j), 28, 10))

                Case 39
                    ' Records 39 and 41 both read nine characters, but one starts at column 30 and
                    ' the other at column 29.
                    text_value(83) = Trim$(Mid$(lineoftext(j), 30, 9))

                ' The case order does not follow record order. Records 41 and 43 feed slots 84 and
                ' 85, while records 40 and 42 feed slots 86 and 87, so a slot's index in this
                ' range does not rise with its record number.
                Case 41
                    text_value(84) = Trim$(Mid$(lineoftext(j), 29, 9))

                Case 43
                    ' Record 43 reads nine characters starting at column 44, further right than
                    ' any other single-value record.
                    text_value(85) = Trim$(Mid$(lineoftext(j), 44, 9))

                Case 40
                    ' Records 40 and 42 use the same six-character field at columns 17 to 22,
                    ' placed in neighbouring slots 86 and 87.
                    text_value(86) = Trim$(Mid$(lineoftext(j), 17, 6))

                Case 42
                    text_value(87) = Trim$(Mid$(lineoftext(j), 17, 6))

                ' Records with no case of their own, such as 6, 23 and 24, and any record above
                ' 43, are passed over without touching text_value. The loop then moves on to the
                ' next record.
                Case Else
                    Exit Select
            End Select

        Next j

    End Sub

End Module
