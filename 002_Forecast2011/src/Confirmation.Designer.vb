<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Confirmation
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdNO = New System.Windows.Forms.Button()
        Me.cmdYES = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblMarquee = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cmdNO
        '
        Me.cmdNO.AutoSize = True
        Me.cmdNO.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNO.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNO.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNO.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNO.Location = New System.Drawing.Point(236, 143)
        Me.cmdNO.Name = "cmdNO"
        Me.cmdNO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNO.Size = New System.Drawing.Size(81, 33)
        Me.cmdNO.TabIndex = 7
        Me.cmdNO.Text = "No"
        Me.cmdNO.UseVisualStyleBackColor = False
        '
        'cmdYES
        '
        Me.cmdYES.AutoSize = True
        Me.cmdYES.BackColor = System.Drawing.SystemColors.Control
        Me.cmdYES.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdYES.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdYES.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdYES.Location = New System.Drawing.Point(108, 143)
        Me.cmdYES.Name = "cmdYES"
        Me.cmdYES.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdYES.Size = New System.Drawing.Size(81, 33)
        Me.cmdYES.TabIndex = 6
        Me.cmdYES.Text = "Yes"
        Me.cmdYES.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label1.Location = New System.Drawing.Point(20, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(385, 66)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Please confirm your choice of changes for" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "this" & _
            " forecast run. Click YES if this is accurate" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and click NO if you would" & _
            " like to change this. "
        '
        'lblMarquee
        '
        Me.lblMarquee.AutoSize = True
        Me.lblMarquee.BackColor = System.Drawing.Color.Transparent
        Me.lblMarquee.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMarquee.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMarquee.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.lblMarquee.Location = New System.Drawing.Point(137, 7)
        Me.lblMarquee.Name = "lblMarquee"
        Me.lblMarquee.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMarquee.Size = New System.Drawing.Size(151, 34)
        Me.lblMarquee.TabIndex = 4
        Me.lblMarquee.Text = "CONFIRM"
        '
        'Confirmation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.blue
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(424, 182)
        Me.Controls.Add(Me.cmdNO)
        Me.Controls.Add(Me.cmdYES)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblMarquee)
        Me.Name = "Confirmation"
        Me.Text = "TELUM-Confirmation"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents cmdNO As System.Windows.Forms.Button
    Public WithEvents cmdYES As System.Windows.Forms.Button
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents lblMarquee As System.Windows.Forms.Label
End Class
