<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class Loading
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

    Friend WithEvents lblMarquee As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblMarquee = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblMarquee
        '
        Me.lblMarquee.BackColor = System.Drawing.Color.Transparent
        Me.lblMarquee.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMarquee.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMarquee.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblMarquee.Location = New System.Drawing.Point(33, 15)
        Me.lblMarquee.Name = "lblMarquee"
        Me.lblMarquee.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMarquee.Size = New System.Drawing.Size(241, 73)
        Me.lblMarquee.TabIndex = 1
        Me.lblMarquee.Text = "Loading MAP IT................... Please be patient!!!"
        '
        'Loading
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(306, 103)
        Me.Controls.Add(Me.lblMarquee)
        Me.Name = "Loading"
        Me.Text = "TELUM"
        Me.ResumeLayout(False)

    End Sub
End Class
