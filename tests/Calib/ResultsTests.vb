Namespace Calib
    ' J5-J9: the screens that show what the calibration loaded into parmfiles.mdb.
    Public Class ResultsTests
        Implements IDisposable

        Public Sub Dispose() Implements IDisposable.Dispose
            UiThread.Run(Sub() Screens.CloseAll())
        End Sub

        ' J5: categories with a best/worst likelihood ratio of 0.7 or more are the reliably forecast ones.
        <Fact>
        Public Sub EmploymentSummarySplitsTheCategoriesAtBW07()
            UiThread.Run(Sub()
                             CalibApp.Calibrated()
                             CalibApp.SetResult(Calib2011.modCalib.estatsumm1, "bw_likelihood", "0.71")
                             CalibApp.SetResult(Calib2011.modCalib.estatsumm2, "bw_likelihood", "0.69")
                             CalibApp.SetResult(Calib2011.modCalib.estatsumm3, "bw_likelihood", "0.91")
                             CalibApp.SetResult(Calib2011.modCalib.estatsumm4, "bw_likelihood", "0.2")
                             Dim screen = CalibApp.Show(Of Calib2011.P6_43)("P6_43")
                             Assert.Equal("     Manuf     Service", screen.lblBW2.Text)
                             Assert.Equal("     Retail     Office", screen.lblBW1.Text)
                             ' A ratio of exactly 0.7 is at the cut-off, so reliably forecast.
                             CalibApp.SetResult(Calib2011.modCalib.estatsumm2, "bw_likelihood", "0.7")
                             screen = CalibApp.Show(Of Calib2011.P6_43)("P6_43")
                             Assert.Equal("     Manuf     Retail     Service", screen.lblBW2.Text)
                             Screens.Click(screen.cmdReport)
                             Assert.Equal({"P6_40"}, CalibApp.OpenScreens())
                         End Sub)
        End Sub

        ' J6: P6_42 (page 2 of the employment report) shows each category's parameters, t-values under 2 in red.
        <Fact>
        Public Sub EmploymentParametersMarkWeakTValuesRed()
            UiThread.Run(Sub()
                             Dim folder = CalibApp.Calibrated()
                             CalibApp.SetResult(Calib2011.modCalib.estatsumm2, "beta_t_val", "-1.99")
                             CalibApp.SetResult(Calib2011.modCalib.estatsumm2, "alpha_t_val", "2")
                             Screens.Click(CalibApp.Show(Of Calib2011.P6_43)("P6_43").cmdReport)
                             Screens.Click(CalibApp.Screen(Of Calib2011.P6_40)().btnNext)
                             Dim screen = CalibApp.Screen(Of Calib2011.P6_42)()
                             Dim stats = CalibApp.Parmfiles(folder).Tables("estatsumm1").Rows(0)
                             Assert.Equal("Manuf", screen.txtReport(0).Text)
                             Assert.Equal(CStr(stats("alpha_par_value")), screen.txtReport(8).Text)
                             Assert.Equal("(" & CStr(stats("employ_t_val")) & ")", screen.txtReport(48).Text)
                             Dim red = Drawing.ColorTranslator.FromOle(255)
                             Assert.Equal(red, screen.txtReport(33).ForeColor)
                             Assert.NotEqual(red, screen.txtReport(17).ForeColor)
                         End Sub)
        End Sub

        ' J7: P6_51 plots observed against estimated employment by zone, for the category chosen.
        <Fact>
        Public Sub ChartShowsObservedAgainstEstimatedEmployment()
            UiThread.Run(Sub()
                             Dim folder = CalibApp.Calibrated()
                             Dim screen = CalibApp.Show(Of Calib2011.P6_51)("P6_51")
                             Dim parmfiles = CalibApp.Parmfiles(folder)
                             For Each n In {1, 3}
                                 If n > 1 Then screen.Combo1.SelectedIndex = n - 1
                                 Dim rows = parmfiles.Tables("emprese" & n).Rows.Cast(Of DataRow)().ToArray()
                                 Dim points = screen.Chart1.Series(0).Points
                                 Assert.Equal(CDbl(CSng(rows(7)("Observed"))), points(7).XValue)
                                 Assert.Equal(CDbl(CSng(rows(7)("Estimated"))), points(7).YValues(0))
                                 Assert.Equal(rows.Length, points.Count)
                             Next
                         End Sub)
        End Sub

        ' J8: the household summary splits at B/W 0.7; Next goes by mapit.txt to MAP IT or on to LANCON.
        <Fact>
        Public Sub HouseholdSummarySplitsAndNextFollowsTheMapItChoices()
            UiThread.Run(Sub()
                             CalibApp.Calibrated()
                             CalibApp.SetResult(Calib2011.modCalib.hstatsumm1, "bw_likelihood", "0.3")
                             For Each results In {Calib2011.modCalib.hstatsumm2, Calib2011.modCalib.hstatsumm3, Calib2011.modCalib.hstatsumm4}
                                 CalibApp.SetResult(results, "bw_likelihood", "0.8")
                             Next
                             Dim screen = CalibApp.Show(Of Calib2011.P6_58)("P6_58")
                             Assert.Equal("LowInc", screen.lblBW1.Text.Trim())
                             Assert.Equal({"LowMid", "UpMid", "HighInc"}, screen.lblBW2.Text.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries))
                             ' A ratio of exactly 0.7 is at the cut-off, so likely.
                             CalibApp.SetResult(Calib2011.modCalib.hstatsumm1, "bw_likelihood", "0.7")
                             Assert.Equal("LowInc  LowMid  UpMid  HighInc", CalibApp.Show(Of Calib2011.P6_58)("P6_58").lblBW2.Text.Trim())
                             ' usingMapit(1) is line 1 of mapit.txt; the highlight answers are lines 3, 5 and 7.
                             For Each route In {({True, True, "mapit_14"}), ({True, False, "mapit_13"}), ({False, True, "P6_10"})}
                                 Calib2011.modCalib.usingMapit(1) = CBool(route(0))
                                 Calib2011.modCalib.hiliteTotalHH(1) = CBool(route(1))
                                 Screens.Click(CalibApp.Show(Of Calib2011.P6_58)("P6_58").btnNext)
                                 Assert.Equal({CStr(route(2))}, CalibApp.OpenScreens())
                             Next
                         End Sub)
        End Sub

        ' J9: pages 2, 3 and 5 of the household report show the parameters and elasticities of each category.
        <Fact>
        Public Sub HouseholdReportShowsParametersAndElasticities()
            UiThread.Run(Sub()
                             Dim folder = CalibApp.Calibrated()
                             Dim stats = CalibApp.Parmfiles(folder).Tables("hstatsumm3").Rows(0)
                             Screens.Click(CalibApp.Show(Of Calib2011.P6_52)("P6_52").btnNext)
                             Dim parameters = CalibApp.Screen(Of Calib2011.P6_53)()
                             Assert.Equal("UpMid", parameters.txtReport(2).Text)
                             Assert.Equal(CStr(stats("beta_par_value")), parameters.txtReport(26).Text)
                             Screens.Click(parameters.btnNext)
                             Dim elasticities = CalibApp.Screen(Of Calib2011.P6_57)()
                             Assert.Contains(CStr(stats("lambda_par_value")), CalibApp.Texts(elasticities))
                             Screens.Click(elasticities.btnNext)
                             Screens.Click(CalibApp.Screen(Of Calib2011.P6_54)().btnNext)
                             Dim households = CalibApp.Screen(Of Calib2011.P6_61)()
                             Assert.Contains(CStr(stats("hh1_avg_elas")), CalibApp.Texts(households))
                             ' Category 3's HH2 average elasticity, the first value of that row of its dcalib3.out.
                             Assert.Equal(ReportedElasticity(folder, 3, "HH2"), households.txtReport(26).Text)
                             Assert.Empty(Dialogs.Messages)
                         End Sub)
        End Sub

        ' With eight household categories the statistics of each category are loaded from its own report.
        <Fact>
        Public Sub EightHouseholdCategoriesLoadTheirElasticities()
            UiThread.Run(Sub()
                             ' Categories 5-8 repeat the households and conversion rates of 1-4.
                             Dim folder = CalibApp.Calibrated(Sub(f)
                                                                  Dim settings = File.ReadAllLines(CalibApp.TelumSys(f, "settings.txt"))
                                                                  settings(12) = "The number of household categories: 8"
                                                                  settings(13) = "The household categories:LowInc,LowMid,UpMid,HighInc,LowInc2,LowMid2,UpMid2,HighInc2"
                                                                  File.WriteAllLines(CalibApp.TelumSys(f, "settings.txt"), settings)
                                                                  File.WriteAllLines(CalibApp.TelumSys(f, "GIS_hh.prn"), File.ReadAllLines(CalibApp.TelumSys(f, "GIS_hh.prn")).Select(Function(l) l.Substring(0, 50) & l.Substring(10)))
                                                                  File.WriteAllLines(CalibApp.TelumSys(f, "output.prn"), File.ReadAllLines(CalibApp.TelumSys(f, "output.prn")).Select(Function(l) l.Substring(0, 40) & l.Substring(0, 40)))
                                                              End Sub)
                             Assert.Equal(ReportedElasticity(folder, 8, "HH8"), CStr(CalibApp.Parmfiles(folder).Tables("hstatsumm8").Rows(0)("hh8_avg_elas")))
                         End Sub)
        End Sub

        ' A variable's average elasticity, the first value of its row in the elasticities of dcalib<n>.out.
        Private Shared Function ReportedElasticity(folder As String, n As Integer, variable As String) As String
            Return File.ReadAllLines(CalibApp.TelumSys(folder, "CALIB", "dcalib" & n & ".out")).SkipWhile(Function(l) l <> "ELASTICITIES").First(Function(l) l.StartsWith(variable & " ")).Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)(1)
        End Function
    End Class
End Namespace
