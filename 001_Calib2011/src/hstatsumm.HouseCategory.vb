Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports ESRI.ArcGIS
Imports ESRI.ArcGIS.ArcMapUI
Imports ESRI.ArcGIS.Catalog
Imports ESRI.ArcGIS.CatalogUI
Imports ESRI.ArcGIS.SystemUI
Imports ESRI.ArcGIS.Framework
Imports ESRI.ArcGIS.esriSystem
Imports ESRI.ArcGIS.Carto
Imports ESRI.ArcGIS.Geodatabase


Partial Module hstatsumm

    Private Sub HouseCategory()

        Dim j As Integer
        Dim line_num As Integer


        ' If rec_num is zero or negative the loop body never runs and text_value is left
        ' unchanged. Mid$ returns an empty string when the start column is past the end of a line,
        ' so a short line gives empty fields rather than an error.
        For line_num = 1 To rec_num
            'finding the data if input line is not empty
            If lineoftext(line_num) = "" Then
                Exit For
            End If

            If line_num = 1 Then

                text_value(1) = VB.Trim(Mid$(lineoftext(line_num), 31, 20))

            ElseIf line_num = 2 Then
                text_value(2) = VB.Trim(Mid$(lineoftext(line_num), 31, 20))
            ElseIf line_num = 3 Then
                text_value(3) = VB.Trim(Mid$(lineoftext(line_num), 31, 20))
            ElseIf line_num = 4 Then
                For j = 4 To 13
                    length = Len(lineoftext(line_num))

                    ' Slot j starts at column 10 * (j - 3). For example, slot 7 reads columns 40
                    ' to 49 and slot 12 reads columns 90 to 99.
                    If j = 4 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 10, 10))
                    ElseIf j = 5 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 20, 10))
                    ElseIf j = 6 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 30, 10))
                    ElseIf j = 7 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 40, 10))
                    ElseIf j = 8 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 50, 10))
                    ElseIf j = 9 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 60, 10))
                    ElseIf j = 10 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 70, 10))
                    ElseIf j = 11 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 80, 10))
                    ElseIf j = 12 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 90, 10))
                    ElseIf j = 13 Then
                        ' Slot 13 takes the column that starts at 100 + 10 * (k - 4), which is the
                        ' last data column for that k. The columns from 100 up to that one fill
                        ' slots 91 upward, and the remaining slots of 91 to 94 are set to 0. If k
                        ' is outside 4 to 8, slot 13 and slots 91 to 94 are not touched.
                        If k = 4 Then
                            text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 100, 10))
                            ' With k = 4 there is nothing after column 99 except slot 13's own
                            ' column, so all four extra slots are zeroed.
                            text_value(91) = 0
                            text_value(92) = 0
                            text_value(93) = 0
                            text_value(94) = 0
                        ElseIf k = 5 Then
                            text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 110, 10))
                            ' Example with k = 5: slot 13 reads columns 110 to 119, slot 91 reads
                            ' columns 100 to 109, and slots 92 to 94 become 0.
                            text_value(91) = VB.Trim(Mid$(lineoftext(line_num), 100, 10))
                            text_value(92) = 0
                            text_value(93) = 0
                            text_value(94) = 0
                        ElseIf k = 6 Then
                            ' Example with k = 6: slot 13 reads columns 120 to 129, slots 91 and
                            ' 92 read columns 100 to 109 and 110 to 119, and slots 93 and 94
                            ' become 0.
                            text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 120, 10))
                            text_value(91) = VB.Trim(Mid$(lineoftext(line_num), 100, 10))
                            text_value(92) = VB.Trim(Mid$(lineoftext(line_num), 110, 10))
                            text_value(93) = 0
                            text_value(94) = 0
                        ElseIf k = 7 Then
                            text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 130, 10))
                            text_value(91) = VB.Trim(Mid$(lineoftext(line_num), 100, 10))
                            text_value(92) = VB.Trim(Mid$(lineoftext(line_num), 110, 10))
                            text_value(93) = VB.Trim(Mid$(lineoftext(line_num), 120, 10))
                            text_value(94) = 0
                        ElseIf k = 8 Then
                            ' k = 8 is the widest layout. Slot 13 reads columns 140 to 149 and all
                            ' of slots 91 to 94 carry data, so none are zeroed.
                            text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 140, 10))
                            text_value(91) = VB.Trim(Mid$(lineoftext(line_num), 100, 10))
                            text_value(92) = VB.Trim(Mid$(lineoftext(line_num), 110, 10))
                            text_value(93) = VB.Trim(Mid$(lineoftext(line_num), 120, 10))
                            text_value(94) = VB.Trim(Mid$(lineoftext(line_num), 130, 10))
                        End If

                    End If
                Next j
            ElseIf line_num = 5 Then
                text_value(14) = VB.Trim(Mid$(lineoftext(line_num), 25, 20))
                'construction
            ElseIf line_num = 7 Then
                For j = 15 To 17
                    length = Len(lineoftext(line_num))
                    If j = 15 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 18, 10))
                    ElseIf j = 16 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 29, 10))
                    ElseIf j = 17 Then
                        ' The third field is one character wider than the other two, so it reads
                        ' columns 40 to 50.
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 40, 11))
                    End If
                Next

            ElseIf line_num = 8 Then
                For j = 18 To 20
                    length = Len(lineoftext(line_num))
                    If j = 18 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 18, 10))
                    ElseIf j = 19 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 29, 10))
                    ElseIf j = 20 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 40, 11))
                    End If
                Next

            ElseIf line_num = 9 Then
                For j = 21 To 23
                    length = Len(lineoftext(line_num))
                    If j = 21 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 18, 10))
                    ElseIf j = 22 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 29, 10))
                    ElseIf j = 23 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 40, 11))
                    End If
                Next

            ElseIf line_num = 10 Then
                For j = 24 To 26
                    length = Len(lineoftext(line_num))
                    If j = 24 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 18, 10))
                    ElseIf j = 25 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 29, 10))
                    ElseIf j = 26 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 40, 11))
                    End If
                Next

            ElseIf line_num = 11 Then
                For j = 27 To 29
                    length = Len(lineoftext(line_num))
                    If j = 27 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 18, 10))
                    ElseIf j = 28 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 29, 10))
                    ElseIf j = 29 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 40, 11))
                    End If
                Next
            ElseIf line_num = 12 Then
                For j = 30 To 32
                    length = Len(lineoftext(line_num))
                    If j = 30 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 18, 10))
                    ElseIf j = 31 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 29, 10))
                    ElseIf j = 32 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 40, 11))
                    End If
                Next
            ElseIf line_num = 13 Then
                For j = 33 To 35
                    length = Len(lineoftext(line_num))
                    If j = 33 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 18, 10))
                    ElseIf j = 34 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 29, 10))
                    ElseIf j = 35 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 40, 11))
                    End If
                Next

            ElseIf line_num = 14 Then


                For j = 36 To 38
                    length = Len(lineoftext(line_num))
                    If j = 36 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 18, 10))
                    ElseIf j = 37 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 29, 10))
                    ElseIf j = 38 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 40, 11))
                    End If
                Next
            ElseIf line_num = 15 Then
                For j = 39 To 41
                    length = Len(lineoftext(line_num))
                    If j = 39 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 18, 10))
                    ElseIf j = 40 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 29, 10))
                    ElseIf j = 41 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 40, 11))
                    End If
                Next

            ElseIf line_num = 17 Then
                text_value(54) = VB.Trim(Mid$(lineoftext(line_num), 10, 7))
            ElseIf line_num = 18 Then
                text_value(55) = VB.Trim(Mid$(lineoftext(line_num), 28, 7))
            ElseIf line_num = 21 Then
                ' Rows 21 to 29 hold two fields each, starting at columns 18 (15 on row 21) and 29.
                For j = 56 To 57
                    length = Len(lineoftext(line_num))
                    If j = 56 Then
                        ' The first field of row 21 reads columns 15 to 28, so it ends just before
                        ' the second field at column 29.
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 15, 14))
                    ElseIf j = 57 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 29, 11))
                    End If
                Next
            ElseIf line_num = 22 Then
                For j = 58 To 59
                    length = Len(lineoftext(line_num))
                    If j = 58 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 18, 11))
                    ElseIf j = 59 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 29, 11))
                    End If
                Next
            ElseIf line_num = 23 Then
                For j = 60 To 61
                    length = Len(lineoftext(line_num))
                    If j = 60 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 18, 11))
                    ElseIf j = 61 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 29, 11))
                    End If
                Next
            ElseIf line_num = 24 Then
                For j = 62 To 63
                    length = Len(lineoftext(line_num))
                    If j = 62 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 18, 11))
                    ElseIf j = 63 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 29, 11))
                    End If
                Next
            ElseIf line_num = 25 Then
                For j = 64 To 65
                    length = Len(lineoftext(line_num))

                    If j = 64 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 18, 11))
                    ElseIf j = 65 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 29, 11))
                    End If
                Next
            ElseIf line_num = 26 Then
                For j = 66 To 67
                    length = Len(lineoftext(line_num))
                    If j = 66 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 18, 11))
                    ElseIf j = 67 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 29, 11))
                    End If
                Next
            ElseIf line_num = 27 Then

                For j = 68 To 69
                    length = Len(lineoftext(line_num))

                    If j = 68 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 18, 11))
                    ElseIf j = 69 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 29, 11))
                    End If
                Next
            ElseIf line_num = 28 Then

                For j = 70 To 71
                    length = Len(lineoftext(line_num))
                    If j = 70 Then
                        ' Row 28's fields go to slots 70 and 71, the last of the run before the
                        ' jump at row 29.
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 18, 11))
                    ElseIf j = 71 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 29, 11))
                    End If
                Next
            ElseIf line_num = 29 Then

                ' Row 29 breaks the 2 * line + 14 pattern. It writes slots 80 and 81 instead of 72
                ' and 73, so slots 72 to 79 stay as they were.
                For j = 80 To 81
                    length = Len(lineoftext(line_num))

                    If j = 80 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 18, 11))
                    ElseIf j = 81 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 29, 11))
                    End If
                Next
            ElseIf line_num = 30 Then
                text_value(82) = VB.Trim(Mid$(lineoftext(line_num), 28, 10))
            ElseIf line_num = 31 Then
                text_value(83) = VB.Trim(Mid$(lineoftext(line_num), 30, 9))
            ElseIf line_num = 33 Then

                text_value(84) = VB.Trim(Mid$(lineoftext(line_num), 29, 9))
            ElseIf line_num = 35 Then


                text_value(85) = VB.Trim(Mid$(lineoftext(line_num), 44, 9))
            ElseIf line_num = 32 Then
                text_value(86) = VB.Trim(Mid$(lineoftext(line_num), 17, 6))
            ElseIf line_num = 34 Then
                text_value(87) = VB.Trim(Mid$(lineoftext(line_num), 17, 6))
            ElseIf line_num = 16 Then
                For j = 88 To 90
                    length = Len(lineoftext(line_num))
                    If j = 88 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 18, 10))
                    ElseIf j = 89 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 29, 10))
                    ElseIf j = 90 Then
                        text_value(j) = VB.Trim(Mid$(lineoftext(line_num), 40, 11))
                    End If

                Next
            End If

        Next line_num
    End Sub

End Module
