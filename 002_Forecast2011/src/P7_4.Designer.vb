<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P7_4
    Inherits ForecastScreen

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnGO = New System.Windows.Forms.Button
        Me.pnlBackground.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBackground
        '
        Me.pnlBackground.Controls.Add(Me.btnGO)
        '
        '_Label3_2
        '
        Me._Label3_2.Text = "Employment Forecast Input"
        '
        '_Label3_3
        '
        Me._Label3_3.Size = New System.Drawing.Size(908, 56)
        Me._Label3_3.Text = "TELUM will now write the employment model input file" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for each forecast period of your current forecast run."
        '
        '_Label3_4
        '
        Me._Label3_4.Location = New System.Drawing.Point(40, 180)
        Me._Label3_4.Size = New System.Drawing.Size(908, 30)
        Me._Label3_4.Text = "Press GO to write the files."
        '
        'btnGO
        '
        Me.btnGO.BackColor = System.Drawing.Color.Transparent
        Me.btnGO.BackgroundImage = My.Resources.Resources.go_off
        Me.btnGO.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnGO.FlatAppearance.BorderSize = 0
        Me.btnGO.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnGO.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnGO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGO.Location = New System.Drawing.Point(424, 330)
        Me.btnGO.Name = "btnGO"
        Me.btnGO.Size = New System.Drawing.Size(140, 43)
        Me.btnGO.TabIndex = 15
        Me.btnGO.UseVisualStyleBackColor = False
        '
        'btnNext
        '
        Me.btnNext.Visible = False
        '
        'P7_4
        '
        Me.AcceptButton = Nothing
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "P7_4"
        Me.Text = "TELUM - P7.4"
        Me.pnlBackground.ResumeLayout(False)
        Me.pnlBackground.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents btnGO As System.Windows.Forms.Button
End Class
