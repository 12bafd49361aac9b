<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P7_27
    Inherits ForecastScreen

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        '_Label3_2
        '
        Me._Label3_2.Text = "Constraints"
        '
        '_Label3_3
        '
        Me._Label3_3.Text = "Press Next to continue."
        '
        '_Label3_4
        '
        Me._Label3_4.Visible = False
        '
        'P7_27
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "P7_27"
        Me.Text = "TELUM - P7.27"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
