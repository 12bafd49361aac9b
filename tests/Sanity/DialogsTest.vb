Public Class DialogsTest
    <Fact>
    Public Sub AnswersMessageBox()
        UiThread.Run(Sub()
                         Dialogs.Reset()
                         Dialogs.Answer(DialogResult.No)
                         Dim r = MsgBox("Continue?", MsgBoxStyle.YesNo)
                         Assert.Equal(MsgBoxResult.No, r)
                         Assert.Equal("Continue?", Dialogs.Messages.Single())
                     End Sub)
    End Sub
End Class
