Imports System.Data
Imports Forecast2011

Namespace Database
    ' Forecast's constraints summary, read from BL_FORCST_IN2.mdb through ADO and OleDb.
    Public Class ForecastDatabaseTests
        ' Constraints: after the last constraint screen, the summary of each constrained year lists the
        ' const rows of that year and kind (ADO select, copied to the grid by OleDbDataAdapter.Fill).
        <Fact>
        Public Sub ConstraintSummaryListsTheRowsOfItsYear()
            UiThread.Run(Sub()
                             ForecastApp.CloseAll()
                             Dialogs.Reset()
                             Dim dir = AppFolder.Fresh()
                             Dim mdb = Path.Combine(dir, "TELUM_SYS", "BL_FORCST_IN2.mdb")
                             Dim data As New DataSet()
                             data.ReadXml(mdb, XmlReadMode.ReadSchema)
                             Dim rows = data.Tables("const").Rows
                             rows.Add(Nothing, 2015, 1, "Employees", 5, 1, "Retail", 120)
                             rows.Add(Nothing, 2015, 1, "employees", 3, 2, "Manuf", 80)
                             rows.Add(Nothing, 2015, 1, "Households", 4, 1, "HH1", 40)
                             rows.Add(Nothing, 2020, 1, "Employees", 6, 1, "Retail", 10)
                             data.WriteXml(mdb, XmlWriteMode.WriteSchema)
                             modForecast.app_path = dir
                             File.WriteAllText(Path.Combine(dir, "TELUM_SYS", "progress4.txt"), "P7_13" & vbCrLf)
                             modForecast.Main()

                             ' P7_5_BC ticked employment constraints of kind 1 for the first period (2015).
                             modForecast.ifConstraint(1, 1, 1) = True
                             Dim zones As Integer() = Nothing, caption = ""
                             Dialogs.OnModal("P7_5_5", Sub(f)
                                                           Dim summary = CType(f, P7_5_5)
                                                           zones = CType(summary.dgv0.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CInt(r("zone"))).ToArray()
                                                           caption = summary.Label1.Text
                                                           summary.btnNext.PerformClick()
                                                       End Sub)
                             Dim last As New P7_5_4()
                             last.Show()
                             last.radNo.Checked = True
                             last.btnNext.PerformClick()
                             Assert.Equal({3, 5}, zones)
                             Assert.EndsWith("(2 Constraints)", caption)
                             ForecastApp.CloseAll()
                         End Sub)
        End Sub
    End Class
End Namespace
