<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P7_45
    Inherits ForecastScreen

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblForcstPd = New System.Windows.Forms.Label
        Me._lblName_0 = New System.Windows.Forms.Label
        Me.lblTotHH = New System.Windows.Forms.Label
        Me._lblName_1 = New System.Windows.Forms.Label
        Me.lblTotEmp = New System.Windows.Forms.Label
        Me._lblName_2 = New System.Windows.Forms.Label
        Me.lblTotPop = New System.Windows.Forms.Label
        Me._lblName_3 = New System.Windows.Forms.Label
        Me.lblDeveloped = New System.Windows.Forms.Label
        Me._lblName_4 = New System.Windows.Forms.Label
        Me.lblVacant = New System.Windows.Forms.Label
        Me.pnlBackground.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBackground
        '
        Me.pnlBackground.Controls.Add(Me.lblForcstPd)
        Me.pnlBackground.Controls.Add(Me._lblName_0)
        Me.pnlBackground.Controls.Add(Me.lblTotHH)
        Me.pnlBackground.Controls.Add(Me._lblName_1)
        Me.pnlBackground.Controls.Add(Me.lblTotEmp)
        Me.pnlBackground.Controls.Add(Me._lblName_2)
        Me.pnlBackground.Controls.Add(Me.lblTotPop)
        Me.pnlBackground.Controls.Add(Me._lblName_3)
        Me.pnlBackground.Controls.Add(Me.lblDeveloped)
        Me.pnlBackground.Controls.Add(Me._lblName_4)
        Me.pnlBackground.Controls.Add(Me.lblVacant)
        '
        '_Label3_2
        '
        Me._Label3_2.Text = "Forecast Results"
        '
        '_Label3_3
        '
        Me._Label3_3.Text = "Forecast run and period:"
        '
        '_Label3_4
        '
        Me._Label3_4.Visible = False
        '
        'lblForcstPd
        '
        Me.lblForcstPd.AutoSize = True
        Me.lblForcstPd.BackColor = System.Drawing.Color.Transparent
        Me.lblForcstPd.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForcstPd.ForeColor = System.Drawing.Color.White
        Me.lblForcstPd.Location = New System.Drawing.Point(420, 160)
        Me.lblForcstPd.Name = "lblForcstPd"
        Me.lblForcstPd.Text = "2010-2015"
        '
        '_lblName_0
        '
        Me._lblName_0.AutoSize = True
        Me._lblName_0.BackColor = System.Drawing.Color.Transparent
        Me._lblName_0.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblName_0.ForeColor = System.Drawing.Color.White
        Me._lblName_0.Location = New System.Drawing.Point(300, 220)
        Me._lblName_0.Name = "_lblName_0"
        Me._lblName_0.Text = "Households"
        '
        'lblTotHH
        '
        Me.lblTotHH.AutoSize = True
        Me.lblTotHH.BackColor = System.Drawing.Color.Transparent
        Me.lblTotHH.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotHH.ForeColor = System.Drawing.Color.White
        Me.lblTotHH.Location = New System.Drawing.Point(560, 220)
        Me.lblTotHH.Name = "lblTotHH"
        Me.lblTotHH.Text = "0"
        '
        '_lblName_1
        '
        Me._lblName_1.AutoSize = True
        Me._lblName_1.BackColor = System.Drawing.Color.Transparent
        Me._lblName_1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblName_1.ForeColor = System.Drawing.Color.White
        Me._lblName_1.Location = New System.Drawing.Point(300, 260)
        Me._lblName_1.Name = "_lblName_1"
        Me._lblName_1.Text = "Employees"
        '
        'lblTotEmp
        '
        Me.lblTotEmp.AutoSize = True
        Me.lblTotEmp.BackColor = System.Drawing.Color.Transparent
        Me.lblTotEmp.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotEmp.ForeColor = System.Drawing.Color.White
        Me.lblTotEmp.Location = New System.Drawing.Point(560, 260)
        Me.lblTotEmp.Name = "lblTotEmp"
        Me.lblTotEmp.Text = "0"
        '
        '_lblName_2
        '
        Me._lblName_2.AutoSize = True
        Me._lblName_2.BackColor = System.Drawing.Color.Transparent
        Me._lblName_2.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblName_2.ForeColor = System.Drawing.Color.White
        Me._lblName_2.Location = New System.Drawing.Point(300, 300)
        Me._lblName_2.Name = "_lblName_2"
        Me._lblName_2.Text = "Population"
        '
        'lblTotPop
        '
        Me.lblTotPop.AutoSize = True
        Me.lblTotPop.BackColor = System.Drawing.Color.Transparent
        Me.lblTotPop.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotPop.ForeColor = System.Drawing.Color.White
        Me.lblTotPop.Location = New System.Drawing.Point(560, 300)
        Me.lblTotPop.Name = "lblTotPop"
        Me.lblTotPop.Text = "0"
        '
        '_lblName_3
        '
        Me._lblName_3.AutoSize = True
        Me._lblName_3.BackColor = System.Drawing.Color.Transparent
        Me._lblName_3.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblName_3.ForeColor = System.Drawing.Color.White
        Me._lblName_3.Location = New System.Drawing.Point(300, 340)
        Me._lblName_3.Name = "_lblName_3"
        Me._lblName_3.Text = "Developed land"
        '
        'lblDeveloped
        '
        Me.lblDeveloped.AutoSize = True
        Me.lblDeveloped.BackColor = System.Drawing.Color.Transparent
        Me.lblDeveloped.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeveloped.ForeColor = System.Drawing.Color.White
        Me.lblDeveloped.Location = New System.Drawing.Point(560, 340)
        Me.lblDeveloped.Name = "lblDeveloped"
        Me.lblDeveloped.Text = "0"
        '
        '_lblName_4
        '
        Me._lblName_4.AutoSize = True
        Me._lblName_4.BackColor = System.Drawing.Color.Transparent
        Me._lblName_4.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblName_4.ForeColor = System.Drawing.Color.White
        Me._lblName_4.Location = New System.Drawing.Point(300, 380)
        Me._lblName_4.Name = "_lblName_4"
        Me._lblName_4.Text = "Vacant land"
        '
        'lblVacant
        '
        Me.lblVacant.AutoSize = True
        Me.lblVacant.BackColor = System.Drawing.Color.Transparent
        Me.lblVacant.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVacant.ForeColor = System.Drawing.Color.White
        Me.lblVacant.Location = New System.Drawing.Point(560, 380)
        Me.lblVacant.Name = "lblVacant"
        Me.lblVacant.Text = "0"
        '
        'P7_45
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "P7_45"
        Me.Text = "TELUM - P7.45"
        Me.pnlBackground.ResumeLayout(False)
        Me.pnlBackground.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents lblForcstPd As System.Windows.Forms.Label
    Friend WithEvents _lblName_0 As System.Windows.Forms.Label
    Public WithEvents lblTotHH As System.Windows.Forms.Label
    Friend WithEvents _lblName_1 As System.Windows.Forms.Label
    Public WithEvents lblTotEmp As System.Windows.Forms.Label
    Friend WithEvents _lblName_2 As System.Windows.Forms.Label
    Public WithEvents lblTotPop As System.Windows.Forms.Label
    Friend WithEvents _lblName_3 As System.Windows.Forms.Label
    Public WithEvents lblDeveloped As System.Windows.Forms.Label
    Friend WithEvents _lblName_4 As System.Windows.Forms.Label
    Public WithEvents lblVacant As System.Windows.Forms.Label
End Class
