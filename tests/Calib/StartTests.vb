Namespace Calib
    ' J1: behind the licence check, frmStartup runs Main, which loads the settings and resumes at the saved screen.
    Public Class StartTests
        Implements IDisposable

        Public Sub Dispose() Implements IDisposable.Dispose
            UiThread.Run(Sub() Screens.CloseAll())
        End Sub

        <Fact>
        Public Sub ResumesAtTheSavedScreenAndWritesTheCards()
            UiThread.Run(Sub()
                             Dim folder = CalibApp.Start(CalibApp.At("P6_6"))
                             Assert.Equal({"P6_6"}, CalibApp.OpenScreens())
                             Assert.Empty(Dialogs.Messages)
                             Assert.Equal("Sample Region", CalibApp.Screen(Of Calib2011.P6_6)().lblProjectName.Text)
                             ' calib_settings holds the settings.txt values; conv_matrix_output the 8 lines of output.prn.
                             Dim parameters As New DataSet()
                             parameters.ReadXml(CalibApp.TelumSys(folder, "parameters.mdb"), XmlReadMode.ReadSchema)
                             Dim settings = parameters.Tables("calib_settings").Rows.Cast(Of DataRow).Single()
                             Assert.Equal({"8", "4", "4", "Sample Region", "Manuf", "HighInc"},
                                          {CStr(settings("num_zones")), CStr(settings("num_Emp_cats")), CStr(settings("Num_hh_cats")),
                                           CStr(settings("region")), CStr(settings("emp_cat1")), CStr(settings("hh_cat4"))})
                             Dim matrix = parameters.Tables("conv_matrix_output").Rows.Cast(Of DataRow).OrderBy(Function(r) CInt(r("Industry"))).ToArray()
                             Assert.Equal(8, matrix.Length)
                             Dim output = File.ReadAllLines(CalibApp.TelumSys(folder, "output.prn"))
                             Assert.Equal(Val(output(0).Substring(0, 10)), CDbl(matrix(0)("HH1")))
                             ' One card per employment and per household category.
                             For n = 1 To 4
                                 Dim emp = File.ReadAllLines(CalibApp.TelumSys(folder, "CALIB", "clbe" & n & ".out"))
                                 Assert.StartsWith("Region Name: Sample Region", emp(0))
                                 Assert.Contains("Employment Type " & n, emp(1))
                                 Assert.Contains("Household Type " & n, File.ReadAllLines(CalibApp.TelumSys(folder, "CALIB", "clbh" & n & ".out"))(1))
                             Next
                         End Sub)
        End Sub

        ' A category list without its empty slots puts its last category in that category's own slot.
        <Fact>
        Public Sub ACategoryListWithoutEmptySlotsFillsItsOwnSlots()
            UiThread.Run(Sub()
                             Dim folder = CalibApp.Start(Sub(f)
                                                             CalibApp.At("P6_6")(f)
                                                             Dim settings = File.ReadAllLines(CalibApp.TelumSys(f, "settings.txt"))
                                                             settings(9) = "The employment categories:Manuf,Retail,Service,Clerical"
                                                             File.WriteAllLines(CalibApp.TelumSys(f, "settings.txt"), settings)
                                                         End Sub)
                             Assert.Equal("Employment Type 4 - Clerical", File.ReadAllLines(CalibApp.TelumSys(folder, "CALIB", "clbe4.out"))(1))
                         End Sub)
        End Sub

        <Fact>
        Public Sub AFailedCalibrationOpensP6_18A()
            UiThread.Run(Sub()
                             CalibApp.Start(Sub(f)
                                                CalibApp.At("P6_43")(f)
                                                File.WriteAllText(CalibApp.TelumSys(f, "ERR_CALIB.txt"), "Employment type: ""Retail""" & vbCrLf)
                                            End Sub)
                             Assert.Equal({"P6_18A"}, CalibApp.OpenScreens())
                         End Sub)
        End Sub

        ' The keys the screens save (f_exit) and go back to (f_back) open their screens; any other opens P6_1.
        <Fact>
        Public Sub SavedKeysOpenTheirScreens()
            For Each pair In {({"P6_10d1", "P6_10D1"}), ({"P6_1_1a", "P6_1_1A"}), ({"P6_1_1b1", "P6_1_1B_1"}), ({"mapit_12", "mapit_12_mcpu"}),
                              ({"mapit_9", "Mapit_9_mcpu"}), ({"P6_45", "P6_45"}), ({"P6_60", "P6_60"}), ({"mapit_5", "Mapit_5_mcpu"}),
                              ({"P6_99", "P6_1"}), ({"", "P6_1"})}
                UiThread.Run(Sub()
                                 CalibApp.Start(CalibApp.At(pair(0)))
                                 Assert.Equal({pair(1)}, CalibApp.OpenScreens())
                             End Sub)
            Next
        End Sub
    End Class
End Namespace

Namespace Calib
    Public Class ScreenTests
        Implements IDisposable

        Public Sub Dispose() Implements IDisposable.Dispose
            UiThread.Run(Sub() Screens.CloseAll())
        End Sub

        ' Every screen of Calib opens on the data tree, after a calibration, without an error or a message.
        <Fact>
        Public Sub EveryScreenOpensAfterACalibration()
            Dim failures As New List(Of String)
            UiThread.Run(Sub()
                             Dim folder = CalibApp.Calibrated()
                             ' The LANCON report (which the Excel stand-in cannot write) and, for P6_18A and P6_19A, a failed category.
                             File.Copy(Path.Combine(AppFolder.RepoRoot, "datatree", "TELUM_SYS", "regressreport.txt"), CalibApp.TelumSys(folder, "regressreport.txt"))
                             File.WriteAllText(CalibApp.TelumSys(folder, "ERR_CALIB.txt"), "Household type: ""LowInc""")
                             Dim current As String = Nothing
                             Dim loadFailed As Threading.ThreadExceptionEventHandler = Sub(sender, e) failures.Add(current & ": " & e.Exception.GetBaseException().Message)
                             AddHandler Application.ThreadException, loadFailed
                             Try
                                 For Each t In GetType(Calib2011.frmStartup).Assembly.GetTypes().Where(Function(x) GetType(Form).IsAssignableFrom(x) AndAlso x IsNot GetType(Calib2011.frmStartup)).OrderBy(Function(x) x.Name)
                                     current = t.Name
                                     Dialogs.Reset()
                                     Dialogs.Answer(DialogResult.OK, DialogResult.OK, DialogResult.OK)
                                     Try
                                         Dim screen = CType(Activator.CreateInstance(t), Form)
                                         screen.Show()
                                         Application.DoEvents()
                                         If Dialogs.Messages.Any() Then failures.Add(t.Name & ": " & String.Join(" | ", Dialogs.Messages))
                                         Screens.CloseAll()
                                     Catch ex As Exception
                                         failures.Add(t.Name & ": " & ex.GetBaseException().Message)
                                     End Try
                                 Next
                             Finally
                                 RemoveHandler Application.ThreadException, loadFailed
                             End Try
                         End Sub)
            Assert.True(failures.Count = 0, String.Join(vbLf, failures))
        End Sub
    End Class
End Namespace
