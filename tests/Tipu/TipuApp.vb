Namespace Tipu
    ' Starts TIPU as its start does (frmStartup's Load runs ModTipu.Main) in a fresh copy of the app
    ' folder, and drives its screens. Call on the UI thread.
    Friend NotInheritable Class TipuApp
        ' Lays out a fresh app folder, lets the test change its data, then starts TIPU in it.
        Public Shared Function Start(Optional change As Action(Of String) = Nothing) As String
            Dim folder = Prepare(change)
            Dim startup As New TIPU2011.frmStartup()
            startup.Show()
            Return folder
        End Function

        ' The fresh folder and state, without starting. The change may also queue the answers of
        ' message boxes: on Mono the watcher cannot press a box's first button by itself.
        Public Shared Function Prepare(change As Action(Of String)) As String
            Dim folder = AppFolder.Fresh()
            Screens.CloseAll()
            Dialogs.Reset()
            If change IsNot Nothing Then change(folder)
            TIPU2011.ModTipu.app_path = folder
            ' A new process starts with these empty; datacheck_read appends to them.
            For Each values In {TIPU2011.ModTipu.corr_text_value1, TIPU2011.ModTipu.corr_text_value2, TIPU2011.ModTipu.corr_text_value3,
                                TIPU2011.ModTipu.corr_text_value4, TIPU2011.ModTipu.corr_text_value5, TIPU2011.ModTipu.corr_text_value6,
                                TIPU2011.ModTipu.corr_text_value7, TIPU2011.ModTipu.corr_text_value8, TIPU2011.ModTipu.curr_empl_cat}
                Array.Clear(values, 0, values.Length)
            Next
            Return folder
        End Function

        ' The one open screen of that type.
        Public Shared Function Screen(Of T As Form)() As T
            Return Application.OpenForms.OfType(Of T)().Single()
        End Function

        ' Replaces the value (after the first ';') of the given 1-based lines of Data Check.prn.
        Public Shared Sub SetDataCheck(folder As String, ParamArray lineValues() As Object)
            Dim file = Path.Combine(folder, "TELUM_SYS", "Data Check.prn")
            Dim lines = System.IO.File.ReadAllLines(file)
            For i = 0 To lineValues.Length - 1 Step 2
                Dim n = CInt(lineValues(i)) - 1
                lines(n) = lines(n).Substring(0, lines(n).IndexOf(";"c) + 1) & CStr(lineValues(i + 1))
            Next
            System.IO.File.WriteAllLines(file, lines)
        End Sub
    End Class
End Namespace
