' Fills a grid of txtReport text boxes with one column per household category, taking each
' category's figures from its own recordset, hstatsumm1 to hstatsumm8. A box's index is 8*row +
' column: row 0 holds category headings, odd rows 1 to 9 hold the alpha, beta, vacdev, perdev and
' reslnd parameter values, and even rows 2 to 10 hold the matching t-values wrapped in
' parentheses. Any t-value whose absolute value is below 2 is coloured red. A later pass over all
' 88 boxes shows an explanatory label if any box is red, so that pass must run after every column
' is filled. Text alignment is set last for the whole grid.
Partial Class P6_53
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the shared hh_cat_count, household_Category and hstatsumm1 to hstatsumm8; each
    ''' recordset must already be open, since its values are read from whichever record FindFirst
    ''' lands on.
    ''' </summary>
    Private Sub LoadForm()

        ' Ans6 and Ans7 are both Integer, because in a VB.NET Dim one As clause covers every name
        ' listed before it.
        Dim i As Integer, j As Integer, m As Double
        Dim Ans6, Ans7 As Integer
        Dim Ref As Object

        ' household_Category is 1-based and txtReport is 0-based, so category i goes into box i -
        ' 1; e.g. category 3 lands in box 2, the heading of column 2.
        For i = 1 To hh_cat_count
            txtReport(i - 1).Text = household_Category(i)
            txtReport(i - 1).Visible = True
        Next

        ' Category j fills column j - 1. Only j from 1 to 8 has a Case and there is no Case Else,
        ' so any higher j fills nothing.
        For j = 1 To hh_cat_count
            Select Case j
                Case 1
                    ' Moving to the last record before reading RecordCount lets the count take in
                    ' the whole recordset rather than only the records visited so far.
                    hstatsumm1.MoveFirst()
                    hstatsumm1.MoveLast(0)
                    Ans6 = hstatsumm1.RecordCount
                    ' All displayed figures come from the record whose ID is 1, so each summary
                    ' recordset must carry its values on that row.
                    hstatsumm1.FindFirst("ID = 1")
                    ' Column 0 uses boxes 8, 16, ..., 80, that is 8*row + 0, with each parameter
                    ' value on an odd row and its t-value on the even row just below.
                    txtReport(8).Text = hstatsumm1.Fields("alpha_par_value").Value
                    ' The parentheses are what the colouring test keys on later, because only text
                    ' starting with "(" is parsed as a t-value.
                    txtReport(16).Text = "(" & hstatsumm1.Fields("alpha_t_val").Value & ")"
                    txtReport(24).Text = hstatsumm1.Fields("beta_par_value").Value
                    txtReport(32).Text = "(" & hstatsumm1.Fields("beta_t_val").Value & ")"
                    txtReport(40).Text = hstatsumm1.Fields("vacdev_par_value").Value
                    txtReport(48).Text = "(" & hstatsumm1.Fields("vacdev_t_val").Value & ")"
                    txtReport(56).Text = hstatsumm1.Fields("perdev_par_value").Value
                    txtReport(64).Text = "(" & hstatsumm1.Fields("perdev_t_val").Value & ")"
                    txtReport(72).Text = hstatsumm1.Fields("reslnd_par_value").Value
                    txtReport(80).Text = "(" & hstatsumm1.Fields("reslnd_t_val").Value & ")"
                    ' Walks rows 1 to 10 of this column. Every box is made visible, but only the
                    ' even t-value rows are tested for colouring.
                    For i = 1 To 10
                        If i = 2 Or i = 4 Or i = 6 Or i = 8 Or i = 10 Then
                            ' Ans7 is the full text length, parentheses included, and sets how
                            ' many characters Mid takes below.
                            Ans7 = Len(txtReport(8 * i).Text)
                            Ref = Strings.Left(txtReport(8 * i).Text, 1)
                            ' Text that does not start with "(" is never parsed or coloured.
                            If Strings.Left(txtReport(8 * i).Text, 1) = "(" Then
                                ' Mid from position 2 takes everything after the opening
                                ' parenthesis, including the closing one, and Val stops at the
                                ' first non-numeric character. E.g. "(1.45)" has length 6, Mid
                                ' gives "1.45)", and Val gives 1.45.
                                m = Val(Mid(txtReport(8 * i).Text, 2, Ans7 - 1))
                                ' The test is strict: t-values of 1.45 or -1.9 turn the box red,
                                ' while 2, -2 or 2.3 leave its colour unchanged.
                                If (Math.Abs(m) < 2) Then
                                    txtReport(8 * i).ForeColor = System.Drawing.ColorTranslator.FromOle(vbRed)
                                End If
                            End If
                        End If
                        ' Parameter rows 1, 3, 5, 7 and 9 are only made visible, with no test.
                        txtReport(8 * i).Visible = True
                    Next
                ' Same steps as case 1 for category 2 in column 1, which uses boxes 9, 17, ...,
                ' 81, so the loop indexes 8*i + 1.
                Case 2
                    hstatsumm2.MoveFirst()
                    hstatsumm2.MoveLast(0)
                    Ans6 = hstatsumm2.RecordCount
                    hstatsumm2.FindFirst("ID = 1")
                    txtReport(9).Text = hstatsumm2.Fields("alpha_par_value").Value
                    txtReport(17).Text = "(" & hstatsumm2.Fields("alpha_t_val").Value & ")"
                    txtReport(25).Text = hstatsumm2.Fields("beta_par_value").Value
                    txtReport(33).Text = "(" & hstatsumm2.Fields("beta_t_val").Value & ")"
                    txtReport(41).Text = hstatsumm2.Fields("vacdev_par_value").Value
                    txtReport(49).Text = "(" & hstatsumm2.Fields("vacdev_t_val").Value & ")"
                    txtReport(57).Text = hstatsumm2.Fields("perdev_par_value").Value
                    txtReport(65).Text = "(" & hstatsumm2.Fields("perdev_t_val").Value & ")"
                    txtReport(73).Text = hstatsumm2.Fields("reslnd_par_value").Value
                    txtReport(81).Text = "(" & hstatsumm2.Fields("reslnd_t_val").Value & ")"
                    For i = 1 To 10
                        If i = 2 Or i = 4 Or i = 6 Or i = 8 Or i = 10 Then
                            Ans7 = Len(txtReport(8 * i + 1).Text)
                            Ref = Strings.Left(txtReport(8 * i + 1).Text, 1)
                            If Strings.Left(txtReport(8 * i + 1).Text, 1) = "(" Then
                                m = Val(Mid(txtReport(8 * i + 1).Text, 2, Ans7 - 1))
                                If (Math.Abs(m) < 2) Then
                                    txtReport(8 * i + 1).ForeColor = System.Drawing.ColorTranslator.FromOle(vbRed)
                                End If
                            End If
                        End If
                        txtReport(8 * i + 1).Visible = True
                    Next
                ' Category 3 fills column 2, boxes 10, 18, ..., 82, indexed 8*i + 2 in the loop.
                Case 3
                    hstatsumm3.MoveFirst()
                    hstatsumm3.MoveLast(0)
                    Ans6 = hstatsumm3.RecordCount
                    hstatsumm3.FindFirst("ID = 1")
                    txtReport(10).Text = hstatsumm3.Fields("alpha_par_value").Value
                    txtReport(18).Text = "(" & hstatsumm3.Fields("alpha_t_val").Value & ")"
                    txtReport(26).Text = hstatsumm3.Fields("beta_par_value").Value
                    txtReport(34).Text = "(" & hstatsumm3.Fields("beta_t_val").Value & ")"
                    txtReport(42).Text = hstatsumm3.Fields("vacdev_par_value").Value
                    txtReport(50).Text = "(" & hstatsumm3.Fields("vacdev_t_val").Value & ")"
                    txtReport(58).Text = hstatsumm3.Fields("perdev_par_value").Value
                    txtReport(66).Text = "(" & hstatsumm3.Fields("perdev_t_val").Value & ")"
                    txtReport(74).Text = hstatsumm3.Fields("reslnd_par_value").Value
                    txtReport(82).Text = "(" & hstatsumm3.Fields("reslnd_t_val").Value & ")"
                    For i = 1 To 10
                        If i = 2 Or i = 4 Or i = 6 Or i = 8 Or i = 10 Then
                            Ans7 = Len(txtReport(8 * i + 2).Text)
                            Ref = Strings.Left(txtReport(8 * i + 2).Text, 1)
                            If Strings.Left(txtReport(8 * i + 2).Text, 1) = "(" Then
                                m = Val(Mid(txtReport(8 * i + 2).Text, 2, Ans7 - 1))
                                If (Math.Abs(m) < 2) Then
                                    txtReport(8 * i + 2).ForeColor = System.Drawing.ColorTranslator.FromOle(vbRed)
                                End If
                            End If
                        End If
                        txtReport(8 * i + 2).Visible = True
                    Next
                ' Category 4 fills column 3, boxes 11, 19, ..., 83, indexed 8*i + 3 in the loop.
                Case 4
                    hstatsumm4.MoveFirst()
                    hstatsumm4.MoveLast(0)
                    Ans6 = hstatsumm4.RecordCount
                    hstatsumm4.FindFirst("ID = 1")
                    txtReport(11).Text = hstatsumm4.Fields("alpha_par_value").Value
                    txtReport(19).Text = "(" & hstatsumm4.Fields("alpha_t_val").Value & ")"
                    txtReport(27).Text = hstatsumm4.Fields("beta_par_value").Value
                    txtReport(35).Text = "(" & hstatsumm4.Fields("beta_t_val").Value & ")"
                    txtReport(43).Text = hstatsumm4.Fields("vacdev_par_value").Value
                    txtReport(51).Text = "(" & hstatsumm4.Fields("vacdev_t_val").Value & ")"
                    txtReport(59).Text = hstatsumm4.Fields("perdev_par_value").Value
                    txtReport(67).Text = "(" & hstatsumm4.Fields("perdev_t_val").Value & ")"
                    txtReport(75).Text = hstatsumm4.Fields("reslnd_par_value").Value
                    txtReport(83).Text = "(" & hstatsumm4.Fields("reslnd_t_val").Value & ")"
                    For i = 1 To 10
                        If i = 2 Or i = 4 Or i = 6 Or i = 8 Or i = 10 Then
                            Ans7 = Len(txtReport(8 * i + 3).Text)
                            Ref = Strings.Left(txtReport(8 * i + 3).Text, 1)
                            If Strings.Left(txtReport(8 * i + 3).Text, 1) = "(" Then
                                m = Val(Mid(txtReport(8 * i + 3).Text, 2, Ans7 - 1))
                                If (Math.Abs(m) < 2) Then
                                    txtReport(8 * i + 3).ForeColor = System.Drawing.ColorTranslator.FromOle(vbRed)
                                End If
                            End If
                        End If
                        txtReport(8 * i + 3).Visible = True
                    Next
                ' Category 5 fills column 4, boxes 12, 20, ..., 84, indexed 8*i + 4 in the loop.
                Case 5
                    hstatsumm5.MoveFirst()
                    hstatsumm5.MoveLast(0)
                    Ans6 = hstatsumm5.RecordCount
                    hstatsumm5.FindFirst("ID = 1")
                    txtReport(12).Text = hstatsumm5.Fields("alpha_par_value").Value
                    txtReport(20).Text = "(" & hstatsumm5.Fields("alpha_t_val").Value & ")"
                    txtReport(28).Text = hstatsumm5.Fields("beta_par_value").Value
                    txtReport(36).Text = "(" & hstatsumm5.Fields("beta_t_val").Value & ")"
                    txtReport(44).Text = hstatsumm5.Fields("vacdev_par_value").Value
                    txtReport(52).Text = "(" & hstatsumm5.Fields("vacdev_t_val").Value & ")"
                    txtReport(60).Text = hstatsumm5.Fields("perdev_par_value").Value
                    txtReport(68).Text = "(" & hstatsumm5.Fields("perdev_t_val").Value & ")"
                    txtReport(76).Text = hstatsumm5.Fields("reslnd_par_value").Value
                    txtReport(84).Text = "(" & hstatsumm5.Fields("reslnd_t_val").Value & ")"
                    For i = 1 To 10
                        If i = 2 Or i = 4 Or i = 6 Or i = 8 Or i = 10 Then
                            Ans7 = Len(txtReport(8 * i + 4).Text)
                            Ref = Strings.Left(txtReport(8 * i + 4).Text, 1)
                            If Strings.Left(txtReport(8 * i + 4).Text, 1) = "(" Then
                                m = Val(Mid(txtReport(8 * i + 4).Text, 2, Ans7 - 1))
                                If (Math.Abs(m) < 2) Then
                                    txtReport(8 * i + 4).ForeColor = System.Drawing.ColorTranslator.FromOle(vbRed)
                                End If
                            End If
                        End If
                        txtReport(8 * i + 4).Visible = True
                    Next
                ' Category 6 fills column 5, boxes 13, 21, ..., 85, indexed 8*i + 5 in the loop.
                Case 6
                    hstatsumm6.MoveFirst()
                    hstatsumm6.MoveLast(0)
                    Ans6 = hstatsumm6.RecordCount
                    hstatsumm6.FindFirst("ID = 1")
                    txtReport(13).Text = hstatsumm6.Fields("alpha_par_value").Value
                    txtReport(21).Text = "(" & hstatsumm6.Fields("alpha_t_val").Value & ")"
                    txtReport(29).Text = hstatsumm6.Fields("beta_par_value").Value
                    txtReport(37).Text = "(" & hstatsumm6.Fields("beta_t_val").Value & ")"
                    txtReport(45).Text = hstatsumm6.Fields("vacdev_par_value").Value
                    txtReport(53).Text = "(" & hstatsumm6.Fields("vacdev_t_val").Value & ")"
                    txtReport(61).Text = hstatsumm6.Fields("perdev_par_value").Value
                    txtReport(69).Text = "(" & hstatsumm6.Fields("perdev_t_val").Value & ")"
                    txtReport(77).Text = hstatsumm6.Fields("reslnd_par_value").Value
                    txtReport(85).Text = "(" & hstatsumm6.Fields("reslnd_t_val").Value & ")"
                    For i = 1 To 10
                        If i = 2 Or i = 4 Or i = 6 Or i = 8 Or i = 10 Then
                            Ans7 = Len(txtReport(8 * i + 5).Text)
                            Ref = Strings.Left(txtReport(8 * i + 5).Text, 1)
                            If Strings.Left(txtReport(8 * i + 5).Text, 1) = "(" Then
                                m = Val(Mid(txtReport(8 * i + 5).Text, 2, Ans7 - 1))
                                If (Math.Abs(m) < 2) Then
                                    txtReport(8 * i + 5).ForeColor = System.Drawing.ColorTranslator.FromOle(vbRed)
                                End If
                            End If
                        End If
                        txtReport(8 * i + 5).Visible = True
                    Next
                ' Category 7 fills column 6, boxes 14, 22, ..., 86, indexed 8*i + 6 in the loop.
                Case 7
                    hstatsumm7.MoveFirst()
                    hstatsumm7.MoveLast(0)
                    Ans6 = hstatsumm7.RecordCount
                    hstatsumm7.FindFirst("ID = 1")
                    txtReport(14).Text = hstatsumm7.Fields("alpha_par_value").Value
                    txtReport(22).Text = "(" & hstatsumm7.Fields("alpha_t_val").Value & ")"
                    txtReport(30).Text = hstatsumm7.Fields("beta_par_value").Value
                    txtReport(38).Text = "(" & hstatsumm7.Fields("beta_t_val").Value & ")"
                    txtReport(46).Text = hstatsumm7.Fields("vacdev_par_value").Value
                    txtReport(54).Text = "(" & hstatsumm7.Fields("vacdev_t_val").Value & ")"
                    txtReport(62).Text = hstatsumm7.Fields("perdev_par_value").Value
                    txtReport(70).Text = "(" & hstatsumm7.Fields("perdev_t_val").Value & ")"
                    txtReport(78).Text = hstatsumm7.Fields("reslnd_par_value").Value
                    txtReport(86).Text = "(" & hstatsumm7.Fields("reslnd_t_val").Value & ")"
                    For i = 1 To 10
                        If i = 2 Or i = 4 Or i = 6 Or i = 8 Or i = 10 Then
                            Ans7 = Len(txtReport(8 * i + 6).Text)
                            Ref = Strings.Left(txtReport(8 * i + 6).Text, 1)
                            If Strings.Left(txtReport(8 * i + 6).Text, 1) = "(" Then
                                m = Val(Mid(txtReport(8 * i + 6).Text, 2, Ans7 - 1))
                                If (Math.Abs(m) < 2) Then
                                    txtReport(8 * i + 6).ForeColor = System.Drawing.ColorTranslator.FromOle(vbRed)
                                End If
                            End If
                        End If
                        txtReport(8 * i + 6).Visible = True
                    Next
                ' Category 8 fills column 7, boxes 15, 23, ..., 87, which are the last boxes of
                ' the grid, indexed 8*i + 7 in the loop.
                Case 8
                    hstatsumm8.MoveFirst()
                    hstatsumm8.MoveLast(0)
                    Ans6 = hstatsumm8.RecordCount
                    hstatsumm8.FindFirst("ID = 1")
                    txtReport(15).Text = hstatsumm8.Fields("alpha_par_value").Value
                    txtReport(23).Text = "(" & hstatsumm8.Fields("alpha_t_val").Value & ")"
                    txtReport(31).Text = hstatsumm8.Fields("beta_par_value").Value
                    txtReport(39).Text = "(" & hstatsumm8.Fields("beta_t_val").Value & ")"
                    txtReport(47).Text = hstatsumm8.Fields("vacdev_par_value").Value
                    txtReport(55).Text = "(" & hstatsumm8.Fields("vacdev_t_val").Value & ")"
                    txtReport(63).Text = hstatsumm8.Fields("perdev_par_value").Value
                    txtReport(71).Text = "(" & hstatsumm8.Fields("perdev_t_val").Value & ")"
                    txtReport(79).Text = hstatsumm8.Fields("reslnd_par_value").Value
                    txtReport(87).Text = "(" & hstatsumm8.Fields("reslnd_t_val").Value & ")"
                    For i = 1 To 10
                        If i = 2 Or i = 4 Or i = 6 Or i = 8 Or i = 10 Then
                            Ans7 = Len(txtReport(8 * i + 7).Text)
                            Ref = Strings.Left(txtReport(8 * i + 7).Text, 1)
                            If Strings.Left(txtReport(8 * i + 7).Text, 1) = "(" Then
                                m = Val(Mid(txtReport(8 * i + 7).Text, 2, Ans7 - 1))
                                If (Math.Abs(m) < 2) Then
                                    txtReport(8 * i + 7).ForeColor = System.Drawing.ColorTranslator.FromOle(vbRed)
                                End If
                            End If
                        End If
                        txtReport(8 * i + 7).Visible = True
                    Next
            End Select
        Next
        ' Scans all 88 boxes only after every column has been coloured, and stops at the first red
        ' one, so the note is set once no matter how many boxes are red.
        For i = 0 To 87
            ' vbRed is 255 as an OLE colour, so ToOle returns 255 for boxes set red above. Boxes
            ' left at a system or other fore colour give a different value.
            If System.Drawing.ColorTranslator.ToOle(txtReport(i).ForeColor) = 255 Then
                lblComment.Visible = True
                ' If no box is red, this method neither shows nor hides the label, so it keeps
                ' whatever visibility it already had.
                lblComment.Text = "T-values printed in Red indicate attractiveness variables which have no statistically significant influence on a household type's location within the region."
                Exit For
            End If
        Next

        ' Centres every box in the grid, including the headings and any columns left empty because
        ' the category count is smaller.
        For i = 0 To 87 Step 1
            txtReport(i).TextAlign = HorizontalAlignment.Center
        Next

    End Sub

End Class
