<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P7_5B
    Inherits ForecastScreen

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        '_Label3_2
        '
        Me._Label3_2.Text = "Location Attractiveness"
        '
        '_Label3_3
        '
        Me._Label3_3.Size = New System.Drawing.Size(908, 56)
        Me._Label3_3.Text = "TELUM locates employees and households by the attractiveness" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of each zone: its land, its activity and its travel impedance."
        '
        '_Label3_4
        '
        Me._Label3_4.Location = New System.Drawing.Point(40, 180)
        Me._Label3_4.Size = New System.Drawing.Size(908, 30)
        Me._Label3_4.Text = "Location constraints override the model in the zones you name."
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
        'P7_5B
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButton = Nothing
        Me.Name = "P7_5B"
        Me.Text = "TELUM - P7.5B"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
