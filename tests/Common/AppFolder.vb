' Lays out a fresh copy of the app folder (the exes, the stand-ins and the data tree) for one test.
Public NotInheritable Class AppFolder
    ' The repository's root: the folder that holds datatree/ above the test assembly.
    Public Shared ReadOnly Property RepoRoot As String
        Get
            Dim dir = New DirectoryInfo(Path.GetDirectoryName(GetType(AppFolder).Assembly.Location))
            Do Until dir Is Nothing OrElse Directory.Exists(Path.Combine(dir.FullName, "datatree"))
                dir = dir.Parent
            Loop
            Return dir.FullName
        End Get
    End Property

    ' Copies app/ and then datatree/ over it into a new temporary folder and returns that folder.
    Public Shared Function Fresh() As String
        Dim target = Path.Combine(Path.GetTempPath(), "telum-test-" & Guid.NewGuid().ToString("N"))
        CopyTree(Path.Combine(RepoRoot, "app"), target)
        CopyTree(Path.Combine(RepoRoot, "datatree"), target)
        Return target
    End Function

    ' A database file of the app folder's TELUM_SYS (a DataSet saved with its schema), as the program left it.
    Public Shared Function Database(folder As String, fileName As String) As DataSet
        Dim ds As New DataSet()
        ds.ReadXml(Path.Combine(folder, "TELUM_SYS", fileName), XmlReadMode.ReadSchema)
        Return ds
    End Function

    Private Shared Sub CopyTree(source As String, target As String)
        Directory.CreateDirectory(target)
        For Each d In Directory.GetDirectories(source, "*", SearchOption.AllDirectories)
            Directory.CreateDirectory(target & d.Substring(source.Length))
        Next
        For Each f In Directory.GetFiles(source, "*", SearchOption.AllDirectories)
            File.Copy(f, target & f.Substring(source.Length), True)
        Next
    End Sub
End Class
