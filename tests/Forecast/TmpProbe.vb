Namespace Forecast
    Public Class TmpProbe
        <Fact>
        Public Sub Probe()
            UiThread.Run(Sub()
                             Dialogs.Reset()
                             Console.WriteLine("a " & MsgBox("one", MsgBoxStyle.YesNo).ToString())
                             ForecastApp.Start("P7_8_1")
                             Console.WriteLine("b " & MsgBox("two", MsgBoxStyle.YesNo).ToString())
                         End Sub)
        End Sub
    End Class
End Namespace
