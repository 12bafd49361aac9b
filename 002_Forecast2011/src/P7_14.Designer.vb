<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P7_14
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
        Me._Label3_3.Text = "TELUM will now help you add travel impedance files" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for your forecast years."
        '
        '_Label3_4
        '
        Me._Label3_4.Location = New System.Drawing.Point(40, 180)
        Me._Label3_4.Text = "You need one file IMPDyy.TXT for each forecast year" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(yy = the last two digits of the year)."
        '
        'P7_14
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "P7_14"
        Me.Text = "TELUM - P7.14"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
