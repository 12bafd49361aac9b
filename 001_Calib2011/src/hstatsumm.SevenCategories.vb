Partial Module hstatsumm
    Private Sub sevencats()
        Dim hwmse1 As Object
        Dim hwmse2 As Object
        Dim nse2 As Object
        Dim j As Object
        Dim nse1 As Object
        Dim hwlse1 As Object
        Dim hwlse2 As Object
        Dim i As Object
        ' rec_num bounds the pass. Because the mapped lines end at 41, a larger rec_num only adds
        ' iterations that match no branch, while a smaller one leaves the later slots unset.
        For i = 1 To rec_num
            ' An empty line ends the whole parse, not just that line. Every slot mapped to a later
            ' line then keeps the value it held before this call, so a blank separator line inside
            ' the report cuts the read short.
            If lineoftext(i) = "" Then Exit For
            If (i = 1) Then
                text_value(1) = Trim(Mid(lineoftext(i), 31, 20))
            ElseIf (i = 2) Then
                text_value(2) = Trim(Mid(lineoftext(i), 31, 20))
            ElseIf (i = 3) Then
                text_value(3) = Trim(Mid(lineoftext(i), 31, 20))
            ElseIf (i = 4) Then
                ' The loop over j, with one If branch per j, does the same as ten direct
                ' assignments. The j range and the branches must agree: a j without a branch
                ' assigns nothing, and a branch outside the range never runs. Slots 4 to 12 step
                ' through columns 10, 20 and so on up to 90 in 10-wide fields; for example, slot 7
                ' reads columns 40 to 49.
                For j = 4 To 13
                    ' length lives outside this method, and each pass overwrites it with the
                    ' current line's length. After the call it holds the length of the last line
                    ' that went through one of these loops.
                    length = Len(lineoftext(i))
                    If (j = 4) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 10, 10))
                    ElseIf (j = 5) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 20, 10))
                    ElseIf (j = 6) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 30, 10))
                    ElseIf (j = 7) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 10))
                    ElseIf (j = 8) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 50, 10))
                    ElseIf (j = 9) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 60, 10))
                    ElseIf (j = 10) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 70, 10))
                    ElseIf (j = 11) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 80, 10))
                    ElseIf (j = 12) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 90, 10))
                    ElseIf (j = 13) Then
                        ' Slot 13 skips ahead to columns 130 to 139. The three fields between
                        ' columns 100 and 129 go to slots 91 to 93 below.
                        text_value(j) = Trim(Mid(lineoftext(i), 130, 10))
                    End If
                Next j
                ' Unlike every other slot, 91 to 93 are computed by subtracting the locals
                ' declared above from the field text, rather than stored as plain trimmed text.
                ' Because the operands are Object, the runtime must read the field as a number, so
                ' these three fields have to hold numeric text.
                text_value(91) = Trim(Mid(lineoftext(i), 100, 10)) - nse1 - hwmse1
                text_value(92) = Trim(Mid(lineoftext(i), 110, 10)) - hwlse1 - hwmse2
                text_value(93) = Trim(Mid(lineoftext(i), 120, 10)) - hwlse2 - nse2
                text_value(94) = 0
            ElseIf (i = 5) Then
                text_value(14) = Trim(Mid(lineoftext(i), 25, 20))
            ElseIf (i = 7) Then
                For j = 15 To 17
                    length = Len(lineoftext(i))
                    If (j = 15) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 10))
                    ElseIf (j = 16) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 10))
                    ElseIf (j = 17) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 11))
                    End If
                Next j
            ElseIf (i = 8) Then
                For j = 18 To 20
                    length = Len(lineoftext(i))
                    If (j = 18) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 10))
                    ElseIf (j = 19) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 10))
                    ElseIf (j = 20) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 11))
                    End If
                Next j
            ElseIf (i = 9) Then
                For j = 21 To 23
                    length = Len(lineoftext(i))
                    If (j = 21) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 10))
                    ElseIf (j = 22) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 10))
                    ElseIf (j = 23) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 11))
                    End If
                Next j
            ElseIf (i = 10) Then
                For j = 24 To 26
                    length = Len(lineoftext(i))
                    If (j = 24) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 10))
                    ElseIf (j = 25) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 10))
                    ElseIf (j = 26) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 11))
                    End If
                Next j
            ElseIf (i = 11) Then
                For j = 27 To 29
                    length = Len(lineoftext(i))
                    If (j = 27) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 10))
                    ElseIf (j = 28) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 10))
                    ElseIf (j = 29) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 11))
                    End If
                Next j
            ElseIf (i = 12) Then
                For j = 30 To 32
                    length = Len(lineoftext(i))
                    If (j = 30) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 10))
                    ElseIf (j = 31) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 10))
                    ElseIf (j = 32) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 11))
                    End If
                Next j
            ElseIf (i = 13) Then
                For j = 33 To 35
                    length = Len(lineoftext(i))
                    If (j = 33) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 10))
                    ElseIf (j = 34) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 10))
                    ElseIf (j = 35) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 11))
                    End If
                Next j
            ElseIf (i = 14) Then
                For j = 36 To 38
                    length = Len(lineoftext(i))
                    If (j = 36) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 10))
                    ElseIf (j = 37) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 10))
                    ElseIf (j = 38) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 11))
                    End If
                Next j
            ElseIf (i = 15) Then
                For j = 39 To 41
                    length = Len(lineoftext(i))
                    If (j = 39) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 10))
                    ElseIf (j = 40) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 10))
                    ElseIf (j = 41) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 11))
                    End If
                Next j
            ElseIf (i = 16) Then
                For j = 42 To 44
                    length = Len(lineoftext(i))
                    If (j = 42) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 10))
                    ElseIf (j = 43) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 10))
                    ElseIf (j = 44) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 11))
                    End If
                Next j
            ElseIf (i = 17) Then
                For j = 45 To 47
                    length = Len(lineoftext(i))
                    If (j = 45) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 10))
                    ElseIf (j = 46) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 10))
                    ElseIf (j = 47) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 11))
                    End If
                Next j
            ElseIf (i = 18) Then
                For j = 48 To 50
                    length = Len(lineoftext(i))
                    If (j = 48) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 10))
                    ElseIf (j = 49) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 10))
                    ElseIf (j = 50) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 11))
                    End If
                Next j
            ElseIf (i = 19) Then
                For j = 88 To 90
                    length = Len(lineoftext(i))
                    If (j = 88) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 10))
                    ElseIf (j = 89) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 10))
                    ElseIf (j = 90) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 40, 11))
                    End If
                Next j
            ElseIf (i = 20) Then
                text_value(54) = Trim(Mid(lineoftext(i), 10, 7))
            ElseIf (i = 21) Then
                text_value(55) = Trim(Mid(lineoftext(i), 28, 7))
            ElseIf (i = 24) Then
                For j = 56 To 57
                    length = Len(lineoftext(i))
                    If (j = 56) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 15, 14))
                    ElseIf (j = 57) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 11))
                    End If
                Next j
            ElseIf (i = 25) Then
                For j = 58 To 59
                    length = Len(lineoftext(i))
                    If (j = 58) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 11))
                    ElseIf (j = 59) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 11))
                    End If
                Next j
            ElseIf (i = 26) Then
                For j = 60 To 61
                    length = Len(lineoftext(i))
                    If (j = 60) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 11))
                    ElseIf (j = 61) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 11))
                    End If
                Next j
            ElseIf (i = 27) Then
                For j = 62 To 63
                    length = Len(lineoftext(i))
                    If (j = 62) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 11))
                    ElseIf (j = 63) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 11))
                    End If
                Next j
            ElseIf (i = 28) Then
                For j = 64 To 65
                    length = Len(lineoftext(i))
                    If (j = 64) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 11))
                    ElseIf (j = 65) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 11))
                    End If
                Next j
            ElseIf (i = 29) Then
                For j = 66 To 67
                    length = Len(lineoftext(i))
                    If (j = 66) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 11))
                    ElseIf (j = 67) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 11))
                    End If
                Next j
            ElseIf (i = 30) Then
                For j = 68 To 69
                    length = Len(lineoftext(i))
                    If (j = 68) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 11))
                    ElseIf (j = 69) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 11))
                    End If
                Next j
            ElseIf (i = 31) Then
                For j = 70 To 71
                    length = Len(lineoftext(i))
                    If (j = 70) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 11))
                    ElseIf (j = 71) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 11))
                    End If
                Next j
            ElseIf (i = 32) Then
                For j = 72 To 73
                    length = Len(lineoftext(i))
                    If (j = 72) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 11))
                    ElseIf (j = 73) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 11))
                    End If
                Next j
            ElseIf (i = 33) Then
                For j = 74 To 75
                    length = Len(lineoftext(i))
                    If (j = 74) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 11))
                    ElseIf (j = 75) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 11))
                    End If
                Next j
            ElseIf (i = 34) Then
                For j = 76 To 77
                    length = Len(lineoftext(i))
                    If (j = 76) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 11))
                    ElseIf (j = 77) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 11))
                    End If
                Next j
            ElseIf (i = 35) Then
                For j = 80 To 81
                    length = Len(lineoftext(i))
                    If (j = 80) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 18, 11))
                    ElseIf (j = 81) Then
                        text_value(j) = Trim(Mid(lineoftext(i), 29, 11))
                    End If
                Next j
            ElseIf (i = 36) Then
                text_value(82) = Trim(Mid(lineoftext(i), 28, 10))
            ElseIf (i = 37) Then
                text_value(83) = Trim(Mid(lineoftext(i), 30, 9))
            ElseIf (i = 39) Then
                text_value(84) = Trim(Mid(lineoftext(i), 29, 9))
            ElseIf (i = 41) Then
                text_value(85) = Trim(Mid(lineoftext(i), 44, 9))
            ElseIf (i = 38) Then
                text_value(86) = Trim(Mid(lineoftext(i), 17, 6))
            ElseIf (i = 40) Then
                text_value(87) = Trim(Mid(lineoftext(i), 17, 6))
            End If
        Next i
    End Sub
End Module
