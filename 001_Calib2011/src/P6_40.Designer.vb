<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P6_40
    Inherits CalibScreen

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblBW = New System.Windows.Forms.Label
        Me.pnlBackground.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBackground
        '
        Me.pnlBackground.Controls.Add(Me.lblBW)
        '
        'lblTitle
        '
        Me.lblTitle.Text = "Analysis of Results for Employment"
        '
        'lblText
        '
        Me.lblText.Text = "The following pages report the calibration of each employment category:" & vbCrLf & "its location determinants and their t-values, its location elasticities" & vbCrLf & "and its observed against its estimated location by zone."
        '
        'lblPage
        '
        Me.lblPage.Text = "Page 1 of 5"
        '
        'lblBW
        '
        Me.lblBW.AutoSize = True
        Me.lblBW.BackColor = System.Drawing.Color.Transparent
        Me.lblBW.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblBW.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBW.Location = New System.Drawing.Point(300, 330)
        Me.lblBW.Name = "lblBW"
        Me.lblBW.TabIndex = 10
        Me.lblBW.Text = "The Best/ Worst Likelihood Ratio (B/W)"
        '
        'btnReturnMain
        '
        Me.btnReturnMain.Visible = False
        '
        'btnOK
        '
        Me.btnOK.Visible = False
        '
        'P6_40
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "P6_40"
        Me.Text = "TELUM - P6.40"
        Me.pnlBackground.ResumeLayout(False)
        Me.pnlBackground.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblBW As System.Windows.Forms.Label
End Class
