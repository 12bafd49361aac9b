<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P7_13A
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
        Me._Label3_3.Text = "A forecast year impedance file holds the travel impedance" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "between every pair of zones in a forecast year."
        '
        '_Label3_4
        '
        Me._Label3_4.Location = New System.Drawing.Point(40, 180)
        Me._Label3_4.Text = "Name each file IMPDyy.TXT (yy = the last two digits of the year)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and place it in the DATA folder."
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
        'P7_13A
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButton = Nothing
        Me.Name = "P7_13A"
        Me.Text = "TELUM - P7.13A"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
