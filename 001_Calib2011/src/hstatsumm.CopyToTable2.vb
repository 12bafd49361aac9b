' Replaces the contents of the hstatsumm2 recordset with a copy of every row in hstatsumm_temp,
' both of which are shared at module level rather than passed in. numfile2 first empties
' hstatsumm2 by repeatedly deleting its first row, then walks hstatsumm_temp from its first row
' and appends one new hstatsumm2 row per source row. Each copied row carries the same named
' columns: fourteen startval columns, a par_value, std_err and t_val triple for each of alpha,
' beta, vacdev, perdev, reslnd, hh1 to hh8 and lambda, avg_elas and std_dev pairs, and summary
' columns. Both recordsets must be open and expose these column names before the call.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic
Imports VB = Microsoft.VisualBasic


Partial Module hstatsumm

    ''' <summary>
    ''' Private, so only code in the hstatsumm module can call it; it takes no arguments and returns
    ''' nothing, working entirely through the two shared recordsets.
    ''' </summary>
    Private Sub numfile2()

        ' counter is only a loop index, reused by the delete loop and the copy loop; neither loop
        ' body reads its value.
        Dim counter As Integer

        'delete all previous records
        If hstatsumm2.RecordCount > 0 Then
            ' Skipped when hstatsumm2 is already empty, so no navigation is attempted on a
            ' recordset with no rows. The move to the first row and then the last happens before
            ' the count is read, so RecordCount is taken after the whole set has been walked.
            hstatsumm2.MoveFirst()
            hstatsumm2.MoveLast(0)
            Dim recs As Integer
            ' recs fixes the number of deletions before any row is removed; with three rows the
            ' loop runs three times and leaves the table empty.
            recs = hstatsumm2.RecordCount
            For counter = 1 To recs
                ' Each pass repositions to the first row before deleting, because after a Delete
                ' the current position still refers to the row just removed. Always taking the
                ' first row means the loop needs no forward stepping and does not depend on where
                ' the previous delete left the cursor.
                hstatsumm2.MoveFirst()
                hstatsumm2.Delete()
            Next counter
            hstatsumm_temp.MoveFirst()
        End If

        ' The copy starts from the first source row, so rows are appended in the source
        ' recordset's own order.
        hstatsumm_temp.MoveFirst()
        ' The upper bound is evaluated once when the loop starts, so the number of copies equals
        ' the source row count at that moment; with zero source rows the body never runs.
        For counter = 1 To hstatsumm_temp.RecordCount

            ' AddNew opens a blank pending row in hstatsumm2; the assignments below only fill it,
            ' and nothing is stored until Update.
            hstatsumm2.AddNew()
            ' Each column is copied by matching name with the value passed through as is, so both
            ' recordsets must expose every one of these names or the lookup fails.
            hstatsumm2.Fields("uniform_dist").Value = hstatsumm_temp.Fields("uniform_dist").Value
            hstatsumm2.Fields("perfect_dist").Value = hstatsumm_temp.Fields("perfect_dist").Value
            hstatsumm2.Fields("max_search").Value = hstatsumm_temp.Fields("max_search").Value
            ' startval1 to startval14 are fourteen separate columns, each copied on its own line.
            hstatsumm2.Fields("startval1").Value = hstatsumm_temp.Fields("startval1").Value
            hstatsumm2.Fields("startval2").Value = hstatsumm_temp.Fields("startval2").Value
            hstatsumm2.Fields("startval3").Value = hstatsumm_temp.Fields("startval3").Value
            hstatsumm2.Fields("startval4").Value = hstatsumm_temp.Fields("startval4").Value
            hstatsumm2.Fields("startval5").Value = hstatsumm_temp.Fields("startval5").Value
            hstatsumm2.Fields("startval6").Value = hstatsumm_temp.Fields("startval6").Value
            hstatsumm2.Fields("startval7").Value = hstatsumm_temp.Fields("startval7").Value
            hstatsumm2.Fields("startval8").Value = hstatsumm_temp.Fields("startval8").Value
            hstatsumm2.Fields("startval9").Value = hstatsumm_temp.Fields("startval9").Value
            hstatsumm2.Fields("startval10").Value = hstatsumm_temp.Fields("startval10").Value
            hstatsumm2.Fields("startval11").Value = hstatsumm_temp.Fields("startval11").Value
            hstatsumm2.Fields("startval12").Value = hstatsumm_temp.Fields("startval12").Value
            hstatsumm2.Fields("startval13").Value = hstatsumm_temp.Fields("startval13").Value
            hstatsumm2.Fields("startval14").Value = hstatsumm_temp.Fields("startval14").Value
            hstatsumm2.Fields("final_criterion").Value = hstatsumm_temp.Fields("final_criterion").Value
            hstatsumm2.Fields("alpha_par_value").Value = hstatsumm_temp.Fields("alpha_par_value").Value
            hstatsumm2.Fields("alpha_std_err").Value = hstatsumm_temp.Fields("alpha_std_err").Value
            hstatsumm2.Fields("alpha_t_val").Value = hstatsumm_temp.Fields("alpha_t_val").Value
            hstatsumm2.Fields("beta_par_value").Value = hstatsumm_temp.Fields("beta_par_value").Value
            hstatsumm2.Fields("beta_std_err").Value = hstatsumm_temp.Fields("beta_std_err").Value
            hstatsumm2.Fields("beta_t_val").Value = hstatsumm_temp.Fields("beta_t_val").Value
            hstatsumm2.Fields("vacdev_par_value").Value = hstatsumm_temp.Fields("vacdev_par_value").Value
            hstatsumm2.Fields("vacdev_std_err").Value = hstatsumm_temp.Fields("vacdev_std_err").Value
            hstatsumm2.Fields("vacdev_t_val").Value = hstatsumm_temp.Fields("vacdev_t_val").Value
            hstatsumm2.Fields("perdev_par_value").Value = hstatsumm_temp.Fields("perdev_par_value").Value
            hstatsumm2.Fields("perdev_std_err").Value = hstatsumm_temp.Fields("perdev_std_err").Value
            hstatsumm2.Fields("perdev_t_val").Value = hstatsumm_temp.Fields("perdev_t_val").Value
            hstatsumm2.Fields("reslnd_par_value").Value = hstatsumm_temp.Fields("reslnd_par_value").Value
            hstatsumm2.Fields("reslnd_std_err").Value = hstatsumm_temp.Fields("reslnd_std_err").Value
            hstatsumm2.Fields("reslnd_t_val").Value = hstatsumm_temp.Fields("reslnd_t_val").Value
            hstatsumm2.Fields("hh1_par_value").Value = hstatsumm_temp.Fields("hh1_par_value").Value
            hstatsumm2.Fields("hh1_std_err").Value = hstatsumm_temp.Fields("hh1_std_err").Value
            hstatsumm2.Fields("hh1_t_val").Value = hstatsumm_temp.Fields("hh1_t_val").Value
            hstatsumm2.Fields("hh2_par_value").Value = hstatsumm_temp.Fields("hh2_par_value").Value
            hstatsumm2.Fields("hh2_std_err").Value = hstatsumm_temp.Fields("hh2_std_err").Value
            hstatsumm2.Fields("hh2_t_val").Value = hstatsumm_temp.Fields("hh2_t_val").Value
            hstatsumm2.Fields("hh3_par_value").Value = hstatsumm_temp.Fields("hh3_par_value").Value
            hstatsumm2.Fields("hh3_std_err").Value = hstatsumm_temp.Fields("hh3_std_err").Value
            hstatsumm2.Fields("hh3_t_val").Value = hstatsumm_temp.Fields("hh3_t_val").Value
            hstatsumm2.Fields("hh4_par_value").Value = hstatsumm_temp.Fields("hh4_par_value").Value
            hstatsumm2.Fields("hh4_std_err").Value = hstatsumm_temp.Fields("hh4_std_err").Value
            hstatsumm2.Fields("hh4_t_val").Value = hstatsumm_temp.Fields("hh4_t_val").Value
            hstatsumm2.Fields("hh5_par_value").Value = hstatsumm_temp.Fields("hh5_par_value").Value
            hstatsumm2.Fields("hh5_std_err").Value = hstatsumm_temp.Fields("hh5_std_err").Value
            hstatsumm2.Fields("hh5_t_val").Value = hstatsumm_temp.Fields("hh5_t_val").Value
            hstatsumm2.Fields("hh6_par_value").Value = hstatsumm_temp.Fields("hh6_par_value").Value
            hstatsumm2.Fields("hh6_std_err").Value = hstatsumm_temp.Fields("hh6_std_err").Value
            hstatsumm2.Fields("hh6_t_val").Value = hstatsumm_temp.Fields("hh6_t_val").Value
            hstatsumm2.Fields("hh7_par_value").Value = hstatsumm_temp.Fields("hh7_par_value").Value
            hstatsumm2.Fields("hh7_std_err").Value = hstatsumm_temp.Fields("hh7_std_err").Value
            hstatsumm2.Fields("hh7_t_val").Value = hstatsumm_temp.Fields("hh7_t_val").Value
            hstatsumm2.Fields("hh8_par_value").Value = hstatsumm_temp.Fields("hh8_par_value").Value
            hstatsumm2.Fields("hh8_std_err").Value = hstatsumm_temp.Fields("hh8_std_err").Value
            hstatsumm2.Fields("hh8_t_val").Value = hstatsumm_temp.Fields("hh8_t_val").Value
            hstatsumm2.Fields("r_squared").Value = hstatsumm_temp.Fields("r_squared").Value
            hstatsumm2.Fields("bw_likelihood").Value = hstatsumm_temp.Fields("bw_likelihood").Value
            hstatsumm2.Fields("imp_avg_elas").Value = hstatsumm_temp.Fields("imp_avg_elas").Value
            hstatsumm2.Fields("imp_std_dev").Value = hstatsumm_temp.Fields("imp_std_dev").Value
            hstatsumm2.Fields("vacdev_avg_elas").Value = hstatsumm_temp.Fields("vacdev_avg_elas").Value
            hstatsumm2.Fields("vacdev_std_dev").Value = hstatsumm_temp.Fields("vacdev_std_dev").Value
            hstatsumm2.Fields("perdev_avg_elas").Value = hstatsumm_temp.Fields("perdev_avg_elas").Value
            hstatsumm2.Fields("perdev_std_dev").Value = hstatsumm_temp.Fields("perdev_std_dev").Value
            hstatsumm2.Fields("reslnd_avg_elas").Value = hstatsumm_temp.Fields("reslnd_avg_elas").Value
            hstatsumm2.Fields("reslnd_std_dev").Value = hstatsumm_temp.Fields("reslnd_std_dev").Value
            ' From hh2 onward several std_dev and avg_elas pairs are assigned in the reverse order
            ' of hh1; since each field is set by name on the same pending row before Update, the
            ' order of these assignments does not change the stored row.
            hstatsumm2.Fields("hh1_avg_elas").Value = hstatsumm_temp.Fields("hh1_avg_elas").Value
            hstatsumm2.Fields("hh1_std_dev").Value = hstatsumm_temp.Fields("hh1_std_dev").Value
            hstatsumm2.Fields("hh2_std_dev").Value = hstatsumm_temp.Fields("hh2_std_dev").Value
            hstatsumm2.Fields("hh2_avg_elas").Value = hstatsumm_temp.Fields("hh2_avg_elas").Value
            hstatsumm2.Fields("hh3_avg_elas").Value = hstatsumm_temp.Fields("hh3_avg_elas").Value
            hstatsumm2.Fields("hh3_std_dev").Value = hstatsumm_temp.Fields("hh3_std_dev").Value
            hstatsumm2.Fields("hh4_std_dev").Value = hstatsumm_temp.Fields("hh4_std_dev").Value
            hstatsumm2.Fields("hh4_avg_elas").Value = hstatsumm_temp.Fields("hh4_avg_elas").Value
            hstatsumm2.Fields("hh5_std_dev").Value = hstatsumm_temp.Fields("hh5_std_dev").Value
            hstatsumm2.Fields("hh5_avg_elas").Value = hstatsumm_temp.Fields("hh5_avg_elas").Value
            hstatsumm2.Fields("hh6_std_dev").Value = hstatsumm_temp.Fields("hh6_std_dev").Value
            hstatsumm2.Fields("hh6_avg_elas").Value = hstatsumm_temp.Fields("hh6_avg_elas").Value
            hstatsumm2.Fields("hh7_std_dev").Value = hstatsumm_temp.Fields("hh7_std_dev").Value
            hstatsumm2.Fields("hh7_avg_elas").Value = hstatsumm_temp.Fields("hh7_avg_elas").Value
            hstatsumm2.Fields("hh8_std_dev").Value = hstatsumm_temp.Fields("hh8_std_dev").Value
            hstatsumm2.Fields("hh8_avg_elas").Value = hstatsumm_temp.Fields("hh8_avg_elas").Value
            hstatsumm2.Fields("lambda_avg_elas").Value = hstatsumm_temp.Fields("lambda_avg_elas").Value
            hstatsumm2.Fields("lambda_std_dev").Value = hstatsumm_temp.Fields("lambda_std_dev").Value
            ' The summary columns from abs_pct_err to mape_region_largest are copied one to one
            ' like the rest; no value is computed or converted here.
            hstatsumm2.Fields("abs_pct_err").Value = hstatsumm_temp.Fields("abs_pct_err").Value
            hstatsumm2.Fields("mape_largest").Value = hstatsumm_temp.Fields("mape_largest").Value
            hstatsumm2.Fields("mape_smallest").Value = hstatsumm_temp.Fields("mape_smallest").Value
            hstatsumm2.Fields("marmo").Value = hstatsumm_temp.Fields("marmo").Value
            hstatsumm2.Fields("mape_region_smallest").Value = hstatsumm_temp.Fields("mape_region_smallest").Value
            hstatsumm2.Fields("mape_region_largest").Value = hstatsumm_temp.Fields("mape_region_largest").Value
            ' The lambda triple comes after the summary columns rather than beside the other
            ' triples; its place in this list has no effect on the stored row.
            hstatsumm2.Fields("lambda_par_value").Value = hstatsumm_temp.Fields("lambda_par_value").Value
            hstatsumm2.Fields("lambda_std_err").Value = hstatsumm_temp.Fields("lambda_std_err").Value
            hstatsumm2.Fields("lambda_t_val").Value = hstatsumm_temp.Fields("lambda_t_val").Value

            ' Update commits the filled row to hstatsumm2 before the source advances, so each pass
            ' stores exactly one row.
            hstatsumm2.Update()
            ' Advances the source so the next pass reads the following row; after the last pass
            ' the cursor sits past the final row, which the fixed loop bound keeps from ever being
            ' read.
            hstatsumm_temp.MoveNext()
        Next counter

    End Sub

End Module
