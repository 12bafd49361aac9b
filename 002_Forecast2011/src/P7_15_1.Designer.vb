<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P7_15_1
    Inherits ForecastScreen

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        '_Label3_2
        '
        Me._Label3_2.Text = "Forecast Year Travel Impedance"
        '
        '_Label3_3
        '
        Me._Label3_3.Size = New System.Drawing.Size(908, 56)
        Me._Label3_3.Text = "Each forecast year must be your current data year" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "plus a multiple of 5 years."
        '
        '_Label3_4
        '
        Me._Label3_4.Location = New System.Drawing.Point(40, 180)
        Me._Label3_4.Size = New System.Drawing.Size(908, 30)
        Me._Label3_4.Text = "Press Back to correct the years."
        '
        'btnNext
        '
        Me.btnNext.Visible = False
        '
        'P7_15_1
        '
        Me.AcceptButton = Nothing
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "P7_15_1"
        Me.Text = "TELUM - P7.15.1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
