Namespace Calib
    ' J12 LANCON set-up (P6_10A, P6_10B), J13 the LANCON run (P6_10C), J14 its results (P6_12 to P6_15).
    Public Class LanconTests
        Implements IDisposable

        Public Sub Dispose() Implements IDisposable.Dispose
            UiThread.Run(Sub() Screens.CloseAll())
        End Sub

        <Fact>
        Public Sub SetUpSavesTheTickedCategoriesAndReadsThemBack()
            UiThread.Run(Sub()
                             Dim folder = CalibApp.Start(CalibApp.At("P6_10a"))
                             Dim basic = CalibApp.Screen(Of Calib2011.P6_10A)()
                             ' empchklist.txt of the data tree ticks Manuf only.
                             Assert.Equal({True, False, False, False}, Enumerable.Range(0, 4).Select(Function(i) basic.chkEmpCat(i).Checked))
                             ' A user's click: Mono raises CheckStateChanged on a click, not on setting Checked.
                             Screens.Click(basic.chkEmpCat(2))
                             Screens.Click(basic.btnNext)
                             Assert.Equal({"  Manuf:1", "  Retail:0", "  Service:1", "  Office:0"}, File.ReadAllLines(CalibApp.TelumSys(folder, "empchklist.txt")))
                             Dim income = CalibApp.Screen(Of Calib2011.P6_10B)()
                             Screens.Click(income.chkHHLow(2))
                             Screens.Click(income.chkHHHigh(3))
                             Screens.Click(income.btnNext)
                             Assert.Equal({"Low income categories:", "  LowInc:1", "  LowMid:1", "  UpMid:1", "  HighInc:0",
                                           "High income categories:", "  LowInc:0", "  LowMid:0", "  UpMid:1", "  HighInc:0"},
                                          File.ReadAllLines(CalibApp.TelumSys(folder, "hhchklist.txt")))
                             Assert.Contains("P6_10_1", CalibApp.OpenScreens())
                             Screens.Click(CalibApp.Screen(Of Calib2011.P6_10_1)().btnBack)
                             Dim back = CalibApp.Screen(Of Calib2011.P6_10B)()
                             Assert.Equal({True, True, True, False}, Enumerable.Range(0, 4).Select(Function(i) back.chkHHLow(i).Checked))
                             Assert.Equal({False, False, True, False}, Enumerable.Range(0, 4).Select(Function(i) back.chkHHHigh(i).Checked))
                         End Sub)
        End Sub

        ' At least one basic category, and not all of them.
        <Fact>
        Public Sub SetUpRefusesNoneOrAllBasicCategories()
            UiThread.Run(Sub()
                             Dim folder = CalibApp.Start(CalibApp.At("P6_10a"))
                             Dim basic = CalibApp.Screen(Of Calib2011.P6_10A)()
                             For Each ticked In {False, True}
                                 For i = 0 To 3
                                     If basic.chkEmpCat(i).Checked <> ticked Then Screens.Click(basic.chkEmpCat(i))
                                 Next
                                 Dialogs.Answer(DialogResult.OK)
                                 Screens.Click(basic.btnNext)
                                 Assert.Contains("at least one employment category but not all", Dialogs.Messages.Last())
                                 Assert.Equal({"P6_10A"}, CalibApp.OpenScreens())
                             Next
                             Assert.Equal("  Manuf:1", File.ReadAllLines(CalibApp.TelumSys(folder, "empchklist.txt"))(0))
                         End Sub)
        End Sub

        ' J13: with no regression report yet, LANCON runs in Excel and the results follow.
        <Fact>
        Public Sub LanconRunsInExcelAndOpensTheResults()
            UiThread.Run(Sub()
                             CalibApp.Start(Sub(f)
                                                CalibApp.At("P6_10c")(f)
                                                File.Delete(CalibApp.TelumSys(f, "regressreport.txt"))
                                            End Sub)
                             Dim screen = CalibApp.Screen(Of Calib2011.P6_10C)()
                             Assert.True(screen.cmdReport.Enabled)
                             Assert.False(screen.btnNext.Visible)
                             Dialogs.Answer(DialogResult.OK)
                             Screens.Click(screen.cmdReport)
                             Assert.Equal({"Lancon has completed processing."}, Dialogs.Messages)
                             Assert.Equal({"P6_11"}, CalibApp.OpenScreens())
                         End Sub)
        End Sub

        ' J14: the R squares and the three full reports, each with its chart of observed against predicted land.
        <Fact>
        Public Sub ResultsShowTheRegressionReportAndCharts()
            UiThread.Run(Sub()
                             Dim folder = CalibApp.Start(CalibApp.At("P6_12"))
                             Dim residential = CalibApp.Screen(Of Calib2011.P6_12)()
                             Assert.Equal("99.68 %.", residential.lblR2_val.Text)
                             Screens.Click(residential.cmdReport)
                             Dim report = CalibApp.Screen(Of Calib2011.P6_13)()
                             Assert.Equal("0.997", report._txtReport_1.Text)
                             Dim first = File.ReadAllLines(CalibApp.TelumSys(folder, "residential.txt"))(0).Split(","c)
                             Dim point = report.Chart1.Series(0).Points(0)
                             Assert.Equal(CSng(Math.Round(10 ^ CDbl(first(2)), 4)), CSng(point.XValue))
                             Assert.Equal(CSng(Math.Round(10 ^ CDbl(first(1)), 4)), CSng(point.YValues(0)))
                             Screens.Click(report.btnNext)
                             Dim commercial = CalibApp.Screen(Of Calib2011.P6_12B)()
                             Assert.Equal("97.02 %.", commercial.lblR2_val.Text)
                             Screens.Click(commercial.cmdReport)
                             Assert.Equal("0.97", CalibApp.Screen(Of Calib2011.P6_14)()._txtReport_1.Text)
                             Assert.Equal(8, CalibApp.Screen(Of Calib2011.P6_14)().Chart1.Series(0).Points.Count)
                             Screens.Click(CalibApp.Screen(Of Calib2011.P6_14)().btnNext)
                             Dim basic = CalibApp.Screen(Of Calib2011.P6_12C)()
                             Assert.Equal("97.81 %.", basic.lblR2_val.Text)
                             Screens.Click(basic.cmdReport)
                             Assert.Equal("0.978", CalibApp.Screen(Of Calib2011.P6_15)()._txtReport_1.Text)
                             Screens.Click(CalibApp.Screen(Of Calib2011.P6_15)().btnNext)
                             Assert.Equal({"P6_62"}, CalibApp.OpenScreens())
                             Assert.Empty(Dialogs.Messages)
                         End Sub)
        End Sub
    End Class
End Namespace
