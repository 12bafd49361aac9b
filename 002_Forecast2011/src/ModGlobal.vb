' Keeps a window position in module-wide fields and stores it as one "x:y" line in
' TELUM_SYS\FormLocation.txt under app_path. LoadFormLocation fills formLocationX/Y from that file
' when it exists, and SetFormLocation rewrites the file and then updates the same fields.
Imports System.IO

Module ModGlobal
    Public formLocationX, formLocationY As Integer
    Public formBackground As Image = My.Resources.blue
    Public formTitle As Image = My.Resources.telumTitle
    Public strAppTitle As String = "TELUM"
    Public formBackColor As Color = Color.SteelBlue

    Public Sub LoadFormLocation()
        If My.Computer.FileSystem.FileExists(app_path & "\TELUM_SYS\FormLocation.txt") Then
            Dim sr As StreamReader = New StreamReader(app_path & "\TELUM_SYS\FormLocation.txt")
            ' Each line overwrites both fields, so the last line wins. A line without ":" or with
            ' non-numeric parts throws when the text is split or converted.
            While sr.EndOfStream = False
                Dim strLine As String = sr.ReadLine
                Dim strCoord() As String
                strCoord = strLine.Split(":")
                formLocationX = strCoord(0)
                formLocationY = strCoord(1)
            End While
            sr.Close()
            sr.Dispose()
        End If

    End Sub
    Public Sub SetFormLocation(ByVal x As Integer, ByVal y As Integer)
        If My.Computer.FileSystem.FileExists(app_path & "\TELUM_SYS\FormLocation.txt") Then
            ' CreateText truncates an existing file, so the previous position is replaced.
            Dim writer As StreamWriter = File.CreateText(app_path & "\TELUM_SYS\FormLocation.txt")
            writer.WriteLine(x & ":" & y)
            writer.Close()
        Else
            Dim writer As StreamWriter = File.CreateText(app_path & "\TELUM_SYS\FormLocation.txt")
            writer.WriteLine(x & ":" & y)
            writer.Close()
        End If
        formLocationX = x
        formLocationY = y
    End Sub
End Module
