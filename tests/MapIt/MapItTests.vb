Namespace MapIt

    ' Calib's start: the ArcGIS licence check runs first and always refuses.
    Public Class LicenceTests
        <Fact>
        Public Sub CalibStartShowsTheLicenceMessageAndOpensNoScreen()
            UiThread.Run(Sub()
                             Dialogs.Reset()
                             Dim before = Application.OpenForms.Count
                             Call New Calib2011.My.MyApplication().Run(New String() {})
                             Dim message = Dialogs.Messages.Single()
                             Assert.Contains("esriLicenseProductCodeArcView: esriLicenseNotLicensed", message)
                             Assert.Contains("could not initialize with the correct ArcGIS license", message)
                             Assert.Equal(before, Application.OpenForms.Count)
                         End Sub)
        End Sub
    End Class

    ' The Map It buttons: files of the data tree into TELUM2011.gdb, densities into their databases, a map
    ' session that Shutdown ends.
    Public Class MapItTests

        <Fact>
        Public Sub CalibCheckZonesLoadsTheZoneFilesAndShutdownEndsTheSession()
            Dim folder = AppFolder.Fresh()
            UiThread.Run(Sub()
                             Dialogs.Reset()
                             Calib2011.modCalib.app_path = folder
                             Dim screen As New Calib2011.mapit_13()
                             screen.Show()
                             screen.cmdMapIt.PerformClick()
                             Assert.Empty(Dialogs.Messages)
                             For Each name In {"emp", "hh", "lu"}
                                 Dim prn = DataLines(folder, "GIS_" & name & ".prn")
                                 Dim table = GdbTable(folder, "GIS_" & name.ToUpper())
                                 Assert.Equal(prn.Count, table.Rows.Count)
                                 For r = 0 To prn.Count - 1
                                     Assert.Equal(prn(r), table.Rows(r).ItemArray.Select(Function(v) CDbl(v)).ToArray())
                                 Next
                             Next
                             AssertSessionEndsOnShutdown(screen.btnShutdown, screen.cmdMapIt)
                             screen.Close()
                         End Sub)
        End Sub

        <Fact>
        Public Sub CalibShowResidualsLoadsTheResidualFiles()
            Dim folder = AppFolder.Fresh()
            ' CALIBTEL's residual files: zone, observed, estimated, residual, share of the difference.
            For Each prefix In {"emprese", "drmresh"}
                For n = 1 To 4
                    Dim lines = Enumerable.Range(1, 8).Select(Function(z) String.Format(Globalization.CultureInfo.InvariantCulture,
                        "{0,5}{1,14:F2} {2,15:F2} {3,15:F2}{4,15:F4}", z, 100 * z + n, 90 * z + n, 10 * z, 10 * z / (100 * z + n)))
                    File.WriteAllLines(Path.Combine(folder, "TELUM_SYS", "CALIB", prefix & n & ".txt"), lines)
                Next
            Next
            UiThread.Run(Sub()
                             Dialogs.Reset()
                             Calib2011.modCalib.app_path = folder
                             Dim screen As New Calib2011.mapit_14()
                             screen.Show()
                             screen.cmdMapIt.PerformClick()
                             Assert.Empty(Dialogs.Messages)
                             Dim table = GdbTable(folder, "drmresh4")
                             Assert.Equal({"Zone", "Observed", "Estimated", "Diff", "HighInc"}, table.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName))
                             Assert.Equal(8, table.Rows.Count)
                             Assert.Equal({3.0, 304.0, 274.0, 30.0}, table.Rows(2).ItemArray.Take(4).Select(Function(v) CDbl(v)).ToArray())
                             Assert.Equal(9.87, CDbl(table.Rows(2)(4)), 9)
                             Assert.Equal(8, GdbTable(folder, "emprese1").Rows.Count)
                             AssertSessionEndsOnShutdown(screen.btnShutdown, screen.cmdMapIt)
                             screen.Close()
                         End Sub)
        End Sub

        <Fact>
        Public Sub CalibShowResidualsWithoutTheResidualFilesRestoresTheScreen()
            Dim folder = AppFolder.Fresh()
            File.Delete(Path.Combine(folder, "TELUM_SYS", "CALIB", "emprese1.txt"))
            UiThread.Run(Sub()
                             Dialogs.Reset()
                             Calib2011.modCalib.app_path = folder
                             Dim screen As New Calib2011.mapit_14()
                             screen.Show()
                             screen.cmdMapIt.PerformClick()
                             Assert.True(screen.cmdMapIt.Enabled AndAlso screen.btnExit.Enabled AndAlso screen.btnBack.Enabled AndAlso screen.btnNext.Enabled)
                             Assert.False(screen.btnShutdown.Visible)
                             screen.Close()
                         End Sub)
        End Sub

        <Fact>
        Public Sub ForecastMappingOptionsComputesTheDensitiesOfEveryYear()
            Dim folder = ForecastFolder()
            UiThread.Run(Sub()
                             Dialogs.Reset()
                             Dim screen = ShowMapIt(folder)
                             screen.btnMapIt.PerformClick()
                             Assert.Empty(Dialogs.Messages)
                             Assert.Equal(8, GdbTable(folder, "GIS_LU").Rows.Count)
                             AssertDensities(folder)
                             AssertSessionEndsOnShutdown(screen.btnShutdown, screen.btnMapIt)
                             screen.Close()
                         End Sub)
        End Sub

        <Fact>
        Public Sub ForecastAsksForTheZoneFieldWhenNoneIsSaved()
            Dim folder = ForecastFolder()
            File.Delete(Path.Combine(folder, "TELUM_SYS", "shapefileJoinField.txt"))
            UiThread.Run(Sub()
                             Dialogs.Reset()
                             Dim offered As String() = Nothing
                             Dim picker As New Timer With {.Interval = 50}
                             AddHandler picker.Tick, Sub()
                                                         Dim form = Application.OpenForms.OfType(Of Forecast2011.SelectZoneForm).FirstOrDefault()
                                                         If form Is Nothing OrElse Not form.Visible Then Return
                                                         picker.Stop()
                                                         offered = form.FieldName.Items.Cast(Of String).ToArray()
                                                         form.FieldName.SelectedItem = "ZONE"
                                                         form.cmdOkayButton.PerformClick()
                                                     End Sub
                             picker.Start()
                             Dim screen = ShowMapIt(folder)
                             screen.btnMapIt.PerformClick()
                             picker.Dispose()
                             Assert.Empty(Dialogs.Messages)
                             Assert.Equal({"FID", "Shape", "ZONE", "ACRES"}, offered)
                             Assert.Equal("ZONE", File.ReadAllLines(Path.Combine(folder, "TELUM_SYS", "shapefileJoinField.txt")).First())
                             AssertDensities(folder)
                             AssertSessionEndsOnShutdown(screen.btnShutdown, screen.btnMapIt)
                             screen.Close()
                         End Sub)
        End Sub

        <Fact>
        Public Sub ForecastWithoutTheZoneShapefileReportsItAndRestoresTheScreen()
            Dim folder = ForecastFolder()
            File.Delete(Path.Combine(folder, "Zone.shp"))
            UiThread.Run(Sub()
                             Dialogs.Reset()
                             Dim screen = ShowMapIt(folder)
                             screen.btnMapIt.PerformClick()
                             Assert.Contains("Zone.shp", Dialogs.Messages.Single())
                             Assert.True(screen.btnMapIt.Enabled)
                             Assert.False(screen.btnShutdown.Visible)
                             Assert.False(File.Exists(Path.Combine(folder, "TELUM_SYS", "EmploymentWeightedDensity.mdb")))
                             screen.Close()
                         End Sub)
        End Sub

        ' Forecast's Map It screen (SelectZoneForm starts the session on its default instance) for the folder;
        ' a screen that a failed test left open goes first.
        Private Shared Function ShowMapIt(folder As String) As Forecast2011.MAPIT_7_1
            Forecast2011.modForecast.app_path = folder
            Forecast2011.My.MyProject.Forms.MAPIT_7_1 = Nothing
            Dim screen = Forecast2011.My.MyProject.Forms.MAPIT_7_1
            screen.Show()
            Return screen
        End Function

        ' A fresh app folder with the output database of a baseline run for 2015 and 2020, as the forecast's
        ' load step leaves it: per zone the data tree's base year values grown by 10 % and 20 %.
        Private Shared Function ForecastFolder() As String
            Dim folder = AppFolder.Fresh()
            Dim emp = DataLines(folder, "GIS_emp.prn"), hh = DataLines(folder, "GIS_hh.prn"), lu = DataLines(folder, "GIS_lu.prn")
            Dim db As New DataSet("BL_FORCST_OUT")
            For Each forecastYear In {2015, 2020}
                Dim growth = If(forecastYear = 2015, 1.1, 1.2)
                Dim empTable = db.Tables.Add("EMP_" & forecastYear & "_BL")
                For Each name In {"Zone", "Manuf", "Retail", "Service", "Office", "TOT_EMP"}
                    empTable.Columns.Add(name, GetType(Double))
                Next
                Dim hhTable = db.Tables.Add("HH_" & forecastYear & "_BL")
                For Each name In {"Zone", "LowInc", "LowMid", "UpMid", "HighInc", "Total_HHs", "Usable"}
                    hhTable.Columns.Add(name, GetType(Double))
                Next
                For z = 0 To 7
                    empTable.Rows.Add(emp(z).Select(Function(v, c) If(c = 0, v, v * growth)).Cast(Of Object).ToArray())
                    hhTable.Rows.Add(hh(z).Take(6).Select(Function(v, c) If(c = 0, v, v * growth)).Concat({lu(z)(7)}).Cast(Of Object).ToArray())
                Next
            Next
            db.WriteXml(Path.Combine(folder, "TELUM_SYS", "BL_FORCST_OUT.mdb"), XmlWriteMode.WriteSchema)
            Return folder
        End Function

        ' Zone 1 touches zones 2, 5 and 6 (the zones form two rows of four squares). The weighted density is
        ' the total of the zone and its neighbours over their usable land; the gradient is the zone's own
        ' household density less the mean of its neighbours'.
        Private Shared Sub AssertDensities(folder As String)
            Dim emp = DataLines(folder, "GIS_emp.prn"), hh = DataLines(folder, "GIS_hh.prn"), lu = DataLines(folder, "GIS_lu.prn")
            Dim zones = {0, 1, 4, 5}
            Dim land = zones.Sum(Function(z) lu(z)(7))
            Dim weightedEmp = DensityTable(folder, "EmploymentWeightedDensity")
            Assert.Equal(8, weightedEmp.Rows.Count)
            Assert.Equal(zones.Sum(Function(z) emp(z)(5)) / land, CDbl(weightedEmp.Rows(0)("TOT_EMP2010")), 9)
            Assert.Equal(zones.Sum(Function(z) emp(z)(5) * 1.2) / land, CDbl(weightedEmp.Rows(0)("EMP_2020_BL_TOT_EMP")), 9)
            Dim weightedHH = DensityTable(folder, "HouseholdsWeightedDensity")
            Assert.Equal(zones.Sum(Function(z) hh(z)(5) * 1.1) / land, CDbl(weightedHH.Rows(0)("HH_2015_BL_TOTAL_HHS")), 9)
            Dim gradient = DensityTable(folder, "HouseholdsDensityGradient")
            Dim own = hh(0)(5) / lu(0)(7)
            Dim around = zones.Skip(1).Average(Function(z) hh(z)(5) / lu(z)(7))
            Assert.Equal(own - around, CDbl(gradient.Rows(0)("TOTAL_HHS2010")), 9)
        End Sub

        Private Shared Sub AssertSessionEndsOnShutdown(shutdown As Button, mapIt As Button)
            Assert.True(shutdown.Visible AndAlso shutdown.Enabled)
            Assert.False(mapIt.Enabled)
            shutdown.PerformClick()
            Assert.False(shutdown.Enabled)
            Assert.True(mapIt.Enabled)
        End Sub

        ' The numbers of each zone line of a GIS_*.prn file of the app folder.
        Private Shared Function DataLines(folder As String, name As String) As List(Of Double())
            Return File.ReadAllLines(Path.Combine(folder, "TELUM_SYS", name)).Skip(1).Where(Function(l) l.Trim() <> "").
                Select(Function(l) l.Split({" "c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(v) Double.Parse(v, Globalization.CultureInfo.InvariantCulture)).ToArray()).ToList()
        End Function

        Private Shared Function GdbTable(folder As String, name As String) As DataTable
            Dim table As New DataTable()
            table.ReadXml(Path.Combine(folder, "TELUM_SYS", "TELUM2011.gdb", name & ".xml"))
            Return table
        End Function

        Private Shared Function DensityTable(folder As String, name As String) As DataTable
            Dim db As New DataSet()
            db.ReadXml(Path.Combine(folder, "TELUM_SYS", name & ".mdb"), XmlReadMode.ReadSchema)
            Return db.Tables(name)
        End Function
    End Class

End Namespace
