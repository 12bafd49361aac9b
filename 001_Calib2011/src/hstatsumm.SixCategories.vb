' Parses a block of fixed-width text lines into the numbered slots of the shared text_value array.
' Each field is cut out by column position with Mid and its spaces are stripped with Trim. The row
' index i chooses both the columns to cut and the slots to fill, so the mapping is purely
' positional: moving a column in the input layout, or renumbering a slot, has to be matched here
' and in any code that reads those slots. lineoftext and rec_num must be filled before sixcats is
' called, and the results stay in text_value rather than being returned. Slots 91 and 92 are
' computed, 93 and 94 are zeroed, and every other slot written here receives a trimmed substring.
Option Strict Off
Option Explicit On
Imports ESRI.ArcGIS.Framework
Imports ESRI.ArcGIS.ArcMapUI
Imports ESRI.ArcGIS.Geodatabase
Imports ESRI.ArcGIS.Geometry
Imports ESRI.ArcGIS.Display
Imports ESRI.ArcGIS.Carto
Imports ESRI.ArcGIS.Output
Imports ESRI.ArcGIS.SpatialAnalyst
Imports ESRI.ArcGIS.DataSourcesGDB
Imports System.Data.OleDb
Imports System.Math
Imports Microsoft.VisualBasic.FileIO

