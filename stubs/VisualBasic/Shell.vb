' Stands in, inside each program, for the VB runtime's Shell, which is seen to fail here: Mono keeps a "\" of
' the program's path, so the started program would take the folder above its own for its app folder. This
' Shell puts the path in this system's separator and hands on to the runtime's.
Friend Module ShellPath
    Public Function Shell(ByVal PathName As String, Optional ByVal Style As AppWinStyle = AppWinStyle.MinimizedFocus, Optional ByVal Wait As Boolean = False, Optional ByVal Timeout As Integer = -1) As Integer
        Return Interaction.Shell(PathName.Replace("\"c, IO.Path.DirectorySeparatorChar), Style, Wait, Timeout)
    End Function
End Module
