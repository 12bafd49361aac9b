<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mapit_6
    Inherits TipuScreen

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdMapIt = New System.Windows.Forms.Button
        Me.btnShutdown = New System.Windows.Forms.Button
        Me.pnlBackground.SuspendLayout()
        Me.SuspendLayout()
        Me.pnlBackground.Controls.Add(Me.cmdMapIt)
        Me.pnlBackground.Controls.Add(Me.btnShutdown)
        '
        'cmdMapIt
        '
        Me.cmdMapIt.BackColor = System.Drawing.Color.Transparent
        Me.cmdMapIt.BackgroundImage = My.Resources.Resources.mapit_off
        Me.cmdMapIt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.cmdMapIt.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdMapIt.FlatAppearance.BorderSize = 0
        Me.cmdMapIt.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.cmdMapIt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.cmdMapIt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdMapIt.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMapIt.ForeColor = System.Drawing.Color.White
        Me.cmdMapIt.Location = New System.Drawing.Point(425, 414)
        Me.cmdMapIt.Name = "cmdMapIt"
        Me.cmdMapIt.Size = New System.Drawing.Size(140, 43)
        Me.cmdMapIt.TabIndex = 7
        Me.ToolTipTelum.SetToolTip(Me.cmdMapIt, "Click to open the map of your zones")
        Me.cmdMapIt.UseVisualStyleBackColor = False
        '
        'btnShutdown
        '
        Me.btnShutdown.BackColor = System.Drawing.Color.Transparent
        Me.btnShutdown.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShutdown.ForeColor = System.Drawing.Color.White
        Me.btnShutdown.Location = New System.Drawing.Point(845, 5)
        Me.btnShutdown.Name = "btnShutdown"
        Me.btnShutdown.Size = New System.Drawing.Size(130, 32)
        Me.btnShutdown.TabIndex = 8
        Me.btnShutdown.Text = "Shutdown"
        Me.btnShutdown.UseVisualStyleBackColor = False
        Me.btnShutdown.Visible = False
        '
        'lblHeading
        '
        Me.lblHeading.Text = "Mapping Consistency Check"
        '
        'lblMessage
        '
        Me.lblMessage.Text = "Begin your Mapping Consistency Check by clicking on the MAP IT" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "button below. Compare each highlighted zone with what you know" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of your region, and answer the questions on the following screens."
        '
        'mapit_6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "mapit_6"
        Me.Text = "TELUM - mapit.6"
        Me.pnlBackground.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdMapIt As System.Windows.Forms.Button
    Friend WithEvents btnShutdown As System.Windows.Forms.Button
End Class
