' Starts Forecast as its frmStartup does (modForecast.Main on a fresh app folder) and finds its screens.
Friend Module ForecastApp
    ' Lays out a fresh app folder, names the screen to resume in progress4.txt and runs Main.
    Public Function Start(screen As String) As String
        CloseAll()
        ' A new start has none of the choices an earlier test made in the module globals.
        Array.Clear(Forecast2011.modForecast.ifConstraint, 0, Forecast2011.modForecast.ifConstraint.Length)
        Forecast2011.modForecast.new_impds = 0
        Forecast2011.modForecast.prior_screen = Nothing
        Dim dir = AppFolder.Fresh()
        Forecast2011.modForecast.app_path = dir
        File.WriteAllText(Path.Combine(dir, "TELUM_SYS", "progress4.txt"), screen & vbCrLf)
        Forecast2011.modForecast.Main()
        Return dir
    End Function

    ' The visible screen of that name, or Nothing.
    Public Function Shown(name As String) As Form
        Return Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Name = name AndAlso f.Visible)
    End Function

    Public Sub CloseAll()
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
    End Sub

    Public Function ReadFile(dir As String, ParamArray parts() As String) As String
        Return File.ReadAllText(Path.Combine({dir}.Concat(parts).ToArray()))
    End Function
End Module

' Reads a database file of the app folder (a DataSet saved with its schema) to check what a job wrote.
Friend Module ForecastData
    Public Function Table(dir As String, fileName As String, tableName As String) As DataTable
        Dim ds As New DataSet()
        ds.ReadXml(Path.Combine(dir, "TELUM_SYS", fileName), XmlReadMode.ReadSchema)
        Return ds.Tables.Cast(Of DataTable)().Single(Function(t) String.Equals(t.TableName, tableName, StringComparison.OrdinalIgnoreCase))
    End Function
End Module
