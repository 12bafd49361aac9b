Namespace Calib
    ' J2 file check and conversion (P6_6), J3 calibration (P6_18), J4 recovery after a failed calibration (P6_18A).
    Public Class CalibrationTests
        Implements IDisposable

        Public Sub Dispose() Implements IDisposable.Dispose
            UiThread.Run(Sub() Screens.CloseAll())
        End Sub

        <Fact>
        Public Sub FileCheckConvertsTheGisFilesAndOpensP6_7()
            UiThread.Run(Sub()
                             Dim folder = CalibApp.Start(CalibApp.At("P6_6"))
                             Screens.Click(CalibApp.Screen(Of Calib2011.P6_6)().cmdGO)
                             Assert.Equal({"P6_7"}, CalibApp.OpenScreens())
                             Assert.Empty(Dialogs.Messages)
                             Assert.Equal(File.ReadAllText(CalibApp.TelumSys(folder, "GIS_lu.prn")), File.ReadAllText(CalibApp.TelumSys(folder, "CALIB", "DATA", "GIS_lu.prn")))
                             ' DATACONVERT's tables are copied up for CALIBTEL.
                             For Each bin In {"CLBEMP.BIN", "CLBDAT.BIN", "CBEMPAL.BIN"}
                                 Assert.Equal(File.ReadAllBytes(CalibApp.TelumSys(folder, "CALIB", "DATA", bin)), File.ReadAllBytes(CalibApp.TelumSys(folder, "CALIB", bin)))
                             Next
                         End Sub)
        End Sub

        ' A GIS file without one line per zone goes to P6_8A, a missing one to P6_8, a failed conversion to P6_9.
        <Fact>
        Public Sub FileCheckSendsBadFilesToTheirScreens()
            Dim cases As New List(Of Tuple(Of Action(Of String), String, String)) From {
                Tuple.Create(Of Action(Of String), String, String)(Sub(f) File.AppendAllText(CalibApp.TelumSys(f, "GIS_hh.prn"), "         9" & vbCrLf), "P6_6,P6_8A", "data mismatch"),
                Tuple.Create(Of Action(Of String), String, String)(Sub(f) File.Delete(CalibApp.TelumSys(f, "GIS_emp.prn")), "P6_8", "unable to find your files"),
                Tuple.Create(Of Action(Of String), String, String)(Sub(f) File.WriteAllLines(CalibApp.TelumSys(f, "GIS_lu.prn"), File.ReadAllLines(CalibApp.TelumSys(f, "GIS_lu.prn")).Select(Function(l, i) If(i = 1, "        99" & l.Substring(10), l))), "P6_9", "SYSTEM FAILURE")}
            For Each c In cases
                UiThread.Run(Sub()
                                 Dim folder = CalibApp.Start(Sub(f)
                                                                 CalibApp.At("P6_6")(f)
                                                                 c.Item1.Invoke(f)
                                                             End Sub)
                                 Dialogs.Answer(DialogResult.OK)
                                 Screens.Click(CalibApp.Screen(Of Calib2011.P6_6)().cmdGO)
                                 Assert.Equal(c.Item2, String.Join(",", CalibApp.OpenScreens().OrderBy(Function(s) s)))
                                 Assert.Contains(c.Item3, Dialogs.Messages.Single())
                                 Assert.False(File.Exists(CalibApp.TelumSys(folder, "CALIB", "CLBEMP.BIN")))
                             End Sub)
            Next
        End Sub

        <Fact>
        Public Sub CalibrationRunsEachCategoryAndLoadsItsResults()
            UiThread.Run(Sub()
                             Dim folder = CalibApp.Start(CalibApp.At("P6_6"))
                             Screens.Click(CalibApp.Screen(Of Calib2011.P6_6)().cmdGO)
                             CalibApp.Calibrate(Sub() File.WriteAllText(CalibApp.TelumSys(folder, "ERR_CALIB.txt"), "Employment type: ""Retail"""))
                             Assert.True(Dialogs.Messages.Count = 0, String.Join("|", Dialogs.Messages))
                             Dim screen = CalibApp.Screen(Of Calib2011.P6_18)()
                             Assert.True(screen.btnNext.Enabled)
                             Dim parmfiles = CalibApp.Parmfiles(folder)
                             For n = 1 To 4
                                 ' The residuals of each zone, the parameters and the statistics of each category.
                                 Dim residuals = File.ReadAllLines(CalibApp.TelumSys(folder, "CALIB", "emprese" & n & ".txt")).Where(Function(l) l.Trim() <> "").ToArray()
                                 Assert.Equal(8, parmfiles.Tables("emprese" & n).Rows.Count)
                                 Assert.Equal(residuals(0).Substring(5, 14).Trim(), CStr(parmfiles.Tables("emprese" & n).Rows(0)("Observed")))
                                 Assert.Equal(File.ReadAllText(CalibApp.TelumSys(folder, "CALIB", "emprese" & n & ".txt")), File.ReadAllText(Path.Combine(folder, "GIS", "emprese" & n & ".txt")))
                                 Assert.Equal(8, parmfiles.Tables("drmres" & n).Rows.Count)
                                 Assert.Single(parmfiles.Tables("parmse" & n).Rows)
                                 Assert.Single(parmfiles.Tables("parmsh" & n).Rows)
                                 Assert.NotEqual("", CStr(parmfiles.Tables("estatsumm" & n).Rows.Cast(Of DataRow).Single()("bw_likelihood")))
                                 Assert.NotEqual("", CStr(parmfiles.Tables("hstatsumm" & n).Rows.Cast(Of DataRow).Single()("bw_likelihood")))
                                 Assert.True(File.Exists(CalibApp.TelumSys(folder, "CALIB", "ecalib" & n & ".out")))
                                 Assert.True(File.Exists(CalibApp.TelumSys(folder, "CALIB", "dcalib" & n & ".out")))
                             Next
                             ' A full run clears the failure mark and the old regression report.
                             Assert.False(File.Exists(CalibApp.TelumSys(folder, "ERR_CALIB.txt")))
                             Assert.False(File.Exists(CalibApp.TelumSys(folder, "regressreport.txt")))
                         End Sub)
        End Sub

        ' A category that CALIBTEL cannot calibrate is named in ERR_CALIB.txt, and Calib leaves for the main menu.
        <Fact>
        Public Sub AFailingCategoryIsNamedAndCalibLeavesForTheMainMenu()
            UiThread.Run(Sub()
                             Dim folder = CalibApp.Start(CalibApp.At("P6_6"))
                             Screens.Click(CalibApp.Screen(Of Calib2011.P6_6)().cmdGO)
                             File.WriteAllText(CalibApp.TelumSys(folder, "CALIB", "clbe2.out"), "no card" & vbCrLf)
                             Dialogs.Answer(DialogResult.OK)
                             CalibApp.Calibrate()
                             Application.DoEvents()
                             Assert.Contains("Employment type: ""Retail""", Dialogs.Messages.Single())
                             Assert.Equal("Employment type: ""Retail""", File.ReadAllLines(CalibApp.TelumSys(folder, "ERR_CALIB.txt"))(0))
                             Assert.Equal("p0_2", File.ReadAllLines(CalibApp.TelumSys(folder, "progress.txt"))(0))
                             Assert.Equal(0, Application.OpenForms.Count)
                             ' The first category was calibrated before the failure.
                             Assert.Equal(8, CalibApp.Parmfiles(folder).Tables("emprese1").Rows.Count)
                         End Sub)
        End Sub

        ' J4: P6_18A shows the failed category; Yes returns to the file check, No goes back to the data preparation.
        <Fact>
        Public Sub AfterAFailedCalibrationTheUserRedoesTheFileCheckOrTheData()
            For Each rerun In {True, False}
                UiThread.Run(Sub()
                                 Dim folder = CalibApp.Start(Sub(f) File.WriteAllText(CalibApp.TelumSys(f, "ERR_CALIB.txt"), "Household type: ""UpMid""" & vbCrLf))
                                 Dim screen = CalibApp.Screen(Of Calib2011.P6_18A)()
                                 Assert.Equal("Household type: ""UpMid""", screen.lblError.Text)
                                 screen._optResults_1.Checked = Not rerun
                                 screen._optResults_0.Checked = rerun
                                 Screens.Click(screen.btnNext)
                                 Application.DoEvents()
                                 Assert.Empty(Dialogs.Messages)
                                 If rerun Then
                                     Assert.Equal({"P6_6"}, CalibApp.OpenScreens())
                                 Else
                                     Assert.Equal("p4_28", File.ReadAllLines(CalibApp.TelumSys(folder, "progress2.txt"))(0))
                                     Assert.Equal(0, Application.OpenForms.Count)
                                 End If
                             End Sub)
            Next
        End Sub
    End Class
End Namespace
