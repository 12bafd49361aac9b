Namespace Forecast
    ' J2: the regional projections of the current run, edited on P7_8_4.
    Public Class ProjectionTests
        <Fact>
        Public Sub EditedProjectionsAreSaved()
            UiThread.Run(Sub()
                             Dialogs.Reset()
                             Dim dir = ForecastApp.Start("P7_2a")
                             CType(Shown("P7_2A"), P7_2A).btnNext.PerformClick()
                             Dim question = CType(Shown("P7_26_1"), P7_26_1)
                             question.radYes.Checked = True
                             question.btnNext.PerformClick()

                             Dim grid = CType(Shown("P7_8_4"), P7_8_4)
                             Assert.Equal("2015", grid.txtFcst(0).Text)
                             Assert.Equal("2020", grid.txtFcst(1).Text)
                             Assert.Equal("Manuf", grid.txtReport(0).Text)
                             grid.txtReport(10).Text = "6100"
                             grid.txtReport(63).Text = "36000"
                             grid.btnNext.PerformClick()

                             Dim rows = ForecastData.Table(dir, "BL_FORCST_IN2.mdb", "Projections_BL").Rows
                             Assert.Equal(4, rows.Count)
                             Assert.Equal(6100, CInt(rows(3)("F3")))
                             Assert.Equal(36000, CInt(rows(2)("F2")))
                             Assert.Equal("P7_8_4", modForecast.prior_screen)
                             Assert.NotNull(Shown("P7_13"))
                             Screens.CloseAll()
                         End Sub)
        End Sub
    End Class
End Namespace
