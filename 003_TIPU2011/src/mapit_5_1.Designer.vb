<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mapit_5_1
    Inherits TipuScreen

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnlBackground.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblHeading
        '
        Me.lblHeading.Text = "MAP IT"
        '
        'lblMessage
        '
        Me.lblMessage.Text = "MAP IT highlights the zone with the largest area, the zone with" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the greatest total employment and the zone with the most" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "households. Remember that you must exit ArcMap to return to TELUM."
        '
        'mapit_5_1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "mapit_5_1"
        Me.Text = "TELUM - mapit.5.1"
        Me.pnlBackground.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
