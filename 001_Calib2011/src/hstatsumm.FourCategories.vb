' Parses a fixed-column text report, already held line by line in lineoftext, into numbered slots
' of the text_value array. Each line number from 1 to 35 has its own column layout: single values,
' a row of ten 10-wide fields, rows of three fields and rows of two fields. Every field is cut
' with Mid, whose columns start at 1, and then trimmed, so each slot holds the field's text
' without its padding. The routine only reads rec_num and lineoftext and only writes text_value
' (plus length), so the lines must be loaded before it is called.
Partial Module hstatsumm

    ''' <summary>
    ''' Takes no arguments and returns nothing; all input and output goes through module-level
    ''' variables.
    ''' </summary>
    Private Sub fourcats()

        Dim index As Integer
        Dim count As Integer


        ' The line number alone selects the layout, so lineoftext is read from index 1 to rec_num;
        ' when rec_num is below 1 the body never runs and text_value is left unchanged.
        For count = 1 To rec_num

            ' The first empty line ends parsing, so every slot tied to that line or a later one
            ' keeps whatever value it held before rather than being cleared.
            If lineoftext(count) = "" Then
                Exit For
            End If

            If count = 1 Then
                text_value(1) = Trim(Mid(lineoftext(count), 31, 20))

            ElseIf count = 2 Then
                text_value(2) = Trim(Mid(lineoftext(count), 31, 20))

            ElseIf count = 3 Then
                text_value(3) = Trim(Mid(lineoftext(count), 31, 20))

            ElseIf count = 4 Then
                ' Each pass of this inner loop writes exactly one slot, with slot n starting at
                ' column 10*(n-3): slot 4 at column 10 and slot 13 at column 100, so the ten
                ' fields cover columns 10 to 109. On a 60-character line, slots 4 to 8 are full,
                ' slot 9 gets only column 60, and slots 10 to 13 become empty because Mid returns
                ' an empty string when the start lies past the end.
                For index = 4 To 13
                    length = Len(lineoftext(count))

                    If index = 4 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 10, 10))
                    ElseIf index = 5 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 20, 10))
                    ElseIf index = 6 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 30, 10))
                    ElseIf index = 7 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 40, 10))
                    ElseIf index = 8 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 50, 10))
                    ElseIf index = 9 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 60, 10))
                    ElseIf index = 10 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 70, 10))
                    ElseIf index = 11 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 80, 10))
                    ElseIf index = 12 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 90, 10))
                    ElseIf index = 13 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 100, 10))
                    End If
                Next
                text_value(91) = 0 'qa0
                text_value(92) = 0 'qa1
                text_value(93) = 0 'qa2
                text_value(94) = 0 'mean

            ElseIf count = 5 Then
                text_value(14) = Trim(Mid(lineoftext(count), 25, 20))

            ElseIf count = 7 Then
                For index = 15 To 17
                    length = Len(lineoftext(count))

                    If index = 15 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 18, 10))
                    ElseIf index = 16 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 29, 10))
                    ElseIf index = 17 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 40, 11))
                    End If
                Next

            ElseIf count = 8 Then
                For index = 18 To 20
                    length = Len(lineoftext(count))

                    If index = 18 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 18, 10))
                    ElseIf index = 19 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 29, 10))
                    ElseIf index = 20 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 40, 11))
                    End If
                Next

            ElseIf count = 9 Then
                For index = 21 To 23
                    length = Len(lineoftext(count))

                    If index = 21 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 18, 10))
                    ElseIf index = 22 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 29, 10))
                    ElseIf index = 23 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 40, 11))
                    End If
                Next

            ElseIf count = 10 Then
                For index = 24 To 26
                    length = Len(lineoftext(count))

                    If index = 24 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 18, 10))
                    ElseIf index = 25 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 29, 10))
                    ElseIf index = 26 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 40, 11))
                    End If
                Next

            ElseIf count = 11 Then
                For index = 27 To 29
                    length = Len(lineoftext(count))

                    If index = 27 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 18, 10))
                    ElseIf index = 28 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 29, 10))
                    ElseIf index = 29 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 40, 11))
                    End If
                Next

            ElseIf count = 12 Then
                For index = 30 To 32
                    length = Len(lineoftext(count))

                    If index = 30 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 18, 10))
                    ElseIf index = 31 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 29, 10))
                    ElseIf index = 32 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 40, 11))
                    End If
                Next

            ElseIf count = 13 Then
                For index = 33 To 35
                    length = Len(lineoftext(count))

                    If index = 33 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 18, 10))
                    ElseIf index = 34 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 29, 10))
                    ElseIf index = 35 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 40, 11))
                    End If
                Next

            ElseIf count = 14 Then
                For index = 36 To 38
                    length = Len(lineoftext(count))

                    If index = 36 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 18, 10))
                    ElseIf index = 37 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 29, 10))
                    ElseIf index = 38 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 40, 11))
                    End If
                Next

            ElseIf count = 15 Then
                For index = 39 To 41
                    length = Len(lineoftext(count))

                    If index = 39 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 18, 10))
                    ElseIf index = 40 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 29, 10))
                    ElseIf index = 41 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 40, 11))
                    End If
                Next

            ElseIf count = 17 Then
                text_value(54) = Trim(Mid(lineoftext(count), 10, 7))

            ElseIf count = 18 Then
                text_value(55) = Trim(Mid(lineoftext(count), 28, 7))

            ElseIf count = 21 Then
                For index = 56 To 57
                    length = Len(lineoftext(count))

                    If index = 56 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 15, 14))
                    ElseIf index = 57 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 29, 11))
                    End If
                Next

            ElseIf count = 22 Then
                For index = 58 To 59
                    length = Len(lineoftext(count))

                    If index = 58 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 18, 11))
                    ElseIf index = 59 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 29, 11))
                    End If
                Next

            ElseIf count = 23 Then
                For index = 60 To 61
                    length = Len(lineoftext(count))

                    If index = 60 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 18, 11))
                    ElseIf index = 61 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 29, 11))
                    End If
                Next

            ElseIf count = 24 Then
                For index = 62 To 63
                    length = Len(lineoftext(count))

                    If index = 62 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 18, 11))
                    ElseIf index = 63 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 29, 11))
                    End If
                Next

            ElseIf count = 25 Then
                For index = 64 To 65
                    length = Len(lineoftext(count))

                    If index = 64 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 18, 11))
                    ElseIf index = 65 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 29, 11))
                    End If
                Next

            ElseIf count = 26 Then
                For index = 66 To 67
                    length = Len(lineoftext(count))

                    If index = 66 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 18, 11))
                    ElseIf index = 67 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 29, 11))
                    End If
                Next

            ElseIf count = 27 Then
                For index = 68 To 69
                    length = Len(lineoftext(count))

                    If index = 68 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 18, 11))
                    ElseIf index = 69 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 29, 11))
                    End If
                Next

            ElseIf count = 28 Then
                For index = 70 To 71
                    length = Len(lineoftext(count))

                    If index = 70 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 18, 11))
                    ElseIf index = 71 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 29, 11))
                    End If
                Next

            ElseIf count = 29 Then
                For index = 80 To 81
                    length = Len(lineoftext(count))

                    If index = 80 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 18, 11))
                    ElseIf index = 81 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 29, 11))
                    End If
                Next

            ElseIf count = 30 Then
                text_value(82) = Trim(Mid(lineoftext(count), 28, 10))

            ElseIf count = 31 Then
                text_value(83) = Trim(Mid(lineoftext(count), 30, 9))

            ElseIf count = 33 Then
                text_value(84) = Trim(Mid(lineoftext(count), 29, 9))

            ElseIf count = 35 Then
                text_value(85) = Trim(Mid(lineoftext(count), 44, 9))

            ElseIf count = 32 Then
                text_value(86) = Trim(Mid(lineoftext(count), 17, 6))

            ElseIf count = 34 Then
                text_value(87) = Trim(Mid(lineoftext(count), 17, 6))

            ElseIf count = 16 Then
                For index = 88 To 90
                    length = Len(lineoftext(count))

                    If index = 88 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 18, 10))
                    ElseIf index = 89 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 29, 10))
                    ElseIf index = 90 Then
                        text_value(index) = Trim(Mid(lineoftext(count), 40, 11))
                    End If
                Next

            End If
        Next

    End Sub
End Module
