<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P5_30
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
        Me.lblHeading.Text = "Travel Impedance"
        '
        'lblMessage
        '
        Me.lblMessage.Text = "TELUM's models use a zone-to-zone travel impedance table," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "IMPD.TXT, in the DATA folder. TIPU checks the table against the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "values you read from it yourself: its smallest, largest and average" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "impedance and its top and bottom 4x4 corners."
        '
        'P5_30
        '
        Me.btnBack.Visible = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "P5_30"
        Me.Text = "TELUM - P5.30"
        Me.pnlBackground.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
