Namespace Calib
    ' Starts Calib behind its licence check as its start does (frmStartup's Load runs modCalib.Main) in a
    ' fresh copy of the app folder, and drives its screens. Call on the UI thread.
    Friend NotInheritable Class CalibApp
        ' Lays out a fresh app folder, lets the test change its data, then starts Calib in it.
        Public Shared Function Start(Optional prepare As Action(Of String) = Nothing) As String
            Dim folder = AppFolder.Fresh()
            If prepare IsNot Nothing Then prepare(folder)
            Screens.CloseAll()
            Dialogs.Reset()
            Calib2011.modCalib.app_path = folder
            ' A new process starts with the LANCON ticks cleared; the set-up screens only report changes to them.
            For Each ticks In {Calib2011.modCalib.empcat_chk, Calib2011.modCalib.hhlowcat_chk, Calib2011.modCalib.hhhighcat_chk}
                Array.Clear(ticks, 0, ticks.Length)
            Next
            Dim startup As New Calib2011.frmStartup()
            startup.Show()
            Return folder
        End Function

        ' Starts Calib again in the same folder, as the next start of the program does.
        Public Shared Sub Restart(folder As String)
            Screens.CloseAll()
            Calib2011.modCalib.app_path = folder
            Dim startup As New Calib2011.frmStartup()
            startup.Show()
        End Sub

        ' Writes the screen key that Calib resumes at.
        Public Shared Function At(key As String) As Action(Of String)
            Return Sub(f) File.WriteAllText(TelumSys(f, "progress3.txt"), key & vbCrLf)
        End Function

        Public Shared Function TelumSys(folder As String, ParamArray names() As String) As String
            Return Path.Combine({folder, "TELUM_SYS"}.Concat(names).ToArray())
        End Function

        ' The one visible screen of that type.
        Public Shared Function Screen(Of T As Form)() As T
            Return Application.OpenForms.OfType(Of T)().Single(Function(f) f.Visible)
        End Function

        ' The names of the visible screens, the hidden start form aside.
        Public Shared Function OpenScreens() As String()
            Application.DoEvents()
            Return Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible AndAlso TypeOf f IsNot Calib2011.frmStartup).Select(Function(f) f.Name).ToArray()
        End Function

        ' Opens P6_18 as the program does and runs the calibration (after the file check).
        Public Shared Sub Calibrate(Optional beforeGo As Action = Nothing)
            Calib2011.modCalib.find_screen_name("P6_18")
            If beforeGo IsNot Nothing Then beforeGo()
            Screens.Click(Screen(Of Calib2011.P6_18)().cmdGO)
        End Sub

        ' Starts at the file check and runs it and the calibration; P6_18 stays open.
        Public Shared Function Calibrated(Optional prepare As Action(Of String) = Nothing) As String
            Dim folder = Start(Sub(f)
                                   At("P6_6")(f)
                                   If prepare IsNot Nothing Then prepare(f)
                               End Sub)
            Screens.Click(Screen(Of Calib2011.P6_6)().cmdGO)
            Calibrate()
            Assert.Empty(Dialogs.Messages)
            Return folder
        End Function

        ' Opens a screen by its key, as Back and the resume do.
        Public Shared Function Show(Of T As Form)(key As String) As T
            Screens.CloseAll()
            Calib2011.modCalib.find_screen_name(key)
            Return Screen(Of T)()
        End Function

        ' Sets a field of the one row of a result table, through the program's open recordset.
        Public Shared Sub SetResult(recordset As Object, field As String, value As String)
            recordset.MoveFirst()
            recordset.Edit()
            recordset.Fields(field).Value = value
            recordset.Update()
        End Sub

        ' The texts of a screen's text boxes.
        Public Shared Function Texts(parent As Control) As List(Of String)
            Dim found As New List(Of String)
            For Each c As Control In parent.Controls
                If TypeOf c Is TextBox Then found.Add(c.Text)
                found.AddRange(Texts(c))
            Next
            Return found
        End Function

        ' parmfiles.mdb as the program left it.
        Public Shared Function Parmfiles(folder As String) As Data.DataSet
            Return AppFolder.Database(folder, "parmfiles.mdb")
        End Function

        ' Waits up to 30 s for a window of that title on the display (a program Calib started).
        Public Shared Function WindowAppears(title As String) As Boolean
            For wait = 1 To 60
                Dim info As New ProcessStartInfo("xwininfo", "-root -tree") With {.UseShellExecute = False, .RedirectStandardOutput = True}
                Using p = Process.Start(info)
                    Dim tree = p.StandardOutput.ReadToEnd()
                    p.WaitForExit()
                    If tree.Contains("""" & title & """") Then Return True
                End Using
                Threading.Thread.Sleep(500)
            Next
            Return False
        End Function

    End Class
End Namespace
