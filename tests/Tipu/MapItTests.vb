Namespace Tipu
    ' P4_30_2's Next stages the GIS files for mapping; the Map It screens then ask about the highlighted zones.
    Public Class MapItTests
        Implements IDisposable

        Public Sub Dispose() Implements IDisposable.Dispose
            UiThread.Run(Sub() Screens.CloseAll())
        End Sub

        Private Shared Function AtP4_30_2(f As String) As String
            File.WriteAllText(Path.Combine(f, "TELUM_SYS", "progress2.txt"), "p4_30_2" & vbCrLf)
            Return f
        End Function

        <Fact>
        Public Sub GisFilesAreCopiedAndTheReviewFollowsTheAnswers()
            UiThread.Run(Sub()
                             Dim folder = TipuApp.Start(Sub(f) AtP4_30_2(f))
                             TipuApp.Screen(Of TIPU2011.P4_30_2)().btnNext.PerformClick()
                             For Each name In {"GIS_emp.prn", "GIS_hh.prn", "GIS_lu.prn"}
                                 Assert.Equal(File.ReadAllText(Path.Combine(folder, "TELUM_SYS", name)), File.ReadAllText(Path.Combine(folder, "GIS", name)))
                             Next
                             ' mapit.txt says yes to every question.
                             Dim first = TipuApp.Screen(Of TIPU2011.mapit_4)()
                             Assert.True(first.optYes.Checked)
                             first.btnNext.PerformClick()
                             TipuApp.Screen(Of TIPU2011.mapit_5)().btnNext.PerformClick()
                             TipuApp.Screen(Of TIPU2011.mapit_5_1)().btnNext.PerformClick()
                             TipuApp.Screen(Of TIPU2011.mapit_6)().btnNext.PerformClick()
                             Dim largest = TipuApp.Screen(Of TIPU2011.mapit_7)()
                             largest.optNo.Checked = True
                             largest.btnNext.PerformClick()
                             Assert.Equal({False, True}, TIPU2011.ModTipu.hiliteLargestZone)
                             TipuApp.Screen(Of TIPU2011.Mapit_10)().btnNext.PerformClick()
                             TipuApp.Screen(Of TIPU2011.mapit_8)().btnNext.PerformClick()
                             TipuApp.Screen(Of TIPU2011.mapit_9)().btnNext.PerformClick()
                             Assert.True(Screens.IsOpen(Of TIPU2011.P5_30)())
                             Assert.Equal(1, Application.OpenForms.OfType(Of TIPU2011.TipuScreen)().Count())
                         End Sub)
        End Sub

        <Fact>
        Public Sub AnEmptyGisFileStopsTheCopy()
            UiThread.Run(Sub()
                             Dim folder = TipuApp.Start(Sub(f) File.WriteAllText(Path.Combine(AtP4_30_2(f), "TELUM_SYS", "GIS_lu.prn"), ""))
                             TipuApp.Screen(Of TIPU2011.P4_30_2)().btnNext.PerformClick()
                             Assert.True(File.Exists(Path.Combine(folder, "GIS", "GIS_emp.prn")))
                             Assert.False(File.Exists(Path.Combine(folder, "GIS", "GIS_lu.prn")))
                             Assert.False(File.Exists(Path.Combine(folder, "GIS", "GIS_hh.prn")))
                             Assert.False(Screens.IsOpen(Of TIPU2011.P4_30_2)() Or Screens.IsOpen(Of TIPU2011.mapit_4)())
                         End Sub)
        End Sub
    End Class
End Namespace
