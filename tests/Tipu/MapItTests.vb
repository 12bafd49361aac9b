Namespace Tipu
    ' P4_30_2's Next stages the GIS files for mapping; Map It loads them into the map's tables and the Map It screens
    ' then ask about the highlighted zones.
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
        Public Sub GisFilesAreCopiedMappedAndTheReviewFollowsTheAnswers()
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
                             ' Map It loads the GIS files into TELUM2011.gdb: a changed value of GIS_emp.prn shows in GIS_EMP.
                             Dim emp = Path.Combine(folder, "TELUM_SYS", "GIS_emp.prn")
                             File.WriteAllText(emp, File.ReadAllText(emp).Replace("5410", "5411"))
                             Dim map = TipuApp.Screen(Of TIPU2011.mapit_6)()
                             map.cmdMapIt.PerformClick()
                             Dim table As New DataTable()
                             table.ReadXml(Path.Combine(folder, "TELUM_SYS", "TELUM2011.gdb", "GIS_EMP.xml"))
                             Assert.Equal(5411.0, CDbl(table.Rows(0)("TotalEmp")))
                             Assert.True(File.Exists(Path.Combine(folder, "TELUM_SYS", "TELUM2011.gdb", "GIS_LU.xml")))
                             Assert.False(map.cmdMapIt.Enabled Or map.btnNext.Enabled)
                             map.btnShutdown.PerformClick()
                             Assert.True(map.cmdMapIt.Enabled And map.btnNext.Enabled And Not map.btnShutdown.Enabled)
                             map.btnNext.PerformClick()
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
