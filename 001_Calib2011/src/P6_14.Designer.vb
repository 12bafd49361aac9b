Partial Class P6_14
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend
        Dim resources As System.ComponentModel.ComponentResourceManager
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        resources = New System.ComponentModel.ComponentResourceManager(GetType(P6_14))
        Me.pnlBackground = New System.Windows.Forms.Panel
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart
        Me.Panel2 = New System.Windows.Forms.Panel
        Me._txtReport_50 = New System.Windows.Forms.TextBox
        Me._Label3_0 = New System.Windows.Forms.Label
        Me._txtReport_49 = New System.Windows.Forms.TextBox
        Me._Label3_1 = New System.Windows.Forms.Label
        Me._txtReport_48 = New System.Windows.Forms.TextBox
        Me._Label3_2 = New System.Windows.Forms.Label
        Me._txtReport_47 = New System.Windows.Forms.TextBox
        Me._Label3_3 = New System.Windows.Forms.Label
        Me._txtReport_46 = New System.Windows.Forms.TextBox
        Me._Label3_4 = New System.Windows.Forms.Label
        Me._txtReport_45 = New System.Windows.Forms.TextBox
        Me._Label3_5 = New System.Windows.Forms.Label
        Me._txtReport_44 = New System.Windows.Forms.TextBox
        Me._Label3_6 = New System.Windows.Forms.Label
        Me._txtReport_43 = New System.Windows.Forms.TextBox
        Me._Label3_7 = New System.Windows.Forms.Label
        Me._txtReport_42 = New System.Windows.Forms.TextBox
        Me._Label3_8 = New System.Windows.Forms.Label
        Me._txtReport_41 = New System.Windows.Forms.TextBox
        Me._Label3_9 = New System.Windows.Forms.Label
        Me._txtReport_40 = New System.Windows.Forms.TextBox
        Me._Label3_10 = New System.Windows.Forms.Label
        Me._txtReport_39 = New System.Windows.Forms.TextBox
        Me._Label3_11 = New System.Windows.Forms.Label
        Me._txtReport_38 = New System.Windows.Forms.TextBox
        Me._Label3_12 = New System.Windows.Forms.Label
        Me._txtReport_37 = New System.Windows.Forms.TextBox
        Me._Label3_13 = New System.Windows.Forms.Label
        Me._txtReport_36 = New System.Windows.Forms.TextBox
        Me._Label3_14 = New System.Windows.Forms.Label
        Me._txtReport_35 = New System.Windows.Forms.TextBox
        Me._Label3_15 = New System.Windows.Forms.Label
        Me._txtReport_34 = New System.Windows.Forms.TextBox
        Me._Label3_16 = New System.Windows.Forms.Label
        Me._txtReport_33 = New System.Windows.Forms.TextBox
        Me._Label3_18 = New System.Windows.Forms.Label
        Me._txtReport_32 = New System.Windows.Forms.TextBox
        Me._Label3_19 = New System.Windows.Forms.Label
        Me._txtReport_31 = New System.Windows.Forms.TextBox
        Me._Label3_20 = New System.Windows.Forms.Label
        Me._txtReport_30 = New System.Windows.Forms.TextBox
        Me._Label3_21 = New System.Windows.Forms.Label
        Me._txtReport_29 = New System.Windows.Forms.TextBox
        Me._Label3_22 = New System.Windows.Forms.Label
        Me._txtReport_28 = New System.Windows.Forms.TextBox
        Me._Label3_23 = New System.Windows.Forms.Label
        Me._txtReport_27 = New System.Windows.Forms.TextBox
        Me._Label3_25 = New System.Windows.Forms.Label
        Me._txtReport_26 = New System.Windows.Forms.TextBox
        Me._Label3_26 = New System.Windows.Forms.Label
        Me._txtReport_25 = New System.Windows.Forms.TextBox
        Me._Label3_27 = New System.Windows.Forms.Label
        Me._txtReport_24 = New System.Windows.Forms.TextBox
        Me._Label3_28 = New System.Windows.Forms.Label
        Me._txtReport_23 = New System.Windows.Forms.TextBox
        Me._Label3_29 = New System.Windows.Forms.Label
        Me._txtReport_22 = New System.Windows.Forms.TextBox
        Me._Label3_30 = New System.Windows.Forms.Label
        Me._txtReport_21 = New System.Windows.Forms.TextBox
        Me._txtReport_0 = New System.Windows.Forms.TextBox
        Me._txtReport_20 = New System.Windows.Forms.TextBox
        Me._txtReport_1 = New System.Windows.Forms.TextBox
        Me._txtReport_19 = New System.Windows.Forms.TextBox
        Me._txtReport_2 = New System.Windows.Forms.TextBox
        Me._txtReport_18 = New System.Windows.Forms.TextBox
        Me._txtReport_3 = New System.Windows.Forms.TextBox
        Me._txtReport_17 = New System.Windows.Forms.TextBox
        Me._txtReport_4 = New System.Windows.Forms.TextBox
        Me._txtReport_16 = New System.Windows.Forms.TextBox
        Me._txtReport_5 = New System.Windows.Forms.TextBox
        Me._txtReport_15 = New System.Windows.Forms.TextBox
        Me._txtReport_6 = New System.Windows.Forms.TextBox
        Me._txtReport_14 = New System.Windows.Forms.TextBox
        Me._txtReport_7 = New System.Windows.Forms.TextBox
        Me._txtReport_13 = New System.Windows.Forms.TextBox
        Me._txtReport_8 = New System.Windows.Forms.TextBox
        Me._txtReport_12 = New System.Windows.Forms.TextBox
        Me._txtReport_9 = New System.Windows.Forms.TextBox
        Me._txtReport_11 = New System.Windows.Forms.TextBox
        Me._txtReport_10 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnReturnMain = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnBack = New System.Windows.Forms.Button
        Me.lblProjectName = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblAbout = New System.Windows.Forms.LinkLabel
        Me.lblHelp = New System.Windows.Forms.LinkLabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.picTitle = New System.Windows.Forms.PictureBox
        Me.PrintForm1 = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.pnlBackground.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlBackground
        '
        Me.pnlBackground.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnlBackground.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.pnlBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlBackground.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBackground.Controls.Add(Me.Chart1)
        Me.pnlBackground.Controls.Add(Me.Panel2)
        Me.pnlBackground.Controls.Add(Me.Label4)
        Me.pnlBackground.Controls.Add(Me.Label2)
        Me.pnlBackground.ForeColor = System.Drawing.Color.White
        Me.pnlBackground.Location = New System.Drawing.Point(12, 94)
        Me.pnlBackground.Name = "pnlBackground"
        Me.pnlBackground.Size = New System.Drawing.Size(990, 550)
        Me.pnlBackground.TabIndex = 1
        '
        'Chart1
        '
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(559, 137)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(394, 408)
        Me.Chart1.TabIndex = 16
        Me.Chart1.Text = "Chart1"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me._txtReport_50)
        Me.Panel2.Controls.Add(Me._Label3_0)
        Me.Panel2.Controls.Add(Me._txtReport_49)
        Me.Panel2.Controls.Add(Me._Label3_1)
        Me.Panel2.Controls.Add(Me._txtReport_48)
        Me.Panel2.Controls.Add(Me._Label3_2)
        Me.Panel2.Controls.Add(Me._txtReport_47)
        Me.Panel2.Controls.Add(Me._Label3_3)
        Me.Panel2.Controls.Add(Me._txtReport_46)
        Me.Panel2.Controls.Add(Me._Label3_4)
        Me.Panel2.Controls.Add(Me._txtReport_45)
        Me.Panel2.Controls.Add(Me._Label3_5)
        Me.Panel2.Controls.Add(Me._txtReport_44)
        Me.Panel2.Controls.Add(Me._Label3_6)
        Me.Panel2.Controls.Add(Me._txtReport_43)
        Me.Panel2.Controls.Add(Me._Label3_7)
        Me.Panel2.Controls.Add(Me._txtReport_42)
        Me.Panel2.Controls.Add(Me._Label3_8)
        Me.Panel2.Controls.Add(Me._txtReport_41)
        Me.Panel2.Controls.Add(Me._Label3_9)
        Me.Panel2.Controls.Add(Me._txtReport_40)
        Me.Panel2.Controls.Add(Me._Label3_10)
        Me.Panel2.Controls.Add(Me._txtReport_39)
        Me.Panel2.Controls.Add(Me._Label3_11)
        Me.Panel2.Controls.Add(Me._txtReport_38)
        Me.Panel2.Controls.Add(Me._Label3_12)
        Me.Panel2.Controls.Add(Me._txtReport_37)
        Me.Panel2.Controls.Add(Me._Label3_13)
        Me.Panel2.Controls.Add(Me._txtReport_36)
        Me.Panel2.Controls.Add(Me._Label3_14)
        Me.Panel2.Controls.Add(Me._txtReport_35)
        Me.Panel2.Controls.Add(Me._Label3_15)
        Me.Panel2.Controls.Add(Me._txtReport_34)
        Me.Panel2.Controls.Add(Me._Label3_16)
        Me.Panel2.Controls.Add(Me._txtReport_33)
        Me.Panel2.Controls.Add(Me._Label3_18)
        Me.Panel2.Controls.Add(Me._txtReport_32)
        Me.Panel2.Controls.Add(Me._Label3_19)
        Me.Panel2.Controls.Add(Me._txtReport_31)
        Me.Panel2.Controls.Add(Me._Label3_20)
        Me.Panel2.Controls.Add(Me._txtReport_30)
        Me.Panel2.Controls.Add(Me._Label3_21)
        Me.Panel2.Controls.Add(Me._txtReport_29)
        Me.Panel2.Controls.Add(Me._Label3_22)
        Me.Panel2.Controls.Add(Me._txtReport_28)
        Me.Panel2.Controls.Add(Me._Label3_23)
        Me.Panel2.Controls.Add(Me._txtReport_27)
        Me.Panel2.Controls.Add(Me._Label3_25)
        Me.Panel2.Controls.Add(Me._txtReport_26)
        Me.Panel2.Controls.Add(Me._Label3_26)
        Me.Panel2.Controls.Add(Me._txtReport_25)
        Me.Panel2.Controls.Add(Me._Label3_27)
        Me.Panel2.Controls.Add(Me._txtReport_24)
        Me.Panel2.Controls.Add(Me._Label3_28)
        Me.Panel2.Controls.Add(Me._txtReport_23)
        Me.Panel2.Controls.Add(Me._Label3_29)
        Me.Panel2.Controls.Add(Me._txtReport_22)
        Me.Panel2.Controls.Add(Me._Label3_30)
        Me.Panel2.Controls.Add(Me._txtReport_21)
        Me.Panel2.Controls.Add(Me._txtReport_0)
        Me.Panel2.Controls.Add(Me._txtReport_20)
        Me.Panel2.Controls.Add(Me._txtReport_1)
        Me.Panel2.Controls.Add(Me._txtReport_19)
        Me.Panel2.Controls.Add(Me._txtReport_2)
        Me.Panel2.Controls.Add(Me._txtReport_18)
        Me.Panel2.Controls.Add(Me._txtReport_3)
        Me.Panel2.Controls.Add(Me._txtReport_17)
        Me.Panel2.Controls.Add(Me._txtReport_4)
        Me.Panel2.Controls.Add(Me._txtReport_16)
        Me.Panel2.Controls.Add(Me._txtReport_5)
        Me.Panel2.Controls.Add(Me._txtReport_15)
        Me.Panel2.Controls.Add(Me._txtReport_6)
        Me.Panel2.Controls.Add(Me._txtReport_14)
        Me.Panel2.Controls.Add(Me._txtReport_7)
        Me.Panel2.Controls.Add(Me._txtReport_13)
        Me.Panel2.Controls.Add(Me._txtReport_8)
        Me.Panel2.Controls.Add(Me._txtReport_12)
        Me.Panel2.Controls.Add(Me._txtReport_9)
        Me.Panel2.Controls.Add(Me._txtReport_11)
        Me.Panel2.Controls.Add(Me._txtReport_10)
        Me.Panel2.Location = New System.Drawing.Point(27, 56)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(526, 489)
        Me.Panel2.TabIndex = 15
        '
        '_txtReport_50
        '
        Me._txtReport_50.AcceptsReturn = True
        Me._txtReport_50.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_50.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_50.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_50.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_50.Location = New System.Drawing.Point(447, 447)
        Me._txtReport_50.MaxLength = 0
        Me._txtReport_50.Name = "_txtReport_50"
        Me._txtReport_50.ReadOnly = True
        Me._txtReport_50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_50.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_50.TabIndex = 61
        Me._txtReport_50.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Label3_0
        '
        Me._Label3_0.AutoSize = True
        Me._Label3_0.BackColor = System.Drawing.Color.Transparent
        Me._Label3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_0.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_0.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_0.Location = New System.Drawing.Point(5, 10)
        Me._Label3_0.Name = "_Label3_0"
        Me._Label3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_0.Size = New System.Drawing.Size(519, 24)
        Me._Label3_0.TabIndex = 62
        Me._Label3_0.Text = "Summary Output - Commercial Land Consumption"
        Me._Label3_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_txtReport_49
        '
        Me._txtReport_49.AcceptsReturn = True
        Me._txtReport_49.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_49.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_49.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_49.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_49.Location = New System.Drawing.Point(382, 447)
        Me._txtReport_49.MaxLength = 0
        Me._txtReport_49.Name = "_txtReport_49"
        Me._txtReport_49.ReadOnly = True
        Me._txtReport_49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_49.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_49.TabIndex = 60
        Me._txtReport_49.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Label3_1
        '
        Me._Label3_1.AutoSize = True
        Me._Label3_1.BackColor = System.Drawing.Color.Transparent
        Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_1.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_1.Location = New System.Drawing.Point(6, 43)
        Me._Label3_1.Name = "_Label3_1"
        Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_1.Size = New System.Drawing.Size(82, 16)
        Me._Label3_1.TabIndex = 63
        Me._Label3_1.Text = "Regression "
        Me._Label3_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_txtReport_48
        '
        Me._txtReport_48.AcceptsReturn = True
        Me._txtReport_48.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_48.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_48.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_48.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_48.Location = New System.Drawing.Point(317, 447)
        Me._txtReport_48.MaxLength = 0
        Me._txtReport_48.Name = "_txtReport_48"
        Me._txtReport_48.ReadOnly = True
        Me._txtReport_48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_48.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_48.TabIndex = 59
        Me._txtReport_48.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Label3_2
        '
        Me._Label3_2.AutoSize = True
        Me._Label3_2.BackColor = System.Drawing.Color.Transparent
        Me._Label3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_2.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_2.Location = New System.Drawing.Point(179, 43)
        Me._Label3_2.Name = "_Label3_2"
        Me._Label3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_2.Size = New System.Drawing.Size(64, 16)
        Me._Label3_2.TabIndex = 64
        Me._Label3_2.Text = "Statistics"
        Me._Label3_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_txtReport_47
        '
        Me._txtReport_47.AcceptsReturn = True
        Me._txtReport_47.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_47.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_47.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_47.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_47.Location = New System.Drawing.Point(252, 447)
        Me._txtReport_47.MaxLength = 0
        Me._txtReport_47.Name = "_txtReport_47"
        Me._txtReport_47.ReadOnly = True
        Me._txtReport_47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_47.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_47.TabIndex = 58
        Me._txtReport_47.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Label3_3
        '
        Me._Label3_3.AutoSize = True
        Me._Label3_3.BackColor = System.Drawing.Color.Transparent
        Me._Label3_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_3.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_3.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_3.Location = New System.Drawing.Point(14, 64)
        Me._Label3_3.Name = "_Label3_3"
        Me._Label3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_3.Size = New System.Drawing.Size(76, 16)
        Me._Label3_3.TabIndex = 65
        Me._Label3_3.Text = "Multiple R:"
        Me._Label3_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_txtReport_46
        '
        Me._txtReport_46.AcceptsReturn = True
        Me._txtReport_46.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_46.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_46.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_46.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_46.Location = New System.Drawing.Point(187, 447)
        Me._txtReport_46.MaxLength = 0
        Me._txtReport_46.Name = "_txtReport_46"
        Me._txtReport_46.ReadOnly = True
        Me._txtReport_46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_46.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_46.TabIndex = 57
        Me._txtReport_46.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Label3_4
        '
        Me._Label3_4.AutoSize = True
        Me._Label3_4.BackColor = System.Drawing.Color.Transparent
        Me._Label3_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_4.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_4.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_4.Location = New System.Drawing.Point(14, 86)
        Me._Label3_4.Name = "_Label3_4"
        Me._Label3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_4.Size = New System.Drawing.Size(69, 16)
        Me._Label3_4.TabIndex = 66
        Me._Label3_4.Text = "R Square:"
        Me._Label3_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_txtReport_45
        '
        Me._txtReport_45.AcceptsReturn = True
        Me._txtReport_45.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_45.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_45.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_45.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_45.Location = New System.Drawing.Point(122, 447)
        Me._txtReport_45.MaxLength = 0
        Me._txtReport_45.Name = "_txtReport_45"
        Me._txtReport_45.ReadOnly = True
        Me._txtReport_45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_45.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_45.TabIndex = 56
        Me._txtReport_45.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Label3_5
        '
        Me._Label3_5.AutoSize = True
        Me._Label3_5.BackColor = System.Drawing.Color.Transparent
        Me._Label3_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_5.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_5.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_5.Location = New System.Drawing.Point(14, 108)
        Me._Label3_5.Name = "_Label3_5"
        Me._Label3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_5.Size = New System.Drawing.Size(128, 16)
        Me._Label3_5.TabIndex = 67
        Me._Label3_5.Text = "Adjusted R Square:"
        Me._Label3_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_txtReport_44
        '
        Me._txtReport_44.AcceptsReturn = True
        Me._txtReport_44.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_44.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_44.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_44.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_44.Location = New System.Drawing.Point(447, 425)
        Me._txtReport_44.MaxLength = 0
        Me._txtReport_44.Name = "_txtReport_44"
        Me._txtReport_44.ReadOnly = True
        Me._txtReport_44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_44.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_44.TabIndex = 55
        Me._txtReport_44.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Label3_6
        '
        Me._Label3_6.AutoSize = True
        Me._Label3_6.BackColor = System.Drawing.Color.Transparent
        Me._Label3_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_6.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_6.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_6.Location = New System.Drawing.Point(14, 130)
        Me._Label3_6.Name = "_Label3_6"
        Me._Label3_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_6.Size = New System.Drawing.Size(104, 16)
        Me._Label3_6.TabIndex = 68
        Me._Label3_6.Text = "Standard Error:"
        Me._Label3_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_txtReport_43
        '
        Me._txtReport_43.AcceptsReturn = True
        Me._txtReport_43.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_43.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_43.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_43.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_43.Location = New System.Drawing.Point(382, 425)
        Me._txtReport_43.MaxLength = 0
        Me._txtReport_43.Name = "_txtReport_43"
        Me._txtReport_43.ReadOnly = True
        Me._txtReport_43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_43.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_43.TabIndex = 54
        Me._txtReport_43.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Label3_7
        '
        Me._Label3_7.AutoSize = True
        Me._Label3_7.BackColor = System.Drawing.Color.Transparent
        Me._Label3_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_7.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_7.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_7.Location = New System.Drawing.Point(14, 152)
        Me._Label3_7.Name = "_Label3_7"
        Me._Label3_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_7.Size = New System.Drawing.Size(92, 16)
        Me._Label3_7.TabIndex = 69
        Me._Label3_7.Text = "Observations:"
        Me._Label3_7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_txtReport_42
        '
        Me._txtReport_42.AcceptsReturn = True
        Me._txtReport_42.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_42.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_42.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_42.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_42.Location = New System.Drawing.Point(317, 425)
        Me._txtReport_42.MaxLength = 0
        Me._txtReport_42.Name = "_txtReport_42"
        Me._txtReport_42.ReadOnly = True
        Me._txtReport_42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_42.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_42.TabIndex = 53
        Me._txtReport_42.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Label3_8
        '
        Me._Label3_8.AutoSize = True
        Me._Label3_8.BackColor = System.Drawing.Color.Transparent
        Me._Label3_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_8.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_8.Location = New System.Drawing.Point(6, 203)
        Me._Label3_8.Name = "_Label3_8"
        Me._Label3_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_8.Size = New System.Drawing.Size(53, 16)
        Me._Label3_8.TabIndex = 70
        Me._Label3_8.Text = "ANOVA"
        Me._Label3_8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_txtReport_41
        '
        Me._txtReport_41.AcceptsReturn = True
        Me._txtReport_41.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_41.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_41.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_41.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_41.Location = New System.Drawing.Point(252, 425)
        Me._txtReport_41.MaxLength = 0
        Me._txtReport_41.Name = "_txtReport_41"
        Me._txtReport_41.ReadOnly = True
        Me._txtReport_41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_41.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_41.TabIndex = 52
        Me._txtReport_41.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Label3_9
        '
        Me._Label3_9.AutoSize = True
        Me._Label3_9.BackColor = System.Drawing.Color.Transparent
        Me._Label3_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_9.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_9.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_9.Location = New System.Drawing.Point(14, 229)
        Me._Label3_9.Name = "_Label3_9"
        Me._Label3_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_9.Size = New System.Drawing.Size(80, 16)
        Me._Label3_9.TabIndex = 71
        Me._Label3_9.Text = "Regression:"
        Me._Label3_9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_txtReport_40
        '
        Me._txtReport_40.AcceptsReturn = True
        Me._txtReport_40.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_40.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_40.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_40.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_40.Location = New System.Drawing.Point(187, 425)
        Me._txtReport_40.MaxLength = 0
        Me._txtReport_40.Name = "_txtReport_40"
        Me._txtReport_40.ReadOnly = True
        Me._txtReport_40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_40.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_40.TabIndex = 51
        Me._txtReport_40.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Label3_10
        '
        Me._Label3_10.AutoSize = True
        Me._Label3_10.BackColor = System.Drawing.Color.Transparent
        Me._Label3_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_10.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_10.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_10.Location = New System.Drawing.Point(14, 255)
        Me._Label3_10.Name = "_Label3_10"
        Me._Label3_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_10.Size = New System.Drawing.Size(65, 16)
        Me._Label3_10.TabIndex = 72
        Me._Label3_10.Text = "Residual:"
        Me._Label3_10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_txtReport_39
        '
        Me._txtReport_39.AcceptsReturn = True
        Me._txtReport_39.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_39.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_39.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_39.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_39.Location = New System.Drawing.Point(122, 425)
        Me._txtReport_39.MaxLength = 0
        Me._txtReport_39.Name = "_txtReport_39"
        Me._txtReport_39.ReadOnly = True
        Me._txtReport_39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_39.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_39.TabIndex = 50
        Me._txtReport_39.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Label3_11
        '
        Me._Label3_11.AutoSize = True
        Me._Label3_11.BackColor = System.Drawing.Color.Transparent
        Me._Label3_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_11.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_11.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_11.Location = New System.Drawing.Point(14, 277)
        Me._Label3_11.Name = "_Label3_11"
        Me._Label3_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_11.Size = New System.Drawing.Size(43, 16)
        Me._Label3_11.TabIndex = 73
        Me._Label3_11.Text = "Total:"
        Me._Label3_11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_txtReport_38
        '
        Me._txtReport_38.AcceptsReturn = True
        Me._txtReport_38.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_38.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_38.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_38.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_38.Location = New System.Drawing.Point(447, 403)
        Me._txtReport_38.MaxLength = 0
        Me._txtReport_38.Name = "_txtReport_38"
        Me._txtReport_38.ReadOnly = True
        Me._txtReport_38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_38.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_38.TabIndex = 49
        Me._txtReport_38.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Label3_12
        '
        Me._Label3_12.AutoSize = True
        Me._Label3_12.BackColor = System.Drawing.Color.Transparent
        Me._Label3_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_12.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_12.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_12.Location = New System.Drawing.Point(201, 203)
        Me._Label3_12.Name = "_Label3_12"
        Me._Label3_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_12.Size = New System.Drawing.Size(20, 16)
        Me._Label3_12.TabIndex = 74
        Me._Label3_12.Text = "df"
        Me._Label3_12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_txtReport_37
        '
        Me._txtReport_37.AcceptsReturn = True
        Me._txtReport_37.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_37.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_37.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_37.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_37.Location = New System.Drawing.Point(382, 403)
        Me._txtReport_37.MaxLength = 0
        Me._txtReport_37.Name = "_txtReport_37"
        Me._txtReport_37.ReadOnly = True
        Me._txtReport_37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_37.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_37.TabIndex = 48
        Me._txtReport_37.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Label3_13
        '
        Me._Label3_13.AutoSize = True
        Me._Label3_13.BackColor = System.Drawing.Color.Transparent
        Me._Label3_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_13.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_13.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_13.Location = New System.Drawing.Point(263, 203)
        Me._Label3_13.Name = "_Label3_13"
        Me._Label3_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_13.Size = New System.Drawing.Size(26, 16)
        Me._Label3_13.TabIndex = 75
        Me._Label3_13.Text = "SS"
        Me._Label3_13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_txtReport_36
        '
        Me._txtReport_36.AcceptsReturn = True
        Me._txtReport_36.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_36.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_36.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_36.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_36.Location = New System.Drawing.Point(317, 403)
        Me._txtReport_36.MaxLength = 0
        Me._txtReport_36.Name = "_txtReport_36"
        Me._txtReport_36.ReadOnly = True
        Me._txtReport_36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_36.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_36.TabIndex = 47
        Me._txtReport_36.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Label3_14
        '
        Me._Label3_14.AutoSize = True
        Me._Label3_14.BackColor = System.Drawing.Color.Transparent
        Me._Label3_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_14.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_14.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_14.Location = New System.Drawing.Point(327, 203)
        Me._Label3_14.Name = "_Label3_14"
        Me._Label3_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_14.Size = New System.Drawing.Size(29, 16)
        Me._Label3_14.TabIndex = 76
        Me._Label3_14.Text = "MS"
        Me._Label3_14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_txtReport_35
        '
        Me._txtReport_35.AcceptsReturn = True
        Me._txtReport_35.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_35.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_35.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_35.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_35.Location = New System.Drawing.Point(252, 403)
        Me._txtReport_35.MaxLength = 0
        Me._txtReport_35.Name = "_txtReport_35"
        Me._txtReport_35.ReadOnly = True
        Me._txtReport_35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_35.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_35.TabIndex = 46
        Me._txtReport_35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Label3_15
        '
        Me._Label3_15.AutoSize = True
        Me._Label3_15.BackColor = System.Drawing.Color.Transparent
        Me._Label3_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_15.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_15.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_15.Location = New System.Drawing.Point(398, 203)
        Me._Label3_15.Name = "_Label3_15"
        Me._Label3_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_15.Size = New System.Drawing.Size(16, 16)
        Me._Label3_15.TabIndex = 77
        Me._Label3_15.Text = "F"
        Me._Label3_15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_txtReport_34
        '
        Me._txtReport_34.AcceptsReturn = True
        Me._txtReport_34.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_34.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_34.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_34.Location = New System.Drawing.Point(187, 403)
        Me._txtReport_34.MaxLength = 0
        Me._txtReport_34.Name = "_txtReport_34"
        Me._txtReport_34.ReadOnly = True
        Me._txtReport_34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_34.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_34.TabIndex = 45
        Me._txtReport_34.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Label3_16
        '
        Me._Label3_16.AutoSize = True
        Me._Label3_16.BackColor = System.Drawing.Color.Transparent
        Me._Label3_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_16.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_16.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_16.Location = New System.Drawing.Point(428, 195)
        Me._Label3_16.Name = "_Label3_16"
        Me._Label3_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_16.Size = New System.Drawing.Size(85, 32)
        Me._Label3_16.TabIndex = 78
        Me._Label3_16.Text = "Significance" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F"
        Me._Label3_16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_txtReport_33
        '
        Me._txtReport_33.AcceptsReturn = True
        Me._txtReport_33.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_33.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_33.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_33.Location = New System.Drawing.Point(122, 403)
        Me._txtReport_33.MaxLength = 0
        Me._txtReport_33.Name = "_txtReport_33"
        Me._txtReport_33.ReadOnly = True
        Me._txtReport_33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_33.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_33.TabIndex = 44
        Me._txtReport_33.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Label3_18
        '
        Me._Label3_18.AutoSize = True
        Me._Label3_18.BackColor = System.Drawing.Color.Transparent
        Me._Label3_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_18.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_18.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_18.Location = New System.Drawing.Point(14, 339)
        Me._Label3_18.Name = "_Label3_18"
        Me._Label3_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_18.Size = New System.Drawing.Size(84, 16)
        Me._Label3_18.TabIndex = 79
        Me._Label3_18.Text = "p0: Intercept"
        Me._Label3_18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_txtReport_32
        '
        Me._txtReport_32.AcceptsReturn = True
        Me._txtReport_32.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_32.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_32.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_32.Location = New System.Drawing.Point(447, 381)
        Me._txtReport_32.MaxLength = 0
        Me._txtReport_32.Name = "_txtReport_32"
        Me._txtReport_32.ReadOnly = True
        Me._txtReport_32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_32.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_32.TabIndex = 43
        Me._txtReport_32.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Label3_19
        '
        Me._Label3_19.AutoSize = True
        Me._Label3_19.BackColor = System.Drawing.Color.Transparent
        Me._Label3_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_19.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_19.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_19.Location = New System.Drawing.Point(14, 361)
        Me._Label3_19.Name = "_Label3_19"
        Me._Label3_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_19.Size = New System.Drawing.Size(83, 16)
        Me._Label3_19.TabIndex = 80
        Me._Label3_19.Text = "p1: LnPerDv"
        Me._Label3_19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_txtReport_31
        '
        Me._txtReport_31.AcceptsReturn = True
        Me._txtReport_31.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_31.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_31.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_31.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_31.Location = New System.Drawing.Point(382, 381)
        Me._txtReport_31.MaxLength = 0
        Me._txtReport_31.Name = "_txtReport_31"
        Me._txtReport_31.ReadOnly = True
        Me._txtReport_31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_31.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_31.TabIndex = 42
        Me._txtReport_31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Label3_20
        '
        Me._Label3_20.AutoSize = True
        Me._Label3_20.BackColor = System.Drawing.Color.Transparent
        Me._Label3_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_20.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_20.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_20.Location = New System.Drawing.Point(14, 383)
        Me._Label3_20.Name = "_Label3_20"
        Me._Label3_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_20.Size = New System.Drawing.Size(72, 16)
        Me._Label3_20.TabIndex = 81
        Me._Label3_20.Text = "p5: LnAL8"
        Me._Label3_20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_txtReport_30
        '
        Me._txtReport_30.AcceptsReturn = True
        Me._txtReport_30.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_30.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_30.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_30.Location = New System.Drawing.Point(317, 381)
        Me._txtReport_30.MaxLength = 0
        Me._txtReport_30.Name = "_txtReport_30"
        Me._txtReport_30.ReadOnly = True
        Me._txtReport_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_30.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_30.TabIndex = 41
        Me._txtReport_30.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Label3_21
        '
        Me._Label3_21.AutoSize = True
        Me._Label3_21.BackColor = System.Drawing.Color.Transparent
        Me._Label3_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_21.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_21.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_21.Location = New System.Drawing.Point(14, 405)
        Me._Label3_21.Name = "_Label3_21"
        Me._Label3_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_21.Size = New System.Drawing.Size(92, 16)
        Me._Label3_21.TabIndex = 82
        Me._Label3_21.Text = "p2: LnPComp"
        Me._Label3_21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_txtReport_29
        '
        Me._txtReport_29.AcceptsReturn = True
        Me._txtReport_29.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_29.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_29.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_29.Location = New System.Drawing.Point(252, 381)
        Me._txtReport_29.MaxLength = 0
        Me._txtReport_29.Name = "_txtReport_29"
        Me._txtReport_29.ReadOnly = True
        Me._txtReport_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_29.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_29.TabIndex = 40
        Me._txtReport_29.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Label3_22
        '
        Me._Label3_22.AutoSize = True
        Me._Label3_22.BackColor = System.Drawing.Color.Transparent
        Me._Label3_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_22.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_22.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_22.Location = New System.Drawing.Point(14, 427)
        Me._Label3_22.Name = "_Label3_22"
        Me._Label3_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_22.Size = New System.Drawing.Size(96, 16)
        Me._Label3_22.TabIndex = 83
        Me._Label3_22.Text = "p3: LnPerCom"
        Me._Label3_22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_txtReport_28
        '
        Me._txtReport_28.AcceptsReturn = True
        Me._txtReport_28.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_28.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_28.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_28.Location = New System.Drawing.Point(187, 381)
        Me._txtReport_28.MaxLength = 0
        Me._txtReport_28.Name = "_txtReport_28"
        Me._txtReport_28.ReadOnly = True
        Me._txtReport_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_28.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_28.TabIndex = 39
        Me._txtReport_28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Label3_23
        '
        Me._Label3_23.AutoSize = True
        Me._Label3_23.BackColor = System.Drawing.Color.Transparent
        Me._Label3_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_23.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_23.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_23.Location = New System.Drawing.Point(14, 449)
        Me._Label3_23.Name = "_Label3_23"
        Me._Label3_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_23.Size = New System.Drawing.Size(89, 16)
        Me._Label3_23.TabIndex = 84
        Me._Label3_23.Text = "p4: LnPerRes"
        Me._Label3_23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_txtReport_27
        '
        Me._txtReport_27.AcceptsReturn = True
        Me._txtReport_27.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_27.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_27.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_27.Location = New System.Drawing.Point(122, 381)
        Me._txtReport_27.MaxLength = 0
        Me._txtReport_27.Name = "_txtReport_27"
        Me._txtReport_27.ReadOnly = True
        Me._txtReport_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_27.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_27.TabIndex = 38
        Me._txtReport_27.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Label3_25
        '
        Me._Label3_25.AutoSize = True
        Me._Label3_25.BackColor = System.Drawing.Color.Transparent
        Me._Label3_25.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_25.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_25.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_25.Location = New System.Drawing.Point(126, 310)
        Me._Label3_25.Name = "_Label3_25"
        Me._Label3_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_25.Size = New System.Drawing.Size(44, 16)
        Me._Label3_25.TabIndex = 85
        Me._Label3_25.Text = "Coeff."
        Me._Label3_25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_txtReport_26
        '
        Me._txtReport_26.AcceptsReturn = True
        Me._txtReport_26.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_26.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_26.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_26.Location = New System.Drawing.Point(447, 359)
        Me._txtReport_26.MaxLength = 0
        Me._txtReport_26.Name = "_txtReport_26"
        Me._txtReport_26.ReadOnly = True
        Me._txtReport_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_26.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_26.TabIndex = 37
        Me._txtReport_26.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Label3_26
        '
        Me._Label3_26.AutoSize = True
        Me._Label3_26.BackColor = System.Drawing.Color.Transparent
        Me._Label3_26.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_26.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_26.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_26.Location = New System.Drawing.Point(188, 310)
        Me._Label3_26.Name = "_Label3_26"
        Me._Label3_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_26.Size = New System.Drawing.Size(48, 16)
        Me._Label3_26.TabIndex = 86
        Me._Label3_26.Text = "St. Err"
        Me._Label3_26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_txtReport_25
        '
        Me._txtReport_25.AcceptsReturn = True
        Me._txtReport_25.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_25.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_25.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_25.Location = New System.Drawing.Point(382, 359)
        Me._txtReport_25.MaxLength = 0
        Me._txtReport_25.Name = "_txtReport_25"
        Me._txtReport_25.ReadOnly = True
        Me._txtReport_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_25.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_25.TabIndex = 36
        Me._txtReport_25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Label3_27
        '
        Me._Label3_27.AutoSize = True
        Me._Label3_27.BackColor = System.Drawing.Color.Transparent
        Me._Label3_27.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_27.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_27.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_27.Location = New System.Drawing.Point(258, 310)
        Me._Label3_27.Name = "_Label3_27"
        Me._Label3_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_27.Size = New System.Drawing.Size(36, 16)
        Me._Label3_27.TabIndex = 87
        Me._Label3_27.Text = "tStat"
        Me._Label3_27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_txtReport_24
        '
        Me._txtReport_24.AcceptsReturn = True
        Me._txtReport_24.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_24.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_24.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_24.Location = New System.Drawing.Point(317, 359)
        Me._txtReport_24.MaxLength = 0
        Me._txtReport_24.Name = "_txtReport_24"
        Me._txtReport_24.ReadOnly = True
        Me._txtReport_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_24.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_24.TabIndex = 35
        Me._txtReport_24.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Label3_28
        '
        Me._Label3_28.AutoSize = True
        Me._Label3_28.BackColor = System.Drawing.Color.Transparent
        Me._Label3_28.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_28.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_28.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_28.Location = New System.Drawing.Point(313, 310)
        Me._Label3_28.Name = "_Label3_28"
        Me._Label3_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_28.Size = New System.Drawing.Size(53, 16)
        Me._Label3_28.TabIndex = 88
        Me._Label3_28.Text = "P-value"
        Me._Label3_28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_txtReport_23
        '
        Me._txtReport_23.AcceptsReturn = True
        Me._txtReport_23.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_23.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_23.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_23.Location = New System.Drawing.Point(252, 359)
        Me._txtReport_23.MaxLength = 0
        Me._txtReport_23.Name = "_txtReport_23"
        Me._txtReport_23.ReadOnly = True
        Me._txtReport_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_23.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_23.TabIndex = 34
        Me._txtReport_23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Label3_29
        '
        Me._Label3_29.AutoSize = True
        Me._Label3_29.BackColor = System.Drawing.Color.Transparent
        Me._Label3_29.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_29.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_29.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_29.Location = New System.Drawing.Point(382, 302)
        Me._Label3_29.Name = "_Label3_29"
        Me._Label3_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_29.Size = New System.Drawing.Size(46, 32)
        Me._Label3_29.TabIndex = 89
        Me._Label3_29.Text = "Lower" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "95%"
        Me._Label3_29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_txtReport_22
        '
        Me._txtReport_22.AcceptsReturn = True
        Me._txtReport_22.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_22.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_22.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_22.Location = New System.Drawing.Point(187, 359)
        Me._txtReport_22.MaxLength = 0
        Me._txtReport_22.Name = "_txtReport_22"
        Me._txtReport_22.ReadOnly = True
        Me._txtReport_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_22.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_22.TabIndex = 33
        Me._txtReport_22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_Label3_30
        '
        Me._Label3_30.AutoSize = True
        Me._Label3_30.BackColor = System.Drawing.Color.Transparent
        Me._Label3_30.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_30.Font = New System.Drawing.Font("Arial", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_30.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_30.Location = New System.Drawing.Point(448, 302)
        Me._Label3_30.Name = "_Label3_30"
        Me._Label3_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_30.Size = New System.Drawing.Size(45, 32)
        Me._Label3_30.TabIndex = 90
        Me._Label3_30.Text = "Upper" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "95%"
        Me._Label3_30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_txtReport_21
        '
        Me._txtReport_21.AcceptsReturn = True
        Me._txtReport_21.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_21.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_21.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_21.Location = New System.Drawing.Point(122, 359)
        Me._txtReport_21.MaxLength = 0
        Me._txtReport_21.Name = "_txtReport_21"
        Me._txtReport_21.ReadOnly = True
        Me._txtReport_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_21.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_21.TabIndex = 32
        Me._txtReport_21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_0
        '
        Me._txtReport_0.AcceptsReturn = True
        Me._txtReport_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_0.Location = New System.Drawing.Point(187, 62)
        Me._txtReport_0.MaxLength = 0
        Me._txtReport_0.Name = "_txtReport_0"
        Me._txtReport_0.ReadOnly = True
        Me._txtReport_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_0.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_0.TabIndex = 11
        Me._txtReport_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_20
        '
        Me._txtReport_20.AcceptsReturn = True
        Me._txtReport_20.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_20.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_20.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_20.Location = New System.Drawing.Point(447, 337)
        Me._txtReport_20.MaxLength = 0
        Me._txtReport_20.Name = "_txtReport_20"
        Me._txtReport_20.ReadOnly = True
        Me._txtReport_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_20.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_20.TabIndex = 31
        Me._txtReport_20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_1
        '
        Me._txtReport_1.AcceptsReturn = True
        Me._txtReport_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_1.Location = New System.Drawing.Point(187, 84)
        Me._txtReport_1.MaxLength = 0
        Me._txtReport_1.Name = "_txtReport_1"
        Me._txtReport_1.ReadOnly = True
        Me._txtReport_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_1.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_1.TabIndex = 12
        Me._txtReport_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_19
        '
        Me._txtReport_19.AcceptsReturn = True
        Me._txtReport_19.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_19.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_19.Location = New System.Drawing.Point(382, 337)
        Me._txtReport_19.MaxLength = 0
        Me._txtReport_19.Name = "_txtReport_19"
        Me._txtReport_19.ReadOnly = True
        Me._txtReport_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_19.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_19.TabIndex = 30
        Me._txtReport_19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_2
        '
        Me._txtReport_2.AcceptsReturn = True
        Me._txtReport_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_2.Location = New System.Drawing.Point(187, 106)
        Me._txtReport_2.MaxLength = 0
        Me._txtReport_2.Name = "_txtReport_2"
        Me._txtReport_2.ReadOnly = True
        Me._txtReport_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_2.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_2.TabIndex = 13
        Me._txtReport_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_18
        '
        Me._txtReport_18.AcceptsReturn = True
        Me._txtReport_18.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_18.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_18.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_18.Location = New System.Drawing.Point(317, 337)
        Me._txtReport_18.MaxLength = 0
        Me._txtReport_18.Name = "_txtReport_18"
        Me._txtReport_18.ReadOnly = True
        Me._txtReport_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_18.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_18.TabIndex = 29
        Me._txtReport_18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_3
        '
        Me._txtReport_3.AcceptsReturn = True
        Me._txtReport_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_3.Location = New System.Drawing.Point(187, 128)
        Me._txtReport_3.MaxLength = 0
        Me._txtReport_3.Name = "_txtReport_3"
        Me._txtReport_3.ReadOnly = True
        Me._txtReport_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_3.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_3.TabIndex = 14
        Me._txtReport_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_17
        '
        Me._txtReport_17.AcceptsReturn = True
        Me._txtReport_17.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_17.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_17.Location = New System.Drawing.Point(252, 337)
        Me._txtReport_17.MaxLength = 0
        Me._txtReport_17.Name = "_txtReport_17"
        Me._txtReport_17.ReadOnly = True
        Me._txtReport_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_17.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_17.TabIndex = 28
        Me._txtReport_17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_4
        '
        Me._txtReport_4.AcceptsReturn = True
        Me._txtReport_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_4.Location = New System.Drawing.Point(187, 150)
        Me._txtReport_4.MaxLength = 0
        Me._txtReport_4.Name = "_txtReport_4"
        Me._txtReport_4.ReadOnly = True
        Me._txtReport_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_4.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_4.TabIndex = 15
        Me._txtReport_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_16
        '
        Me._txtReport_16.AcceptsReturn = True
        Me._txtReport_16.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_16.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_16.Location = New System.Drawing.Point(187, 337)
        Me._txtReport_16.MaxLength = 0
        Me._txtReport_16.Name = "_txtReport_16"
        Me._txtReport_16.ReadOnly = True
        Me._txtReport_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_16.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_16.TabIndex = 27
        Me._txtReport_16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_5
        '
        Me._txtReport_5.AcceptsReturn = True
        Me._txtReport_5.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_5.Location = New System.Drawing.Point(187, 227)
        Me._txtReport_5.MaxLength = 0
        Me._txtReport_5.Name = "_txtReport_5"
        Me._txtReport_5.ReadOnly = True
        Me._txtReport_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_5.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_5.TabIndex = 16
        Me._txtReport_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_15
        '
        Me._txtReport_15.AcceptsReturn = True
        Me._txtReport_15.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_15.Location = New System.Drawing.Point(122, 337)
        Me._txtReport_15.MaxLength = 0
        Me._txtReport_15.Name = "_txtReport_15"
        Me._txtReport_15.ReadOnly = True
        Me._txtReport_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_15.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_15.TabIndex = 26
        Me._txtReport_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_6
        '
        Me._txtReport_6.AcceptsReturn = True
        Me._txtReport_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_6.Location = New System.Drawing.Point(252, 227)
        Me._txtReport_6.MaxLength = 0
        Me._txtReport_6.Name = "_txtReport_6"
        Me._txtReport_6.ReadOnly = True
        Me._txtReport_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_6.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_6.TabIndex = 17
        Me._txtReport_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_14
        '
        Me._txtReport_14.AcceptsReturn = True
        Me._txtReport_14.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_14.Location = New System.Drawing.Point(252, 271)
        Me._txtReport_14.MaxLength = 0
        Me._txtReport_14.Name = "_txtReport_14"
        Me._txtReport_14.ReadOnly = True
        Me._txtReport_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_14.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_14.TabIndex = 25
        Me._txtReport_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_7
        '
        Me._txtReport_7.AcceptsReturn = True
        Me._txtReport_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_7.Location = New System.Drawing.Point(317, 227)
        Me._txtReport_7.MaxLength = 0
        Me._txtReport_7.Name = "_txtReport_7"
        Me._txtReport_7.ReadOnly = True
        Me._txtReport_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_7.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_7.TabIndex = 18
        Me._txtReport_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_13
        '
        Me._txtReport_13.AcceptsReturn = True
        Me._txtReport_13.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_13.Location = New System.Drawing.Point(187, 271)
        Me._txtReport_13.MaxLength = 0
        Me._txtReport_13.Name = "_txtReport_13"
        Me._txtReport_13.ReadOnly = True
        Me._txtReport_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_13.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_13.TabIndex = 24
        Me._txtReport_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_8
        '
        Me._txtReport_8.AcceptsReturn = True
        Me._txtReport_8.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_8.Location = New System.Drawing.Point(382, 227)
        Me._txtReport_8.MaxLength = 0
        Me._txtReport_8.Name = "_txtReport_8"
        Me._txtReport_8.ReadOnly = True
        Me._txtReport_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_8.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_8.TabIndex = 19
        Me._txtReport_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_12
        '
        Me._txtReport_12.AcceptsReturn = True
        Me._txtReport_12.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_12.Location = New System.Drawing.Point(317, 249)
        Me._txtReport_12.MaxLength = 0
        Me._txtReport_12.Name = "_txtReport_12"
        Me._txtReport_12.ReadOnly = True
        Me._txtReport_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_12.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_12.TabIndex = 23
        Me._txtReport_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_9
        '
        Me._txtReport_9.AcceptsReturn = True
        Me._txtReport_9.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_9.Location = New System.Drawing.Point(447, 227)
        Me._txtReport_9.MaxLength = 0
        Me._txtReport_9.Name = "_txtReport_9"
        Me._txtReport_9.ReadOnly = True
        Me._txtReport_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_9.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_9.TabIndex = 20
        Me._txtReport_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_11
        '
        Me._txtReport_11.AcceptsReturn = True
        Me._txtReport_11.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_11.Location = New System.Drawing.Point(252, 249)
        Me._txtReport_11.MaxLength = 0
        Me._txtReport_11.Name = "_txtReport_11"
        Me._txtReport_11.ReadOnly = True
        Me._txtReport_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_11.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_11.TabIndex = 22
        Me._txtReport_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtReport_10
        '
        Me._txtReport_10.AcceptsReturn = True
        Me._txtReport_10.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtReport_10.Location = New System.Drawing.Point(187, 249)
        Me._txtReport_10.MaxLength = 0
        Me._txtReport_10.Name = "_txtReport_10"
        Me._txtReport_10.ReadOnly = True
        Me._txtReport_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_10.Size = New System.Drawing.Size(49, 22)
        Me._txtReport_10.TabIndex = 21
        Me._txtReport_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(278, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(432, 41)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Lancon Statistical Report"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(617, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(324, 68)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Commercial Land" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Consumption by Zone"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'btnNext
        '
        Me.btnNext.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnNext.BackColor = System.Drawing.Color.Transparent
        Me.btnNext.BackgroundImage = My.Resources.Resources.next_off
        Me.btnNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnNext.FlatAppearance.BorderSize = 0
        Me.btnNext.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext.Location = New System.Drawing.Point(862, 656)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(140, 43)
        Me.btnNext.TabIndex = 0
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'btnExit
        '
        Me.btnExit.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnExit.BackColor = System.Drawing.Color.Transparent
        Me.btnExit.BackgroundImage = My.Resources.Resources.exit_off
        Me.btnExit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExit.FlatAppearance.BorderSize = 0
        Me.btnExit.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnExit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExit.Location = New System.Drawing.Point(12, 656)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(140, 43)
        Me.btnExit.TabIndex = 2
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnPrint.BackColor = System.Drawing.Color.Transparent
        Me.btnPrint.BackgroundImage = My.Resources.Resources.print_screen_off
        Me.btnPrint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnPrint.FlatAppearance.BorderSize = 0
        Me.btnPrint.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnPrint.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrint.Location = New System.Drawing.Point(304, 656)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(200, 43)
        Me.btnPrint.TabIndex = 3
        Me.btnPrint.UseVisualStyleBackColor = False
        '
        'btnReturnMain
        '
        Me.btnReturnMain.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnReturnMain.BackColor = System.Drawing.Color.Transparent
        Me.btnReturnMain.BackgroundImage = My.Resources.Resources.main_menu_off
        Me.btnReturnMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnReturnMain.FlatAppearance.BorderSize = 0
        Me.btnReturnMain.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnReturnMain.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnReturnMain.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReturnMain.Location = New System.Drawing.Point(510, 656)
        Me.btnReturnMain.Name = "btnReturnMain"
        Me.btnReturnMain.Size = New System.Drawing.Size(200, 43)
        Me.btnReturnMain.TabIndex = 4
        Me.btnReturnMain.UseVisualStyleBackColor = False
        '
        'btnOK
        '
        Me.btnOK.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnOK.BackColor = System.Drawing.Color.Transparent
        Me.btnOK.BackgroundImage = My.Resources.Resources.ok_off
        Me.btnOK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnOK.FlatAppearance.BorderSize = 0
        Me.btnOK.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnOK.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOK.Location = New System.Drawing.Point(716, 656)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(140, 43)
        Me.btnOK.TabIndex = 5
        Me.btnOK.UseVisualStyleBackColor = False
        '
        'btnBack
        '
        Me.btnBack.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnBack.BackColor = System.Drawing.Color.Transparent
        Me.btnBack.BackgroundImage = CType(resources.GetObject("btnBack.BackgroundImage"), System.Drawing.Image)
        Me.btnBack.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnBack.FlatAppearance.BorderSize = 0
        Me.btnBack.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnBack.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnBack.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBack.Location = New System.Drawing.Point(158, 656)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(140, 43)
        Me.btnBack.TabIndex = 1
        Me.btnBack.UseVisualStyleBackColor = False
        '
        'lblProjectName
        '
        Me.lblProjectName.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblProjectName.AutoSize = True
        Me.lblProjectName.BackColor = System.Drawing.Color.Transparent
        Me.lblProjectName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProjectName.ForeColor = System.Drawing.Color.White
        Me.lblProjectName.Location = New System.Drawing.Point(199, 2)
        Me.lblProjectName.Name = "lblProjectName"
        Me.lblProjectName.Size = New System.Drawing.Size(131, 20)
        Me.lblProjectName.TabIndex = 14
        Me.lblProjectName.Text = "My New Project"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(79, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(119, 20)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Current Project:"
        '
        'lblAbout
        '
        Me.lblAbout.AutoSize = True
        Me.lblAbout.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbout.LinkColor = System.Drawing.Color.White
        Me.lblAbout.Location = New System.Drawing.Point(875, 5)
        Me.lblAbout.Name = "lblAbout"
        Me.lblAbout.Size = New System.Drawing.Size(43, 16)
        Me.lblAbout.TabIndex = 16
        Me.lblAbout.TabStop = True
        Me.lblAbout.Text = "About"
        '
        'lblHelp
        '
        Me.lblHelp.AutoSize = True
        Me.lblHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHelp.LinkColor = System.Drawing.Color.White
        Me.lblHelp.Location = New System.Drawing.Point(815, 5)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(37, 16)
        Me.lblHelp.TabIndex = 17
        Me.lblHelp.TabStop = True
        Me.lblHelp.Text = "Help"
        '
        'Panel1
        '
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.lblAbout)
        Me.Panel1.Controls.Add(Me.lblHelp)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.lblProjectName)
        Me.Panel1.Location = New System.Drawing.Point(12, 68)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(990, 26)
        Me.Panel1.TabIndex = 0
        '
        'picTitle
        '
        Me.picTitle.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.picTitle.Location = New System.Drawing.Point(12, 0)
        Me.picTitle.Name = "picTitle"
        Me.picTitle.Size = New System.Drawing.Size(990, 63)
        Me.picTitle.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picTitle.TabIndex = 6
        Me.picTitle.TabStop = False
        '
        'PrintForm1
        '
        Me.PrintForm1.DocumentName = "document"
        Me.PrintForm1.Form = Me
        Me.PrintForm1.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm1.PrinterSettings = CType(resources.GetObject("PrintForm1.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm1.PrintFileName = Nothing
        '
        'P6_14
        '
        Me.AcceptButton = Me.btnNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(1014, 732)
        Me.Controls.Add(Me.picTitle)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnReturnMain)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.pnlBackground)
        Me.Controls.Add(Me.btnBack)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "P6_14"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TELUM - P6.14"
        Me.pnlBackground.ResumeLayout(False)
        Me.pnlBackground.PerformLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public Sub New()
        InitializeComponent()
    End Sub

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
    Friend WithEvents pnlBackground As System.Windows.Forms.Panel
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents _txtReport_50 As System.Windows.Forms.TextBox
    Friend WithEvents _Label3_0 As System.Windows.Forms.Label
    Friend WithEvents _txtReport_49 As System.Windows.Forms.TextBox
    Friend WithEvents _Label3_1 As System.Windows.Forms.Label
    Friend WithEvents _txtReport_48 As System.Windows.Forms.TextBox
    Friend WithEvents _Label3_2 As System.Windows.Forms.Label
    Friend WithEvents _txtReport_47 As System.Windows.Forms.TextBox
    Friend WithEvents _Label3_3 As System.Windows.Forms.Label
    Friend WithEvents _txtReport_46 As System.Windows.Forms.TextBox
    Friend WithEvents _Label3_4 As System.Windows.Forms.Label
    Friend WithEvents _txtReport_45 As System.Windows.Forms.TextBox
    Friend WithEvents _Label3_5 As System.Windows.Forms.Label
    Friend WithEvents _txtReport_44 As System.Windows.Forms.TextBox
    Friend WithEvents _Label3_6 As System.Windows.Forms.Label
    Friend WithEvents _txtReport_43 As System.Windows.Forms.TextBox
    Friend WithEvents _Label3_7 As System.Windows.Forms.Label
    Friend WithEvents _txtReport_42 As System.Windows.Forms.TextBox
    Friend WithEvents _Label3_8 As System.Windows.Forms.Label
    Friend WithEvents _txtReport_41 As System.Windows.Forms.TextBox
    Friend WithEvents _Label3_9 As System.Windows.Forms.Label
    Friend WithEvents _txtReport_40 As System.Windows.Forms.TextBox
    Friend WithEvents _Label3_10 As System.Windows.Forms.Label
    Friend WithEvents _txtReport_39 As System.Windows.Forms.TextBox
    Friend WithEvents _Label3_11 As System.Windows.Forms.Label
    Friend WithEvents _txtReport_38 As System.Windows.Forms.TextBox
    Friend WithEvents _Label3_12 As System.Windows.Forms.Label
    Friend WithEvents _txtReport_37 As System.Windows.Forms.TextBox
    Friend WithEvents _Label3_13 As System.Windows.Forms.Label
    Friend WithEvents _txtReport_36 As System.Windows.Forms.TextBox
    Friend WithEvents _Label3_14 As System.Windows.Forms.Label
    Friend WithEvents _txtReport_35 As System.Windows.Forms.TextBox
    Friend WithEvents _Label3_15 As System.Windows.Forms.Label
    Friend WithEvents _txtReport_34 As System.Windows.Forms.TextBox
    Friend WithEvents _Label3_16 As System.Windows.Forms.Label
    Friend WithEvents _txtReport_33 As System.Windows.Forms.TextBox
    Friend WithEvents _Label3_18 As System.Windows.Forms.Label
    Friend WithEvents _txtReport_32 As System.Windows.Forms.TextBox
    Friend WithEvents _Label3_19 As System.Windows.Forms.Label
    Friend WithEvents _txtReport_31 As System.Windows.Forms.TextBox
    Friend WithEvents _Label3_20 As System.Windows.Forms.Label
    Friend WithEvents _txtReport_30 As System.Windows.Forms.TextBox
    Friend WithEvents _Label3_21 As System.Windows.Forms.Label
    Friend WithEvents _txtReport_29 As System.Windows.Forms.TextBox
    Friend WithEvents _Label3_22 As System.Windows.Forms.Label
    Friend WithEvents _txtReport_28 As System.Windows.Forms.TextBox
    Friend WithEvents _Label3_23 As System.Windows.Forms.Label
    Friend WithEvents _txtReport_27 As System.Windows.Forms.TextBox
    Friend WithEvents _Label3_25 As System.Windows.Forms.Label
    Friend WithEvents _txtReport_26 As System.Windows.Forms.TextBox
    Friend WithEvents _Label3_26 As System.Windows.Forms.Label
    Friend WithEvents _txtReport_25 As System.Windows.Forms.TextBox
    Friend WithEvents _Label3_27 As System.Windows.Forms.Label
    Friend WithEvents _txtReport_24 As System.Windows.Forms.TextBox
    Friend WithEvents _Label3_28 As System.Windows.Forms.Label
    Friend WithEvents _txtReport_23 As System.Windows.Forms.TextBox
    Friend WithEvents _Label3_29 As System.Windows.Forms.Label
    Friend WithEvents _txtReport_22 As System.Windows.Forms.TextBox
    Friend WithEvents _Label3_30 As System.Windows.Forms.Label
    Friend WithEvents _txtReport_21 As System.Windows.Forms.TextBox
    Friend WithEvents _txtReport_0 As System.Windows.Forms.TextBox
    Friend WithEvents _txtReport_20 As System.Windows.Forms.TextBox
    Friend WithEvents _txtReport_1 As System.Windows.Forms.TextBox
    Friend WithEvents _txtReport_19 As System.Windows.Forms.TextBox
    Friend WithEvents _txtReport_2 As System.Windows.Forms.TextBox
    Friend WithEvents _txtReport_18 As System.Windows.Forms.TextBox
    Friend WithEvents _txtReport_3 As System.Windows.Forms.TextBox
    Friend WithEvents _txtReport_17 As System.Windows.Forms.TextBox
    Friend WithEvents _txtReport_4 As System.Windows.Forms.TextBox
    Friend WithEvents _txtReport_16 As System.Windows.Forms.TextBox
    Friend WithEvents _txtReport_5 As System.Windows.Forms.TextBox
    Friend WithEvents _txtReport_15 As System.Windows.Forms.TextBox
    Friend WithEvents _txtReport_6 As System.Windows.Forms.TextBox
    Friend WithEvents _txtReport_14 As System.Windows.Forms.TextBox
    Friend WithEvents _txtReport_7 As System.Windows.Forms.TextBox
    Friend WithEvents _txtReport_13 As System.Windows.Forms.TextBox
    Friend WithEvents _txtReport_8 As System.Windows.Forms.TextBox
    Friend WithEvents _txtReport_12 As System.Windows.Forms.TextBox
    Friend WithEvents _txtReport_9 As System.Windows.Forms.TextBox
    Friend WithEvents _txtReport_11 As System.Windows.Forms.TextBox
    Friend WithEvents _txtReport_10 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btnReturnMain As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents lblProjectName As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblAbout As System.Windows.Forms.LinkLabel
    Friend WithEvents lblHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents picTitle As System.Windows.Forms.PictureBox
    Friend WithEvents PrintForm1 As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
End Class
