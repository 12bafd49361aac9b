Partial Class P6_57
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(P6_57))
        Me._txtReport_21.TabIndex = 32
        Me._txtReport_21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_21.Visible = False
        Me._txtReport_20.AcceptsReturn = True
        Me._txtReport_20.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_20.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_20, CType(20, Short))
        Me._txtReport_20.Location = New System.Drawing.Point(435, 69)
        Me._txtReport_20.MaxLength = 6
        Me._txtReport_20.Name = "_txtReport_20"
        Me._txtReport_20.ReadOnly = True
        Me._txtReport_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_20.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_20.TabIndex = 31
        Me._txtReport_20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_20.Visible = False
        Me._txtReport_19.AcceptsReturn = True
        Me._txtReport_19.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_19, CType(19, Short))
        Me._txtReport_19.Location = New System.Drawing.Point(363, 69)
        Me._txtReport_19.MaxLength = 6
        Me._txtReport_19.Name = "_txtReport_19"
        Me._txtReport_19.ReadOnly = True
        Me._txtReport_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_19.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_19.TabIndex = 30
        Me._txtReport_19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_19.Visible = False
        Me._txtReport_18.AcceptsReturn = True
        Me._txtReport_18.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_18.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_18, CType(18, Short))
        Me._txtReport_18.Location = New System.Drawing.Point(291, 69)
        Me._txtReport_18.MaxLength = 6
        Me._txtReport_18.Name = "_txtReport_18"
        Me._txtReport_18.ReadOnly = True
        Me._txtReport_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_18.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_18.TabIndex = 29
        Me._txtReport_18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_18.Visible = False
        Me._txtReport_17.AcceptsReturn = True
        Me._txtReport_17.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_17, CType(17, Short))
        Me._txtReport_17.Location = New System.Drawing.Point(219, 69)
        Me._txtReport_17.MaxLength = 6
        Me._txtReport_17.Name = "_txtReport_17"
        Me._txtReport_17.ReadOnly = True
        Me._txtReport_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_17.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_17.TabIndex = 28
        Me._txtReport_17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_17.Visible = False
        Me._txtReport_16.AcceptsReturn = True
        Me._txtReport_16.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_16, CType(16, Short))
        Me._txtReport_16.Location = New System.Drawing.Point(147, 69)
        Me._txtReport_16.MaxLength = 6
        Me._txtReport_16.Name = "_txtReport_16"
        Me._txtReport_16.ReadOnly = True
        Me._txtReport_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_16.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_16.TabIndex = 27
        Me._txtReport_16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_16.Visible = False
        Me._txtReport_15.AcceptsReturn = True
        Me._txtReport_15.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_15, CType(15, Short))
        Me._txtReport_15.Location = New System.Drawing.Point(651, 48)
        Me._txtReport_15.MaxLength = 6
        Me._txtReport_15.Name = "_txtReport_15"
        Me._txtReport_15.ReadOnly = True
        Me._txtReport_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_15.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_15.TabIndex = 26
        Me._txtReport_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_15.Visible = False
        Me._txtReport_14.AcceptsReturn = True
        Me._txtReport_14.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_14, CType(14, Short))
        Me._txtReport_14.Location = New System.Drawing.Point(579, 48)
        Me._txtReport_14.MaxLength = 6
        Me._txtReport_14.Name = "_txtReport_14"
        Me._txtReport_14.ReadOnly = True
        Me._txtReport_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_14.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_14.TabIndex = 25
        Me._txtReport_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_14.Visible = False
        Me._txtReport_13.AcceptsReturn = True
        Me._txtReport_13.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_13, CType(13, Short))
        Me._txtReport_13.Location = New System.Drawing.Point(507, 48)
        Me._txtReport_13.MaxLength = 6
        Me._txtReport_13.Name = "_txtReport_13"
        Me._txtReport_13.ReadOnly = True
        Me._txtReport_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_13.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_13.TabIndex = 24
        Me._txtReport_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_13.Visible = False
        Me._txtReport_12.AcceptsReturn = True
        Me._txtReport_12.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_12, CType(12, Short))
        Me._txtReport_12.Location = New System.Drawing.Point(435, 48)
        Me._txtReport_12.MaxLength = 6
        Me._txtReport_12.Name = "_txtReport_12"
        Me._txtReport_12.ReadOnly = True
        Me._txtReport_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_12.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_12.TabIndex = 23
        Me._txtReport_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_12.Visible = False
        Me._txtReport_11.AcceptsReturn = True
        Me._txtReport_11.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_11, CType(11, Short))
        Me._txtReport_11.Location = New System.Drawing.Point(363, 48)
        Me._txtReport_11.MaxLength = 6
        Me._txtReport_11.Name = "_txtReport_11"
        Me._txtReport_11.ReadOnly = True
        Me._txtReport_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_11.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_11.TabIndex = 22
        Me._txtReport_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_11.Visible = False
        Me._txtReport_10.AcceptsReturn = True
        Me._txtReport_10.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_10, CType(10, Short))
        Me._txtReport_10.Location = New System.Drawing.Point(291, 48)
        Me._txtReport_10.MaxLength = 6
        Me._txtReport_10.Name = "_txtReport_10"
        Me._txtReport_10.ReadOnly = True
        Me._txtReport_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_10.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_10.TabIndex = 21
        Me._txtReport_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_10.Visible = False
        Me._txtReport_9.AcceptsReturn = True
        Me._txtReport_9.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_9, CType(9, Short))
        Me._txtReport_9.Location = New System.Drawing.Point(219, 48)
        Me._txtReport_9.MaxLength = 6
        Me._txtReport_9.Name = "_txtReport_9"
        Me._txtReport_9.ReadOnly = True
        Me._txtReport_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_9.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_9.TabIndex = 20
        Me._txtReport_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_9.Visible = False
        Me._txtReport_8.AcceptsReturn = True
        Me._txtReport_8.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_8, CType(8, Short))
        Me._txtReport_8.Location = New System.Drawing.Point(147, 48)
        Me._txtReport_8.MaxLength = 6
        Me._txtReport_8.Name = "_txtReport_8"
        Me._txtReport_8.ReadOnly = True
        Me._txtReport_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_8.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_8.TabIndex = 19
        Me._txtReport_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_8.Visible = False
        Me._txtReport_0.AcceptsReturn = True
        Me._txtReport_0.BackColor = System.Drawing.SystemColors.Menu
        Me._txtReport_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_0, CType(0, Short))
        Me._txtReport_0.Location = New System.Drawing.Point(147, 27)
        Me._txtReport_0.MaxLength = 6
        Me._txtReport_0.Name = "_txtReport_0"
        Me._txtReport_0.ReadOnly = True
        Me._txtReport_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_0.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_0.TabIndex = 12
        Me._txtReport_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_0.Visible = False
        Me._txtReport_1.AcceptsReturn = True
        Me._txtReport_1.BackColor = System.Drawing.SystemColors.Menu
        Me._txtReport_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_1, CType(1, Short))
        Me._txtReport_1.Location = New System.Drawing.Point(219, 27)
        Me._txtReport_1.MaxLength = 6
        Me._txtReport_1.Name = "_txtReport_1"
        Me._txtReport_1.ReadOnly = True
        Me._txtReport_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_1.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_1.TabIndex = 11
        Me._txtReport_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_1.Visible = False
        Me._txtReport_2.AcceptsReturn = True
        Me._txtReport_2.BackColor = System.Drawing.SystemColors.Menu
        Me._txtReport_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_2, CType(2, Short))
        Me._txtReport_2.Location = New System.Drawing.Point(291, 27)
        Me._txtReport_2.MaxLength = 6
        Me._txtReport_2.Name = "_txtReport_2"
        Me._txtReport_2.ReadOnly = True
        Me._txtReport_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_2.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_2.TabIndex = 10
        Me._txtReport_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_2.Visible = False
        Me._txtReport_3.AcceptsReturn = True
        Me._txtReport_3.BackColor = System.Drawing.SystemColors.Menu
        Me._txtReport_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_3, CType(3, Short))
        Me._txtReport_3.Location = New System.Drawing.Point(363, 27)
        Me._txtReport_3.MaxLength = 6
        Me._txtReport_3.Name = "_txtReport_3"
        Me._txtReport_3.ReadOnly = True
        Me._txtReport_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_3.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_3.TabIndex = 9
        Me._txtReport_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_3.Visible = False
        Me._txtReport_4.AcceptsReturn = True
        Me._txtReport_4.BackColor = System.Drawing.SystemColors.Menu
        Me._txtReport_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_4, CType(4, Short))
        Me._txtReport_4.Location = New System.Drawing.Point(435, 27)
        Me._txtReport_4.MaxLength = 6
        Me._txtReport_4.Name = "_txtReport_4"
        Me._txtReport_4.ReadOnly = True
        Me._txtReport_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_4.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_4.TabIndex = 8
        Me._txtReport_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_4.Visible = False
        Me._txtReport_5.AcceptsReturn = True
        Me._txtReport_5.BackColor = System.Drawing.SystemColors.Menu
        Me._txtReport_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_5, CType(5, Short))
        Me._txtReport_5.Location = New System.Drawing.Point(507, 27)
        Me._txtReport_5.MaxLength = 6
        Me._txtReport_5.Name = "_txtReport_5"
        Me._txtReport_5.ReadOnly = True
        Me._txtReport_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_5.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_5.TabIndex = 7
        Me._txtReport_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_5.Visible = False
        Me._txtReport_6.AcceptsReturn = True
        Me._txtReport_6.BackColor = System.Drawing.SystemColors.Menu
        Me._txtReport_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_6, CType(6, Short))
        Me._txtReport_6.Location = New System.Drawing.Point(579, 27)
        Me._txtReport_6.MaxLength = 6
        Me._txtReport_6.Name = "_txtReport_6"
        Me._txtReport_6.ReadOnly = True
        Me._txtReport_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_6.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_6.TabIndex = 6
        Me._txtReport_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_6.Visible = False
        Me._txtReport_7.AcceptsReturn = True
        Me._txtReport_7.BackColor = System.Drawing.SystemColors.Menu
        Me._txtReport_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_7, CType(7, Short))
        Me._txtReport_7.Location = New System.Drawing.Point(651, 27)
        Me._txtReport_7.MaxLength = 6
        Me._txtReport_7.Name = "_txtReport_7"
        Me._txtReport_7.ReadOnly = True
        Me._txtReport_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_7.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_7.TabIndex = 5
        Me._txtReport_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_7.Visible = False
        Me._lblHH_7.BackColor = System.Drawing.SystemColors.Window
        Me._lblHH_7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblHH_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblHH_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblHH_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblHH.SetIndex(Me._lblHH_7, CType(7, Short))
        Me._lblHH_7.Location = New System.Drawing.Point(11, 384)
        Me._lblHH_7.Name = "_lblHH_7"
        Me._lblHH_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblHH_7.Size = New System.Drawing.Size(137, 43)
        Me._lblHH_7.TabIndex = 169
        Me._lblHH_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._lblHH_7.Visible = False
        Me._lblHH_6.BackColor = System.Drawing.SystemColors.Window
        Me._lblHH_6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblHH_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblHH_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblHH_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblHH.SetIndex(Me._lblHH_6, CType(6, Short))
        Me._lblHH_6.Location = New System.Drawing.Point(11, 342)
        Me._lblHH_6.Name = "_lblHH_6"
        Me._lblHH_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblHH_6.Size = New System.Drawing.Size(137, 43)
        Me._lblHH_6.TabIndex = 168
        Me._lblHH_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._lblHH_6.Visible = False
        Me._lblHH_5.BackColor = System.Drawing.SystemColors.Window
        Me._lblHH_5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblHH_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblHH_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblHH_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblHH.SetIndex(Me._lblHH_5, CType(5, Short))
        Me._lblHH_5.Location = New System.Drawing.Point(11, 300)
        Me._lblHH_5.Name = "_lblHH_5"
        Me._lblHH_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblHH_5.Size = New System.Drawing.Size(137, 43)
        Me._lblHH_5.TabIndex = 167
        Me._lblHH_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._lblHH_5.Visible = False
        Me._lblHH_4.BackColor = System.Drawing.SystemColors.Window
        Me._lblHH_4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblHH_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblHH_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblHH_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblHH.SetIndex(Me._lblHH_4, CType(4, Short))
        Me._lblHH_4.Location = New System.Drawing.Point(11, 258)
        Me._lblHH_4.Name = "_lblHH_4"
        Me._lblHH_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblHH_4.Size = New System.Drawing.Size(137, 43)
        Me._lblHH_4.TabIndex = 166
        Me._lblHH_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._lblHH_4.Visible = False
        Me._lblHH_3.BackColor = System.Drawing.SystemColors.Window
        Me._lblHH_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblHH_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblHH_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblHH_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblHH.SetIndex(Me._lblHH_3, CType(3, Short))
        Me._lblHH_3.Location = New System.Drawing.Point(11, 216)
        Me._lblHH_3.Name = "_lblHH_3"
        Me._lblHH_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblHH_3.Size = New System.Drawing.Size(137, 43)
        Me._lblHH_3.TabIndex = 165
        Me._lblHH_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._lblHH_3.Visible = False
        Me._lblHH_2.BackColor = System.Drawing.SystemColors.Window
        Me._lblHH_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblHH_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblHH_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblHH_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblHH.SetIndex(Me._lblHH_2, CType(2, Short))
        Me._lblHH_2.Location = New System.Drawing.Point(11, 174)
        Me._lblHH_2.Name = "_lblHH_2"
        Me._lblHH_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblHH_2.Size = New System.Drawing.Size(137, 43)
        Me._lblHH_2.TabIndex = 164
        Me._lblHH_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._lblHH_2.Visible = False
        Me._lblHH_1.BackColor = System.Drawing.SystemColors.Window
        Me._lblHH_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblHH_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblHH_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblHH_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblHH.SetIndex(Me._lblHH_1, CType(1, Short))
        Me._lblHH_1.Location = New System.Drawing.Point(11, 132)
        Me._lblHH_1.Name = "_lblHH_1"
        Me._lblHH_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblHH_1.Size = New System.Drawing.Size(137, 43)
        Me._lblHH_1.TabIndex = 163
        Me._lblHH_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._lblHH_1.Visible = False
        Me._lblHH_0.BackColor = System.Drawing.SystemColors.Window
        Me._lblHH_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._lblHH_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblHH_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblHH_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblHH.SetIndex(Me._lblHH_0, CType(0, Short))
        Me._lblHH_0.Location = New System.Drawing.Point(11, 90)
        Me._lblHH_0.Name = "_lblHH_0"
        Me._lblHH_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblHH_0.Size = New System.Drawing.Size(137, 43)
        Me._lblHH_0.TabIndex = 17
        Me._lblHH_0.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me._lblHH_0.Visible = False
        Me._Label3_18.BackColor = System.Drawing.Color.Transparent
        Me._Label3_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_18.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_18.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_18.Location = New System.Drawing.Point(8, 6)
        Me._Label3_18.Name = "_Label3_18"
        Me._Label3_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_18.Size = New System.Drawing.Size(129, 41)
        Me._Label3_18.TabIndex = 16
        Me._Label3_18.Text = "Attractiveness Variables"
        Me._Label3_18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label3_4.AutoSize = True
        Me._Label3_4.BackColor = System.Drawing.Color.Transparent
        Me._Label3_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_4.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_4.Location = New System.Drawing.Point(143, 6)
        Me._Label3_4.Name = "_Label3_4"
        Me._Label3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_4.Size = New System.Drawing.Size(167, 19)
        Me._Label3_4.TabIndex = 15
        Me._Label3_4.Text = "Household Category"
        Me._Label3_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me._Label3_1.BackColor = System.Drawing.SystemColors.Window
        Me._Label3_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._Label3_1.Location = New System.Drawing.Point(11, 48)
        Me._Label3_1.Name = "_Label3_1"
        Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_1.Size = New System.Drawing.Size(137, 43)
        Me._Label3_1.TabIndex = 13
        Me._Label3_1.Text = "Lag Year   Households"
        Me._Label3_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTValue.AutoSize = True
        Me.lblTValue.BackColor = System.Drawing.Color.Transparent
        Me.lblTValue.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTValue.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTValue.ForeColor = System.Drawing.Color.Goldenrod
        Me.lblTValue.Location = New System.Drawing.Point(213, 507)
        Me.lblTValue.Name = "lblTValue"
        Me.lblTValue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTValue.Size = New System.Drawing.Size(159, 19)
        Me.lblTValue.TabIndex = 177
        Me.lblTValue.Text = "Asymptotic t-values"
        Me._Label3_6.AutoSize = True
        Me._Label3_6.BackColor = System.Drawing.Color.Transparent
        Me._Label3_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_6.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_6.Location = New System.Drawing.Point(213, 507)
        Me._Label3_6.Name = "_Label3_6"
        Me._Label3_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_6.Size = New System.Drawing.Size(554, 19)
        Me._Label3_6.TabIndex = 178
        Me._Label3_6.Text = "Asymptotic t-values appear in parentheses below each parameter value."
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(198, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(593, 41)
        Me.Label4.TabIndex = 176
        Me.Label4.Text = "Analysis of Results for Households"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblEmp.AutoSize = True
        Me.lblEmp.BackColor = System.Drawing.Color.Transparent
        Me.lblEmp.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEmp.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.lblEmp.Location = New System.Drawing.Point(150, 40)
        Me.lblEmp.Name = "lblEmp"
        Me.lblEmp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEmp.Size = New System.Drawing.Size(689, 34)
        Me.lblEmp.TabIndex = 14
        Me.lblEmp.Text = "Household-to-Household Location Determinants"
        Me.lblEmp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.PrintForm.DocumentName = "document"
        Me.PrintForm.Form = Me
        Me.PrintForm.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm.PrinterSettings = CType(resources.GetObject("PrintForm.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm.PrintFileName = Nothing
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
        Me.ToolTipTelum.SetToolTip(Me.btnNext, "Click to move to the next screen")
        Me.btnNext.UseVisualStyleBackColor = False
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
        Me.ToolTipTelum.SetToolTip(Me.btnExit, "Click to exit TELUM")
        Me.btnExit.UseVisualStyleBackColor = False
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
        Me.ToolTipTelum.SetToolTip(Me.btnPrint, "Click to print the screen")
        Me.btnPrint.UseVisualStyleBackColor = False
        Me.btnReturnMain.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnReturnMain.BackColor = System.Drawing.Color.Transparent
        Me.btnReturnMain.BackgroundImage = My.Resources.Resources.main_menu_off
        Me.btnReturnMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnReturnMain.FlatAppearance.BorderSize = 0
        Me.btnReturnMain.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnReturnMain.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnReturnMain.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReturnMain.Location = New System.Drawing.Point(514, 656)
        Me.btnReturnMain.Name = "btnReturnMain"
        Me.btnReturnMain.Size = New System.Drawing.Size(200, 43)
        Me.btnReturnMain.TabIndex = 4
        Me.ToolTipTelum.SetToolTip(Me.btnReturnMain, "Click to move back to the main screen")
        Me.btnReturnMain.UseVisualStyleBackColor = False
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
        Me.ToolTipTelum.SetToolTip(Me.btnOK, "Click to complete the task")
        Me.btnOK.UseVisualStyleBackColor = False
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
        Me.ToolTipTelum.SetToolTip(Me.btnBack, "Click to go to the previous screen")
        Me.btnBack.UseVisualStyleBackColor = False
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
        Me.ToolTipTelum.SetToolTip(Me.lblProjectName, "Name of the current project you are working on.")
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(79, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(119, 20)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Current Project:"
        Me.ToolTipTelum.SetToolTip(Me.Label3, "Name of the current project you are working on.")
        Me.lblAbout.AutoSize = True
        Me.lblAbout.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbout.LinkColor = System.Drawing.Color.White
        Me.lblAbout.Location = New System.Drawing.Point(875, 5)
        Me.lblAbout.Name = "lblAbout"
        Me.lblAbout.Size = New System.Drawing.Size(43, 16)
        Me.lblAbout.TabIndex = 16
        Me.lblAbout.TabStop = True
        Me.lblAbout.Text = "About"
        Me.ToolTipTelum.SetToolTip(Me.lblAbout, "Click here to information about us")
        Me.lblHelp.AutoSize = True
        Me.lblHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHelp.LinkColor = System.Drawing.Color.White
        Me.lblHelp.Location = New System.Drawing.Point(815, 5)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(37, 16)
        Me.lblHelp.TabIndex = 17
        Me.lblHelp.TabStop = True
        Me.lblHelp.Text = "Help"
        Me.ToolTipTelum.SetToolTip(Me.lblHelp, "Click here for help")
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
        Me.picTitle.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.picTitle.Location = New System.Drawing.Point(12, 0)
        Me.picTitle.Name = "picTitle"
        Me.picTitle.Size = New System.Drawing.Size(990, 63)
        Me.picTitle.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picTitle.TabIndex = 6
        Me.picTitle.TabStop = False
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
        Me.Name = "P6_57"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TELUM - P6_57"
        Me.pnlBackground.ResumeLayout(False)
        Me.pnlBackground.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
