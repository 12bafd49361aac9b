' Keeps shared form appearance settings and saves one form position between runs in
' TELUM_SYS\FormLocation.txt under app_path, stored as a single "x:y" line. LoadFormLocation reads
' that file into formLocationX and formLocationY. SetFormLocation rewrites the file and then sets
' the same two fields.
Imports ESRI
Imports ESRI.ArcGIS
Imports ESRI.ArcGIS.SpatialAnalystTools
Imports ESRI.ArcGIS.PublisherTools
Imports ESRI.ArcGIS.Carto
Imports ESRI.ArcGIS.esriSystem
Imports ESRI.ArcGIS.ArcMapUI
Imports ESRI.ArcGIS.SystemUI
Imports ESRI.ArcGIS.CatalogUI
Imports ESRI.ArcGIS.Catalog
Imports ESRI.ArcGIS.Geodatabase
Imports ESRI.ArcGIS.Geometry
Imports ESRI.ArcGIS.Geoprocessor
Imports ESRI.ArcGIS.Geoprocessing

Module ModGlobal
    Public formBackground As Image = My.Resources.blue
    Public formTitle As Image = My.Resources.telumTitle
    Public strAppTitle As String = "TELUM"
    Public formBackColor As Color = Color.SteelBlue
    ''' <summary>
    ''' Both coordinates stay 0 until LoadFormLocation finds the file or SetFormLocation runs.
    ''' </summary>
    Public formLocationX As Integer
    Public formLocationY As Integer

    Public Sub LoadFormLocation()
        Dim path As String
        Dim sr As System.IO.StreamReader
        Dim strLine() As String
        Dim strData As String

        path = app_path & "\TELUM_SYS\FormLocation.txt"

        If My.Computer.FileSystem.FileExists(path) Then
            sr = New System.IO.StreamReader(path)
            ' Every line overwrites both fields, so the last line wins, and a line without ":" has
            ' no strLine(1) and throws.
            Do While sr.EndOfStream = False
                strData = sr.ReadLine
                strLine = strData.Split(":")
                ' Text is converted to Integer implicitly, so "120:45" gives X=120 and Y=45.
                formLocationX = strLine(0)
                formLocationY = strLine(1)
            Loop
            sr.Close()
            sr.Dispose()
        End If
    End Sub

    Public Sub SetFormLocation(x As Integer, y As Integer)

        Dim path As String
        path = app_path & "\TELUM_SYS\FormLocation.txt"

        Dim sw As System.IO.StreamWriter

        ' CreateText creates a missing file or empties an existing one, so the file ends holding
        ' only this pair. The TELUM_SYS folder must already exist.
        If My.Computer.FileSystem.FileExists(path) Then
            sw = System.IO.File.CreateText(path)
            sw.WriteLine(x & ":" & y)
            sw.Close()
        Else
            sw = System.IO.File.CreateText(path)
            sw.WriteLine(x & ":" & y)
            sw.Close()
        End If

        formLocationX = x
        formLocationY = y

    End Sub
End Module
