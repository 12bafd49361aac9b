''' <summary>
''' Screen P5.30.5: the screen before the top 4x4 entry P5_30_6. It takes the average, smallest and
''' largest impedance of IMPD.TXT, which P5_30_8 saves with the 4x4 corners and P5_32 compares with
''' the values computed from the table.
''' </summary>
Public Class P5_30_5

    Private Sub P5_30_5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The values read from settings2.txt at start are shown for review.
        txtAverage.Text = avg_imped
        txtSmallest.Text = small_imped
        txtLargest.Text = large_imped
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        P5_30_4.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Dim box As TextBox

        For Each box In New TextBox() {txtAverage, txtSmallest, txtLargest}
            box.Text = ModTipu.DoubleToInteger(box.Text)
            If IsNumeric(box.Text) = False Then
                MessageBox.Show("Please enter a number", strAppTitle, MessageBoxButtons.OK, MessageBoxIcon.Information)
                box.Focus()
                box.SelectAll()
                Exit Sub
            ElseIf CDbl(box.Text) <= 0 Then
                MessageBox.Show("The impedance value MUST be greater than 'zero'", strAppTitle, MessageBoxButtons.OK, MessageBoxIcon.Error)
                box.Focus()
                box.SelectAll()
                Exit Sub
            End If
        Next

        ' Kept with the 4x4 corners of the next two screens until P5_30_8 saves them.
        avg_imped = txtAverage.Text
        small_imped = txtSmallest.Text
        large_imped = txtLargest.Text
        P5_30_6.Show()
        Me.Close()
    End Sub

    Private Sub txtAverage_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAverage.Leave, txtSmallest.Leave, txtLargest.Leave
        Dim box As TextBox = CType(eventSender, TextBox)

        box.Text = ModTipu.DoubleToInteger(box.Text)

    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        f_back = "p5_30_5"
        f_exit = "p5_30_4"
        P5_E.Show()
        Me.Close()
    End Sub

End Class
