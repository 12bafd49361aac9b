Namespace Calib
    ' J15 hand-over to forecasting, J16 the exit screen (P6_E), J17 leaving MCPU, J18 printing, J19 Help and About.
    Public Class LeaveTests
        Implements IDisposable

        Public Sub Dispose() Implements IDisposable.Dispose
            UiThread.Run(Sub() Screens.CloseAll())
        End Sub

        ' J15: P6_62 saves Forecast's first screen, closes the databases and starts Forecast2011.exe, which opens P7_1.
        <Fact>
        Public Sub HandOverStartsForecastAtP7_1()
            Dim folder As String = Nothing
            UiThread.Run(Sub()
                             folder = CalibApp.Start(CalibApp.At("P6_62"))
                             Screens.Click(CalibApp.Screen(Of Calib2011.P6_62)().btnNext)
                             Application.DoEvents()
                             Assert.Equal("P7_1", File.ReadAllLines(CalibApp.TelumSys(folder, "progress4.txt"))(0))
                             Assert.Empty(Application.OpenForms)
                         End Sub)
            Dim forecast = Processes.Started(folder, "Forecast2011.exe")
            Try
                Assert.Single(forecast)
                Assert.True(CalibApp.WindowAppears("TELUM - P7.1"))
            Finally
                Processes.EndAll(forecast)
            End Try
        End Sub

        ' J16: Exit saves the screen to resume at, Back returns to the screen, Main Menu starts the launcher.
        <Fact>
        Public Sub ExitScreenSavesTheResumeScreenGoesBackOrStartsTheLauncher()
            UiThread.Run(Sub()
                             Dim folder = CalibApp.Start(CalibApp.At("P6_10b"))
                             Screens.Click(CalibApp.Screen(Of Calib2011.P6_10B)().btnExit)
                             Screens.Click(CalibApp.Screen(Of Calib2011.P6_E)().btnBack)
                             Assert.Equal({"P6_10B"}, CalibApp.OpenScreens())
                             Screens.Click(CalibApp.Screen(Of Calib2011.P6_10B)().btnExit)
                             Screens.Click(CalibApp.Screen(Of Calib2011.P6_E)().btnExit)
                             Application.DoEvents()
                             Assert.Equal("P6_10a", File.ReadAllLines(CalibApp.TelumSys(folder, "progress3.txt"))(0))
                             Assert.Empty(Application.OpenForms)
                             ' The next start resumes there.
                             CalibApp.Restart(folder)
                             Assert.Equal({"P6_10A"}, CalibApp.OpenScreens())
                             Screens.Click(CalibApp.Screen(Of Calib2011.P6_10A)().btnExit)
                             Screens.Click(CalibApp.Screen(Of Calib2011.P6_E)().btnReturnMain)
                             Application.DoEvents()
                             Assert.Equal("p0_2", File.ReadAllLines(CalibApp.TelumSys(folder, "progress.txt"))(0))
                             Assert.Empty(Application.OpenForms)
                         End Sub)
        End Sub

        ' J17: on re-entry P6_1_1 offers a recalibration; with no data changed P6_1_1B goes back or leaves MCPU.
        <Fact>
        Public Sub NothingChangedReturnsToTheOptionsOrLeavesMcpu()
            UiThread.Run(Sub()
                             Dim folder = CalibApp.Start(CalibApp.At("P6_1_1"))
                             For Each leave In {False, True}
                                 Dim options = CalibApp.Screen(Of Calib2011.P6_1_1)()
                                 Screens.Click(options.optRerun)
                                 Screens.Click(options.btnNext)
                                 Dim changes = CalibApp.Screen(Of Calib2011.P6_1_1A)()
                                 Screens.Click(changes.optNone)
                                 Screens.Click(changes.btnNext)
                                 Dim unchanged = CalibApp.Screen(Of Calib2011.P6_1_1B)()
                                 Screens.Click(If(leave, unchanged._optCalib_0, unchanged._optCalib_1))
                                 Screens.Click(unchanged.btnNext)
                                 Application.DoEvents()
                             Next
                             Assert.Equal("p0_2", File.ReadAllLines(CalibApp.TelumSys(folder, "progress.txt"))(0))
                             Assert.Empty(Application.OpenForms)
                             Assert.Empty(Dialogs.Messages)
                         End Sub)
        End Sub

        ' J18: Print prints the screen on a landscape page (the PDF printer that test.sh sets up).
        <Fact>
        Public Sub PrintPrintsTheScreen()
            Dim pdfFolder = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
            Dim before = If(Directory.Exists(pdfFolder), Directory.GetFiles(pdfFolder, "*.pdf"), {})
            UiThread.Run(Sub()
                             CalibApp.Start(CalibApp.At("P6_7"))
                             Dialogs.OnModal("", Sub(f) f.DialogResult = DialogResult.OK)
                             Dim screen = CalibApp.Screen(Of Calib2011.P6_7)()
                             Screens.Click(screen.btnPrint)
                             Assert.True(screen.btnPrint.Visible)
                         End Sub)
            Dim page As String = Nothing
            For wait = 1 To 60
                page = If(Directory.Exists(pdfFolder), Directory.GetFiles(pdfFolder, "*.pdf").Except(before).FirstOrDefault(), Nothing)
                If page IsNot Nothing Then Exit For
                Threading.Thread.Sleep(500)
            Next
            Assert.NotNull(page)
        End Sub

        ' J19: About shows frmAbout; Help opens TelumHelp.chm in the help viewer.
        <Fact>
        Public Sub AboutAndHelpOpen()
            UiThread.Run(Sub()
                             CalibApp.Start(CalibApp.At("P6_2"))
                             Dim screen = CalibApp.Screen(Of Calib2011.P6_2)()
                             Dim about As String = Nothing
                             Dialogs.OnModal("frmAbout", Sub(f)
                                                             about = CType(f, Calib2011.frmAbout).Text
                                                             f.Close()
                                                         End Sub)
                             Screens.Link(screen.lblAbout)
                             Assert.Equal("About Calib2011", about)
                             Screens.Link(screen.lblHelp)
                         End Sub)
            Dim viewer = Processes.Started("TelumHelp.chm", "HelpViewer.exe")
            Processes.EndAll(viewer)
            Assert.Single(viewer)
        End Sub
    End Class
End Namespace
