Namespace Tipu
    ' Travel impedance: the values entered from IMPD.TXT, the report that IMPD.EXE's summary checks them
    ' against, and the histogram of the table.
    Public Class ImpedanceTests
        Implements IDisposable

        Public Sub Dispose() Implements IDisposable.Dispose
            UiThread.Run(Sub() Screens.CloseAll())
        End Sub

        Private Shared Function At(key As String) As Action(Of String)
            Return Sub(f) File.WriteAllText(Path.Combine(f, "TELUM_SYS", "progress2.txt"), key & vbCrLf)
        End Function

        Private Shared Sub Leave(box As TextBox)
            Screens.Raise(box, "OnLeave")
        End Sub

        <Fact>
        Public Sub EntryChecksEachCellAndSavesSettings2()
            UiThread.Run(Sub()
                             Dim folder = TipuApp.Start(At("p5_30_5"))
                             Dim summary = TipuApp.Screen(Of TIPU2011.P5_30_5)()
                             Assert.Equal({"10", "2", "20"}, {summary.txtAverage.Text, summary.txtSmallest.Text, summary.txtLargest.Text})
                             summary.txtSmallest.Text = "none"
                             Dialogs.Answer(DialogResult.OK)
                             summary.btnNext.PerformClick()
                             Assert.Equal("Please enter a number", Dialogs.Messages.Last())
                             summary.txtSmallest.Text = "3.6"
                             Leave(summary.txtSmallest)
                             ' Next (Enter) takes the whole part of the cell that was not left, too.
                             summary.txtLargest.Text = "20.7"
                             summary.btnNext.PerformClick()

                             ' The top 4x4 comes from settings2.txt; a bad cell stops Next, a 1 asks first.
                             Dim top = TipuApp.Screen(Of TIPU2011.P5_30_6)()
                             Assert.Equal("16", top.txtTop4x4(3).Text)
                             top.txtTop4x4(5).Text = "0"
                             Dialogs.Answer(DialogResult.OK)
                             top.btnNext.PerformClick()
                             Assert.Equal("The impedance value MUST be an integer greater than 'zero'", Dialogs.Messages.Last())
                             top.txtTop4x4(5).Text = "4.7"
                             Leave(top.txtTop4x4(5))
                             Assert.Equal("4", top.txtTop4x4(5).Text)
                             top.txtTop4x4(10).Text = "1"
                             Dialogs.Answer(DialogResult.Yes)
                             top.btnNext.PerformClick()
                             Assert.StartsWith("Warning: The entered impedance value is equal to 1.", Dialogs.Messages.Last())
                             Assert.True(Screens.IsOpen(Of TIPU2011.P5_30_6)())
                             Dialogs.Answer(DialogResult.No)
                             top.txtTop4x4(12).Text = "16.5"
                             top.btnNext.PerformClick()

                             Dim bottom = TipuApp.Screen(Of TIPU2011.P5_30_7)()
                             bottom.txtBottom4x4(15).Text = "x"
                             Dialogs.Answer(DialogResult.OK)
                             bottom.btnNext.PerformClick()
                             Assert.Equal("Please enter a integer value", Dialogs.Messages.Last())
                             bottom.txtBottom4x4(15).Text = "3"
                             bottom.txtBottom4x4(14).Text = "6.9"
                             bottom.btnNext.PerformClick()
                             TipuApp.Screen(Of TIPU2011.P5_30_8)().btnNext.PerformClick()

                             Dim saved = File.ReadAllLines(Path.Combine(folder, "TELUM_SYS", "settings2.txt"))
                             Assert.Equal("The smallest zone-to-zone impedance: 3", saved(2))
                             Assert.Equal("The largest zone-to-zone impedance: 20", saved(3))
                             Assert.Equal("The top 4x4 from the impedance table: 5,9,12,16,9,4,7,11,12,7,1,6,16,11,6,2", saved(4))
                             Assert.EndsWith(",15,10,6,3", saved(5))
                             Assert.True(Screens.IsOpen(Of TIPU2011.P5_32A)())
                         End Sub)
        End Sub

        <Fact>
        Public Sub ReportOfMatchingValuesLeadsToP5_32_D()
            UiThread.Run(Sub()
                             TipuApp.Start(At("p5_31"))
                             TipuApp.Screen(Of TIPU2011.P5_31)().btnNext.PerformClick()
                             Dim report = TipuApp.Screen(Of TIPU2011.P5_32)()
                             Assert.Equal({"10", "2", "20"}, {report.txt_empl_0.Text, report.txt_empl_1.Text, report.txt_empl_2.Text})
                             Assert.Equal({"5", "9", "12", "16"}, report.List1.Items.Cast(Of Object)().Take(4).Select(Function(x) CStr(x)))
                             Assert.NotEqual(System.Drawing.Color.Red, report.List1.ForeColor)
                             Assert.NotEqual(System.Drawing.Color.Red, report.txt_empl_0.ForeColor)
                             report.btnNext.PerformClick()
                             Assert.True(Screens.IsOpen(Of TIPU2011.P5_32_D)())
                         End Sub)
        End Sub

        <Fact>
        Public Sub ReportMarksTheValuesThatDifferAndLeadsToP5_32_C()
            UiThread.Run(Sub()
                             TipuApp.Start(Sub(f)
                                               At("p5_31").Invoke(f)
                                               Dim file = Path.Combine(f, "TELUM_SYS", "settings2.txt")
                                               Dim lines = System.IO.File.ReadAllLines(file)
                                               lines(1) = "The average zone-to-zone impedance: 11"
                                               lines(4) = lines(4).Replace(": 5,9,", ": 5,8,")
                                               System.IO.File.WriteAllLines(file, lines)
                                           End Sub)
                             TipuApp.Screen(Of TIPU2011.P5_31)().btnNext.PerformClick()
                             Dim report = TipuApp.Screen(Of TIPU2011.P5_32)()
                             Assert.Equal({System.Drawing.Color.Red, System.Drawing.Color.Red}, {report.txt_empl_0.ForeColor, report.List1.ForeColor})
                             Assert.NotEqual(System.Drawing.Color.Red, report.txt_empl_1.ForeColor)
                             Assert.NotEqual(System.Drawing.Color.Red, report.List2.ForeColor)
                             report.btnNext.PerformClick()
                             Assert.True(Screens.IsOpen(Of TIPU2011.P5_32_C)())
                         End Sub)
        End Sub

        <Fact>
        Public Sub WithoutImpdTxtTheSummaryShowsP5_31_A()
            UiThread.Run(Sub()
                             TipuApp.Start(Sub(f)
                                               At("p5_31").Invoke(f)
                                               File.Delete(Path.Combine(f, "DATA", "IMPD.TXT"))
                                           End Sub)
                             TipuApp.Screen(Of TIPU2011.P5_31)().btnNext.PerformClick()
                             Assert.True(Screens.IsOpen(Of TIPU2011.P5_31_A)())
                             Assert.True(Screens.IsOpen(Of TIPU2011.P5_31)())
                             Assert.False(Screens.IsOpen(Of TIPU2011.P5_32)())
                         End Sub)
        End Sub

        <Fact>
        Public Sub HistogramCountsTheTableInFifteenBins()
            UiThread.Run(Sub()
                             Dim folder = TipuApp.Start(At("p5_30_8"))
                             TipuApp.Screen(Of TIPU2011.P5_30_8)().btnNext.PerformClick()
                             Dim values = File.ReadAllLines(Path.Combine(folder, "DATA", "IMPD.TXT")).Select(Function(l) CInt(l.Substring(10))).ToArray()
                             Dim points = TipuApp.Screen(Of TIPU2011.P5_32A)().Chart1.Series(0).Points
                             ' IMPD.TXT: 8 zones, impedances 2 to 20, so the bins are 1 wide and the last one ends at 20.
                             Assert.Equal(15, points.Count)
                             Assert.Equal(64.0, points.Sum(Function(p) p.YValues(0)))
                             Assert.Equal("2- 3", points(0).AxisLabel)
                             Assert.Equal("16- 20", points(14).AxisLabel)
                             Assert.Equal(values.Count(Function(v) v = 2), CInt(points(0).YValues(0)))
                             ' Every bin but the last excludes its upper bound, so a 16 falls in bin 15.
                             Assert.Equal(values.Count(Function(v) v >= 16), CInt(points(14).YValues(0)))
                         End Sub)
        End Sub
    End Class
End Namespace
