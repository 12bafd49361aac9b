<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P6_55
    Inherits CalibScreen

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblResiduals = New System.Windows.Forms.Label
        Me.lblMAPE = New System.Windows.Forms.Label
        Me.lblMARMO = New System.Windows.Forms.Label
        Me.pnlBackground.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBackground
        '
        Me.pnlBackground.Controls.Add(Me.lblResiduals)
        Me.pnlBackground.Controls.Add(Me.lblMAPE)
        Me.pnlBackground.Controls.Add(Me.lblMARMO)
        '
        'lblTitle
        '
        Me.lblTitle.Text = "Analysis of Results for Households"
        '
        'lblText
        '
        Me.lblText.Text = "The headings below explain the measures of fit of the calibration."
        '
        'lblPage
        '
        Me.lblPage.Text = "Page 6 of 7"
        '
        'lblResiduals
        '
        Me.lblResiduals.AutoSize = True
        Me.lblResiduals.BackColor = System.Drawing.Color.Transparent
        Me.lblResiduals.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblResiduals.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblResiduals.Location = New System.Drawing.Point(330, 330)
        Me.lblResiduals.Name = "lblResiduals"
        Me.lblResiduals.TabIndex = 10
        Me.lblResiduals.Text = "Calibration Residuals"
        '
        'lblMAPE
        '
        Me.lblMAPE.AutoSize = True
        Me.lblMAPE.BackColor = System.Drawing.Color.Transparent
        Me.lblMAPE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMAPE.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMAPE.Location = New System.Drawing.Point(330, 370)
        Me.lblMAPE.Name = "lblMAPE"
        Me.lblMAPE.TabIndex = 11
        Me.lblMAPE.Text = "Mean Absolute Percent Error (MAPE)"
        '
        'lblMARMO
        '
        Me.lblMARMO.AutoSize = True
        Me.lblMARMO.BackColor = System.Drawing.Color.Transparent
        Me.lblMARMO.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblMARMO.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMARMO.Location = New System.Drawing.Point(330, 410)
        Me.lblMARMO.Name = "lblMARMO"
        Me.lblMARMO.TabIndex = 12
        Me.lblMARMO.Text = "Ratio of Absolute Error Sum to Mean of Observed Variable"
        '
        'btnReturnMain
        '
        Me.btnReturnMain.Visible = False
        '
        'btnOK
        '
        Me.btnOK.Visible = False
        '
        'P6_55
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "P6_55"
        Me.Text = "TELUM - P6.55"
        Me.pnlBackground.ResumeLayout(False)
        Me.pnlBackground.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblResiduals As System.Windows.Forms.Label
    Friend WithEvents lblMAPE As System.Windows.Forms.Label
    Friend WithEvents lblMARMO As System.Windows.Forms.Label
End Class
