' Fills a grid of results on a form with model parameter values and their t-values, with one
' column per employment category. LoadForm first writes each category name into the top row. It
' then reads, for each category, the row with ID 1 from that category's own summary recordset
' (estatsumm1 to estatsumm8). From that row it writes five parameter values and five bracketed
' t-values into the category's column. Each bracketed t-value whose absolute size is below 2 turns
' red, and a final scan over all 88 boxes shows an explanatory note when it finds any red box.
Option Strict Off
Option Explicit On
Partial Public Class P6_42
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' txtReport holds 11 rows of 8 boxes, and the box index is 8 * row + column, where column is
	''' the category number minus 1 and row 0 holds the category names. Rows 1, 3, 5, 7 and 9 take
	''' the alpha, beta, employ, totlnd and lag parameter values, and rows 2, 4, 6, 8 and 10 take
	''' the matching t-values in brackets. For example, category 3's beta t-value goes to box 8 * 4
	''' + 2 = 34.
	''' </summary>
	Private Sub LoadForm()

        Dim i As Integer 'counter

		
		' employment_category is read from index 1 while the boxes start at 0, so category i's
		' name lands in box i - 1 of the top row, and only as many columns as empl_cat_count are
		' filled and shown.
		For i = 1 To empl_cat_count
            txtReport(i - 1).Text = employment_category(i)
            txtReport(i - 1).Visible = True
		Next i
		
        Dim str_pos As String

        Dim str_len As Integer
		
		Dim tval_str As String
		
		Dim tval_num As Double
		
		Dim notused_counter As Integer

        Dim j As Integer

        Dim max_loop As Integer

        ' Each category has its own recordset and its own Case below, and only values 1 to 8 of i
        ' have a Case, matching the eight columns of the grid.
        For i = 1 To empl_cat_count

            Select Case i
                Case 1
                    ' The count is read only when the recordset has rows: max_loop takes
                    ' RecordCount after moving to the first and then the last record, and each
                    ' later Case overwrites it with its own recordset's count.
                    If estatsumm1.RecordCount > 0 Then
                        estatsumm1.MoveFirst()
                        estatsumm1.MoveLast(0)
                        max_loop = estatsumm1.RecordCount

                    End If
                    ' All ten values for the column come from the record whose ID field is 1, so
                    ' the field reads below depend on this positioning step coming first.
                    estatsumm1.FindFirst("ID = 1")

                    'B estimate row
                    txtReport(8).Text = estatsumm1.Fields("alpha_par_value").Value
                    ' Option Strict Off lets each field's Value be assigned or concatenated into
                    ' Text without an explicit conversion; t-values are wrapped in brackets, and
                    ' the check below relies on that leading "(" to tell them apart from parameter
                    ' values.
                    txtReport(16).Text = "(" & estatsumm1.Fields("alpha_t_val").Value & ")"
                    txtReport(24).Text = estatsumm1.Fields("beta_par_value").Value
                    txtReport(32).Text = "(" & estatsumm1.Fields("beta_t_val").Value & ")"
                    txtReport(40).Text = estatsumm1.Fields("employ_par_value").Value
                    txtReport(48).Text = "(" & estatsumm1.Fields("employ_t_val").Value & ")"
                    txtReport(56).Text = estatsumm1.Fields("totlnd_par_value").Value
                    txtReport(64).Text = "(" & estatsumm1.Fields("totlnd_t_val").Value & ")"
                    txtReport(72).Text = estatsumm1.Fields("lag_par_value").Value
                    txtReport(80).Text = "(" & estatsumm1.Fields("lag_t_val").Value & ")"

                    ' Box 8 * j is row j of column 0; j runs over all ten data rows so that each
                    ' is made visible, but only the even rows, which hold the t-values, are tested
                    ' for colouring.
                    For j = 1 To 10 'counters in t-probs
                        If j = 2 Or j = 4 Or j = 6 Or j = 8 Or j = 10 Then
                            ' str_len counts the brackets too, so Mid from position 2 with length
                            ' str_len - 1 takes everything after "(" including the closing ")".
                            str_len = Len(txtReport(8 * j).Text)
                            str_pos = Microsoft.VisualBasic.Left(txtReport(8 * j).Text, 1)
                            If Microsoft.VisualBasic.Left(txtReport(8 * j).Text, 1) = "(" Then
                                ' Val reads the number from the start and stops at the ")", so
                                ' "(1.73)" becomes "1.73)" and then 1.73, "(-2.41)" gives -2.41,
                                ' and a bare "()" gives 0.
                                tval_num = Val(Mid(txtReport(8 * j).Text, 2, str_len - 1))
                                ' OLE colour 255 is pure red. With a threshold of 2, 1.73 turns
                                ' red, while -2.41, whose absolute value is 2.41, keeps its
                                ' existing colour; brackets around an empty value read as 0 and so
                                ' also turn red. Nothing here sets a box back to another colour.
                                If Math.Abs(tval_num) < 2 Then txtReport(8 * j).ForeColor = System.Drawing.ColorTranslator.FromOle(255)
                            End If
                        End If
                        ' Every one of the ten rows in this column is shown, whether or not its
                        ' value was tested.
                        txtReport(8 * j).Visible = True
                    Next j
                ' Cases 2 to 8 repeat Case 1 with their own recordset and shift every box index by
                ' the column offset i - 1, so category 2 uses 8 * j + 1 and category 8 uses 8 * j
                ' + 7.
                Case 2
                    If estatsumm2.RecordCount > 0 Then
                        estatsumm2.MoveFirst()
                        estatsumm2.MoveLast(0)
                        max_loop = estatsumm2.RecordCount

                    End If
                    estatsumm2.FindFirst("ID = 1")

                    'B estimate row
                    txtReport(9).Text = estatsumm2.Fields("alpha_par_value").Value
                    txtReport(17).Text = "(" & estatsumm2.Fields("alpha_t_val").Value & ")"
                    txtReport(25).Text = estatsumm2.Fields("beta_par_value").Value
                    txtReport(33).Text = "(" & estatsumm2.Fields("beta_t_val").Value & ")"
                    txtReport(41).Text = estatsumm2.Fields("employ_par_value").Value
                    txtReport(49).Text = "(" & estatsumm2.Fields("employ_t_val").Value & ")"
                    txtReport(57).Text = estatsumm2.Fields("totlnd_par_value").Value
                    txtReport(65).Text = "(" & estatsumm2.Fields("totlnd_t_val").Value & ")"
                    txtReport(73).Text = estatsumm2.Fields("lag_par_value").Value
                    txtReport(81).Text = "(" & estatsumm2.Fields("lag_t_val").Value & ")"

                    For j = 1 To 10 'counters in t-probs
                        If j = 2 Or j = 4 Or j = 6 Or j = 8 Or j = 10 Then
                            ' Same bracket test as in Case 1, now on column 1: for j = 4 it checks
                            ' box 33, the beta t-value.
                            str_len = Len(txtReport(8 * j + 1).Text)
                            str_pos = Microsoft.VisualBasic.Left(txtReport(8 * j + 1).Text, 1)
                            If Microsoft.VisualBasic.Left(txtReport(8 * j + 1).Text, 1) = "(" Then
                                tval_num = Val(Mid(txtReport(8 * j + 1).Text, 2, str_len - 1))
                                If Math.Abs(tval_num) < 2 Then txtReport(8 * j + 1).ForeColor = System.Drawing.ColorTranslator.FromOle(255)
                            End If
                        End If
                        txtReport(8 * j + 1).Visible = True
                    Next j
                Case 3
                    If estatsumm3.RecordCount > 0 Then
                        estatsumm3.MoveFirst()
                        estatsumm3.MoveLast(0)
                        max_loop = estatsumm3.RecordCount

                    End If
                    estatsumm3.FindFirst("ID = 1")

                    'B estimate row
                    txtReport(10).Text = estatsumm3.Fields("alpha_par_value").Value
                    txtReport(18).Text = "(" & estatsumm3.Fields("alpha_t_val").Value & ")"
                    txtReport(26).Text = estatsumm3.Fields("beta_par_value").Value
                    txtReport(34).Text = "(" & estatsumm3.Fields("beta_t_val").Value & ")"
                    txtReport(42).Text = estatsumm3.Fields("employ_par_value").Value
                    txtReport(50).Text = "(" & estatsumm3.Fields("employ_t_val").Value & ")"
                    txtReport(58).Text = estatsumm3.Fields("totlnd_par_value").Value
                    txtReport(66).Text = "(" & estatsumm3.Fields("totlnd_t_val").Value & ")"
                    txtReport(74).Text = estatsumm3.Fields("lag_par_value").Value
                    txtReport(82).Text = "(" & estatsumm3.Fields("lag_t_val").Value & ")"

                    For j = 1 To 10 'counters in t-probs
                        If j = 2 Or j = 4 Or j = 6 Or j = 8 Or j = 10 Then
                            ' Column 2: for j = 10 this reads box 82, category 3's lag t-value.
                            str_len = Len(txtReport(8 * j + 2).Text)
                            str_pos = Microsoft.VisualBasic.Left(txtReport(8 * j + 2).Text, 1)
                            If Microsoft.VisualBasic.Left(txtReport(8 * j + 2).Text, 1) = "(" Then
                                tval_num = Val(Mid(txtReport(8 * j + 2).Text, 2, str_len - 1))
                                If Math.Abs(tval_num) < 2 Then txtReport(8 * j + 2).ForeColor = System.Drawing.ColorTranslator.FromOle(255)
                            End If
                        End If
                        txtReport(8 * j + 2).Visible = True
                    Next j
                Case 4
                    If estatsumm4.RecordCount > 0 Then
                        estatsumm4.MoveFirst()
                        estatsumm4.MoveLast(0)
                        max_loop = estatsumm4.RecordCount

                    End If
                    estatsumm4.FindFirst("ID = 1")

                    'B estimate row
                    txtReport(11).Text = estatsumm4.Fields("alpha_par_value").Value
                    txtReport(19).Text = "(" & estatsumm4.Fields("alpha_t_val").Value & ")"
                    txtReport(27).Text = estatsumm4.Fields("beta_par_value").Value
                    txtReport(35).Text = "(" & estatsumm4.Fields("beta_t_val").Value & ")"
                    txtReport(43).Text = estatsumm4.Fields("employ_par_value").Value
                    txtReport(51).Text = "(" & estatsumm4.Fields("employ_t_val").Value & ")"
                    txtReport(59).Text = estatsumm4.Fields("totlnd_par_value").Value
                    txtReport(67).Text = "(" & estatsumm4.Fields("totlnd_t_val").Value & ")"
                    txtReport(75).Text = estatsumm4.Fields("lag_par_value").Value
                    txtReport(83).Text = "(" & estatsumm4.Fields("lag_t_val").Value & ")"

                    For j = 1 To 10 'counters in t-probs
                        If j = 2 Or j = 4 Or j = 6 Or j = 8 Or j = 10 Then
                            ' Column 3: for j = 2 this reads box 19, category 4's alpha t-value.
                            str_len = Len(txtReport(8 * j + 3).Text)
                            str_pos = Microsoft.VisualBasic.Left(txtReport(8 * j + 3).Text, 1)
                            If Microsoft.VisualBasic.Left(txtReport(8 * j + 3).Text, 1) = "(" Then
                                tval_num = Val(Mid(txtReport(8 * j + 3).Text, 2, str_len - 1))
                                If Math.Abs(tval_num) < 2 Then txtReport(8 * j + 3).ForeColor = System.Drawing.ColorTranslator.FromOle(255)
                            End If
                        End If
                        txtReport(8 * j + 3).Visible = True
                    Next j
                Case 5
                    If estatsumm5.RecordCount > 0 Then
                        estatsumm5.MoveFirst()
                        estatsumm5.MoveLast(0)
                        max_loop = estatsumm5.RecordCount

                    End If
                    estatsumm5.FindFirst("ID = 1")

                    'B estimate row
                    txtReport(12).Text = estatsumm5.Fields("alpha_par_value").Value
                    txtReport(20).Text = "(" & estatsumm5.Fields("alpha_t_val").Value & ")"
                    txtReport(28).Text = estatsumm5.Fields("beta_par_value").Value
                    txtReport(36).Text = "(" & estatsumm5.Fields("beta_t_val").Value & ")"
                    txtReport(44).Text = estatsumm5.Fields("employ_par_value").Value
                    txtReport(52).Text = "(" & estatsumm5.Fields("employ_t_val").Value & ")"
                    txtReport(60).Text = estatsumm5.Fields("totlnd_par_value").Value
                    txtReport(68).Text = "(" & estatsumm5.Fields("totlnd_t_val").Value & ")"
                    txtReport(76).Text = estatsumm5.Fields("lag_par_value").Value
                    txtReport(84).Text = "(" & estatsumm5.Fields("lag_t_val").Value & ")"

                    For j = 1 To 10 'counters in t-probs
                        If j = 2 Or j = 4 Or j = 6 Or j = 8 Or j = 10 Then
                            ' Column 4: for j = 8 this reads box 68, category 5's totlnd t-value.
                            str_len = Len(txtReport(8 * j + 4).Text)
                            str_pos = Microsoft.VisualBasic.Left(txtReport(8 * j + 4).Text, 1)
                            If Microsoft.VisualBasic.Left(txtReport(8 * j + 4).Text, 1) = "(" Then
                                tval_num = Val(Mid(txtReport(8 * j + 4).Text, 2, str_len - 1))
                                If Math.Abs(tval_num) < 2 Then txtReport(8 * j + 4).ForeColor = System.Drawing.ColorTranslator.FromOle(255)
                            End If
                        End If
                        txtReport(8 * j + 4).Visible = True
                    Next j
                Case 6
                    If estatsumm6.RecordCount > 0 Then
                        estatsumm6.MoveFirst()
                        estatsumm6.MoveLast(0)
                        max_loop = estatsumm6.RecordCount

                    End If
                    estatsumm6.FindFirst("ID = 1")

                    'B estimate row
                    txtReport(13).Text = estatsumm6.Fields("alpha_par_value").Value
                    txtReport(21).Text = "(" & estatsumm6.Fields("alpha_t_val").Value & ")"
                    txtReport(29).Text = estatsumm6.Fields("beta_par_value").Value
                    txtReport(37).Text = "(" & estatsumm6.Fields("beta_t_val").Value & ")"
                    txtReport(45).Text = estatsumm6.Fields("employ_par_value").Value
                    txtReport(53).Text = "(" & estatsumm6.Fields("employ_t_val").Value & ")"
                    txtReport(61).Text = estatsumm6.Fields("totlnd_par_value").Value
                    txtReport(69).Text = "(" & estatsumm6.Fields("totlnd_t_val").Value & ")"
                    txtReport(77).Text = estatsumm6.Fields("lag_par_value").Value
                    txtReport(85).Text = "(" & estatsumm6.Fields("lag_t_val").Value & ")"

                    For j = 1 To 10 'counters in t-probs
                        If j = 2 Or j = 4 Or j = 6 Or j = 8 Or j = 10 Then
                            ' Column 5: for j = 6 this reads box 53, category 6's employ t-value.
                            str_len = Len(txtReport(8 * j + 5).Text)
                            str_pos = Microsoft.VisualBasic.Left(txtReport(8 * j + 5).Text, 1)
                            If Microsoft.VisualBasic.Left(txtReport(8 * j + 5).Text, 1) = "(" Then
                                tval_num = Val(Mid(txtReport(8 * j + 5).Text, 2, str_len - 1))
                                If Math.Abs(tval_num) < 2 Then txtReport(8 * j + 5).ForeColor = System.Drawing.ColorTranslator.FromOle(255)
                            End If
                        End If
                        txtReport(8 * j + 5).Visible = True
                    Next j
                Case 7
                    If estatsumm7.RecordCount > 0 Then
                        estatsumm7.MoveFirst()
                        estatsumm7.MoveLast(0)
                        max_loop = estatsumm7.RecordCount

                    End If
                    estatsumm7.FindFirst("ID = 1")

                    'B estimate row
                    txtReport(14).Text = estatsumm7.Fields("alpha_par_value").Value
                    txtReport(22).Text = "(" & estatsumm7.Fields("alpha_t_val").Value & ")"
                    txtReport(30).Text = estatsumm7.Fields("beta_par_value").Value
                    txtReport(38).Text = "(" & estatsumm7.Fields("beta_t_val").Value & ")"
                    txtReport(46).Text = estatsumm7.Fields("employ_par_value").Value
                    txtReport(54).Text = "(" & estatsumm7.Fields("employ_t_val").Value & ")"
                    txtReport(62).Text = estatsumm7.Fields("totlnd_par_value").Value
                    txtReport(70).Text = "(" & estatsumm7.Fields("totlnd_t_val").Value & ")"
                    txtReport(78).Text = estatsumm7.Fields("lag_par_value").Value
                    txtReport(86).Text = "(" & estatsumm7.Fields("lag_t_val").Value & ")"

                    For j = 1 To 10 'counters in t-probs
                        If j = 2 Or j = 4 Or j = 6 Or j = 8 Or j = 10 Then
                            ' Column 6: for j = 6 this reads box 54, category 7's employ t-value.
                            str_len = Len(txtReport(8 * j + 6).Text)
                            str_pos = Microsoft.VisualBasic.Left(txtReport(8 * j + 6).Text, 1)
                            If Microsoft.VisualBasic.Left(txtReport(8 * j + 6).Text, 1) = "(" Then
                                tval_num = Val(Mid(txtReport(8 * j + 6).Text, 2, str_len - 1))
                                If Math.Abs(tval_num) < 2 Then txtReport(8 * j + 6).ForeColor = System.Drawing.ColorTranslator.FromOle(255)
                            End If
                        End If
                        txtReport(8 * j + 6).Visible = True
                    Next j
                Case 8
                    If estatsumm8.RecordCount > 0 Then
                        estatsumm8.MoveFirst()
                        estatsumm8.MoveLast(0)
                        max_loop = estatsumm8.RecordCount

                    End If
                    estatsumm8.FindFirst("ID = 1")

                    'B estimate row
                    txtReport(15).Text = estatsumm8.Fields("alpha_par_value").Value
                    txtReport(23).Text = "(" & estatsumm8.Fields("alpha_t_val").Value & ")"
                    txtReport(31).Text = estatsumm8.Fields("beta_par_value").Value
                    txtReport(39).Text = "(" & estatsumm8.Fields("beta_t_val").Value & ")"
                    txtReport(47).Text = estatsumm8.Fields("employ_par_value").Value
                    txtReport(55).Text = "(" & estatsumm8.Fields("employ_t_val").Value & ")"
                    txtReport(63).Text = estatsumm8.Fields("totlnd_par_value").Value
                    txtReport(71).Text = "(" & estatsumm8.Fields("totlnd_t_val").Value & ")"
                    txtReport(79).Text = estatsumm8.Fields("lag_par_value").Value
                    txtReport(87).Text = "(" & estatsumm8.Fields("lag_t_val").Value & ")"

                    For j = 1 To 10 'counters in t-probs
                        If j = 2 Or j = 4 Or j = 6 Or j = 8 Or j = 10 Then
                            ' Column 7, the last one: for j = 10 this reads box 87, the highest
                            ' index in the grid.
                            str_len = Len(txtReport(8 * j + 7).Text)
                            str_pos = Microsoft.VisualBasic.Left(txtReport(8 * j + 7).Text, 1)
                            If Microsoft.VisualBasic.Left(txtReport(8 * j + 7).Text, 1) = "(" Then
                                tval_num = Val(Mid(txtReport(8 * j + 7).Text, 2, str_len - 1))
                                If Math.Abs(tval_num) < 2 Then txtReport(8 * j + 7).ForeColor = System.Drawing.ColorTranslator.FromOle(255)
                            End If
                        End If
                        txtReport(8 * j + 7).Visible = True
                    Next j
            End Select

        Next i

        ' Scans every box, the category-name row included, for the red set above; because this
        ' runs after all columns are filled, a low t-value in any category brings up the note.
        For i = 0 To 87
            ' Converting the foreground colour back to an OLE value lets the test compare against
            ' the same 255 used when colouring.
            If System.Drawing.ColorTranslator.ToOle(txtReport(i).ForeColor) = 255 Then
                lblComment.Visible = True
                lblComment.Text = "T-values printed in Red indicate attractiveness variables which have no statistically significant influence on an employment type's location within the region."
                ' One red box is enough to show the note, so the scan stops at the first match;
                ' when no box is red, lblComment is left as it was before the call.
                Exit For
            End If
        Next
		
	End Sub
End Class
