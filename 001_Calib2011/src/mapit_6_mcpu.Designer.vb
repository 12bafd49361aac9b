<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mapit_6_mcpu
    Inherits CalibScreen

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlBackground.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBackground
        '
        '
        'lblTitle
        '
        Me.lblTitle.Text = "Data Review"
        '
        'lblText
        '
        Me.lblText.Text = "Next, MAP IT checks that the zones of your data match the zones of your map."
        '
        'btnReturnMain
        '
        Me.btnReturnMain.Visible = False
        '
        'btnOK
        '
        Me.btnOK.Visible = False
        '
        'mapit_6_mcpu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "mapit_6_mcpu"
        Me.Text = "TELUM - Mapit.6.mcpu"
        Me.pnlBackground.ResumeLayout(False)
        Me.pnlBackground.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
