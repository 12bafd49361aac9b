<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P7_2
    Inherits ForecastScreen

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        '_Label3_2
        '
        Me._Label3_2.Text = "Model Forecasting Unit"
        '
        '_Label3_3
        '
        Me._Label3_3.Size = New System.Drawing.Size(908, 56)
        Me._Label3_3.Text = "TELUM first makes your Baseline (BL) forecast from the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "regional projections of your region."
        '
        '_Label3_4
        '
        Me._Label3_4.Location = New System.Drawing.Point(40, 180)
        Me._Label3_4.Text = "You may then make further forecast runs, each with its own" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "projections, impedances and location constraints."
        '
        'P7_2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "P7_2"
        Me.Text = "TELUM - P7.2"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
