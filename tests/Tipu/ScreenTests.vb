Namespace Tipu
    ' Every TIPU screen opens and shows without an error, once TIPU has started on the data tree.
    Public Class ScreenTests
        <Fact>
        Public Sub EveryScreenOpens()
            UiThread.Run(Sub()
                             TipuApp.Start()
                             Dim failures As New List(Of String)
                             For Each t In GetType(TIPU2011.ModTipu).Assembly.GetTypes().Where(Function(x) GetType(Form).IsAssignableFrom(x) AndAlso x IsNot GetType(TIPU2011.frmStartup))
                                 Try
                                     Dim screen = CType(Activator.CreateInstance(t), Form)
                                     screen.Show()
                                     If Not screen.Visible Then failures.Add(t.Name & ": not shown")
                                     screen.Close()
                                 Catch ex As Exception
                                     failures.Add(t.Name & ": " & ex.GetBaseException().Message)
                                 End Try
                             Next
                             Assert.Empty(failures)
                             Assert.Empty(Dialogs.Messages)
                             Screens.CloseAll()
                         End Sub)
        End Sub
    End Class
End Namespace
