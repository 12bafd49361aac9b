<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P7_5A_2
    Inherits ForecastScreen

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        '_Label3_2
        '
        Me._Label3_2.Text = "Constraint Type II"
        '
        '_Label3_3
        '
        Me._Label3_3.Text = "A constraint of type II sets the total employees and/or households in a zone."
        '
        '_Label3_4
        '
        Me._Label3_4.Text = "You choose the forecast years, then enter the zone," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "type and value of each constraint."
        '
        'btnExit
        '
        Me.btnExit.Visible = False
        '
        'btnBack
        '
        Me.btnBack.Visible = False
        '
        'btnPrint
        '
        Me.btnPrint.Visible = True
        '
        'btnOK
        '
        Me.btnOK.Visible = True
        '
        'btnNext
        '
        Me.btnNext.Visible = False
        '
        'P7_5A_2
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButton = Nothing
        Me.Name = "P7_5A_2"
        Me.Text = "TELUM - P7.5A.2"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
