' The processes a program starts (the next program, the launcher, the help viewer): found by their command line
' in /proc, waited for, and ended by the test.
Public NotInheritable Class Processes
    ' The ids of the processes whose command line holds both texts, waiting up to ten seconds for one.
    Public Shared Function Started(text As String, exe As String) As Integer()
        Dim found As Integer() = {}
        For wait = 1 To 40
            found = Directory.GetDirectories("/proc").Select(Function(d) Path.GetFileName(d)).Where(Function(id) id.All(AddressOf Char.IsDigit)).
                Where(Function(id) CommandLine(id).Contains(exe) AndAlso CommandLine(id).Contains(text)).Select(Function(id) CInt(id)).ToArray()
            If found.Any() Then Exit For
            System.Threading.Thread.Sleep(250)
        Next
        Return found
    End Function

    ' Ends the processes that still run.
    Public Shared Sub EndAll(ids As Integer())
        For Each id In ids
            Try
                Process.GetProcessById(id).Kill()
            Catch ex As ArgumentException
            Catch ex As InvalidOperationException
            End Try
        Next
    End Sub

    Private Shared Function CommandLine(id As String) As String
        Try
            Return File.ReadAllText("/proc/" & id & "/cmdline").Replace(ChrW(0), " "c)
        Catch ex As Exception
            Return ""
        End Try
    End Function
End Class
