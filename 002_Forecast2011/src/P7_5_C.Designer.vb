<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P7_5_C
    Inherits ForecastScreen

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblConstraintDescription = New System.Windows.Forms.Label
        Me.lblEMPHH = New System.Windows.Forms.Label
        Me.lblYear = New System.Windows.Forms.Label
        Me.lblColno = New System.Windows.Forms.Label
        Me.dgvConstraints = New System.Windows.Forms.DataGridView
        Me.colZone = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colType = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colValue = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pnlBackground.SuspendLayout()
        CType(Me.dgvConstraints, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlBackground
        '
        Me.pnlBackground.Controls.Add(Me.lblConstraintDescription)
        Me.pnlBackground.Controls.Add(Me.lblEMPHH)
        Me.pnlBackground.Controls.Add(Me.lblYear)
        Me.pnlBackground.Controls.Add(Me.lblColno)
        Me.pnlBackground.Controls.Add(Me.dgvConstraints)
        '
        '_Label3_2
        '
        Me._Label3_2.Text = "Location Constraints"
        '
        '_Label3_3
        '
        Me._Label3_3.Visible = False
        '
        '_Label3_4
        '
        Me._Label3_4.Visible = False
        '
        'lblConstraintDescription
        '
        Me.lblConstraintDescription.AutoSize = True
        Me.lblConstraintDescription.BackColor = System.Drawing.Color.Transparent
        Me.lblConstraintDescription.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConstraintDescription.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblConstraintDescription.Location = New System.Drawing.Point(40, 100)
        Me.lblConstraintDescription.Name = "lblConstraintDescription"
        Me.lblConstraintDescription.Text = "Constraint"
        '
        'lblEMPHH
        '
        Me.lblEMPHH.AutoSize = True
        Me.lblEMPHH.BackColor = System.Drawing.Color.Transparent
        Me.lblEMPHH.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEMPHH.ForeColor = System.Drawing.Color.White
        Me.lblEMPHH.Location = New System.Drawing.Point(40, 150)
        Me.lblEMPHH.Name = "lblEMPHH"
        Me.lblEMPHH.Text = "Employees"
        '
        'lblYear
        '
        Me.lblYear.AutoSize = True
        Me.lblYear.BackColor = System.Drawing.Color.Transparent
        Me.lblYear.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYear.ForeColor = System.Drawing.Color.White
        Me.lblYear.Location = New System.Drawing.Point(240, 150)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Text = "2015"
        '
        'lblColno
        '
        Me.lblColno.AutoSize = True
        Me.lblColno.BackColor = System.Drawing.Color.Transparent
        Me.lblColno.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblColno.ForeColor = System.Drawing.Color.White
        Me.lblColno.Location = New System.Drawing.Point(2000, 2000)
        Me.lblColno.Name = "lblColno"
        Me.lblColno.Text = "1"
        Me.lblColno.Visible = False
        '
        'dgvConstraints
        '
        Me.dgvConstraints.BackgroundColor = System.Drawing.Color.White
        Me.dgvConstraints.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvConstraints.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colZone, Me.colType, Me.colValue})
        Me.dgvConstraints.ForeColor = System.Drawing.Color.Black
        Me.dgvConstraints.Location = New System.Drawing.Point(245, 200)
        Me.dgvConstraints.Name = "dgvConstraints"
        Me.dgvConstraints.Size = New System.Drawing.Size(500, 320)
        Me.dgvConstraints.TabIndex = 10
        '
        'colZone
        '
        Me.colZone.HeaderText = "Zone"
        Me.colZone.Name = "colZone"
        '
        'colType
        '
        Me.colType.HeaderText = "Type"
        Me.colType.Name = "colType"
        '
        'colValue
        '
        Me.colValue.HeaderText = "Value"
        Me.colValue.Name = "colValue"
        '
        'P7_5_C
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "P7_5_C"
        Me.Text = "TELUM - P7.5.C"
        CType(Me.dgvConstraints, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBackground.ResumeLayout(False)
        Me.pnlBackground.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents lblConstraintDescription As System.Windows.Forms.Label
    Public WithEvents lblEMPHH As System.Windows.Forms.Label
    Public WithEvents lblYear As System.Windows.Forms.Label
    Public WithEvents lblColno As System.Windows.Forms.Label
    Public WithEvents dgvConstraints As System.Windows.Forms.DataGridView
    Friend WithEvents colZone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colValue As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
