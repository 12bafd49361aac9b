<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mapit_8
    Inherits TipuScreen

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.optYes = New System.Windows.Forms.RadioButton
        Me.optNo = New System.Windows.Forms.RadioButton
        Me.pnlBackground.SuspendLayout()
        Me.SuspendLayout()
        Me.pnlBackground.Controls.Add(Me.optYes)
        Me.pnlBackground.Controls.Add(Me.optNo)
        '
        'optYes
        '
        Me.optYes.AutoSize = True
        Me.optYes.BackColor = System.Drawing.Color.Transparent
        Me.optYes.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optYes.ForeColor = System.Drawing.Color.White
        Me.optYes.Location = New System.Drawing.Point(400, 380)
        Me.optYes.Name = "optYes"
        Me.optYes.Size = New System.Drawing.Size(70, 28)
        Me.optYes.TabIndex = 7
        Me.optYes.Text = "Yes"
        '
        'optNo
        '
        Me.optNo.AutoSize = True
        Me.optNo.BackColor = System.Drawing.Color.Transparent
        Me.optNo.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNo.ForeColor = System.Drawing.Color.White
        Me.optNo.Location = New System.Drawing.Point(520, 380)
        Me.optNo.Name = "optNo"
        Me.optNo.Size = New System.Drawing.Size(70, 28)
        Me.optNo.TabIndex = 8
        Me.optNo.Text = "No"
        '
        'lblHeading
        '
        Me.lblHeading.Text = "Mapping Consistency Check"
        '
        'lblMessage
        '
        Me.lblMessage.Text = "2. Did MAP IT highlight your region's zone with the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "greatest total employment?"
        '
        'mapit_8
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "mapit_8"
        Me.Text = "TELUM - mapit.8"
        Me.pnlBackground.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents optYes As System.Windows.Forms.RadioButton
    Friend WithEvents optNo As System.Windows.Forms.RadioButton
End Class
