<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P6_53A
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
        Me.lblTitle.Text = "Household Location Attractiveness Determinants"
        '
        'lblText
        '
        Me.lblText.Text = "Each household category will exhibit different locating behavior within" & vbCrLf & "the region. The parameters on the report show how strongly each" & vbCrLf & "attractiveness variable draws the households of a category to a zone."
        '
        'btnExit
        '
        Me.btnExit.Visible = False
        '
        'btnBack
        '
        Me.btnBack.Visible = False
        '
        'btnReturnMain
        '
        Me.btnReturnMain.Visible = False
        '
        'btnNext
        '
        Me.btnNext.Visible = False
        '
        'P6_53A
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "P6_53A"
        Me.Text = "TELUM - P6.53A"
        Me.pnlBackground.ResumeLayout(False)
        Me.pnlBackground.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
