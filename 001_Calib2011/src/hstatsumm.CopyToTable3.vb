' Replaces the contents of the hstatsumm3 recordset with a copy of the rows in hstatsumm_temp. The
' private procedure numfile3 does this in two passes. First it empties the target by deleting its
' first record again and again. Then it rewinds the source and walks it, adding one target record
' per source record, copying the fields by name, and saving each record with Update before
' advancing. Both recordsets are declared outside this procedure, so hstatsumm_temp must already
' hold its rows and be positionable when numfile3 runs. The procedure itself names no type from
' the imported libraries.
Imports Microsoft.Office.Interop.Excel
Imports System.Windows.Forms.DataVisualization.Charting
Imports Microsoft.Office.Interop
Imports ESRI.ArcGIS.ArcMapUI
Imports ESRI.ArcGIS.ADF.CATIDs
Imports ESRI.ArcGIS.Catalog
Imports ESRI.ArcGIS.CatalogUI
Imports ESRI.ArcGIS.Framework
Imports ESRI.ArcGIS.GeoDatabaseUI
Imports ESRI.ArcGIS.Geodatabase
Imports ESRI.ArcGIS.Geometry
Imports ESRI.ArcGIS.DataSourcesFile
Imports ESRI.ArcGIS.DataSourcesRaster
Imports ESRI.ArcGIS.Display
Imports ESRI.ArcGIS.SystemUI
Imports ESRI.ArcGIS.esriSystem

Imports ESRI.ArcGIS.DataManagementTools
Imports ESRI.ArcGIS.Geoprocessing
Imports ESRI.ArcGIS.Geoprocessor
Imports System.Reflection
Imports System.Math
Imports System.Runtime.InteropServices.Marshal

