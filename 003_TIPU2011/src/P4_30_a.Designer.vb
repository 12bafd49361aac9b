<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P4_30_a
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
        Me.lblHeading.Text = "No Correlation"
        '
        'lblMessage
        '
        Me.lblMessage.Text = "A correlation near or equal to 0 implies little or no" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "relationship between the two variables. Zones with more" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "households are expected to have more population and more" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "employment. Please review your IDEU and DOPU data for these" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "totals before proceeding to the next section of TELUM."
        '
        'P4_30_a
        '
        Me.btnExit.Visible = False
        Me.btnPrint.Visible = False
        Me.btnBack.Visible = False
        Me.btnNext.Visible = False
        Me.btnOK.Visible = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "P4_30_a"
        Me.Text = "TELUM - P4.30.a"
        Me.pnlBackground.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
