Imports System.Threading

' Runs every test body on one long-lived STA thread, as the programs run all their screens on one thread
' (My.Forms default instances belong to the thread that creates them).
Public NotInheritable Class UiThread
    Private Shared ReadOnly work As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private Shared thread As Thread

    Public Shared Sub Run(body As Action)
        EnsureStarted()
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim(False)
            work.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then
            System.Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
        End If
    End Sub

    Private Shared Sub EnsureStarted()
        SyncLock work
            If thread IsNot Nothing Then Return
            thread = New Thread(Sub()
                                    For Each item In work.GetConsumingEnumerable()
                                        item()
                                    Next
                                End Sub)
            thread.IsBackground = True
            thread.SetApartmentState(ApartmentState.STA)
            thread.Start()
        End SyncLock
    End Sub
End Class
