<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P6_1_1A
    Inherits CalibScreen

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblZonal = New System.Windows.Forms.Label
        Me.lblRegional = New System.Windows.Forms.Label
        Me.lblImpedance = New System.Windows.Forms.Label
        Me.optZonal = New System.Windows.Forms.RadioButton
        Me.optRegional = New System.Windows.Forms.RadioButton
        Me.optImpedance = New System.Windows.Forms.RadioButton
        Me.optNone = New System.Windows.Forms.RadioButton
        Me.pnlBackground.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBackground
        '
        Me.pnlBackground.Controls.Add(Me.lblZonal)
        Me.pnlBackground.Controls.Add(Me.lblRegional)
        Me.pnlBackground.Controls.Add(Me.lblImpedance)
        Me.pnlBackground.Controls.Add(Me.optZonal)
        Me.pnlBackground.Controls.Add(Me.optRegional)
        Me.pnlBackground.Controls.Add(Me.optImpedance)
        Me.pnlBackground.Controls.Add(Me.optNone)
        '
        'lblTitle
        '
        Me.lblTitle.Text = "Base Year Data Changes"
        '
        'lblText
        '
        Me.lblText.Size = New System.Drawing.Size(870, 100)
        Me.lblText.Text = "Which of your base year data have changed since your model was calibrated?" & vbCrLf & "Click a heading on the right to learn more about it."
        '
        'lblZonal
        '
        Me.lblZonal.AutoSize = True
        Me.lblZonal.BackColor = System.Drawing.Color.Transparent
        Me.lblZonal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblZonal.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZonal.Location = New System.Drawing.Point(600, 230)
        Me.lblZonal.Name = "lblZonal"
        Me.lblZonal.TabIndex = 10
        Me.lblZonal.Text = "Base Year Zonal Data"
        '
        'lblRegional
        '
        Me.lblRegional.AutoSize = True
        Me.lblRegional.BackColor = System.Drawing.Color.Transparent
        Me.lblRegional.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblRegional.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegional.Location = New System.Drawing.Point(600, 270)
        Me.lblRegional.Name = "lblRegional"
        Me.lblRegional.TabIndex = 11
        Me.lblRegional.Text = "Base Year Regional Values"
        '
        'lblImpedance
        '
        Me.lblImpedance.AutoSize = True
        Me.lblImpedance.BackColor = System.Drawing.Color.Transparent
        Me.lblImpedance.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblImpedance.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblImpedance.Location = New System.Drawing.Point(600, 310)
        Me.lblImpedance.Name = "lblImpedance"
        Me.lblImpedance.TabIndex = 12
        Me.lblImpedance.Text = "Base Year Travel Impedance"
        '
        'optZonal
        '
        Me.optZonal.AutoSize = True
        Me.optZonal.BackColor = System.Drawing.Color.Transparent
        Me.optZonal.Checked = True
        Me.optZonal.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optZonal.Location = New System.Drawing.Point(200, 230)
        Me.optZonal.Name = "optZonal"
        Me.optZonal.TabIndex = 13
        Me.optZonal.Text = "Base year zonal data"
        '
        'optRegional
        '
        Me.optRegional.AutoSize = True
        Me.optRegional.BackColor = System.Drawing.Color.Transparent
        Me.optRegional.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRegional.Location = New System.Drawing.Point(200, 270)
        Me.optRegional.Name = "optRegional"
        Me.optRegional.TabIndex = 14
        Me.optRegional.Text = "Base year regional values"
        '
        'optImpedance
        '
        Me.optImpedance.AutoSize = True
        Me.optImpedance.BackColor = System.Drawing.Color.Transparent
        Me.optImpedance.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optImpedance.Location = New System.Drawing.Point(200, 310)
        Me.optImpedance.Name = "optImpedance"
        Me.optImpedance.TabIndex = 15
        Me.optImpedance.Text = "Base year travel impedance"
        '
        'optNone
        '
        Me.optNone.AutoSize = True
        Me.optNone.BackColor = System.Drawing.Color.Transparent
        Me.optNone.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNone.Location = New System.Drawing.Point(200, 350)
        Me.optNone.Name = "optNone"
        Me.optNone.TabIndex = 16
        Me.optNone.Text = "No base year data has been changed"
        '
        'btnReturnMain
        '
        Me.btnReturnMain.Visible = False
        '
        'btnOK
        '
        Me.btnOK.Visible = False
        '
        'P6_1_1A
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "P6_1_1A"
        Me.Text = "TELUM - P6.1.1A"
        Me.pnlBackground.ResumeLayout(False)
        Me.pnlBackground.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblZonal As System.Windows.Forms.Label
    Friend WithEvents lblRegional As System.Windows.Forms.Label
    Friend WithEvents lblImpedance As System.Windows.Forms.Label
    Friend WithEvents optZonal As System.Windows.Forms.RadioButton
    Friend WithEvents optRegional As System.Windows.Forms.RadioButton
    Friend WithEvents optImpedance As System.Windows.Forms.RadioButton
    Friend WithEvents optNone As System.Windows.Forms.RadioButton
End Class
