<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P6_1_1
    Inherits CalibScreen

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.optView = New System.Windows.Forms.RadioButton
        Me.optRerun = New System.Windows.Forms.RadioButton
        Me.optExit = New System.Windows.Forms.RadioButton
        Me.pnlBackground.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBackground
        '
        Me.pnlBackground.Controls.Add(Me.optView)
        Me.pnlBackground.Controls.Add(Me.optRerun)
        Me.pnlBackground.Controls.Add(Me.optExit)
        '
        'lblTitle
        '
        Me.lblTitle.Text = "Calibration Options"
        '
        'lblText
        '
        Me.lblText.Size = New System.Drawing.Size(870, 100)
        Me.lblText.Text = "Your model has already been calibrated." & vbCrLf & "Please choose what you would like to do and click Next."
        '
        'optView
        '
        Me.optView.AutoSize = True
        Me.optView.BackColor = System.Drawing.Color.Transparent
        Me.optView.Checked = True
        Me.optView.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optView.Location = New System.Drawing.Point(200, 230)
        Me.optView.Name = "optView"
        Me.optView.TabIndex = 10
        Me.optView.Text = "View the results of my calibration"
        '
        'optRerun
        '
        Me.optRerun.AutoSize = True
        Me.optRerun.BackColor = System.Drawing.Color.Transparent
        Me.optRerun.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optRerun.Location = New System.Drawing.Point(200, 270)
        Me.optRerun.Name = "optRerun"
        Me.optRerun.TabIndex = 11
        Me.optRerun.Text = "Recalibrate my model"
        '
        'optExit
        '
        Me.optExit.AutoSize = True
        Me.optExit.BackColor = System.Drawing.Color.Transparent
        Me.optExit.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optExit.Location = New System.Drawing.Point(200, 310)
        Me.optExit.Name = "optExit"
        Me.optExit.TabIndex = 12
        Me.optExit.Text = "Exit MCPU"
        '
        'btnBack
        '
        Me.btnBack.Visible = False
        '
        'btnReturnMain
        '
        Me.btnReturnMain.Visible = False
        '
        'btnOK
        '
        Me.btnOK.Visible = False
        '
        'P6_1_1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "P6_1_1"
        Me.Text = "TELUM - P6.1.1"
        Me.pnlBackground.ResumeLayout(False)
        Me.pnlBackground.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents optView As System.Windows.Forms.RadioButton
    Friend WithEvents optRerun As System.Windows.Forms.RadioButton
    Friend WithEvents optExit As System.Windows.Forms.RadioButton
End Class
