Namespace Tipu
    ' TIPU's start: the screen named by the progress files, the data check, the missing files.
    Public Class StartTests
        Implements IDisposable

        Public Sub Dispose() Implements IDisposable.Dispose
            UiThread.Run(Sub() Screens.CloseAll())
        End Sub

        <Fact>
        Public Sub OpensTheScreenProgress2Names()
            UiThread.Run(Sub()
                             Dim folder = TipuApp.Start(Sub(f) File.WriteAllText(Path.Combine(f, "TELUM_SYS", "progress2.txt"), "p4_30_3" & vbCrLf))
                             Assert.True(Screens.IsOpen(Of TIPU2011.P4_30_3)())
                             Assert.Equal("p4_30_3", TIPU2011.ModTipu.tipu_screen_name)
                             ' settings.txt gives the region and the zone count, which goes to IMPD.EXE's input.
                             Assert.Equal("Sample Region", TipuApp.Screen(Of TIPU2011.P4_30_3)().lblProjectName.Text)
                             Assert.Equal("  8", File.ReadAllLines(Path.Combine(folder, "DATA", "impsettings.txt"))(0))
                             Assert.Empty(Dialogs.Messages)
                         End Sub)
        End Sub

        <Fact>
        Public Sub WithoutProgress2OpensTheScreenProgressNames()
            UiThread.Run(Sub()
                             TipuApp.Start(Sub(f)
                                               File.Delete(Path.Combine(f, "TELUM_SYS", "progress2.txt"))
                                               File.WriteAllText(Path.Combine(f, "TELUM_SYS", "progress.txt"), "p5_29" & vbCrLf)
                                           End Sub)
                             Assert.True(Screens.IsOpen(Of TIPU2011.P5_29)())
                         End Sub)
        End Sub

        <Fact>
        Public Sub UnknownKeysAndTheIdeuKeys()
            For Each pair In {({"P1_11", "P5_15"}), ({"P4_24", "P4_28"}), ({"", "P5_30"}), ({"mapit_10", "Mapit_10"})}
                UiThread.Run(Sub()
                                 TipuApp.Start(Sub(f) File.WriteAllText(Path.Combine(f, "TELUM_SYS", "progress2.txt"), pair(0) & vbCrLf))
                                 Assert.Equal(pair(1), Application.OpenForms.Cast(Of Form)().Single(Function(s) s.Visible AndAlso TypeOf s IsNot TIPU2011.frmStartup).Name)
                             End Sub)
            Next
        End Sub

        <Fact>
        Public Sub WithoutDataCheckShowsP5_1()
            UiThread.Run(Sub()
                             TipuApp.Start(Sub(f) File.Delete(Path.Combine(f, "TELUM_SYS", "Data Check.prn")))
                             Assert.True(Screens.IsOpen(Of TIPU2011.P5_1)())
                             ' The saved screen (p5_1 in the data tree is replaced) is not opened as well.
                             Assert.Equal(1, Application.OpenForms.OfType(Of TIPU2011.TipuScreen)().Count())
                         End Sub)
        End Sub

        <Fact>
        Public Sub WithoutProgressFilesAsksForIdeu()
            UiThread.Run(Sub()
                             TipuApp.Start(Sub(f)
                                               File.Delete(Path.Combine(f, "TELUM_SYS", "progress2.txt"))
                                               File.Delete(Path.Combine(f, "TELUM_SYS", "progress.txt"))
                                               Dialogs.Answer(DialogResult.OK)
                                           End Sub)
                             Assert.Equal({"You cannot proceed to TIPU until IDEU has been completed."}, Dialogs.Messages)
                             Assert.False(Application.OpenForms.OfType(Of TIPU2011.TipuScreen)().Any())
                         End Sub)
        End Sub

        <Fact>
        Public Sub WithoutSettingsReportsAnError()
            UiThread.Run(Sub()
                             TipuApp.Start(Sub(f)
                                               File.Delete(Path.Combine(f, "TELUM_SYS", "settings.txt"))
                                               Dialogs.Answer(DialogResult.OK)
                                           End Sub)
                             Assert.Equal({"TELUM has experienced an error. Please exit and restart."}, Dialogs.Messages)
                             Assert.False(Application.OpenForms.OfType(Of TIPU2011.TipuScreen)().Any())
                         End Sub)
        End Sub
    End Class
End Namespace
