<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P7_17_2
    Inherits ForecastScreen

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        '_Label3_2
        '
        Me._Label3_2.Text = "Forecast Year Travel Impedance"
        '
        '_Label3_3
        '
        Me._Label3_3.Size = New System.Drawing.Size(908, 56)
        Me._Label3_3.Text = "TELUM needs the average, smallest and largest impedance" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and the top and bottom 4x4 values of each impedance file."
        '
        '_Label3_4
        '
        Me._Label3_4.Location = New System.Drawing.Point(40, 180)
        Me._Label3_4.Text = "Run the TIPU impedance report for your file," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "then return to this step."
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
        'P7_17_2
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButton = Nothing
        Me.Name = "P7_17_2"
        Me.Text = "TELUM - P7.17.2"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
