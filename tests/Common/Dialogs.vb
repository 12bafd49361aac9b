' Answers the message boxes and modal dialogs that a program opens while a test drives it, and keeps their texts.
' A message box gets the next queued answer, else its first button; a modal form gets the action registered
' for its name, else it is closed with Cancel. Only the innermost modal form is answered.
Public NotInheritable Class Dialogs
    Public Shared ReadOnly Messages As New List(Of String)
    Private Shared ReadOnly answers As New Queue(Of DialogResult)
    Private Shared ReadOnly formActions As New Dictionary(Of String, Action(Of Form))(StringComparer.OrdinalIgnoreCase)
    Private Shared WithEvents watch As Timer
    Private Shared watchThread As System.Threading.Thread

    ' Clears the answers, actions and kept texts, and starts watching (call on the UI thread).
    Public Shared Sub Reset()
        Messages.Clear()
        answers.Clear()
        formActions.Clear()
        If watch Is Nothing OrElse watchThread IsNot System.Threading.Thread.CurrentThread Then
            watch = New Timer With {.Interval = 50}
            watchThread = System.Threading.Thread.CurrentThread
            watch.Start()
        End If
    End Sub

    Public Shared Sub Answer(ParamArray results() As DialogResult)
        For Each r In results
            answers.Enqueue(r)
        Next
    End Sub

    ' Runs the action when a modal form of that name is shown.
    Public Shared Sub OnModal(formName As String, action As Action(Of Form))
        formActions(formName) = action
    End Sub

    Private Shared Sub watch_Tick(sender As Object, e As EventArgs) Handles watch.Tick
        ' Only the innermost modal form is answered: one that opened another waits for it.
        Dim f = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Visible AndAlso x.Modal)
        If f IsNot Nothing Then
            If f.GetType().Name = "MessageBoxForm" Then
                Dim textField = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(CStr(textField.GetValue(f)))
                Dim buttonsField = f.GetType().GetField("buttons", BindingFlags.NonPublic Or BindingFlags.Instance)
                Dim buttons = CType(buttonsField.GetValue(f), Button())
                If answers.Count > 0 Then
                    f.DialogResult = answers.Dequeue()
                Else
                    ' Mono's message box buttons close it from their Click handlers (OK and Yes carry no DialogResult).
                    buttons.First(Function(b) b IsNot Nothing).PerformClick()
                End If
            ElseIf formActions.ContainsKey(f.Name) Then
                Dim action = formActions(f.Name)
                formActions.Remove(f.Name)
                action(f)
            Else
                f.DialogResult = DialogResult.Cancel
            End If
        End If
    End Sub
End Class
