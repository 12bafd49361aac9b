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

    Public Shared Function IsOpen(Of T As Form)() As Boolean
        Return Application.OpenForms.OfType(Of T)().Any(Function(f) f.Visible)
    End Function
End Class
