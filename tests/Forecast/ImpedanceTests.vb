Namespace Forecast
    ' J3: the forecast-year impedance files, one loop per forecast year (2015, 2020).
    Public Class ImpedanceTests
        ' Types the year's impedances on P7_19, leaving the summary boxes as the user does, and goes on to P7_20: the
        ' average, smallest and largest, then the 4x4 corners of the 8-zone table (cell by line of the table file).
        Private Shared Sub EnterValues(summary() As String, cell As Func(Of Integer, String))
            Dim values = CType(Shown("P7_19"), P7_19)
            For j = 0 To 2
                values.txtImp(j).Text = summary(j)
                Screens.Raise(values.txtImp(j), "OnLeave")
            Next
            For j = 0 To 15
                values.txtTopImp(j).Text = cell((j \ 4) * 8 + j Mod 4)
                values.txtBottomImp(j).Text = cell(36 + (j \ 4) * 8 + j Mod 4)
            Next
            values.btnNext.PerformClick()
        End Sub

        <Fact>
        Public Sub EachForecastYearGetsItsImpedanceFile()
            UiThread.Run(Sub()
                             Dialogs.Reset()
                             Dim dir = ForecastApp.Start("P7_13")
                             Dim data = Path.Combine(dir, "DATA")
                             Dim original = File.ReadAllText(Path.Combine(data, "IMPD.TXT"))
                             Dim question = CType(Shown("P7_13"), P7_13)
                             question.radYes.Checked = True
                             question.btnNext.PerformClick()
                             CType(Shown("P7_14"), P7_14).btnNext.PerformClick()

                             Dim years = CType(Shown("P7_15"), P7_15)
                             years.txtFileNum.Text = "7"
                             Dialogs.Answer(DialogResult.OK)
                             years.btnNext.PerformClick()
                             Assert.Contains("6 or fewer", Dialogs.Messages.Last())
                             years.txtFileNum.Text = "2"
                             years.txtImpFiles(0).Text = "2015"
                             years.txtImpFiles(1).Text = "2020"
                             years.btnNext.PerformClick()
                             Assert.Equal(2S, modForecast.new_impds)

                             CType(Shown("P7_16"), P7_16).btnNext.PerformClick()
                             CType(Shown("P7_17"), P7_17).btnNext.PerformClick()
                             Dim haveValues = CType(Shown("P7_18_1"), P7_18_1)
                             haveValues.radYes.Checked = True
                             haveValues.btnNext.PerformClick()
                             ' P7_26 leads from one year back to P7_19 for the next.
                             For Each fyear In {"2015", "2020"}
                                 Assert.Equal(fyear, CType(Shown("P7_19"), P7_19).lblYear.Text)
                                 If fyear = "2015" Then
                                     EnterValues({"10", "10", "10"}, Function(i) "10")
                                 Else
                                     ' IMPD20.TXT's own values, its largest made 25.996 (kept as 25); its average 12.578 typed as 12.56.
                                     File.WriteAllText(Path.Combine(data, "IMPD20.TXT"), File.ReadAllText(Path.Combine(data, "IMPD20.TXT")).Replace("    1    8        25", "    1    8    25.996"))
                                     Dim table = File.ReadAllLines(Path.Combine(data, "IMPD20.TXT"))
                                     EnterValues({"12.56", "2", "25.996"}, Function(i) table(i).Substring(10).Trim())
                                 End If
                                 CType(Shown("P7_20"), P7_20).btnNext.PerformClick()
                                 CType(Shown("P7_21"), P7_21).btnGO.PerformClick()
                                 Dialogs.Answer(DialogResult.OK)
                                 CType(Shown("P7_23"), P7_23).btnGO.PerformClick()
                                 ' 2015's values differ from those IMPD.EXE found: P7_25 offers to keep the file. 2020's match.
                                 Assert.Equal(fyear = "2015", modForecast.err_flag)
                                 CType(Shown("P7_24"), P7_24).btnNext.PerformClick()
                                 If fyear = "2015" Then
                                     Assert.Contains("discrepancies", Dialogs.Messages.Last())
                                     CType(Shown("P7_25"), P7_25).btnNext.PerformClick()
                                 End If
                                 Assert.True(File.Exists(Path.Combine(data, "IMPD" & fyear.Substring(2) & "BL.bin")))
                                 CType(Shown("P7_26"), P7_26).btnNext.PerformClick()
                             Next
                             Assert.True(File.Exists(Path.Combine(dir, "TELUM_SYS", "FORECASTING", "IMPD20BL.bin")))
                             ' The originals are restored after the last year.
                             Assert.Equal(original, File.ReadAllText(Path.Combine(data, "IMPD.TXT")))
                             Assert.Equal(original, File.ReadAllText(Path.Combine(data, "IMPD_ORIG.TXT")))
                             Assert.NotNull(Shown("P7_5"))
                             Screens.CloseAll()
                         End Sub)
        End Sub

        ' GO on P7_21 for a year without its impedance file reports it and leaves IMPD.TXT as it was.
        <Fact>
        Public Sub AMissingYearFileKeepsTheImpedanceFile()
            UiThread.Run(Sub()
                             Dialogs.Reset()
                             Dim dir = ForecastApp.Start("P7_21")
                             Dim impd = Path.Combine(dir, "DATA", "IMPD.TXT")
                             Dim original = File.ReadAllText(impd)
                             modForecast.loop_num = 1
                             modForecast.flag_impd_orig = False
                             modForecast.new_array_Forecast_Years(modForecast.iFcst_run, 1) = 2025
                             CType(Shown("P7_21"), P7_21).btnGO.PerformClick()
                             Assert.Contains("unable to locate", Dialogs.Messages.Last())
                             Assert.Equal(original, File.ReadAllText(impd))
                             Screens.CloseAll()
                         End Sub)
        End Sub

        ' GO on P7_23 with a blank line closing IMPD.TXT reports the file and leaves GO usable.
        <Fact>
        Public Sub ABlankLineInTheImpedanceFileIsReported()
            UiThread.Run(Sub()
                             Dialogs.Reset()
                             Dim dir = ForecastApp.Start("P7_23")
                             File.AppendAllText(Path.Combine(dir, "DATA", "IMPD.TXT"), vbCrLf)
                             Dim check = CType(Shown("P7_23"), P7_23)
                             check.btnGO.PerformClick()
                             Assert.Contains("cannot be read", Dialogs.Messages.Last())
                             Assert.True(check.btnGO.Enabled)
                             Screens.CloseAll()
                         End Sub)
        End Sub
    End Class
End Namespace
