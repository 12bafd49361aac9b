' The screens a test drives, on the UI thread.
Public NotInheritable Class Screens
    ' Closes every open screen, as the end of a process would (those of this thread: a test that ran out of
    ' time leaves its own behind).
    Public Shared Sub CloseAll()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) Not x.InvokeRequired).ToList()
            f.Close()
            f.Dispose()
        Next
    End Sub

    ' Raises a control's event as a user's click or focus change would.
    Public Shared Sub Raise(control As Control, method As String, Optional args As EventArgs = Nothing)
        Dim m = control.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Type() {If(args, EventArgs.Empty).GetType()}, Nothing)
        m.Invoke(control, New Object() {If(args, EventArgs.Empty)})
    End Sub

    ' Clicks a button or label of a screen as the user does.
    Public Shared Sub Click(control As Control)
        Raise(control, "OnClick")
    End Sub

    ' Clicks a link label (Help, About).
    Public Shared Sub Link(label As LinkLabel)
        Raise(label, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(label.Links(0)))
    End Sub

    Public Shared Function IsOpen(Of T As Form)() As Boolean
        Return Application.OpenForms.OfType(Of T)().Any(Function(f) f.Visible)
    End Function
End Class
