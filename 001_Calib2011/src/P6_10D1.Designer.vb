<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P6_10D1
    Inherits CalibScreen

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblToolPak = New System.Windows.Forms.Label
        Me.pnlBackground.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBackground
        '
        Me.pnlBackground.Controls.Add(Me.lblToolPak)
        '
        'lblTitle
        '
        Me.lblTitle.Text = "Land Consumption Calibration (Lancon)"
        '
        'lblText
        '
        Me.lblText.Text = "LANCON runs in Microsoft Excel and needs the Analysis ToolPak add-in." & vbCrLf & "Please make sure that both are installed before you continue." & vbCrLf & "If LANCON cannot start, click the troubleshooting heading below."
        '
        'lblToolPak
        '
        Me.lblToolPak.AutoSize = True
        Me.lblToolPak.BackColor = System.Drawing.Color.Transparent
        Me.lblToolPak.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblToolPak.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToolPak.Location = New System.Drawing.Point(400, 330)
        Me.lblToolPak.Name = "lblToolPak"
        Me.lblToolPak.TabIndex = 10
        Me.lblToolPak.Text = "ToolPak Troubleshooting"
        '
        'btnReturnMain
        '
        Me.btnReturnMain.Visible = False
        '
        'btnOK
        '
        Me.btnOK.Visible = False
        '
        'P6_10D1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "P6_10D1"
        Me.Text = "TELUM - P6.10D1"
        Me.pnlBackground.ResumeLayout(False)
        Me.pnlBackground.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblToolPak As System.Windows.Forms.Label
End Class
