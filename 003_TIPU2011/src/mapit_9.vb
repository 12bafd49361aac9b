''' <summary>
''' Screen Map It 9: third question (hiliteTotalHH); Yes goes on to the travel impedance screens, No
''' to mapit_12.
''' </summary>
Public Class mapit_9

    Private Sub mapit_9_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Element 0 holds the Yes answer read from mapit.txt, element 1 its opposite.
        optYes.Checked = hiliteTotalHH(0)
        optNo.Checked = Not hiliteTotalHH(0)
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        mapit_8.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        hiliteTotalHH(0) = optYes.Checked
        hiliteTotalHH(1) = Not optYes.Checked
        If optYes.Checked Then
            P5_30.Show()
        Else
            mapit_12.Show()
        End If
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "mapit_9"
        f_exit = "mapit_8"
        P4_24E.Show()
        Me.Close()
    End Sub

End Class
