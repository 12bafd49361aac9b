Namespace Tipu
    ' The data check report of Data Check.prn: correlations, employment by category, ratios, percent changes.
    Public Class DataCheckTests
        Implements IDisposable

        Private Shared ReadOnly Red As System.Drawing.Color = System.Drawing.ColorTranslator.FromOle(&HC0)

        Public Sub Dispose() Implements IDisposable.Dispose
            UiThread.Run(Sub() Screens.CloseAll())
        End Sub

        Private Shared Function At(key As String, ParamArray lineValues() As Object) As Action(Of String)
            Return Sub(f)
                       TipuApp.SetDataCheck(f, lineValues)
                       File.WriteAllText(Path.Combine(f, "TELUM_SYS", "progress2.txt"), key & vbCrLf)
                   End Sub
        End Function

        <Fact>
        Public Sub ScreensInTurnWithValuesInRange()
            UiThread.Run(Sub()
                             TipuApp.Start(At("p5_1", 2, "0.93", 3, "0.94", 4, "0.48", 5, "0.97", 16, "2.4", 17, "1.6", 22, "0.0", 25, "4.7", 26, "4.9", 27, "5.0", 28, "5.9"))
                             TipuApp.Screen(Of TIPU2011.P5_1)().btnNext.PerformClick()
                             Dim totals = TipuApp.Screen(Of TIPU2011.P4_30)()
                             Assert.Equal({"0.93", "0.94", "0.48", "0.97"}, {totals.txtCorr_0.Text, totals.txtCorr_1.Text, totals.txtCorr_2.Text, totals.txtCorr_3.Text})
                             Assert.Empty(totals.List1.Items)
                             Assert.False(totals.lnkNoCorr.Enabled Or totals.lnkLowCorr.Enabled Or totals.lnkHiCorr.Enabled)
                             totals.btnNext.PerformClick()
                             TipuApp.Screen(Of TIPU2011.P4_30_1)().btnNext.PerformClick()
                             Dim ratios = TipuApp.Screen(Of TIPU2011.P4_30_3)()
                             Assert.Equal({"2.4", "1.6"}, {ratios.txtReport_0.Text, ratios.txtReport_1.Text})
                             Assert.False(ratios.lnkComments.Enabled)
                             ratios.btnNext.PerformClick()
                             Dim changes = TipuApp.Screen(Of TIPU2011.P4_30_2)()
                             Assert.Equal({"4.7", "4.9", "5.0", "5.9", "0.0"}, {changes.txtReport_4.Text, changes.txtReport_5.Text, changes.txtReport_6.Text, changes.txtReport_7.Text, changes.txtReport_8.Text})
                             Assert.Empty(changes.List2.Items)
                             changes.btnBack.PerformClick()
                             Assert.True(Screens.IsOpen(Of TIPU2011.P4_30_3)())
                         End Sub)
        End Sub

        <Fact>
        Public Sub CorrelationsOutsideTheirBandsAreRedAndExplained()
            UiThread.Run(Sub()
                             ' 0.1000, with the four decimals of the file, is still No Correlation.
                             TipuApp.Start(At("p4_30", 2, "0.1000", 3, "0.5", 4, "0.8", 5, "#DIV/0!"))
                             Dim s = TipuApp.Screen(Of TIPU2011.P4_30)()
                             Assert.Equal({Red, Red, Red}, {s.txtCorr_0.ForeColor, s.txtCorr_1.ForeColor, s.txtCorr_2.ForeColor})
                             Assert.Equal("-", s.txtCorr_3.Text)
                             Assert.Equal({s.Label3_4.Text & ": See No Correlation.", s.Label3_5.Text & ": See Low Correlation.", s.Label3_6.Text & ": See High Correlation."},
                                          s.List1.Items.Cast(Of String)())
                             Screens.Click(s.lnkNoCorr)
                             Screens.Click(s.lnkLowCorr)
                             Screens.Click(s.lnkHiCorr)
                             Assert.True(Screens.IsOpen(Of TIPU2011.P4_30_a)() And Screens.IsOpen(Of TIPU2011.P4_30_b)() And Screens.IsOpen(Of TIPU2011.P4_30_c)())
                             TipuApp.Screen(Of TIPU2011.P4_30_b)().btnOK.PerformClick()
                             Assert.False(Screens.IsOpen(Of TIPU2011.P4_30_b)())
                         End Sub)
        End Sub

        <Fact>
        Public Sub EmploymentGridFlagsTheDiagonalOnly()
            UiThread.Run(Sub()
                             TipuApp.Start(Sub(f)
                                               At("p4_30_1").Invoke(f)
                                               Dim file = Path.Combine(f, "TELUM_SYS", "Data Check.prn")
                                               Dim lines = System.IO.File.ReadAllLines(file)
                                               lines(38) = "Manuf         0.0500   -0.2305   -0.2719   -0.3433"
                                               lines(39) = "Retail       -0.1692    0.5000    0.8757    0.7282"
                                               lines(40) = "Service      -0.1392    0.8716    0.8656    0.7020"
                                               lines(41) = "Office       -0.5145    0.9334    0.9463    0.9900"
                                               System.IO.File.WriteAllLines(file, lines)
                                           End Sub)
                             Dim s = TipuApp.Screen(Of TIPU2011.P4_30_1)()
                             Assert.Equal({"Manuf", "Retail", "Service", "Office", "-"}, Enumerable.Range(0, 5).Select(Function(i) s.lblCurrEmpCat(CShort(i)).Text))
                             Assert.Equal("Office", s.lblLagEmpCat(3).Text)
                             ' Index = row * 8 + column; rows and columns past the 4 categories stay empty.
                             Assert.Equal({"0.0500", "-0.2305", "0.8757", "0.8656", "0.9900", "", ""}, {0, 1, 10, 18, 27, 4, 36}.Select(Function(i) s.txtCat(CShort(i)).Text))
                             Assert.Equal({Red, Red, Red}, {s.txtCat(0).ForeColor, s.txtCat(9).ForeColor, s.txtCat(27).ForeColor})
                             Assert.NotEqual(Red, s.txtCat(18).ForeColor)
                             Assert.Equal({"Manuf: See No Correlation.", "Retail: See Low Correlation.", "Office: See High Correlation."}, s.List1.Items.Cast(Of String)())
                             Screens.Click(s.lnkHiCorr)
                             Assert.True(Screens.IsOpen(Of TIPU2011.P4_31_C)())
                         End Sub)
        End Sub

        <Fact>
        Public Sub RatiosOutOfRangeAreCommented()
            UiThread.Run(Sub()
                             TipuApp.Start(At("p4_30_3", 16, "3.5", 17, "2.5"))
                             Dim s = TipuApp.Screen(Of TIPU2011.P4_30_3)()
                             Assert.Equal(2, s.List1.Items.Count)
                             Assert.Equal(Red, s.txtReport_1.ForeColor)
                             Screens.Click(s.lnkComments)
                             Dim comments = TipuApp.Screen(Of TIPU2011.P4_30_D)()
                             Assert.StartsWith("Population per Household: A regional population to household ratio greater than 3.00", comments.lblComm_0.Text)
                             Assert.Contains("there are 2.5 persons per job", comments.lblComm_1.Text)
                             comments.btnNext.PerformClick()
                             Assert.True(Screens.IsOpen(Of TIPU2011.P5_31_B)())
                         End Sub)
        End Sub

        <Fact>
        Public Sub ALowEmployeeRatioIsCommentedAsEmployeeOnly()
            UiThread.Run(Sub()
                             TipuApp.Start(At("p4_30_3", 16, "2.4", 17, "0.8"))
                             Dim s = TipuApp.Screen(Of TIPU2011.P4_30_3)()
                             Assert.Equal({s.Label3_5.Text & " Population per Employee may be too low."}, s.List1.Items.Cast(Of String)())
                             Screens.Click(s.lnkComments)
                             Assert.StartsWith("Population per Employee: Your DOPU numbers imply that there is less than 1 person", TipuApp.Screen(Of TIPU2011.P4_30_D)().lblComm_0.Text)
                         End Sub)
        End Sub

        <Fact>
        Public Sub PercentChangesAndLandUseAreCommented()
            UiThread.Run(Sub()
                             TipuApp.Start(At("p4_30_2", 25, "25", 26, "-12", 22, "12"))
                             Dim s = TipuApp.Screen(Of TIPU2011.P4_30_2)()
                             Assert.Equal({s._Label3_15.Text & ": Unusually large percentage increase.", s._Label3_16.Text & ": Unusually large percentage decrease."}, s.List2.Items.Cast(Of String)())
                             Assert.Equal({Red, Red}, {s.txtReport_4.ForeColor, s.txtReport_8.ForeColor})
                             Assert.Contains("does not match the regional land use total", s.Label1.Text)
                             Screens.Click(s.lnkComments)
                             Dim comments = TipuApp.Screen(Of TIPU2011.P4_30_E)()
                             Assert.Contains("increase at a rate of 25%", comments.lblComm_0.Text)
                             Assert.Contains("decrease at a rate of 12%", comments.lblComm_1.Text)
                         End Sub)
        End Sub

        <Fact>
        Public Sub FourPercentChangesEachGetTheirOwnComment()
            UiThread.Run(Sub()
                             TipuApp.Start(At("p4_30_2", 25, "25", 26, "-12", 27, "30", 28, "40"))
                             Screens.Click(TipuApp.Screen(Of TIPU2011.P4_30_2)().lnkComments)
                             Dim comments = TipuApp.Screen(Of TIPU2011.P4_30_E)()
                             Assert.Contains("households in your region increase at a rate of 25%", comments.lblComm_0.Text)
                             Assert.Contains("employment in your region decrease at a rate of 12%", comments.lblComm_1.Text)
                             Assert.Contains("population to increase at a rate of 30%", comments.lblComm_2.Text)
                             Assert.Contains("employment to increase at a rate of 40%", comments.lblComm_4.Text)
                         End Sub)
        End Sub
    End Class
End Namespace
