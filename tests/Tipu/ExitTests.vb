Namespace Tipu
    ' Leaving TIPU: the DOPU exit P4_24E and the TIPU exit P5_E, and the About and Help links every screen has.
    Public Class ExitTests
        Implements IDisposable

        Public Sub Dispose() Implements IDisposable.Dispose
            UiThread.Run(Sub()
                             Screens.CloseAll()
                             ' Application.Exit leaves a quit message that would end the next message box at once.
                             Application.DoEvents()
                         End Sub)
        End Sub

        Private Shared Function TelumSys(folder As String, name As String) As String
            Return Path.Combine(folder, "TELUM_SYS", name)
        End Function

        <Fact>
        Public Sub DopuExitSavesCompleteOrReturnsToTheMainMenu()
            UiThread.Run(Sub()
                             Dim folder = TipuApp.Start(Sub(f) File.WriteAllText(TelumSys(f, "progress2.txt"), "p4_30_1" & vbCrLf))
                             TipuApp.Screen(Of TIPU2011.P4_30_1)().btnExit.PerformClick()
                             TipuApp.Screen(Of TIPU2011.P4_24E)().btnBack.PerformClick()
                             TipuApp.Screen(Of TIPU2011.P4_30_1)().btnExit.PerformClick()
                             TipuApp.Screen(Of TIPU2011.P4_24E)().btnExit.PerformClick()
                             Assert.Equal("Complete", File.ReadAllText(TelumSys(folder, "progress.txt")).Trim())
                             Assert.Empty(Application.OpenForms)
                             Application.DoEvents()

                             ' Main Menu starts the launcher from the program's own folder, the test runner's here.
                             folder = TipuApp.Start(Sub(f) File.WriteAllText(TelumSys(f, "progress2.txt"), "mapit_4" & vbCrLf))
                             TipuApp.Screen(Of TIPU2011.mapit_4)().btnExit.PerformClick()
                             Dim launch = Record.Exception(Sub() TipuApp.Screen(Of TIPU2011.P4_24E)().btnReturnMain.PerformClick())
                             Assert.Equal("p0_2", File.ReadAllText(TelumSys(folder, "progress.txt")).Trim())
                             Assert.IsType(Of FileNotFoundException)(launch)
                         End Sub)
        End Sub

        <Fact>
        Public Sub TipuExitSavesTheResumeScreenOrStartsTheLauncher()
            UiThread.Run(Sub()
                             Dim folder = TipuApp.Start(Sub(f) File.WriteAllText(TelumSys(f, "progress2.txt"), "p5_32a" & vbCrLf))
                             TipuApp.Screen(Of TIPU2011.P5_32A)().btnExit.PerformClick()
                             TipuApp.Screen(Of TIPU2011.P5_E)().btnBack.PerformClick()
                             TipuApp.Screen(Of TIPU2011.P5_32A)().btnExit.PerformClick()
                             TipuApp.Screen(Of TIPU2011.P5_E)().btnExit.PerformClick()
                             Assert.Equal("p5_32", File.ReadAllText(TelumSys(folder, "progress2.txt")).Trim())
                             Assert.Empty(Application.OpenForms)
                             Application.DoEvents()

                             ' The launcher stand-in ends at once; one that waits (the help viewer) shows that it was started.
                             folder = TipuApp.Start(Sub(f)
                                                        File.WriteAllText(TelumSys(f, "progress2.txt"), "p5_34" & vbCrLf)
                                                        File.Copy(Path.Combine(f, "stubs", "HelpViewer.exe"), Path.Combine(f, "Telum2011.exe"), True)
                                                    End Sub)
                             TipuApp.Screen(Of TIPU2011.P5_34)().btnExit.PerformClick()
                             TipuApp.Screen(Of TIPU2011.P5_E)().btnReturnMain.PerformClick()
                             Assert.Equal("p0_2", File.ReadAllText(TelumSys(folder, "progress.txt")).Trim())
                             Dim launcher = Processes.Started(folder, "Telum2011.exe")
                             Processes.EndAll(launcher)
                             Assert.Single(launcher)
                         End Sub)
        End Sub

        <Fact>
        Public Sub AboutAndHelpOpenFromAScreen()
            UiThread.Run(Sub()
                             TipuApp.Start()
                             Dim screen = TipuApp.Screen(Of TIPU2011.P5_1)()
                             Dim about As String = Nothing
                             Dialogs.OnModal("frmAbout", Sub(f)
                                                             about = CType(f, TIPU2011.frmAbout).TextBoxDescription.Text
                                                             f.Close()
                                                         End Sub)
                             Screens.Link(screen.lblAbout)
                             Assert.StartsWith("TELUM is an integrated interactive land use modeling software package", about)

                             Screens.Link(screen.lblHelp)
                             Dim viewer = Processes.Started("TelumHelp.chm", "HelpViewer.exe")
                             Processes.EndAll(viewer)
                             Assert.Single(viewer)
                         End Sub)
        End Sub
    End Class
End Namespace
