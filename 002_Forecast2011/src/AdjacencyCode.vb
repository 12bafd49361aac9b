''' <summary>
''' Reads, from a one-line text file under app_path\TELUM_SYS, the name of the shapefile field that
''' holds zone numbers, trims it and stores it in the shared mZoneFieldInShapefile.
''' </summary>
Module AdjacencyCode

    Function LoadZoneFieldName() As Boolean
On Error GoTo ErrHandler
    Dim zfn As String
    Dim ff As Integer
    Dim zoneFieldNameFileName As String
    Dim fso As New Scripting.FileSystemObject
    Dim msg As String
    zoneFieldNameFileName = app_path & "\TELUM_SYS\shapefileJoinField.txt"
    ' A missing file returns False with no message and leaves mZoneFieldInShapefile unchanged.
    If fso.FileExists(zoneFieldNameFileName) = False Then
        Exit Function
    End If
    ff = FreeFile
    FileOpen(ff, zoneFieldNameFileName, OpenMode.Input)
    ' An empty file is reported and returns False.
    If EOF(ff) Then
        MsgBox("Error in Load Zone Field Name: Cannot find the name of the field that contains the zone number.")
        FileClose(ff)
        Exit Function
    End If
    zfn = LineInput(ff)
    zfn = Trim(zfn)
    If zfn <> "" Then
        mZoneFieldInShapefile = zfn
        LoadZoneFieldName = True
    Else
        mZoneFieldInShapefile = ""
        MsgBox("Error in Load Zone Field Name: The line that should contain the name of the field that contains the zone number is blank.")
        LoadZoneFieldName = False
    End If
    FileClose(ff)
    Exit Function
ErrHandler:
    msg = "LoadZoneFieldName: Error " & Str(Err.Number) & " - " & Err.Description
    MsgBox(msg, vbOKOnly, "Error")
    ' Raising the error again from the handler passes it on to the caller instead of returning a
    ' result.
    Err.Raise(Err.Number)
    Exit Function
End Function
End Module
