''' <summary>
''' Screen P5.31: comes before the impedance report P5_32. Next computes the summary of
''' DATA\IMPD.TXT, fills the *_imped_txt values and err_flag that P5_32 shows, and opens P5_31_A
''' when the table cannot be read.
''' </summary>
Public Class P5_31

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P5_32A.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        If read_impedance_summary() Then
            P5_32.Show()
            Me.Close()
        Else
            found = False
            prior_screen = "p5_31"
            P5_31_A.Show()
        End If
    End Sub

    ''' <summary>
    ''' Runs IMPD.EXE in the DATA folder on IMPD.TXT and reads its summary, impsetout.txt: lines 1
    ''' to 3 are "label = value" (smallest, largest, average impedance), lines 4 to 7 the rows of
    ''' the top 4x4 corner and lines 8 to 11 those of the bottom one, four values in 8-character
    ''' fields from column 9. err_flag is set when a value differs from the one entered. Returns
    ''' False when IMPD.TXT is missing or IMPD.EXE fails.
    ''' </summary>
    Private Function read_impedance_summary() As Boolean
        Dim proc As New Process
        Dim buffer(100) As String
        Dim x, y As Integer
        Dim value As String

        If Dir(app_path & "\DATA\impsetout.txt") <> "" Then Kill(app_path & "\DATA\impsetout.txt")
        If Dir(app_path & "\DATA\IMPD.TXT") = "" Then Return False

        On Error GoTo failed
        With proc.StartInfo
            .UseShellExecute = True
            .WorkingDirectory = app_path & "\DATA"
            .FileName = "CMD.EXE"
            .Arguments = "/c IMPD.EXE"
            .CreateNoWindow = True
            .WindowStyle = ProcessWindowStyle.Hidden
        End With
        proc.Start()
        proc.WaitForExit()
        Dim exitCode As Integer = proc.ExitCode
        proc.Dispose()
        If exitCode <> 0 OrElse Dir(app_path & "\DATA\impsetout.txt") = "" OrElse FileLen(app_path & "\DATA\impsetout.txt") = 0 Then Return False

        FileOpen(2, app_path & "\DATA\impsetout.txt", OpenMode.Input)
        x = 1
        Do While Not EOF(2) And x <= 100
            buffer(x) = LineInput(2)
            x = x + 1
        Loop
        FileClose(2)

        err_flag = False
        small_imped_txt = Trim(Mid(buffer(1), InStr(buffer(1), "=") + 1))
        large_imped_txt = Trim(Mid(buffer(2), InStr(buffer(2), "=") + 1))
        avg_imped_txt = Trim(Mid(buffer(3), InStr(buffer(3), "=") + 1))
        If Val(small_imped) <> Val(small_imped_txt) Or Val(large_imped) <> Val(large_imped_txt) Or Val(avg_imped) <> Val(avg_imped_txt) Then err_flag = True

        For x = 4 To 11
            For y = 0 To 3
                value = Trim(Mid(buffer(x), 9 + 8 * y, 8))
                Select Case x
                    Case 4
                        top4x4_imped_txt_1(y) = value
                    Case 5
                        top4x4_imped_txt_2(y) = value
                    Case 6
                        top4x4_imped_txt_3(y) = value
                    Case 7
                        top4x4_imped_txt_4(y) = value
                    Case 8
                        bottom4x4_imped_txt_1(y) = value
                    Case 9
                        bottom4x4_imped_txt_2(y) = value
                    Case 10
                        bottom4x4_imped_txt_3(y) = value
                    Case 11
                        bottom4x4_imped_txt_4(y) = value
                End Select
                ' The entered corners are kept column by column (index = column * 4 + row), the
                ' order in which P5_32 lists them.
                If x <= 7 Then
                    If Val(value) <> Val(top4x4_imped(y * 4 + x - 4)) Then err_flag = True
                ElseIf Val(value) <> Val(bottom4x4_imped(y * 4 + x - 8)) Then
                    err_flag = True
                End If
            Next y
        Next x
        Return True
failed:
        Return False
    End Function

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "p5_31"
        f_exit = "p5_31"
        P5_E.Show()
        Me.Close()
    End Sub

End Class