Partial Module hstatsumm

    ''' <summary>
    ''' Takes no arguments and returns nothing; its only result is the new contents of hstatsumm3.
    ''' After it runs, hstatsumm3 holds the same number of rows as hstatsumm_temp, with the listed
    ''' fields copied in source order.
    ''' </summary>
    Private Sub numfile3()

        ' The counters i and j only count passes; neither is used to index a record, because the
        ' current position comes entirely from the Move calls.
        Dim i As Integer
        Dim j As Integer

        ' Clearing is skipped when the target is already empty, so no Move or Delete call is made
        ' on an empty recordset.
        If hstatsumm3.RecordCount > 0 Then
            ' The recordset is stepped to its first and then its last record before RecordCount is
            ' read as the loop limit below.
            hstatsumm3.MoveFirst()
            hstatsumm3.MoveLast()
            ' In VB the For limit is evaluated once, on entry, so the deletes do not shrink the
            ' pass count. For example, with 3 records the loop runs exactly 3 times and removes
            ' all three.
            For i = 1 To hstatsumm3.RecordCount
                ' Returning to the first record on every pass keeps the deletes from working on
                ' the row just removed. With rows A, B, C, the passes delete A, then B, then C.
                hstatsumm3.MoveFirst()
                hstatsumm3.Delete()

            Next i
            ' Rewinds the source after clearing. The same rewind is repeated unconditionally
            ' below, so copying starts at the first source row whether or not the target had rows
            ' to clear.
            hstatsumm_temp.MoveFirst()

        End If


        hstatsumm_temp.MoveFirst()
        ' The limit is fixed at the source's record count when the loop starts, giving one new
        ' target row per source row. If hstatsumm_temp is empty, the body never runs and
        ' hstatsumm3 is left empty.
        For j = 1 To hstatsumm_temp.RecordCount
            ' AddNew starts a pending record. The field values assigned in the With block are
            ' saved only when Update runs at the end of the block.
            hstatsumm3.AddNew()
            With hstatsumm3
                ' Fields are matched by name, not position, so every name used here must exist in
                ' both recordsets. The assignments can appear in any order.
                .Fields("uniform_dist").Value = hstatsumm_temp.Fields("uniform_dist").Value
                .Fields("perfect_dist").Value = hstatsumm_temp.Fields("perfect_dist").Value
                .Fields("max_search").Value = hstatsumm_temp.Fields("max_search").Value
                ' All fourteen startval fields are copied, startval1 through startval14.
                .Fields("startval1").Value = hstatsumm_temp.Fields("startval1").Value
                .Fields("startval2").Value = hstatsumm_temp.Fields("startval2").Value
                .Fields("startval3").Value = hstatsumm_temp.Fields("startval3").Value
                .Fields("startval4").Value = hstatsumm_temp.Fields("startval4").Value
                .Fields("startval5").Value = hstatsumm_temp.Fields("startval5").Value
                .Fields("startval6").Value = hstatsumm_temp.Fields("startval6").Value
                .Fields("startval7").Value = hstatsumm_temp.Fields("startval7").Value
                .Fields("startval8").Value = hstatsumm_temp.Fields("startval8").Value
                .Fields("startval9").Value = hstatsumm_temp.Fields("startval9").Value
                .Fields("startval10").Value = hstatsumm_temp.Fields("startval10").Value
                .Fields("startval11").Value = hstatsumm_temp.Fields("startval11").Value
                .Fields("startval12").Value = hstatsumm_temp.Fields("startval12").Value
                .Fields("startval13").Value = hstatsumm_temp.Fields("startval13").Value
                .Fields("startval14").Value = hstatsumm_temp.Fields("startval14").Value
                .Fields("final_criterion").Value = hstatsumm_temp.Fields("final_criterion").Value
                ' For each of alpha, beta, vacdev, perdev, reslnd and hh1 through hh8, three
                ' values are copied: par_value, std_err and t_val. The lambda triple is copied at
                ' the end of the block.
                .Fields("alpha_par_value").Value = hstatsumm_temp.Fields("alpha_par_value").Value
                .Fields("alpha_std_err").Value = hstatsumm_temp.Fields("alpha_std_err").Value
                .Fields("alpha_t_val").Value = hstatsumm_temp.Fields("alpha_t_val").Value
                .Fields("beta_par_value").Value = hstatsumm_temp.Fields("beta_par_value").Value
                .Fields("beta_std_err").Value = hstatsumm_temp.Fields("beta_std_err").Value
                .Fields("beta_t_val").Value = hstatsumm_temp.Fields("beta_t_val").Value
                .Fields("vacdev_par_value").Value = hstatsumm_temp.Fields("vacdev_par_value").Value
                .Fields("vacdev_std_err").Value = hstatsumm_temp.Fields("vacdev_std_err").Value
                .Fields("vacdev_t_val").Value = hstatsumm_temp.Fields("vacdev_t_val").Value
                .Fields("perdev_par_value").Value = hstatsumm_temp.Fields("perdev_par_value").Value
                .Fields("perdev_std_err").Value = hstatsumm_temp.Fields("perdev_std_err").Value
                .Fields("perdev_t_val").Value = hstatsumm_temp.Fields("perdev_t_val").Value
                .Fields("reslnd_par_value").Value = hstatsumm_temp.Fields("reslnd_par_value").Value
                .Fields("reslnd_std_err").Value = hstatsumm_temp.Fields("reslnd_std_err").Value
                .Fields("reslnd_t_val").Value = hstatsumm_temp.Fields("reslnd_t_val").Value
                .Fields("hh1_par_value").Value = hstatsumm_temp.Fields("hh1_par_value").Value
                .Fields("hh1_std_err").Value = hstatsumm_temp.Fields("hh1_std_err").Value
                .Fields("hh1_t_val").Value = hstatsumm_temp.Fields("hh1_t_val").Value
                .Fields("hh2_par_value").Value = hstatsumm_temp.Fields("hh2_par_value").Value
                .Fields("hh2_std_err").Value = hstatsumm_temp.Fields("hh2_std_err").Value
                .Fields("hh2_t_val").Value = hstatsumm_temp.Fields("hh2_t_val").Value
                .Fields("hh3_par_value").Value = hstatsumm_temp.Fields("hh3_par_value").Value
                .Fields("hh3_std_err").Value = hstatsumm_temp.Fields("hh3_std_err").Value
                .Fields("hh3_t_val").Value = hstatsumm_temp.Fields("hh3_t_val").Value
                .Fields("hh4_par_value").Value = hstatsumm_temp.Fields("hh4_par_value").Value
                .Fields("hh4_std_err").Value = hstatsumm_temp.Fields("hh4_std_err").Value
                .Fields("hh4_t_val").Value = hstatsumm_temp.Fields("hh4_t_val").Value
                .Fields("hh5_par_value").Value = hstatsumm_temp.Fields("hh5_par_value").Value
                .Fields("hh5_std_err").Value = hstatsumm_temp.Fields("hh5_std_err").Value
                .Fields("hh5_t_val").Value = hstatsumm_temp.Fields("hh5_t_val").Value
                .Fields("hh6_par_value").Value = hstatsumm_temp.Fields("hh6_par_value").Value
                .Fields("hh6_std_err").Value = hstatsumm_temp.Fields("hh6_std_err").Value
                .Fields("hh6_t_val").Value = hstatsumm_temp.Fields("hh6_t_val").Value
                .Fields("hh7_par_value").Value = hstatsumm_temp.Fields("hh7_par_value").Value
                .Fields("hh7_std_err").Value = hstatsumm_temp.Fields("hh7_std_err").Value
                .Fields("hh7_t_val").Value = hstatsumm_temp.Fields("hh7_t_val").Value
                .Fields("hh8_par_value").Value = hstatsumm_temp.Fields("hh8_par_value").Value
                .Fields("hh8_std_err").Value = hstatsumm_temp.Fields("hh8_std_err").Value
                .Fields("hh8_t_val").Value = hstatsumm_temp.Fields("hh8_t_val").Value
                ' The fit measures r_squared and bw_likelihood are copied between the estimate
                ' triples and the elasticity pairs.
                .Fields("r_squared").Value = hstatsumm_temp.Fields("r_squared").Value
                .Fields("bw_likelihood").Value = hstatsumm_temp.Fields("bw_likelihood").Value
                ' Each term then has an avg_elas and std_dev pair. From hh2 onward the two lines
                ' of a pair swap order in places, which has no effect because each field is
                ' addressed by name.
                .Fields("imp_avg_elas").Value = hstatsumm_temp.Fields("imp_avg_elas").Value
                .Fields("imp_std_dev").Value = hstatsumm_temp.Fields("imp_std_dev").Value
                .Fields("vacdev_avg_elas").Value = hstatsumm_temp.Fields("vacdev_avg_elas").Value
                .Fields("vacdev_std_dev").Value = hstatsumm_temp.Fields("vacdev_std_dev").Value
                .Fields("perdev_avg_elas").Value = hstatsumm_temp.Fields("perdev_avg_elas").Value
                .Fields("perdev_std_dev").Value = hstatsumm_temp.Fields("perdev_std_dev").Value
                .Fields("reslnd_avg_elas").Value = hstatsumm_temp.Fields("reslnd_avg_elas").Value
                .Fields("reslnd_std_dev").Value = hstatsumm_temp.Fields("reslnd_std_dev").Value
                .Fields("hh1_avg_elas").Value = hstatsumm_temp.Fields("hh1_avg_elas").Value
                .Fields("hh1_std_dev").Value = hstatsumm_temp.Fields("hh1_std_dev").Value
                .Fields("hh2_std_dev").Value = hstatsumm_temp.Fields("hh2_std_dev").Value
                .Fields("hh2_avg_elas").Value = hstatsumm_temp.Fields("hh2_avg_elas").Value
                .Fields("hh3_avg_elas").Value = hstatsumm_temp.Fields("hh3_avg_elas").Value
                .Fields("hh3_std_dev").Value = hstatsumm_temp.Fields("hh3_std_dev").Value
                .Fields("hh4_std_dev").Value = hstatsumm_temp.Fields("hh4_std_dev").Value
                .Fields("hh4_avg_elas").Value = hstatsumm_temp.Fields("hh4_avg_elas").Value
                .Fields("hh5_std_dev").Value = hstatsumm_temp.Fields("hh5_std_dev").Value
                .Fields("hh5_avg_elas").Value = hstatsumm_temp.Fields("hh5_avg_elas").Value
                .Fields("hh6_std_dev").Value = hstatsumm_temp.Fields("hh6_std_dev").Value
                .Fields("hh6_avg_elas").Value = hstatsumm_temp.Fields("hh6_avg_elas").Value
                .Fields("hh7_std_dev").Value = hstatsumm_temp.Fields("hh7_std_dev").Value
                .Fields("hh7_avg_elas").Value = hstatsumm_temp.Fields("hh7_avg_elas").Value
                .Fields("hh8_std_dev").Value = hstatsumm_temp.Fields("hh8_std_dev").Value
                .Fields("hh8_avg_elas").Value = hstatsumm_temp.Fields("hh8_avg_elas").Value
                .Fields("lambda_avg_elas").Value = hstatsumm_temp.Fields("lambda_avg_elas").Value
                .Fields("lambda_std_dev").Value = hstatsumm_temp.Fields("lambda_std_dev").Value
                ' The error summaries are copied next: abs_pct_err, the largest and smallest mape
                ' values, marmo, and the regional smallest and largest mape values.
                .Fields("abs_pct_err").Value = hstatsumm_temp.Fields("abs_pct_err").Value
                .Fields("mape_largest").Value = hstatsumm_temp.Fields("mape_largest").Value
                .Fields("mape_smallest").Value = hstatsumm_temp.Fields("mape_smallest").Value
                .Fields("marmo").Value = hstatsumm_temp.Fields("marmo").Value
                .Fields("mape_region_smallest").Value = hstatsumm_temp.Fields("mape_region_smallest").Value
                .Fields("mape_region_largest").Value = hstatsumm_temp.Fields("mape_region_largest").Value
                ' The lambda par_value, std_err and t_val come last. Their position in the block
                ' does not matter, since the record is saved as a whole at Update.
                .Fields("lambda_par_value").Value = hstatsumm_temp.Fields("lambda_par_value").Value
                .Fields("lambda_std_err").Value = hstatsumm_temp.Fields("lambda_std_err").Value
                .Fields("lambda_t_val").Value = hstatsumm_temp.Fields("lambda_t_val").Value
                ' Saves the record built since AddNew. Leaving this out would discard the assigned
                ' values instead of storing them in hstatsumm3.
                .Update()
            End With
            ' Advancing the source is what pairs each pass with the next row. Without this call,
            ' the first source row would be copied RecordCount times.
            hstatsumm_temp.MoveNext()
        Next j

    End Sub

End Module
