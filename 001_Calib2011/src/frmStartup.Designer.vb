<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStartup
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
        Me.components = New System.ComponentModel.Container
        Me.lblMarquee = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'lblMarquee
        '
        Me.lblMarquee.BackColor = System.Drawing.Color.Transparent
        Me.lblMarquee.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMarquee.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMarquee.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblMarquee.Location = New System.Drawing.Point(33, 9)
        Me.lblMarquee.Name = "lblMarquee"
        Me.lblMarquee.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMarquee.Size = New System.Drawing.Size(270, 98)
        Me.lblMarquee.TabIndex = 1
        Me.lblMarquee.Text = "Loading Calib ..................." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pleas" & _
            "e be patient!!!"
        Me.lblMarquee.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Timer1
        '
        '
        'frmStartup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.blue
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(337, 116)
        Me.Controls.Add(Me.lblMarquee)
        Me.Name = "frmStartup"
        ' Set here rather than in Load: on Mono a change in Load recreates the window and leaves the first one on screen.
        Me.ShowInTaskbar = False 'Because in the hideStartupForm subroutine we hide the load form. Then the app icon comes into taskbar
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Starting Calib ......"
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents lblMarquee As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
