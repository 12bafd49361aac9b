Namespace Forecast
    Public Class StartTests
        ' J1: Main reopens the screen that progress4.txt names.
        <Fact>
        Public Sub OpensTheSavedScreen()
            UiThread.Run(Sub()
                             Dialogs.Reset()
                             ForecastApp.Start("P7_13")
                             Assert.NotNull(Shown("P7_13"))
                             Assert.Null(Shown("P7_1"))
                             ' The keys that Exit saves on P7_13, P7_26_1 and P7_8_4 (P7_26_1), P7_5_4 and P7_8_1C.
                             For Each key In {"P7_26_1", "P7_5_4", "P7_8_1c"}
                                 ForecastApp.Start(key)
                                 Assert.NotNull(Shown(If(key = "P7_8_1c", "P7_8_1", key)))
                             Next
                             Screens.CloseAll()
                         End Sub)
        End Sub

        ' J1: an unknown key opens P7_1, which leads through P7_2 to P7_2A showing the current run.
        <Fact>
        Public Sub UnknownKeyOpensP7_1ThenTheCurrentRun()
            UiThread.Run(Sub()
                             Dialogs.Reset()
                             ForecastApp.Start("P7_99")
                             CType(Shown("P7_1"), Forecast2011.P7_1).btnNext.PerformClick()
                             CType(Shown("P7_2"), Forecast2011.P7_2).btnNext.PerformClick()
                             Dim p72a = CType(Shown("P7_2A"), Forecast2011.P7_2A)
                             Assert.Equal("BL", p72a.lblPolicy.Text)
                             Assert.Empty(Dialogs.Messages)
                             Screens.CloseAll()
                         End Sub)
        End Sub
    End Class
End Namespace
