''' <summary>
''' Screen Map It 7: first question about the highlighted zones (hiliteLargestZone); No leads to the
''' mapping error screen Mapit_10.
''' </summary>
Public Class mapit_7

    Private Sub mapit_7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Element 0 holds the Yes answer read from mapit.txt, element 1 its opposite.
        optYes.Checked = hiliteLargestZone(0)
        optNo.Checked = Not hiliteLargestZone(0)
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        mapit_6.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        hiliteLargestZone(0) = optYes.Checked
        hiliteLargestZone(1) = Not optYes.Checked
        If optYes.Checked Then
            mapit_8.Show()
        Else
            Mapit_10.Show()
        End If
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "mapit_7"
        f_exit = "mapit_6"
        P4_24E.Show()
        Me.Close()
    End Sub

End Class
