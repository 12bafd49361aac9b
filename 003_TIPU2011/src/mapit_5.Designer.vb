<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mapit_5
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
        Me.lblMessage.Text = "MAP IT opens ArcMap with the zone map of your region (Zone.shp)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and joins the GIS files of the GIS folder to the zones by their" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "zone numbers."
        '
        'mapit_5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "mapit_5"
        Me.Text = "TELUM - mapit.5"
        Me.pnlBackground.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
