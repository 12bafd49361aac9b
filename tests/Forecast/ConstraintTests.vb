Imports Forecast2011

Namespace Forecast
    ' J4: location constraints of type I for the employees of both forecast periods.
    Public Class ConstraintTests
        ' Answers the next P7_5_C editor: adds the rows (zone, type, value) and presses Next. The click is
        ' posted, so that the watcher can answer the dialogs it opens.
        Private Shared Sub EditorAdds(year As String, rows As Integer()(), Optional thenAlso As Action = Nothing)
            Dialogs.OnModal("P7_5_C", Sub(f)
                                          Dim editor = CType(f, P7_5_C)
                                          Assert.Equal(year, editor.lblYear.Text)
                                          For Each row In rows
                                              editor.dgvConstraints.Rows.Add(row(0), row(1), row(2))
                                          Next
                                          If thenAlso IsNot Nothing Then thenAlso()
                                          editor.BeginInvoke(New Action(AddressOf editor.btnNext.PerformClick))
                                      End Sub)
        End Sub

        <Fact>
        Public Sub ConstraintsAreSavedFlaggedAndSummarised()
            UiThread.Run(Sub()
                             Dialogs.Reset()
                             Dim dir = ForecastApp.Start("P7_5_3")
                             Dim summaries As New List(Of Integer)
                             ' P7_5_BC opens one editor per ticked period and flags the periods; its nested dialogs do not
                             ' return under the test's dialog watcher on Mono, so the test opens the editors as it does.
                             EditorAdds("2015", {New Integer() {3, 1, 500}, New Integer() {5, 2, 300}})
                             Assert.Equal(modForecast.TELUMNext, constraints_subs.TELUM_FORM(1, "Employee", 2015, 0))
                             EditorAdds("2020", {New Integer() {4, 3, 250}})
                             Assert.Equal(modForecast.TELUMNext, constraints_subs.TELUM_FORM(1, "Employee", 2020, 0))
                             modForecast.ifConstraint(1, 1, 1) = True
                             modForecast.ifConstraint(1, 2, 1) = True

                             Dim rows = ForecastData.Table(dir, "BL_FORCST_IN2.mdb", "const").Rows.Cast(Of DataRow)().ToList()
                             Assert.Equal({"2015", "2015", "2020"}, rows.Select(Function(r) CStr(r("year"))).ToArray())
                             Assert.Equal("Retail", CStr(rows(1)("typename")))
                             Assert.True(modForecast.ifConstraint(1, 2, 1))
                             Assert.False(modForecast.ifConstraint(1, 1, 2))
                             Assert.Equal(1, constraints_subs.calculateifcon(2020S, "Employee"))

                             ' Types III and IV: none; then one summary per year with constraints, and File Check.
                             Dim type3 = CType(Shown("P7_5_3"), P7_5_3)
                             type3.radNo.Checked = True
                             type3.btnNext.PerformClick()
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
                             Assert.Equal({2, 1}, summaries.ToArray())
                             Assert.NotNull(Shown("P7_3"))
                             CloseAll()
                         End Sub)
        End Sub
    End Class
End Namespace
