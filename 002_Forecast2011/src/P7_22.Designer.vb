<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P7_22
    Inherits ForecastScreen

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblYear = New System.Windows.Forms.Label
        Me.pnlBackground.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBackground
        '
        Me.pnlBackground.Controls.Add(Me.lblYear)
        '
        '_Label3_2
        '
        Me._Label3_2.Text = "Forecast Year Travel Impedance"
        '
        '_Label3_3
        '
        Me._Label3_3.Text = "TELUM could not find this impedance file in the DATA folder:"
        '
        '_Label3_4
        '
        Me._Label3_4.Size = New System.Drawing.Size(908, 30)
        Me._Label3_4.Text = "Place the file there and press Back to try again."
        '
        'lblYear
        '
        Me.lblYear.AutoSize = True
        Me.lblYear.BackColor = System.Drawing.Color.Transparent
        Me.lblYear.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYear.ForeColor = System.Drawing.Color.White
        Me.lblYear.Location = New System.Drawing.Point(420, 190)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Text = "IMPD15.TXT"
        '
        'btnNext
        '
        Me.btnNext.Visible = False
        '
        'P7_22
        '
        Me.AcceptButton = Nothing
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "P7_22"
        Me.Text = "TELUM - P7.22"
        Me.pnlBackground.ResumeLayout(False)
        Me.pnlBackground.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents lblYear As System.Windows.Forms.Label
End Class
