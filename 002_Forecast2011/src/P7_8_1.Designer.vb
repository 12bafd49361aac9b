<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P7_8_1
    Inherits ForecastScreen

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.radNew = New System.Windows.Forms.RadioButton
        Me.radRerun = New System.Windows.Forms.RadioButton
        Me.pnlBackground.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBackground
        '
        Me.pnlBackground.Controls.Add(Me.radNew)
        Me.pnlBackground.Controls.Add(Me.radRerun)
        '
        '_Label3_2
        '
        Me._Label3_2.Text = "Forecast Options"
        '
        '_Label3_3
        '
        Me._Label3_3.Text = "What would you like to do next?"
        '
        '_Label3_4
        '
        Me._Label3_4.Visible = False
        '
        'radNew
        '
        Me.radNew.Checked = True
        Me.radNew.AutoSize = True
        Me.radNew.BackColor = System.Drawing.Color.Transparent
        Me.radNew.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radNew.ForeColor = System.Drawing.Color.White
        Me.radNew.Location = New System.Drawing.Point(330, 220)
        Me.radNew.Name = "radNew"
        Me.radNew.TabStop = True
        Me.radNew.Text = "Make a new forecast run"
        Me.radNew.UseVisualStyleBackColor = False
        '
        'radRerun
        '
        Me.radRerun.AutoSize = True
        Me.radRerun.BackColor = System.Drawing.Color.Transparent
        Me.radRerun.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radRerun.ForeColor = System.Drawing.Color.White
        Me.radRerun.Location = New System.Drawing.Point(330, 270)
        Me.radRerun.Name = "radRerun"
        Me.radRerun.TabStop = True
        Me.radRerun.Text = "Re-run an existing forecast"
        Me.radRerun.UseVisualStyleBackColor = False
        '
        'P7_8_1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "P7_8_1"
        Me.Text = "TELUM - P7.8.1"
        Me.pnlBackground.ResumeLayout(False)
        Me.pnlBackground.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents radNew As System.Windows.Forms.RadioButton
    Public WithEvents radRerun As System.Windows.Forms.RadioButton
End Class
