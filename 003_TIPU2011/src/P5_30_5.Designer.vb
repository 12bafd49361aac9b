<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P5_30_5
    Inherits TipuScreen

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblAverage = New System.Windows.Forms.Label
        Me.txtAverage = New System.Windows.Forms.TextBox
        Me.lblSmallest = New System.Windows.Forms.Label
        Me.txtSmallest = New System.Windows.Forms.TextBox
        Me.lblLargest = New System.Windows.Forms.Label
        Me.txtLargest = New System.Windows.Forms.TextBox
        Me.pnlBackground.SuspendLayout()
        Me.SuspendLayout()
        Me.pnlBackground.Controls.Add(Me.lblAverage)
        Me.pnlBackground.Controls.Add(Me.txtAverage)
        Me.pnlBackground.Controls.Add(Me.lblSmallest)
        Me.pnlBackground.Controls.Add(Me.txtSmallest)
        Me.pnlBackground.Controls.Add(Me.lblLargest)
        Me.pnlBackground.Controls.Add(Me.txtLargest)
        '
        'lblAverage
        '
        Me.lblAverage.BackColor = System.Drawing.Color.Transparent
        Me.lblAverage.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAverage.ForeColor = System.Drawing.Color.White
        Me.lblAverage.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAverage.Location = New System.Drawing.Point(180, 380)
        Me.lblAverage.Name = "lblAverage"
        Me.lblAverage.Size = New System.Drawing.Size(400, 26)
        Me.lblAverage.TabIndex = 20
        Me.lblAverage.Text = "The average zone-to-zone impedance:"
        '
        'txtAverage
        '
        Me.txtAverage.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAverage.Location = New System.Drawing.Point(600, 380)
        Me.txtAverage.Name = "txtAverage"
        Me.txtAverage.Size = New System.Drawing.Size(120, 26)
        Me.txtAverage.TabIndex = 21
        '
        'lblSmallest
        '
        Me.lblSmallest.BackColor = System.Drawing.Color.Transparent
        Me.lblSmallest.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSmallest.ForeColor = System.Drawing.Color.White
        Me.lblSmallest.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblSmallest.Location = New System.Drawing.Point(180, 425)
        Me.lblSmallest.Name = "lblSmallest"
        Me.lblSmallest.Size = New System.Drawing.Size(400, 26)
        Me.lblSmallest.TabIndex = 22
        Me.lblSmallest.Text = "The smallest zone-to-zone impedance:"
        '
        'txtSmallest
        '
        Me.txtSmallest.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSmallest.Location = New System.Drawing.Point(600, 425)
        Me.txtSmallest.Name = "txtSmallest"
        Me.txtSmallest.Size = New System.Drawing.Size(120, 26)
        Me.txtSmallest.TabIndex = 23
        '
        'lblLargest
        '
        Me.lblLargest.BackColor = System.Drawing.Color.Transparent
        Me.lblLargest.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLargest.ForeColor = System.Drawing.Color.White
        Me.lblLargest.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblLargest.Location = New System.Drawing.Point(180, 470)
        Me.lblLargest.Name = "lblLargest"
        Me.lblLargest.Size = New System.Drawing.Size(400, 26)
        Me.lblLargest.TabIndex = 24
        Me.lblLargest.Text = "The largest zone-to-zone impedance:"
        '
        'txtLargest
        '
        Me.txtLargest.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLargest.Location = New System.Drawing.Point(600, 470)
        Me.txtLargest.Name = "txtLargest"
        Me.txtLargest.Size = New System.Drawing.Size(120, 26)
        Me.txtLargest.TabIndex = 25
        '
        'lblHeading
        '
        Me.lblHeading.Text = "Impedance Summary"
        '
        'lblMessage
        '
        Me.lblMessage.Text = "Enter the summary values of your impedance table IMPD.TXT." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "The top and bottom 4x4 corners follow on the next two screens."
        '
        'P5_30_5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "P5_30_5"
        Me.Text = "TELUM - P5.30.5"
        Me.pnlBackground.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblAverage As System.Windows.Forms.Label
    Friend WithEvents txtAverage As System.Windows.Forms.TextBox
    Friend WithEvents lblSmallest As System.Windows.Forms.Label
    Friend WithEvents txtSmallest As System.Windows.Forms.TextBox
    Friend WithEvents lblLargest As System.Windows.Forms.Label
    Friend WithEvents txtLargest As System.Windows.Forms.TextBox
End Class
