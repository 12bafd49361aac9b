' Replaces the whole contents of the hstatsumm5 recordset with a row-for-row copy of
' hstatsumm_temp. numfile5 first empties the target by repeatedly deleting its first row. It then
' walks the source from its first row, adding one target row per source row and copying a fixed
' list of named fields into it. Both recordsets are module-level objects shared with the rest of
' hstatsumm, so they must be open and updatable before the call. Afterwards the target holds
' exactly the source's rows and the source cursor sits past its last row.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Partial Module hstatsumm
	
	''' <summary>
	''' Runs in two fixed phases, clear then copy, so rows already in hstatsumm5 never mix with the
	''' freshly copied ones.
	''' </summary>
	Private Sub numfile5()
		Dim i As Integer
		Dim j As Integer
		
		' Clearing is skipped when the target reports no rows, so an empty hstatsumm5 goes
		' straight to the copy phase.
		If hstatsumm5.RecordCount > 0 Then
			' For recordsets whose RecordCount only reflects rows visited so far, moving to the
			' last row makes the count the full total before it becomes the loop bound below.
			hstatsumm5.MoveFirst()
			hstatsumm5.MoveLast()
			
			' The upper bound is read once when the loop starts, so deleting rows does not shorten
			' it: with 3 rows the body runs 3 times and removes one row each pass, leaving the
			' table empty.
			For i = 1 To hstatsumm5.RecordCount
				' After Delete the current position is the removed row, so each pass repositions
				' on the first surviving row before deleting again.
				hstatsumm5.MoveFirst()
				hstatsumm5.Delete()
			Next i
			hstatsumm_temp.MoveFirst()
		End If
		
		' The source is rewound on both paths, so copying starts at its first row even when the
		' clearing block was skipped.
		hstatsumm_temp.MoveFirst()
		' As above, the bound is fixed on entry: 4 source rows give exactly 4 AddNew/Update pairs
		' and 4 MoveNext calls.
		For j = 1 To hstatsumm_temp.RecordCount
			' AddNew opens a buffered new row; the field assignments that follow fill that buffer
			' and nothing is stored until Update.
			hstatsumm5.AddNew()
            ' Each field is matched by name, so both tables must contain every name used here; a
            ' name missing from either side raises an error partway through a row, after earlier
            ' rows were already committed.
            hstatsumm5.Fields("uniform_dist").Value = hstatsumm_temp.Fields("uniform_dist").Value
            hstatsumm5.Fields("perfect_dist").Value = hstatsumm_temp.Fields("perfect_dist").Value
            hstatsumm5.Fields("max_search").Value = hstatsumm_temp.Fields("max_search").Value
            hstatsumm5.Fields("startval1").Value = hstatsumm_temp.Fields("startval1").Value
            hstatsumm5.Fields("startval2").Value = hstatsumm_temp.Fields("startval2").Value
            hstatsumm5.Fields("startval3").Value = hstatsumm_temp.Fields("startval3").Value
            hstatsumm5.Fields("startval4").Value = hstatsumm_temp.Fields("startval4").Value
            hstatsumm5.Fields("startval5").Value = hstatsumm_temp.Fields("startval5").Value
            hstatsumm5.Fields("startval6").Value = hstatsumm_temp.Fields("startval6").Value
            hstatsumm5.Fields("startval7").Value = hstatsumm_temp.Fields("startval7").Value
            hstatsumm5.Fields("startval8").Value = hstatsumm_temp.Fields("startval8").Value
            hstatsumm5.Fields("startval9").Value = hstatsumm_temp.Fields("startval9").Value
            hstatsumm5.Fields("startval10").Value = hstatsumm_temp.Fields("startval10").Value
            hstatsumm5.Fields("startval11").Value = hstatsumm_temp.Fields("startval11").Value
            hstatsumm5.Fields("startval12").Value = hstatsumm_temp.Fields("startval12").Value
            hstatsumm5.Fields("startval13").Value = hstatsumm_temp.Fields("startval13").Value
            hstatsumm5.Fields("startval14").Value = hstatsumm_temp.Fields("startval14").Value
            ' From here the columns come in groups per parameter: a parameter value, its standard
            ' error and its t value, repeated for alpha, beta, vacdev, perdev, reslnd and hh1 to
            ' hh8.
            hstatsumm5.Fields("final_criterion").Value = hstatsumm_temp.Fields("final_criterion").Value
            hstatsumm5.Fields("alpha_par_value").Value = hstatsumm_temp.Fields("alpha_par_value").Value
            hstatsumm5.Fields("alpha_std_err").Value = hstatsumm_temp.Fields("alpha_std_err").Value
            hstatsumm5.Fields("alpha_t_val").Value = hstatsumm_temp.Fields("alpha_t_val").Value
            hstatsumm5.Fields("beta_par_value").Value = hstatsumm_temp.Fields("beta_par_value").Value
            hstatsumm5.Fields("beta_std_err").Value = hstatsumm_temp.Fields("beta_std_err").Value
            hstatsumm5.Fields("beta_t_val").Value = hstatsumm_temp.Fields("beta_t_val").Value
            hstatsumm5.Fields("vacdev_par_value").Value = hstatsumm_temp.Fields("vacdev_par_value").Value
            hstatsumm5.Fields("vacdev_std_err").Value = hstatsumm_temp.Fields("vacdev_std_err").Value
            hstatsumm5.Fields("vacdev_t_val").Value = hstatsumm_temp.Fields("vacdev_t_val").Value
            hstatsumm5.Fields("perdev_par_value").Value = hstatsumm_temp.Fields("perdev_par_value").Value
            hstatsumm5.Fields("perdev_std_err").Value = hstatsumm_temp.Fields("perdev_std_err").Value
            hstatsumm5.Fields("perdev_t_val").Value = hstatsumm_temp.Fields("perdev_t_val").Value
            hstatsumm5.Fields("reslnd_par_value").Value = hstatsumm_temp.Fields("reslnd_par_value").Value
            hstatsumm5.Fields("reslnd_std_err").Value = hstatsumm_temp.Fields("reslnd_std_err").Value
            hstatsumm5.Fields("reslnd_t_val").Value = hstatsumm_temp.Fields("reslnd_t_val").Value
            hstatsumm5.Fields("hh1_par_value").Value = hstatsumm_temp.Fields("hh1_par_value").Value
            hstatsumm5.Fields("hh1_std_err").Value = hstatsumm_temp.Fields("hh1_std_err").Value
            hstatsumm5.Fields("hh1_t_val").Value = hstatsumm_temp.Fields("hh1_t_val").Value
            hstatsumm5.Fields("hh2_par_value").Value = hstatsumm_temp.Fields("hh2_par_value").Value
            hstatsumm5.Fields("hh2_std_err").Value = hstatsumm_temp.Fields("hh2_std_err").Value
            hstatsumm5.Fields("hh2_t_val").Value = hstatsumm_temp.Fields("hh2_t_val").Value
            hstatsumm5.Fields("hh3_par_value").Value = hstatsumm_temp.Fields("hh3_par_value").Value
            hstatsumm5.Fields("hh3_std_err").Value = hstatsumm_temp.Fields("hh3_std_err").Value
            hstatsumm5.Fields("hh3_t_val").Value = hstatsumm_temp.Fields("hh3_t_val").Value
            hstatsumm5.Fields("hh4_par_value").Value = hstatsumm_temp.Fields("hh4_par_value").Value
            hstatsumm5.Fields("hh4_std_err").Value = hstatsumm_temp.Fields("hh4_std_err").Value
            hstatsumm5.Fields("hh4_t_val").Value = hstatsumm_temp.Fields("hh4_t_val").Value
            hstatsumm5.Fields("hh5_par_value").Value = hstatsumm_temp.Fields("hh5_par_value").Value
            hstatsumm5.Fields("hh5_std_err").Value = hstatsumm_temp.Fields("hh5_std_err").Value
            hstatsumm5.Fields("hh5_t_val").Value = hstatsumm_temp.Fields("hh5_t_val").Value
            hstatsumm5.Fields("hh6_par_value").Value = hstatsumm_temp.Fields("hh6_par_value").Value
            hstatsumm5.Fields("hh6_std_err").Value = hstatsumm_temp.Fields("hh6_std_err").Value
            hstatsumm5.Fields("hh6_t_val").Value = hstatsumm_temp.Fields("hh6_t_val").Value
            hstatsumm5.Fields("hh7_par_value").Value = hstatsumm_temp.Fields("hh7_par_value").Value
            hstatsumm5.Fields("hh7_std_err").Value = hstatsumm_temp.Fields("hh7_std_err").Value
            hstatsumm5.Fields("hh7_t_val").Value = hstatsumm_temp.Fields("hh7_t_val").Value
            hstatsumm5.Fields("hh8_par_value").Value = hstatsumm_temp.Fields("hh8_par_value").Value
            hstatsumm5.Fields("hh8_std_err").Value = hstatsumm_temp.Fields("hh8_std_err").Value
            hstatsumm5.Fields("hh8_t_val").Value = hstatsumm_temp.Fields("hh8_t_val").Value
            ' Fit measures follow, then an average-elasticity and standard-deviation pair per
            ' parameter; the order inside a pair varies, which has no effect because every
            ' assignment is independent and addressed by name.
            hstatsumm5.Fields("r_squared").Value = hstatsumm_temp.Fields("r_squared").Value
            hstatsumm5.Fields("bw_likelihood").Value = hstatsumm_temp.Fields("bw_likelihood").Value
            hstatsumm5.Fields("imp_avg_elas").Value = hstatsumm_temp.Fields("imp_avg_elas").Value
            hstatsumm5.Fields("imp_std_dev").Value = hstatsumm_temp.Fields("imp_std_dev").Value
            hstatsumm5.Fields("vacdev_avg_elas").Value = hstatsumm_temp.Fields("vacdev_avg_elas").Value
            hstatsumm5.Fields("vacdev_std_dev").Value = hstatsumm_temp.Fields("vacdev_std_dev").Value
            hstatsumm5.Fields("perdev_avg_elas").Value = hstatsumm_temp.Fields("perdev_avg_elas").Value
            hstatsumm5.Fields("perdev_std_dev").Value = hstatsumm_temp.Fields("perdev_std_dev").Value
            hstatsumm5.Fields("reslnd_avg_elas").Value = hstatsumm_temp.Fields("reslnd_avg_elas").Value
            hstatsumm5.Fields("reslnd_std_dev").Value = hstatsumm_temp.Fields("reslnd_std_dev").Value
            hstatsumm5.Fields("hh1_avg_elas").Value = hstatsumm_temp.Fields("hh1_avg_elas").Value
            hstatsumm5.Fields("hh1_std_dev").Value = hstatsumm_temp.Fields("hh1_std_dev").Value
            hstatsumm5.Fields("hh2_std_dev").Value = hstatsumm_temp.Fields("hh2_std_dev").Value
            hstatsumm5.Fields("hh2_avg_elas").Value = hstatsumm_temp.Fields("hh2_avg_elas").Value
            hstatsumm5.Fields("hh3_avg_elas").Value = hstatsumm_temp.Fields("hh3_avg_elas").Value
            hstatsumm5.Fields("hh3_std_dev").Value = hstatsumm_temp.Fields("hh3_std_dev").Value
            hstatsumm5.Fields("hh4_std_dev").Value = hstatsumm_temp.Fields("hh4_std_dev").Value
            hstatsumm5.Fields("hh4_avg_elas").Value = hstatsumm_temp.Fields("hh4_avg_elas").Value
            hstatsumm5.Fields("hh5_std_dev").Value = hstatsumm_temp.Fields("hh5_std_dev").Value
            hstatsumm5.Fields("hh5_avg_elas").Value = hstatsumm_temp.Fields("hh5_avg_elas").Value
            hstatsumm5.Fields("hh6_std_dev").Value = hstatsumm_temp.Fields("hh6_std_dev").Value
            hstatsumm5.Fields("hh6_avg_elas").Value = hstatsumm_temp.Fields("hh6_avg_elas").Value
            hstatsumm5.Fields("hh7_std_dev").Value = hstatsumm_temp.Fields("hh7_std_dev").Value
            hstatsumm5.Fields("hh7_avg_elas").Value = hstatsumm_temp.Fields("hh7_avg_elas").Value
            hstatsumm5.Fields("hh8_std_dev").Value = hstatsumm_temp.Fields("hh8_std_dev").Value
            hstatsumm5.Fields("hh8_avg_elas").Value = hstatsumm_temp.Fields("hh8_avg_elas").Value
            hstatsumm5.Fields("lambda_avg_elas").Value = hstatsumm_temp.Fields("lambda_avg_elas").Value
            hstatsumm5.Fields("lambda_std_dev").Value = hstatsumm_temp.Fields("lambda_std_dev").Value
            ' The percentage-error columns and marmo are copied unchanged, like every other field,
            ' with no conversion or checking of their values.
            hstatsumm5.Fields("abs_pct_err").Value = hstatsumm_temp.Fields("abs_pct_err").Value
            hstatsumm5.Fields("mape_largest").Value = hstatsumm_temp.Fields("mape_largest").Value
            hstatsumm5.Fields("mape_smallest").Value = hstatsumm_temp.Fields("mape_smallest").Value
            hstatsumm5.Fields("marmo").Value = hstatsumm_temp.Fields("marmo").Value
            hstatsumm5.Fields("mape_region_smallest").Value = hstatsumm_temp.Fields("mape_region_smallest").Value
            hstatsumm5.Fields("mape_region_largest").Value = hstatsumm_temp.Fields("mape_region_largest").Value
            ' The lambda value, error and t value come last, after lambda's elasticity pair; their
            ' position in the list does not affect the stored row.
            hstatsumm5.Fields("lambda_par_value").Value = hstatsumm_temp.Fields("lambda_par_value").Value
            hstatsumm5.Fields("lambda_std_err").Value = hstatsumm_temp.Fields("lambda_std_err").Value
            hstatsumm5.Fields("lambda_t_val").Value = hstatsumm_temp.Fields("lambda_t_val").Value
			' Update commits the buffered row; it has to run before the next AddNew and before the
			' source cursor moves, or the values assigned for this row would not be kept.
			hstatsumm5.Update()
			
			' Advancing the source pairs the next pass with the next source row; after the final
			' pass the cursor is past the last row, and later code must reposition it before
			' reading hstatsumm_temp again.
			hstatsumm_temp.MoveNext()
		Next j
		
	End Sub
End Module
