<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Mapit_5_mcpu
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
        Me.lblText.Text = "MAP IT draws your zonal data on a map of your region." & vbCrLf & "Review your data on the map before you check it."
        '
        'btnReturnMain
        '
        Me.btnReturnMain.Visible = False
        '
        'btnOK
        '
        Me.btnOK.Visible = False
        '
        'Mapit_5_mcpu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "Mapit_5_mcpu"
        Me.Text = "TELUM - Mapit.5.mcpu"
        Me.pnlBackground.ResumeLayout(False)
        Me.pnlBackground.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