Partial Module hstatsumm
    ''' <summary>
    ''' Reads at most rec_num rows, and only rows 1 to 39 have a branch. Rows 6, 21 and 22 are
    ''' skipped, as is any row past 39. Slots 48 to 53 and 76 to 79 are never written here, so they
    ''' keep whatever they held before the call.
    ''' </summary>
    Private Sub sixcats()
        ' All four are declared As Object, so the subtractions that use them are late-bound and
        ' resolved at run time.
        Dim lessA1, lessA2, lessB1, lessB2 As Object
        'extract various data columns from the six categories section
        For i = 1 To rec_num
            ' Reading stops at the first blank row, so a blank row ends the section even when
            ' rec_num is larger. VB string comparison treats Nothing as equal to "", so a row that
            ' was never assigned also stops the loop. Slots belonging to rows after that point are
            ' left untouched.
            If lineoftext(i) = "" Then Exit For
            If i = 1 Then
                ' Rows 1 to 3 all use the same field, characters 31 to 50, and store it in the
                ' slot whose number matches the row.
                text_value(1) = Trim(Mid(lineoftext(i), 31, 20))
            ElseIf i = 2 Then
                text_value(2) = Trim(Mid(lineoftext(i), 31, 20))
            ElseIf i = 3 Then
                text_value(3) = Trim(Mid(lineoftext(i), 31, 20))
            ElseIf i = 4 Then
                ' Row 4 is a wide table of ten-character columns. The columns starting at 10, 20 …
                ' 90 go to slots 4 to 12, so slot = 4 + (start − 10) / 10; for example, start 50
                ' gives slot 8.
                For j = 4 To 13
                    ' length is overwritten with the current row's length on every pass, and none
                    ' of the cuts below depend on it.
                    length = Len(lineoftext(i))
                    If j = 4 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 10, 10)) 'sum 4th line
                    ElseIf j = 5 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 20, 10))
                    ElseIf j = 6 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 30, 10))
                    ElseIf j = 7 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 10))
                    ElseIf j = 8 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 50, 10))
                    ElseIf j = 9 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 60, 10))
                    ElseIf j = 10 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 70, 10))
                    ElseIf j = 11 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 80, 10))
                    ElseIf j = 12 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 90, 10))
                    ElseIf j = 13 Then
                        ' Slot 13 jumps to column 120 and skips columns 100 and 110, which feed
                        ' slots 91 and 92 below. Mid returns an empty string when the row is
                        ' shorter than the start column, so a row that ends before column 120
                        ' leaves slot 13 empty.
                        text_value(j) = Trim(Mid(lineoftext(i), 120, 10))
                    End If
                Next j
                ' Because Option Strict is Off, the trimmed text from characters 100 to 109 is
                ' converted to a number at run time before lessA1 and lessA2 are subtracted. A
                ' field there that cannot be read as a number, including an all-blank one, raises
                ' an InvalidCastException and ends the whole parse.
                text_value(91) = Trim(Mid(lineoftext(i), 100, 10)) - lessA1 - lessA2
                ' Characters 110 to 119 feed slot 92 in the same way, with lessB1 and lessB2
                ' subtracted instead.
                text_value(92) = Trim(Mid(lineoftext(i), 110, 10)) - lessB1 - lessB2
                ' Slots 93 and 94 are reset to zero whenever row 4 is read. If the loop stops
                ' before row 4, they keep their earlier values.
                text_value(93) = 0
                text_value(94) = 0
            ElseIf i = 5 Then
                ' Row 5 gives one value, taken from characters 25 to 44.
                text_value(14) = Trim(Mid(lineoftext(i), 25, 20))
            ElseIf i = 7 Then
                ' Rows 7 to 17 share one three-column layout: characters 18–27, 29–38 and 40–50 go
                ' into three consecutive slots, the first at 15 + 3 × (row − 7). Row 7 fills slots
                ' 15–17 and row 17 fills slots 45–47. Characters 28 and 39 are never read.
                For j = 15 To 17
                    length = Len(lineoftext(i))
                    If j = 15 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 10))
                    ElseIf j = 16 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 10))
                    ElseIf j = 17 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 11))
                    End If
                Next j
            ElseIf i = 8 Then
                For j = 18 To 20
                    length = Len(lineoftext(i))
                    If j = 18 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 10))
                    ElseIf j = 19 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 10))
                    ElseIf j = 20 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 11))
                    End If
                Next j
            ElseIf i = 9 Then
                For j = 21 To 23
                    length = Len(lineoftext(i))
                    If j = 21 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 10))
                    ElseIf j = 22 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 10))
                    ElseIf j = 23 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 11))
                    End If
                Next j
            ElseIf i = 10 Then
                For j = 24 To 26
                    length = Len(lineoftext(i))
                    If j = 24 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 10))
                    ElseIf j = 25 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 10))
                    ElseIf j = 26 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 11))
                    End If
                Next j
            ElseIf i = 11 Then
                For j = 27 To 29
                    length = Len(lineoftext(i))
                    If j = 27 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 10))
                    ElseIf j = 28 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 10))
                    ElseIf j = 29 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 11))
                    End If
                Next j
            ElseIf i = 12 Then
                For j = 30 To 32
                    length = Len(lineoftext(i))
                    If j = 30 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 10))
                    ElseIf j = 31 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 10))
                    ElseIf j = 32 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 11))
                    End If
                Next j
            ElseIf i = 13 Then
                For j = 33 To 35
                    length = Len(lineoftext(i))
                    If j = 33 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 10))
                    ElseIf j = 34 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 10))
                    ElseIf j = 35 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 11))
                    End If
                Next j
            ElseIf i = 14 Then
                For j = 36 To 38
                    length = Len(lineoftext(i))
                    If j = 36 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 10))
                    ElseIf j = 37 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 10))
                    ElseIf j = 38 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 11))
                    End If
                Next j
            ElseIf i = 15 Then
                For j = 39 To 41
                    length = Len(lineoftext(i))
                    If j = 39 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 10))
                    ElseIf j = 40 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 10))
                    ElseIf j = 41 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 11))
                    End If
                Next j
            ElseIf i = 16 Then
                For j = 42 To 44
                    length = Len(lineoftext(i))
                    If j = 42 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 10))
                    ElseIf j = 43 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 10))
                    ElseIf j = 44 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 11))
                    End If
                Next j
            ElseIf i = 17 Then
                For j = 45 To 47
                    length = Len(lineoftext(i))
                    If j = 45 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 10))
                    ElseIf j = 46 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 10))
                    ElseIf j = 47 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 11))
                    End If
                Next j
            ElseIf i = 18 Then
                ' Row 18 uses the same three columns as rows 7 to 17, but it writes slots 88 to 90
                ' instead of continuing at 48.
                For j = 88 To 90
                    length = Len(lineoftext(i))
                    If j = 88 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 10))
                    ElseIf j = 89 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 10))
                    ElseIf j = 90 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 11))
                    End If
                Next j
            ElseIf i = 19 Then
                ' Rows 19 and 20 each give one seven-character field: characters 10–16 go to slot
                ' 54 and characters 28–34 go to slot 55.
                text_value(54) = Trim(Mid(lineoftext(i), 10, 7))
            ElseIf i = 20 Then
                text_value(55) = Trim(Mid(lineoftext(i), 28, 7))

            ElseIf i = 23 Then
                ' Row 23 opens the two-column block, but its first field is wider and starts
                ' earlier (characters 15–28) than the characters 18–28 that rows 24 to 33 use. Its
                ' second field, characters 29–39, matches those rows.
                For j = 56 To 57
                    length = Len(lineoftext(i))
                    If j = 56 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 15, 14))
                    ElseIf j = 57 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 11))
                    End If
                Next j
            ElseIf i = 24 Then
                ' Rows 24 to 32 fill pairs of slots starting at 58 + 2 × (row − 24), so row 24
                ' fills slots 58 and 59 and row 32 fills slots 74 and 75.
                For j = 58 To 59
                    length = Len(lineoftext(i))
                    If j = 58 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 11))
                    ElseIf j = 59 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 11))
                    End If
                Next j
            ElseIf i = 25 Then
                For j = 60 To 61
                    length = Len(lineoftext(i))
                    If j = 60 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 11))
                    ElseIf j = 61 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 11))
                    End If
                Next j
            ElseIf i = 26 Then
                For j = 62 To 63
                    length = Len(lineoftext(i))
                    If j = 62 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 11))
                    ElseIf j = 63 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 11))
                    End If
                Next j
            ElseIf i = 27 Then
                For j = 64 To 65
                    length = Len(lineoftext(i))
                    If j = 64 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 11))
                    ElseIf j = 65 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 11))
                    End If
                Next j
            ElseIf i = 28 Then
                For j = 66 To 67
                    length = Len(lineoftext(i))
                    If j = 66 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 11))
                    ElseIf j = 67 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 11))
                    End If
                Next j
            ElseIf i = 29 Then
                For j = 68 To 69
                    length = Len(lineoftext(i))
                    If j = 68 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 11))
                    ElseIf j = 69 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 11))
                    End If
                Next j
            ElseIf i = 30 Then
                For j = 70 To 71
                    length = Len(lineoftext(i))
                    If j = 70 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 11))
                    ElseIf j = 71 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 11))
                    End If
                Next j
            ElseIf i = 31 Then
                For j = 72 To 73
                    length = Len(lineoftext(i))
                    If j = 72 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 11))
                    ElseIf j = 73 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 11))
                    End If
                Next j
            ElseIf i = 32 Then
                For j = 74 To 75
                    length = Len(lineoftext(i))
                    If j = 74 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 11))
                    ElseIf j = 75 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 11))
                    End If
                Next j
            ElseIf i = 33 Then
                ' Row 33 cuts the same pair of columns but writes slots 80 and 81, which leaves
                ' slots 76 to 79 unwritten.
                For j = 80 To 81
                    length = Len(lineoftext(i))
                    If j = 80 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 11))
                    ElseIf j = 81 Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 11))
                    End If
                Next j
            ElseIf i = 34 Then
                ' Rows 34 to 39 each give one field at its own position. Their slot numbers do not
                ' follow row order: row 36 goes to slot 86, while row 37 goes to slot 84.
                text_value(82) = Trim(Mid(lineoftext(i), 28, 10))
            ElseIf i = 35 Then
                text_value(83) = Trim(Mid(lineoftext(i), 30, 9))
            ElseIf i = 37 Then
                text_value(84) = Trim(Mid(lineoftext(i), 29, 9))
            ElseIf i = 39 Then
                ' Row 39 reads characters 44–52. It is the last row this routine reads; later rows
                ' are ignored even when rec_num allows them.
                text_value(85) = Trim(Mid(lineoftext(i), 44, 9))
            ElseIf i = 36 Then
                ' Rows 36 and 38 share the six-character field at characters 17–22 and store it in
                ' slots 86 and 87. The branches can appear out of row order because each one tests
                ' a different row number.
                text_value(86) = Trim(Mid(lineoftext(i), 17, 6))
            ElseIf i = 38 Then
                text_value(87) = Trim(Mid(lineoftext(i), 17, 6))
            End If
        Next i
    End Sub
End Module
