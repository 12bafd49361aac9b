Public Class P7_E

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Dim FileNum As Integer

        ' Forecast reopens at this screen next time (read_progress4).
        FileNum = FreeFile()
        FileOpen(FileNum, app_path & "\TELUM_SYS\progress4.txt", OpenMode.Output)
        PrintLine(FileNum, f_exit)
        FileClose(FileNum)

        Application.Exit()
        Me.Close()
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        find_screen_name(f_back)
        Me.Close()
    End Sub

    Private Sub btnReturnMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnMain.Click
        Dim FileNum As Integer

        ' The main menu opens at its login screen.
        FileNum = FreeFile()
        FileOpen(FileNum, app_path & "\TELUM_SYS\progress.txt", OpenMode.Output)
        PrintLine(FileNum, "p0_2")
        FileClose(FileNum)

        Shell(app_path & "\Telum2011.exe SESSION=3663346211476290", AppWinStyle.Hide)

        Application.Exit()
        Me.Close()
    End Sub

End Class
