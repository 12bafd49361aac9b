<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P7_6A1
    Inherits ForecastScreen

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        '_Label3_2
        '
        Me._Label3_2.Text = "Forecast Periods"
        '
        '_Label3_3
        '
        Me._Label3_3.Text = "Each forecast period is 5 years long."
        '
        '_Label3_4
        '
        Me._Label3_4.Size = New System.Drawing.Size(908, 30)
        Me._Label3_4.Text = "With fewer periods, the later forecast years of this run are removed."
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
        'P7_6A1
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButton = Nothing
        Me.Name = "P7_6A1"
        Me.Text = "TELUM - P7.6A1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
