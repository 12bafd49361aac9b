' Replaces everything in the DAO recordset hstatsumm7 with a column-by-column copy of the rows in
' hstatsumm_temp. Neither recordset is declared in this procedure, so both stay as module state of
' hstatsumm. numfile7 only moves their cursors, deletes rows and appends rows. It first empties
' hstatsumm7, then walks hstatsumm_temp from its first row, adding and committing one hstatsumm7
' row per source row. The copy needs every named column to exist in both recordsets, because the
' Fields collection raises an error for an unknown name.
Imports DAO
Imports System.Math
Imports VB = Microsoft.VisualBasic
Imports System.Runtime.InteropServices
Partial Module hstatsumm

	''' <summary>
	''' Clears hstatsumm7 and then refills it from hstatsumm_temp, leaving the cursor of
	''' hstatsumm_temp past its last copied row.
	''' </summary>
	Private Sub numfile7()

		' Skips the delete pass when hstatsumm7 is empty, because MoveFirst on an empty recordset
		' raises a no-current-record error.
		If hstatsumm7.RecordCount > 0 Then 'delete everything in hstatsumm7
			hstatsumm7.MoveFirst()
			' On a DAO dynaset or snapshot, RecordCount counts only the rows visited so far, and
			' moving to the last row makes it the full total. For example, a five-row table may
			' report 1 right after opening and 5 after MoveLast, so the loop below runs five
			' times.
			hstatsumm7.MoveLast(0)
			Dim numrecs As Integer = hstatsumm7.RecordCount
			For var As Integer = 1 To numrecs
				' Delete leaves no current record, so each pass moves back to the first remaining
				' row before deleting it. Calling Delete twice without a move would fail on the
				' already-deleted row.
				hstatsumm7.MoveFirst()
				hstatsumm7.Delete()
			Next var
			hstatsumm_temp.MoveFirst()
		End If

		' This runs whether or not hstatsumm7 had rows, and it expects hstatsumm_temp to hold at
		' least one record, since MoveFirst on an empty recordset raises an error.
		hstatsumm_temp.MoveFirst()
		' The upper bound is read once when the loop starts. Rows appended to hstatsumm7 inside
		' the loop do not change it, and each pass copies exactly one source row.
		For var As Integer = 1 To hstatsumm_temp.RecordCount
			' AddNew opens an edit buffer for a new row. The field assignments below fill only
			' that buffer until Update commits it.
			hstatsumm7.AddNew()
			' Column names are identical on both sides and are copied one to one, so a column
			' added to the table needs its own assignment line here or it stays empty in the copy.
			hstatsumm7.Fields("uniform_dist").Value = hstatsumm_temp.Fields("uniform_dist").Value
			hstatsumm7.Fields("perfect_dist").Value = hstatsumm_temp.Fields("perfect_dist").Value
			hstatsumm7.Fields("max_search").Value = hstatsumm_temp.Fields("max_search").Value
			hstatsumm7.Fields("startval1").Value = hstatsumm_temp.Fields("startval1").Value
			hstatsumm7.Fields("startval2").Value = hstatsumm_temp.Fields("startval2").Value
			hstatsumm7.Fields("startval3").Value = hstatsumm_temp.Fields("startval3").Value
			hstatsumm7.Fields("startval4").Value = hstatsumm_temp.Fields("startval4").Value
			hstatsumm7.Fields("startval5").Value = hstatsumm_temp.Fields("startval5").Value
			hstatsumm7.Fields("startval6").Value = hstatsumm_temp.Fields("startval6").Value
			hstatsumm7.Fields("startval7").Value = hstatsumm_temp.Fields("startval7").Value
			hstatsumm7.Fields("startval8").Value = hstatsumm_temp.Fields("startval8").Value
			hstatsumm7.Fields("startval9").Value = hstatsumm_temp.Fields("startval9").Value
			hstatsumm7.Fields("startval10").Value = hstatsumm_temp.Fields("startval10").Value
			hstatsumm7.Fields("startval11").Value = hstatsumm_temp.Fields("startval11").Value
			hstatsumm7.Fields("startval12").Value = hstatsumm_temp.Fields("startval12").Value
			hstatsumm7.Fields("startval13").Value = hstatsumm_temp.Fields("startval13").Value
			hstatsumm7.Fields("startval14").Value = hstatsumm_temp.Fields("startval14").Value
			' From here the values come in groups for each term: parameter value, standard error
			' and t value, first for alpha and beta, then vacdev, perdev, reslnd and hh1 to hh8,
			' with lambda's group near the end.
			hstatsumm7.Fields("final_criterion").Value = hstatsumm_temp.Fields("final_criterion").Value
			hstatsumm7.Fields("alpha_par_value").Value = hstatsumm_temp.Fields("alpha_par_value").Value
			hstatsumm7.Fields("alpha_std_err").Value = hstatsumm_temp.Fields("alpha_std_err").Value
			hstatsumm7.Fields("alpha_t_val").Value = hstatsumm_temp.Fields("alpha_t_val").Value

			hstatsumm7.Fields("beta_par_value").Value = hstatsumm_temp.Fields("beta_par_value").Value
			hstatsumm7.Fields("beta_std_err").Value = hstatsumm_temp.Fields("beta_std_err").Value
			hstatsumm7.Fields("beta_t_val").Value = hstatsumm_temp.Fields("beta_t_val").Value

			hstatsumm7.Fields("vacdev_par_value").Value = hstatsumm_temp.Fields("vacdev_par_value").Value
			hstatsumm7.Fields("vacdev_std_err").Value = hstatsumm_temp.Fields("vacdev_std_err").Value
			hstatsumm7.Fields("vacdev_t_val").Value = hstatsumm_temp.Fields("vacdev_t_val").Value

			hstatsumm7.Fields("perdev_par_value").Value = hstatsumm_temp.Fields("perdev_par_value").Value
			hstatsumm7.Fields("perdev_std_err").Value = hstatsumm_temp.Fields("perdev_std_err").Value
			hstatsumm7.Fields("perdev_t_val").Value = hstatsumm_temp.Fields("perdev_t_val").Value

			hstatsumm7.Fields("reslnd_par_value").Value = hstatsumm_temp.Fields("reslnd_par_value").Value
			hstatsumm7.Fields("reslnd_std_err").Value = hstatsumm_temp.Fields("reslnd_std_err").Value
			hstatsumm7.Fields("reslnd_t_val").Value = hstatsumm_temp.Fields("reslnd_t_val").Value

			hstatsumm7.Fields("hh1_par_value").Value = hstatsumm_temp.Fields("hh1_par_value").Value
			hstatsumm7.Fields("hh1_std_err").Value = hstatsumm_temp.Fields("hh1_std_err").Value
			hstatsumm7.Fields("hh1_t_val").Value = hstatsumm_temp.Fields("hh1_t_val").Value

			hstatsumm7.Fields("hh2_par_value").Value = hstatsumm_temp.Fields("hh2_par_value").Value
			hstatsumm7.Fields("hh2_std_err").Value = hstatsumm_temp.Fields("hh2_std_err").Value
			hstatsumm7.Fields("hh2_t_val").Value = hstatsumm_temp.Fields("hh2_t_val").Value

			hstatsumm7.Fields("hh3_par_value").Value = hstatsumm_temp.Fields("hh3_par_value").Value
			hstatsumm7.Fields("hh3_std_err").Value = hstatsumm_temp.Fields("hh3_std_err").Value
			hstatsumm7.Fields("hh3_t_val").Value = hstatsumm_temp.Fields("hh3_t_val").Value

			hstatsumm7.Fields("hh4_par_value").Value = hstatsumm_temp.Fields("hh4_par_value").Value
			hstatsumm7.Fields("hh4_std_err").Value = hstatsumm_temp.Fields("hh4_std_err").Value
			hstatsumm7.Fields("hh4_t_val").Value = hstatsumm_temp.Fields("hh4_t_val").Value

			hstatsumm7.Fields("hh5_par_value").Value = hstatsumm_temp.Fields("hh5_par_value").Value
			hstatsumm7.Fields("hh5_std_err").Value = hstatsumm_temp.Fields("hh5_std_err").Value
			hstatsumm7.Fields("hh5_t_val").Value = hstatsumm_temp.Fields("hh5_t_val").Value

			hstatsumm7.Fields("hh6_par_value").Value = hstatsumm_temp.Fields("hh6_par_value").Value
			hstatsumm7.Fields("hh6_std_err").Value = hstatsumm_temp.Fields("hh6_std_err").Value
			hstatsumm7.Fields("hh6_t_val").Value = hstatsumm_temp.Fields("hh6_t_val").Value

			hstatsumm7.Fields("hh7_par_value").Value = hstatsumm_temp.Fields("hh7_par_value").Value
			hstatsumm7.Fields("hh7_std_err").Value = hstatsumm_temp.Fields("hh7_std_err").Value
			hstatsumm7.Fields("hh7_t_val").Value = hstatsumm_temp.Fields("hh7_t_val").Value

			hstatsumm7.Fields("hh8_par_value").Value = hstatsumm_temp.Fields("hh8_par_value").Value
			hstatsumm7.Fields("hh8_std_err").Value = hstatsumm_temp.Fields("hh8_std_err").Value
			hstatsumm7.Fields("hh8_t_val").Value = hstatsumm_temp.Fields("hh8_t_val").Value

			' The order of assignments inside the buffer does not matter, for example hh2_std_dev
			' before hh2_avg_elas. All values are written together when Update runs.
			hstatsumm7.Fields("r_squared").Value = hstatsumm_temp.Fields("r_squared").Value
			hstatsumm7.Fields("bw_likelihood").Value = hstatsumm_temp.Fields("bw_likelihood").Value
			hstatsumm7.Fields("imp_avg_elas").Value = hstatsumm_temp.Fields("imp_avg_elas").Value
			hstatsumm7.Fields("imp_std_dev").Value = hstatsumm_temp.Fields("imp_std_dev").Value
			hstatsumm7.Fields("vacdev_avg_elas").Value = hstatsumm_temp.Fields("vacdev_avg_elas").Value
			hstatsumm7.Fields("vacdev_std_dev").Value = hstatsumm_temp.Fields("vacdev_std_dev").Value
			hstatsumm7.Fields("perdev_avg_elas").Value = hstatsumm_temp.Fields("perdev_avg_elas").Value
			hstatsumm7.Fields("perdev_std_dev").Value = hstatsumm_temp.Fields("perdev_std_dev").Value
			hstatsumm7.Fields("reslnd_avg_elas").Value = hstatsumm_temp.Fields("reslnd_avg_elas").Value
			hstatsumm7.Fields("reslnd_std_dev").Value = hstatsumm_temp.Fields("reslnd_std_dev").Value
			hstatsumm7.Fields("hh1_avg_elas").Value = hstatsumm_temp.Fields("hh1_avg_elas").Value
			hstatsumm7.Fields("hh1_std_dev").Value = hstatsumm_temp.Fields("hh1_std_dev").Value
			hstatsumm7.Fields("hh2_std_dev").Value = hstatsumm_temp.Fields("hh2_std_dev").Value
			hstatsumm7.Fields("hh2_avg_elas").Value = hstatsumm_temp.Fields("hh2_avg_elas").Value
			hstatsumm7.Fields("hh3_avg_elas").Value = hstatsumm_temp.Fields("hh3_avg_elas").Value
			hstatsumm7.Fields("hh3_std_dev").Value = hstatsumm_temp.Fields("hh3_std_dev").Value
			hstatsumm7.Fields("hh4_std_dev").Value = hstatsumm_temp.Fields("hh4_std_dev").Value
			hstatsumm7.Fields("hh4_avg_elas").Value = hstatsumm_temp.Fields("hh4_avg_elas").Value
			hstatsumm7.Fields("hh5_std_dev").Value = hstatsumm_temp.Fields("hh5_std_dev").Value
			hstatsumm7.Fields("hh5_avg_elas").Value = hstatsumm_temp.Fields("hh5_avg_elas").Value
			hstatsumm7.Fields("hh6_std_dev").Value = hstatsumm_temp.Fields("hh6_std_dev").Value
			hstatsumm7.Fields("hh6_avg_elas").Value = hstatsumm_temp.Fields("hh6_avg_elas").Value
			hstatsumm7.Fields("hh7_std_dev").Value = hstatsumm_temp.Fields("hh7_std_dev").Value
			hstatsumm7.Fields("hh7_avg_elas").Value = hstatsumm_temp.Fields("hh7_avg_elas").Value
			hstatsumm7.Fields("hh8_std_dev").Value = hstatsumm_temp.Fields("hh8_std_dev").Value
			hstatsumm7.Fields("hh8_avg_elas").Value = hstatsumm_temp.Fields("hh8_avg_elas").Value
			hstatsumm7.Fields("lambda_avg_elas").Value = hstatsumm_temp.Fields("lambda_avg_elas").Value
			hstatsumm7.Fields("lambda_std_dev").Value = hstatsumm_temp.Fields("lambda_std_dev").Value
			hstatsumm7.Fields("abs_pct_err").Value = hstatsumm_temp.Fields("abs_pct_err").Value
			hstatsumm7.Fields("mape_largest").Value = hstatsumm_temp.Fields("mape_largest").Value
			hstatsumm7.Fields("mape_smallest").Value = hstatsumm_temp.Fields("mape_smallest").Value
			hstatsumm7.Fields("marmo").Value = hstatsumm_temp.Fields("marmo").Value
			hstatsumm7.Fields("mape_region_smallest").Value = hstatsumm_temp.Fields("mape_region_smallest").Value
			hstatsumm7.Fields("mape_region_largest").Value = hstatsumm_temp.Fields("mape_region_largest").Value
			hstatsumm7.Fields("lambda_par_value").Value = hstatsumm_temp.Fields("lambda_par_value").Value
			hstatsumm7.Fields("lambda_std_err").Value = hstatsumm_temp.Fields("lambda_std_err").Value
			hstatsumm7.Fields("lambda_t_val").Value = hstatsumm_temp.Fields("lambda_t_val").Value

			' dbUpdateRegular writes the buffered row immediately. The False argument does not
			' force the write over changes made by others. Without this call, the next AddNew
			' would discard the buffered row.
			hstatsumm7.Update(UpdateTypeEnum.dbUpdateRegular, False)

			' Advances the source cursor only after the target row is committed. After the final
			' pass, hstatsumm_temp sits at EOF, and any later reader must reposition it first.
			hstatsumm_temp.MoveNext()
		Next var

	End Sub

End Module
