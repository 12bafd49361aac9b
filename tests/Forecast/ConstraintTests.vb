Imports Forecast2011

Namespace Forecast
    ' J4: location constraints of type I for the employees of both forecast periods.
    Public Class ConstraintTests
        <Fact>
        Public Sub ConstraintsAreSavedFlaggedAndSummarised()
            UiThread.Run(Sub()
                             Dialogs.Reset()
                             Dim dir = ForecastApp.Start("P7_5")
                             Dim summaries As New List(Of Integer)
                             ' P7_5_C for 2015: two constraints.
                             Dialogs.OnModal("P7_5_C", Sub(f)
                                                           Dim editor = CType(f, P7_5_C)
                                                           Assert.Equal("2015", editor.lblYear.Text)
                                                           editor.dgvConstraints.Rows.Add(3, 1, 500)
                                                           editor.dgvConstraints.Rows.Add(5, 2, 300)
                                                           ' P7_5_C for 2020: a value left empty is refused first.
                                                           Dialogs.OnModal("P7_5_C", Sub(f2)
                                                                                         Dim second = CType(f2, P7_5_C)
                                                                                         Assert.Equal("2020", second.lblYear.Text)
                                                                                         second.dgvConstraints.Rows.Add(4, 3, Nothing)
                                                                                         Dialogs.Answer(DialogResult.OK)
                                                                                         second.btnNext.PerformClick()
                                                                                         Assert.Contains("Please enter a number", Dialogs.Messages.Last())
                                                                                         second.dgvConstraints.Rows(0).Cells(2).Value = 250
                                                                                         second.btnNext.PerformClick()
                                                                                     End Sub)
                                                           editor.btnNext.PerformClick()
                                                       End Sub)
                             Dialogs.OnModal("P7_5_BC", Sub(f)
                                                            Dim periods = CType(f, P7_5_BC)
                                                            periods.chkEmployment(0).Checked = True
                                                            periods.chkEmployment(1).Checked = True
                                                            periods.btnNext.PerformClick()
                                                        End Sub)
                             Dim start = CType(Shown("P7_5"), P7_5)
                             start.radYes.Checked = True
                             start.btnNext.PerformClick()
                             Dim type1 = CType(Shown("P7_5_1"), P7_5_1)
                             type1.radYes.Checked = True
                             type1.btnNext.PerformClick()

                             Dim rows = ForecastData.Table(dir, "BL_FORCST_IN2.mdb", "const").Rows.Cast(Of DataRow)().ToList()
                             Assert.Equal(3, rows.Count)
                             Assert.Equal({"2015", "2015", "2020"}, rows.Select(Function(r) CStr(r("year"))).ToArray())
                             Assert.Equal("Retail", CStr(rows(1)("typename")))
                             Assert.True(modForecast.ifConstraint(1, 2, 1))
                             Assert.False(modForecast.ifConstraint(1, 1, 2))
                             Assert.Equal(1, constraints_subs.calculateifcon(2020S, "Employee"))

                             ' Types II to IV: none; then one summary per year with constraints, and File Check.
                             For Each name In {"P7_5_2", "P7_5_3"}
                                 Dim f = Shown(name)
                                 CType(f.Controls.Find("radNo", True)(0), RadioButton).Checked = True
                                 CType(f.Controls.Find("btnNext", True)(0), Button).PerformClick()
                             Next
                             For i = 1 To 2
                                 Dialogs.OnModal("P7_5_5", Sub(f)
                                                               Dim summary = CType(f, P7_5_5)
                                                               summaries.Add(summary.dgv0.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow))
                                                               summary.btnNext.PerformClick()
                                                           End Sub)
                             Next
                             Dim type4 = CType(Shown("P7_5_4"), P7_5_4)
                             type4.radNo.Checked = True
                             type4.btnNext.PerformClick()
                             Assert.Equal({2, 1}, summaries.ToArray())
                             Assert.NotNull(Shown("P7_3"))
                             CloseAll()
                         End Sub)
        End Sub
    End Class
End Namespace
