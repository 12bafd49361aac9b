Namespace Forecast
    ' The model run of the current run BL, two forecast periods (2015, 2020): J5 File Check, J6 cards,
    ' J7 models, J8 results database, J9 review.
    Public Class ModelTests
        ' Drives P7_3 GO (File Check and K-factors) from the program's start.
        Private Shared Function FileCheck(Optional dir As String = Nothing) As String
            dir = ForecastApp.Start("P7_3", dir)
            CType(Shown("P7_3"), P7_3).btnGO.PerformClick()
            Return dir
        End Function

        ' Drives P7_4 GO and P7_7 GO (the model cards of each period) after the File Check.
        Private Shared Function Cards(Optional dir As String = Nothing) As String
            dir = FileCheck(dir)
            CType(Shown("P7_4"), P7_4).btnGO.PerformClick()
            CType(Shown("P7_7"), P7_7).btnGO.PerformClick()
            Return dir
        End Function

        <Fact>
        Public Sub FileCheckSavesKFactorsOfEachPeriod()
            UiThread.Run(Sub()
                             Dialogs.Reset()
                             Dim dir = FileCheck()
                             Dim atrmod = Path.Combine(dir, "TELUM_SYS", "FORECASTING", "ATRMOD")
                             Assert.StartsWith(" ", File.ReadAllLines(Path.Combine(atrmod, "ATRMOD.CRD"))(0))
                             Assert.True(File.Exists(Path.Combine(atrmod, "emprese4.bin")))
                             For Each name In {"EKFAC15BL.bin", "EKFAC20BL.bin", "DKFAC15BL.bin", "DKFAC20BL.bin", "IMPD15BL.bin", "DRMEMP20BL.bin"}
                                 Assert.True(New FileInfo(Path.Combine(dir, "TELUM_SYS", "FORECASTING", name)).Length > 0, name)
                             Next
                             Assert.NotNull(Shown("P7_4"))
                             Assert.Empty(Dialogs.Messages)
                             Screens.CloseAll()
                         End Sub)
        End Sub

        <Fact>
        Public Sub CardsOfEachPeriod()
            UiThread.Run(Sub()
                             Dialogs.Reset()
                             Dim dir = Cards()
                             Dim forecasting = Path.Combine(dir, "TELUM_SYS", "FORECASTING")
                             Dim empal = File.ReadAllLines(Path.Combine(forecasting, "EMPAL20BL.CRD"))
                             Assert.Equal("BL 2015-2020", empal(2))
                             Assert.Equal("    8    4    4    0", empal(0).Substring(0, 20))
                             Dim dram = File.ReadAllLines(Path.Combine(forecasting, "DRAM15BL.CRD"))
                             Assert.Equal("BL 2010-2015", dram(2))
                             Assert.NotNull(Shown("P7_8"))
                             Screens.CloseAll()
                         End Sub)
        End Sub

        ' The projections table may run on past the run's periods: twelve rows (2005 to 2060) still give
        ' the cards of 2015 and 2020.
        <Fact>
        Public Sub CardsFromALongProjectionsTable()
            UiThread.Run(Sub()
                             Dialogs.Reset()
                             Dim dir = AppFolder.Fresh()
                             Dim db = AppFolder.Database(dir, "BL_FORCST_IN2.mdb")
                             Dim projections = db.Tables("Projections")
                             For y = 2025 To 2060 Step 5
                                 Dim row = projections.Rows(projections.Rows.Count - 1).ItemArray
                                 row(0) = y
                                 projections.Rows.Add(row)
                             Next
                             db.WriteXml(Path.Combine(dir, "TELUM_SYS", "BL_FORCST_IN2.mdb"), XmlWriteMode.WriteSchema)
                             Cards(dir)
                             Assert.Empty(Dialogs.Messages)
                             Assert.Equal("BL 2015-2020", File.ReadAllLines(Path.Combine(dir, "TELUM_SYS", "FORECASTING", "EMPAL20BL.CRD"))(2))
                             Assert.NotNull(Shown("P7_8"))
                             Screens.CloseAll()
                         End Sub)
        End Sub

        ' J7, J8, J9: the models run period by period, the results go into BL_FORCST_OUT.mdb and the
        ' review shows the totals of the second period against the first.
        <Fact>
        Public Sub ModelsRunThenResultsAreLoadedAndReviewed()
            UiThread.Run(Sub()
                             Dialogs.Reset()
                             Dim dir = Cards()
                             Dim forecasting = Path.Combine(dir, "TELUM_SYS", "FORECASTING")
                             Dim run = CType(Shown("P7_8"), P7_8)
                             run.btnGO.PerformClick()
                             For Each name In {"EMPAL15BL.out", "DRAM20BL.out", "EMPFCST20BL.bin", "DRMFCST15BL.TXT"}
                                 Assert.True(New FileInfo(Path.Combine(forecasting, name)).Length > 0, name)
                             Next
                             Assert.True(File.Exists(Path.Combine(dir, "GIS", "EMPFCST20BL.TXT")))
                             ' The second period starts from the first period's forecast.
                             Assert.Equal(File.ReadAllBytes(Path.Combine(forecasting, "EMPFCST20BL.bin")), File.ReadAllBytes(Path.Combine(forecasting, "DRMEMP.BIN")))
                             run.btnNext.PerformClick()

                             CType(Shown("P7_9"), P7_9).btnNext.PerformClick()
                             Dim emp = ForecastData.Table(dir, "BL_FORCST_OUT.mdb", "EMP_2020_BL")
                             Assert.Equal(8, emp.Rows.Count)
                             Dim hh = ForecastData.Table(dir, "BL_FORCST_OUT.mdb", "HH_2015_BL")
                             Assert.Equal(8, hh.Rows.Count)

                             Dim pick = CType(Shown("P7_30_4"), P7_30_4)
                             pick.Combo2.SelectedIndex = 1
                             pick.Combo1.SelectedIndex = 1
                             pick.cmdGO.PerformClick()
                             Dim report = CType(Shown("P7_45"), P7_45)
                             Assert.Equal(emp.Rows.Cast(Of DataRow)().Sum(Function(r) CDbl(r("TOT_EMP"))), CDbl(modForecast.empfcst_totemp_2nd), 0)
                             Assert.Equal(hh.Rows.Cast(Of DataRow)().Sum(Function(r) CDbl(r("Total_HHs"))), CDbl(modForecast.drmfcst_tothh_1st), 0)
                             report.btnNext.PerformClick()
                             Dim change = CType(Shown("P7_30_2"), P7_30_2)
                             Dim expected = 100 * (modForecast.empfcst_totemp_2nd - modForecast.empfcst_totemp_1st) / modForecast.empfcst_totemp_1st
                             Assert.Equal(expected, CDbl(change.txtReport(1).Text), 3)
                             change.btnNext.PerformClick()
                             Assert.NotNull(Shown("P7_30_3"))
                             Screens.CloseAll()
                         End Sub)
        End Sub
    End Class
End Namespace
