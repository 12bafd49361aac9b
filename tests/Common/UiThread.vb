' Runs every test body on one long-lived STA thread, as the programs run all their screens on one thread
' (My.Forms default instances belong to the thread that creates them). A body that has not ended after
' five minutes fails its test, and the next test gets a new thread.
Public NotInheritable Class UiThread
    Private Shared work As System.Collections.Concurrent.BlockingCollection(Of Action)
    Private Shared ReadOnly lockObject As New Object

    Public Shared Sub Run(body As Action)
        Dim failure As Exception = Nothing
        Dim done As New System.Threading.ManualResetEventSlim(False)
        Queue().Add(Sub()
                        Try
                            body()
                        Catch ex As Exception
                            failure = ex
                        Finally
                            done.Set()
                        End Try
                    End Sub)
        If Not done.Wait(TimeSpan.FromMinutes(5)) Then
            SyncLock lockObject
                work = Nothing
            End SyncLock
            Throw New TimeoutException("The test body did not end within five minutes (a window waiting for an answer?).")
        End If
        If failure IsNot Nothing Then
            System.Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
        End If
    End Sub

    Private Shared Function Queue() As System.Collections.Concurrent.BlockingCollection(Of Action)
        SyncLock lockObject
            If work Is Nothing Then
                Dim items As New System.Collections.Concurrent.BlockingCollection(Of Action)
                Dim thread As New System.Threading.Thread(Sub()
                                             For Each item In items.GetConsumingEnumerable()
                                                 item()
                                             Next
                                         End Sub)
                thread.IsBackground = True
                thread.SetApartmentState(System.Threading.ApartmentState.STA)
                thread.Start()
                work = items
            End If
            Return work
        End SyncLock
    End Function
End Class
