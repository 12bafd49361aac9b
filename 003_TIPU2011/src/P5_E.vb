''' <summary>
''' Screen P5.E: the TIPU exit screen. The screen that opens it sets f_back (the screen Back
''' returns to) and f_exit (the screen the next session resumes at, saved to progress2.txt).
''' </summary>
Public Class P5_E

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        find_screen_name(f_back)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Resets the saved progress to the login screen, starts Telum2011.exe hidden and ends TIPU.
    ''' </summary>
    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Dim filename As String
        Dim FileNum As Integer

        filename = app_path & "\TELUM_SYS\progress.txt"
        FileNum = FreeFile()
        If Dir(filename) <> "" Then Kill(filename)
        FileOpen(FileNum, filename, OpenMode.Output)
        PrintLine(FileNum, "p0_2") '<-- login form
        FileClose(FileNum)

        Shell(app_path & "\Telum2011.exe SESSION=3663346211476290", AppWinStyle.Hide)
        Application.Exit()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves the resume screen to progress2.txt, which read_progress reads first at the next start.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Dim FileNum As Integer

        FileNum = FreeFile()
        FileOpen(FileNum, app_path & "\TELUM_SYS\progress2.txt", OpenMode.Output)
        PrintLine(FileNum, f_exit)
        FileClose(FileNum)
        Application.Exit()
        Me.Close()
    End Sub

End Class
