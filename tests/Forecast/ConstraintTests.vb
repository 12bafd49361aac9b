Namespace Forecast
    ' J4: location constraints, entered from P7_5 as the program joins its screens.
    Public Class ConstraintTests
        ' Answers the P7_5_C editors that open one after another: each adds its rows (zone, type, value;
        ' Nothing leaves a cell empty) and presses Next. The click is posted, so that the watcher can
        ' answer the dialogs it opens; a row left incomplete is refused, then completed with 300.
        Private Shared Sub EditorsAdd(editors As Queue(Of Tuple(Of String, String, Object()())))
            Dialogs.OnModal("P7_5_C", Sub(f)
                                          Dim editor = CType(f, P7_5_C)
                                          Dim expected = editors.Dequeue()
                                          Assert.Equal(expected.Item1, editor.lblYear.Text)
                                          Assert.Equal(expected.Item2, editor.lblEMPHH.Text)
                                          For Each row In expected.Item3
                                              editor.dgvConstraints.Rows.Add(row)
                                          Next
                                          If editors.Count > 0 Then EditorsAdd(editors)
                                          editor.BeginInvoke(Sub()
                                                                 editor.btnNext.PerformClick()
                                                                 For Each row As DataGridViewRow In editor.dgvConstraints.Rows
                                                                     If Not row.IsNewRow AndAlso row.Cells(2).Value Is Nothing Then row.Cells(2).Value = 300
                                                                 Next
                                                                 If editor.Visible Then editor.btnNext.PerformClick()
                                                             End Sub)
                                      End Sub)
        End Sub

        <Fact>
        Public Sub ConstraintsAreSavedFlaggedAndSummarised()
            UiThread.Run(Sub()
                             Dialogs.Reset()
                             Dim dir = ForecastApp.Start("P7_5")
                             Dim constraints = CType(Shown("P7_5"), P7_5)
                             constraints.radYes.Checked = True
                             constraints.btnNext.PerformClick()

                             ' Type I: employees in both periods, households in the first.
                             Dialogs.OnModal("P7_5_BC", Sub(f)
                                                            Dim periods = CType(f, P7_5_BC)
                                                            periods.chkEmployment(0).Checked = True
                                                            periods.chkEmployment(1).Checked = True
                                                            periods.chkHousehold(0).Checked = True
                                                            periods.BeginInvoke(New Action(AddressOf periods.btnNext.PerformClick))
                                                        End Sub)
                             EditorsAdd(New Queue(Of Tuple(Of String, String, Object()()))({
                                 Tuple.Create("2015", "Employees", {New Object() {3, 1, 500}, New Object() {5, 2, Nothing}}),
                                 Tuple.Create("2015", "Households", {New Object() {4, 1, 40}}),
                                 Tuple.Create("2020", "Employees", {New Object() {4, 3, 250}})}))
                             Dim type1 = CType(Shown("P7_5_1"), P7_5_1)
                             type1.radYes.Checked = True
                             type1.btnNext.PerformClick()
                             Assert.Contains("Please enter a number", Dialogs.Messages.Single())

                             Dim rows = ForecastData.Table(dir, "BL_FORCST_IN2.mdb", "const").Rows.Cast(Of DataRow)().ToList()
                             Assert.Equal({"2015", "2015", "2015", "2020"}, rows.Select(Function(r) CStr(r("year"))).ToArray())
                             Assert.Equal("Retail", CStr(rows(1)("typename")))
                             Assert.Equal(300, CInt(rows(1)("value")))
                             Assert.True(modForecast.ifConstraint(1, 2, 1))
                             Assert.False(modForecast.ifConstraint(1, 2, 2))
                             Assert.Equal(1, constraints_subs.calculateifcon(2015S, "Household"))
                             Assert.Equal(0, constraints_subs.calculateifcon(2020S, "Household"))

                             ' Types II to IV: none; then one summary per year with constraints, and File Check.
                             Dim type2 = CType(Shown("P7_5_2"), P7_5_2)
                             type2.radNo.Checked = True
                             type2.btnNext.PerformClick()
                             Dim type3 = CType(Shown("P7_5_3"), P7_5_3)
                             type3.radNo.Checked = True
                             type3.btnNext.PerformClick()
                             Dim summaries As New List(Of Integer)
                             Dim summaryAction As Action(Of Form) = Nothing
                             summaryAction = Sub(f)
                                                 Dim summary = CType(f, P7_5_5)
                                                 summaries.Add(summary.dgv0.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
                                                 Dialogs.OnModal("P7_5_5", summaryAction)
                                                 summary.BeginInvoke(New Action(AddressOf summary.btnNext.PerformClick))
                                             End Sub
                             Dialogs.OnModal("P7_5_5", summaryAction)
                             Dim type4 = CType(Shown("P7_5_4"), P7_5_4)
                             type4.radNo.Checked = True
                             type4.btnNext.PerformClick()
                             Assert.Equal({3, 1}, summaries.ToArray())
                             Assert.NotNull(Shown("P7_3"))

                             ' The forecast from File Check on: zone 3 has the 500 employees of category 1 set for 2015,
                             ' and the category keeps its projected regional total (Projections_BL, 2015: 5970).
                             CType(Shown("P7_3"), P7_3).btnGO.PerformClick()
                             CType(Shown("P7_4"), P7_4).btnGO.PerformClick()
                             CType(Shown("P7_7"), P7_7).btnGO.PerformClick()
                             CType(Shown("P7_8"), P7_8).btnGO.PerformClick()
                             Dim zones = File.ReadAllLines(Path.Combine(dir, "TELUM_SYS", "FORECASTING", "EMPFCST15BL.TXT")).Select(Function(l) l.Split(","c)).ToList()
                             Assert.Equal({500.0, 5970.0}, {CDbl(zones.Single(Function(z) z(0) = "3")(1)), Math.Round(zones.Sum(Function(z) CDbl(z(1))))})
                             Screens.CloseAll()
                         End Sub)
        End Sub
    End Class
End Namespace
