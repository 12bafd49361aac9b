<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P5_15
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
        Me.lblHeading.Text = "Data Organization and Preparation"
        '
        'lblMessage
        '
        Me.lblMessage.Text = "You have completed the Input Data Entry Unit (IDEU)." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Before TELUM calibrates its models, your regional data are" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "organized and checked for consistency, and your zone-to-zone" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "travel impedance table is reviewed."
        '
        'P5_15
        '
        Me.btnBack.Visible = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "P5_15"
        Me.Text = "TELUM - P5.15"
        Me.pnlBackground.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
