<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P4_28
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
        Me.lblMessage.Text = "Your regional data are prepared in the DOPU workbook" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(1230-2_DATAPREP). When the workbook is complete, its data check" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "report (Data Check.prn) and the GIS files (GIS_emp.prn, GIS_hh.prn" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and GIS_lu.prn) are saved in the TELUM_SYS folder." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Click Next to review them."
        '
        'P4_28
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "P4_28"
        Me.Text = "TELUM - P4.28"
        Me.pnlBackground.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
