<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P6_45
    Inherits CalibScreen

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblElasticities = New System.Windows.Forms.Label
        Me.pnlBackground.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBackground
        '
        Me.pnlBackground.Controls.Add(Me.lblElasticities)
        '
        'lblTitle
        '
        Me.lblTitle.Text = "Analysis of Results for Employment"
        '
        'lblText
        '
        Me.lblText.Text = "Location elasticities tell how strongly the location of each employment" & vbCrLf & "category responds to a change in its attractiveness variables."
        '
        'lblPage
        '
        Me.lblPage.Text = "Page 3 of 5"
        '
        'lblElasticities
        '
        Me.lblElasticities.AutoSize = True
        Me.lblElasticities.BackColor = System.Drawing.Color.Transparent
        Me.lblElasticities.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblElasticities.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElasticities.Location = New System.Drawing.Point(330, 330)
        Me.lblElasticities.Name = "lblElasticities"
        Me.lblElasticities.TabIndex = 10
        Me.lblElasticities.Text = "Employment Location Elasticities"
        '
        'btnReturnMain
        '
        Me.btnReturnMain.Visible = False
        '
        'btnOK
        '
        Me.btnOK.Visible = False
        '
        'P6_45
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "P6_45"
        Me.Text = "TELUM - P6.45"
        Me.pnlBackground.ResumeLayout(False)
        Me.pnlBackground.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblElasticities As System.Windows.Forms.Label
End Class
