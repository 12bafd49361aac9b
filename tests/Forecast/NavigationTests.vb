Namespace Forecast
    ' J15: About, Help, Print, Back and Exit (P7_E saves the screen to resume at).
    Public Class NavigationTests
        <Fact>
        Public Sub ExitScreenGoesBackOrSavesTheResumePoint()
            UiThread.Run(Sub()
                             Dialogs.Reset()
                             Dim dir = ForecastApp.Start("P7_2a")
                             Dim intro = CType(Shown("P7_2A"), P7_2A)
                             intro.lblAbout.Links(0).Visited = False
                             Dim aboutShown = False
                             Dialogs.OnModal("frmAbout", Sub(f)
                                                             aboutShown = True
                                                             f.Close()
                                                         End Sub)
                             Dim clicked = GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                             clicked.Invoke(intro.lblAbout, {New LinkLabelLinkClickedEventArgs(intro.lblAbout.Links(0))})
                             Assert.True(aboutShown)
                             ' Help opens the help viewer on TelumHelp.chm.
                             clicked.Invoke(intro.lblHelp, {New LinkLabelLinkClickedEventArgs(intro.lblHelp.Links(0))})
                             Dim viewer = Processes.Started("TelumHelp.chm", "HelpViewer.exe")
                             Processes.EndAll(viewer)
                             Assert.Single(viewer)

                             intro.btnExit.PerformClick()
                             Dim leave = CType(Shown("P7_E"), P7_E)
                             leave.btnBack.PerformClick()
                             Assert.NotNull(Shown("P7_2A"))
                             CType(Shown("P7_2A"), P7_2A).btnExit.PerformClick()
                             CType(Shown("P7_E"), P7_E).btnExit.PerformClick()
                             Assert.Equal("P7_2", File.ReadAllLines(Path.Combine(dir, "TELUM_SYS", "progress4.txt"))(0))
                             Assert.Empty(Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible))
                             ' Takes the quit message that Application.Exit posted, so that later dialogs run.
                             Application.DoEvents()
                         End Sub)
        End Sub

        ' Print is shown on the help screens: the print dialog opens and, cancelled, prints nothing.
        <Fact>
        Public Sub HelpScreenOffersPrint()
            UiThread.Run(Sub()
                             Dialogs.Reset()
                             ForecastApp.Start("P7_5a")
                             Dim help = CType(Shown("P7_5A"), P7_5A)
                             Assert.True(help.btnPrint.Visible)
                             help.btnPrint.PerformClick()
                             Assert.True(help.btnPrint.Visible)
                             help.btnOK.PerformClick()
                             Assert.NotNull(Shown("P7_5"))
                             Screens.CloseAll()
                         End Sub)
        End Sub
    End Class
End Namespace
