' Starts Forecast as its frmStartup does (modForecast.Main on a fresh app folder) and finds its screens.
Friend Module ForecastApp
    ' Lays out a fresh app folder (unless given one), names the screen to resume in progress4.txt and runs Main.
    Public Function Start(screen As String, Optional dir As String = Nothing) As String
        Screens.CloseAll()
        ' A new start has none of the choices an earlier test made in the module globals.
        Array.Clear(Forecast2011.modForecast.ifConstraint, 0, Forecast2011.modForecast.ifConstraint.Length)
        Forecast2011.modForecast.new_impds = 0
        Forecast2011.modForecast.prior_screen = Nothing
        If dir Is Nothing Then dir = AppFolder.Fresh()
        Forecast2011.modForecast.app_path = dir
        File.WriteAllText(Path.Combine(dir, "TELUM_SYS", "progress4.txt"), screen & vbCrLf)
        Forecast2011.modForecast.Main()
        Return dir
    End Function

    ' The visible screen of that name, or Nothing.
    Public Function Shown(name As String) As Form
        Return Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Name = name AndAlso f.Visible)
    End Function

    ' A branch that ends with VB's End ends the whole process, so the test runs it in a second test process:
    ' there (the variable names its app folder) drive runs on the UI thread and must end the program; here
    ' the test lays out the folder, runs itself in that process and returns the folder once End has ended it.
    Public Function RunToEnd(Of TestClass)(drive As Action(Of String), <Runtime.CompilerServices.CallerMemberName> Optional test As String = Nothing) As String
        Const folderVariable = "TELUM_TEST_END_FOLDER"
        Dim dir = Environment.GetEnvironmentVariable(folderVariable)
        If dir IsNot Nothing Then
            UiThread.Run(Sub()
                             Dialogs.Reset()
                             drive(dir)
                         End Sub)
            Throw New Xunit.Sdk.XunitException("The branch did not end the program.")
        End If
        dir = AppFolder.Fresh()
        Dim args = String.Format("""{0}"" ""{1}"" -method ""{2}.{3}"" -parallel none -noshadow -nologo -quiet",
                                 Environment.GetCommandLineArgs()(0), GetType(TestClass).Assembly.Location, GetType(TestClass).FullName, test)
        Dim start As New ProcessStartInfo(Process.GetCurrentProcess().MainModule.FileName, args) With {.UseShellExecute = False}
        start.EnvironmentVariables(folderVariable) = dir
        Using child = Process.Start(start)
            If Not child.WaitForExit(120000) Then
                child.Kill()
                child.WaitForExit()
            End If
            ' End exits with 0; a failing or unfinished branch gives another code.
            Assert.Equal(0, child.ExitCode)
        End Using
        Return dir
    End Function
End Module

' Reads a database file of the app folder (a DataSet saved with its schema) to check what a job wrote.
Friend Module ForecastData
    Public Function Table(dir As String, fileName As String, tableName As String) As DataTable
        Return AppFolder.Database(dir, fileName).Tables.Cast(Of DataTable)().Single(Function(t) String.Equals(t.TableName, tableName, StringComparison.OrdinalIgnoreCase))
    End Function
End Module
