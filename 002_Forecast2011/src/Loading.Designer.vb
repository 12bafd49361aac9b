<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Loading
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

        Private components As System.ComponentModel.IContainer
        Public WithEvents Timer1 As System.Windows.Forms.Timer
        Public ToolTip1 As System.Windows.Forms.ToolTip
        Public WithEvents lblMarquee As System.Windows.Forms.Label
        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
                Me.components = New System.ComponentModel.Container
                Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Loading))
                Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
                Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
                Me.lblMarquee = New System.Windows.Forms.Label
                Me.SuspendLayout()
                '
                'Timer1
                '
                Me.Timer1.Enabled = True
                Me.Timer1.Interval = 250
                '
                'lblMarquee
                '
                Me.lblMarquee.AutoSize = True
                Me.lblMarquee.BackColor = System.Drawing.Color.Transparent
                Me.lblMarquee.Cursor = System.Windows.Forms.Cursors.Default
                Me.lblMarquee.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                Me.lblMarquee.ForeColor = System.Drawing.Color.Gainsboro
                Me.lblMarquee.Location = New System.Drawing.Point(39, 42)
                Me.lblMarquee.Name = "lblMarquee"
                Me.lblMarquee.RightToLeft = System.Windows.Forms.RightToLeft.No
                Me.lblMarquee.Size = New System.Drawing.Size(280, 48)
                Me.lblMarquee.TabIndex = 0
                Me.lblMarquee.Text = "Loading MAPIT................... " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Please be patient!!!"
                '
                'Loading
                '
                Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
                Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
                Me.BackColor = System.Drawing.SystemColors.Control
                Me.BackgroundImage = My.Resources.Resources.blue
                Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
                Me.ClientSize = New System.Drawing.Size(358, 132)
                Me.Controls.Add(Me.lblMarquee)
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
                Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
                Me.Location = New System.Drawing.Point(637, 523)
                Me.Name = "Loading"
                Me.RightToLeft = System.Windows.Forms.RightToLeft.No
                Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
                Me.Text = "TELUM-Loading"
                Me.ResumeLayout(False)
                Me.PerformLayout()

        End Sub
#End Region
End Class
