''' <summary>
''' Screen Map It 8: second question (hiliteTotalEmp); No leads to mapit_11.
''' </summary>
Public Class mapit_8

    Private Sub mapit_8_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Element 0 holds the Yes answer read from mapit.txt, element 1 its opposite.
        optYes.Checked = hiliteTotalEmp(0)
        optNo.Checked = Not hiliteTotalEmp(0)
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        mapit_7.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        hiliteTotalEmp(0) = optYes.Checked
        hiliteTotalEmp(1) = Not optYes.Checked
        If optYes.Checked Then
            mapit_9.Show()
        Else
            mapit_11.Show()
        End If
        Me.Close()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "mapit_8"
        f_exit = "mapit_7"
        P4_24E.Show()
        Me.Close()
    End Sub

End Class
