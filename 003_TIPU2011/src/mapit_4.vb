''' <summary>
''' Screen Map It 4: opened by P4_30_2 once the GIS files are copied to the GIS folder. It asks
''' whether the data will be reviewed with MAP IT (usingMapit); No goes on to the travel impedance
''' screens.
''' </summary>
Public Class mapit_4

    Private Sub mapit_4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Element 0 holds the Yes answer read from mapit.txt, element 1 its opposite.
        optYes.Checked = usingMapit(0)
        optNo.Checked = Not usingMapit(0)
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P4_30_2.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        usingMapit(0) = optYes.Checked
        usingMapit(1) = Not optYes.Checked
        If optYes.Checked Then
            mapit_5.Show()
        Else
            P5_30.Show()
        End If
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "mapit_4"
        f_exit = "p4_30_2"
        P4_24E.Show()
        Me.Close()
    End Sub

End Class
