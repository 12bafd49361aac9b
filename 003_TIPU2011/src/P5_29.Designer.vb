<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P5_29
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
        Me.lblHeading.Text = "New Base Year Impedance"
        '
        'lblMessage
        '
        Me.lblMessage.Text = "You have chosen to replace the zone-to-zone travel impedance" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "table of your base year. Place the new IMPD.TXT in the DATA folder" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of TELUM, then click Next to check it."
        '
        'P5_29
        '
        Me.btnBack.Visible = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "P5_29"
        Me.Text = "TELUM - P5.29"
        Me.pnlBackground.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
