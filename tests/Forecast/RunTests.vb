Namespace Forecast
    ' The forecast menu and the runs it makes: J11 new run, J12 re-run, J13 what to change, J14 fewer periods.
    Public Class RunTests
        ' J11, J13, J14: a new run "ALT" (a name over 3 characters is refused), then projections only,
        ' then one forecast period fewer.
        <Fact>
        Public Sub NewRunThenFewerPeriods()
            UiThread.Run(Sub()
                             Dialogs.Reset()
                             Dim dir = ForecastApp.Start("P7_8_1")
                             Dim menu = CType(Shown("P7_8_1"), P7_8_1)
                             menu.radNew.Checked = True
                             menu.btnNext.PerformClick()
                             Assert.True(modForecast.option_forecast_new_flag)

                             Dim newRun = CType(Shown("P7_8_1B"), P7_8_1B)
                             Dialogs.Answer(DialogResult.OK)
                             newRun.txtLabel.Text = "ALT1"
                             newRun.txtDesc.Text = "Alternative"
                             newRun.btnNext.PerformClick()
                             Assert.Contains("too long", Dialogs.Messages.Last())
                             ' A name that an existing run has in other letter case is refused; a new name may follow.
                             newRun.txtLabel.Text = "bl"
                             newRun.btnNext.PerformClick()
                             Assert.Contains("already used", Dialogs.Messages.Last())
                             newRun.txtLabel.Text = "ALT"
                             newRun.btnNext.PerformClick()

                             Dim runs = ForecastData.Table(dir, "BL_FORCST_IN2.mdb", "runtype")
                             Assert.Equal(2, runs.Rows.Count)
                             Assert.Equal("ALT", runs.Rows(1)("run_type"))
                             Assert.True(CBool(runs.Rows(1)("yn_current_run")))
                             Assert.False(CBool(runs.Rows(0)("yn_current_run")))
                             Assert.Equal(2S, modForecast.iFcst_run)

                             ' A new run other than BL may change neither the base impedance, the data nor the periods.
                             Dim change = CType(Shown("P7_8_3"), P7_8_3)
                             Assert.False(change.Check1(2).Enabled)
                             Assert.False(change.Check1(5).Enabled)
                             change.btnNext.PerformClick()
                             Assert.Contains("not checked off an option", Dialogs.Messages.Last())
                             change.Check1(0).Checked = True
                             change.Check1(4).Checked = True
                             Dialogs.Answer(DialogResult.OK)
                             change.btnNext.PerformClick()
                             Assert.Contains("'No Change' and another option", Dialogs.Messages.Last())
                             change.Check1(4).Checked = False
                             change.btnNext.PerformClick()
                             CType(Shown("Confirmation"), Confirmation).cmdYES.PerformClick()
                             Assert.Equal(4, ForecastData.Table(dir, "BL_FORCST_IN2.mdb", "Projections_ALT").Rows.Count)

                             Dim periods = CType(Shown("P7_6"), P7_6)
                             Assert.False(periods.btnBack.Visible)
                             periods.radNo.Checked = True
                             periods.btnNext.PerformClick()
                             Dim fewer = CType(Shown("P7_6A"), P7_6A)
                             fewer.txtTimePds.Text = "1"
                             fewer.btnNext.PerformClick()
                             Assert.Equal(1, CInt(ForecastData.Table(dir, "BL_FORCST_IN2.mdb", "runtype").Rows(1)("run_type_num_fcst_yrs")))
                             Assert.Equal(3, ForecastData.Table(dir, "BL_FORCST_IN2.mdb", "Projections_ALT").Rows.Count)
                             Assert.NotNull(Shown("P7_8_4"))
                             Screens.CloseAll()
                         End Sub)
        End Sub

        ' Re-runs BL (P7_8_1 → P7_8_1A → P7_8_1C, old outputs to OLDBL) up to P7_8_3, where BL may change everything.
        Private Shared Function RerunChange(dir As String) As P7_8_3
            ForecastApp.Start("P7_8_1", dir)
            Dim menu = CType(Shown("P7_8_1"), P7_8_1)
            menu.radRerun.Checked = True
            menu.btnNext.PerformClick()
            Dim pick = CType(Shown("P7_8_1A"), P7_8_1A)
            pick.Combo1.SelectedIndex = 0
            pick.btnNext.PerformClick()
            Dim folder = CType(Shown("P7_8_1C"), P7_8_1C)
            folder.txtDir.Text = "OLDBL"
            folder.btnNext.PerformClick()
            Assert.Equal("OLDBL", modForecast.oldFcstDir)
            Return CType(Shown("P7_8_3"), P7_8_3)
        End Function

        ' Ticks the boxes of P7_8_3 and confirms them.
        Private Shared Sub Confirm(change As P7_8_3, ParamArray boxes() As Integer)
            For Each box In boxes
                change.Check1(box).Checked = True
            Next
            change.btnNext.PerformClick()
            CType(Shown("Confirmation"), Confirmation).cmdYES.PerformClick()
        End Sub

        ' J12: re-running BL moves its old model outputs into the folder named on P7_8_1C.
        <Fact>
        Public Sub RerunArchivesOldOutputs()
            UiThread.Run(Sub()
                             Dialogs.Reset()
                             Dim dir = AppFolder.Fresh()
                             Dim forecasting = Path.Combine(dir, "TELUM_SYS", "FORECASTING")
                             File.WriteAllText(Path.Combine(forecasting, "EMPAL15BL.out"), "old 2015")
                             File.WriteAllText(Path.Combine(forecasting, "DRAM20BL.out"), "old 2020")
                             Confirm(RerunChange(dir), 0)
                             Assert.Equal("old 2015", File.ReadAllText(Path.Combine(dir, "OLDBL", "EMPAL15BL.out")))
                             Assert.Equal("old 2020", File.ReadAllText(Path.Combine(dir, "OLDBL", "DRAM20BL.out")))
                             Assert.False(File.Exists(Path.Combine(forecasting, "EMPAL15BL.out")))
                             Assert.NotNull(Shown("P7_6"))
                             Screens.CloseAll()
                         End Sub)
        End Sub

        ' J13: "here by mistake" goes back to the menu untouched, recalibration to the projections, and a change
        ' of the forecast-year impedance starts again from the original IMPD.TXT.
        <Fact>
        Public Sub EachChangeLeadsToItsScreen()
            UiThread.Run(Sub()
                             For Each choice In {Tuple.Create({4}, "P7_8_1"), Tuple.Create({5}, "P7_8_4"), Tuple.Create({0, 1}, "P7_6"), Tuple.Create({1}, "P7_14")}
                                 Dialogs.Reset()
                                 Dim dir = AppFolder.Fresh()
                                 Dim output = Path.Combine(dir, "TELUM_SYS", "FORECASTING", "EMPAL15BL.out")
                                 File.WriteAllText(output, "old")
                                 File.WriteAllText(Path.Combine(dir, "DATA", "IMPD.TXT"), "edited")
                                 Confirm(RerunChange(dir), choice.Item1)
                                 Assert.NotNull(Shown(choice.Item2))
                                 Assert.Equal(choice.Item1(0) = 4, File.Exists(output))
                                 Assert.Equal(choice.Item1.Last() = 1, File.ReadAllText(Path.Combine(dir, "DATA", "IMPD.TXT")) <> "edited")
                                 Screens.CloseAll()
                             Next
                         End Sub)
        End Sub

        ' J13, new DOPU data: TIPU is to resume at its data screen, calibration is to run again, and the
        ' DATAPREP workbook opens in Excel as the program ends.
        <Fact>
        Public Sub NewDataOpensTheWorkbookAndEnds()
            Dim dir = RunToEnd(Of RunTests)(Sub(d) Confirm(RerunChange(d), 3))
            Assert.Equal("p4_28", File.ReadAllLines(Path.Combine(dir, "TELUM_SYS", "progress2.txt"))(0))
            Assert.Equal("Calib Flag: Rerun", File.ReadAllLines(Path.Combine(dir, "TELUM_SYS", "CALIB_FLAG.TXT"))(0))
        End Sub

        ' J13, new base-year impedance: the calibration and impedance outputs are removed, and TIPU is started
        ' to resume at its impedance screen as the program ends.
        <Fact>
        Public Sub NewBaseImpedanceStartsTipuAndEnds()
            Dim dir = RunToEnd(Of RunTests)(Sub(d)
                                                File.WriteAllText(Path.Combine(d, "TELUM_SYS", "CALIB", "ecalib1.out"), "old")
                                                File.WriteAllText(Path.Combine(d, "TELUM_SYS", "CALIB", "dcalib4.out"), "old")
                                                File.WriteAllText(Path.Combine(d, "DATA", "impsetout.txt"), "old")
                                                Confirm(RerunChange(d), 2)
                                            End Sub)
            Try
                Assert.Single(Processes.Started(dir, "Tipu2011.exe SESSION=3663346211476290"))
                Assert.Equal("p5_29", File.ReadAllLines(Path.Combine(dir, "TELUM_SYS", "progress2.txt"))(0))
                Assert.True(File.Exists(Path.Combine(dir, "TELUM_SYS", "CALIB_FLAG.TXT")))
                Assert.Empty(Directory.GetFiles(Path.Combine(dir, "TELUM_SYS", "CALIB"), "*.out"))
                Assert.False(File.Exists(Path.Combine(dir, "DATA", "impsetout.txt")))
            Finally
                Processes.EndAll(Processes.Started(dir, "Tipu2011.exe"))
            End Try
        End Sub
    End Class
End Namespace
