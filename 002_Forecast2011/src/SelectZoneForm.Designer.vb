<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectZoneForm
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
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
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents FieldName As System.Windows.Forms.ComboBox
    Public WithEvents cmdOkayButton As System.Windows.Forms.Button
    Public WithEvents Label1 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SelectZoneForm))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FieldName = New System.Windows.Forms.ComboBox
        Me.cmdOkayButton = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'FieldName
        '
        Me.FieldName.BackColor = System.Drawing.SystemColors.Window
        Me.FieldName.Cursor = System.Windows.Forms.Cursors.Default
        Me.FieldName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FieldName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.FieldName.Location = New System.Drawing.Point(16, 64)
        Me.FieldName.Name = "FieldName"
        Me.FieldName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.FieldName.Size = New System.Drawing.Size(361, 21)
        Me.FieldName.TabIndex = 2
        '
        'cmdOkayButton
        '
        Me.cmdOkayButton.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOkayButton.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOkayButton.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOkayButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOkayButton.Location = New System.Drawing.Point(272, 112)
        Me.cmdOkayButton.Name = "cmdOkayButton"
        Me.cmdOkayButton.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOkayButton.Size = New System.Drawing.Size(89, 41)
        Me.cmdOkayButton.TabIndex = 1
        Me.cmdOkayButton.Text = "OK"
        Me.cmdOkayButton.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(16, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(353, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Select the shapefile field that contains the zone number"
        '
        'SelectZoneForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(392, 176)
        Me.Controls.Add(Me.FieldName)
        Me.Controls.Add(Me.cmdOkayButton)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 30)
        Me.Name = "SelectZoneForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "TELUM-Select Zone"
        Me.ResumeLayout(False)

    End Sub
#End Region 
End Class
