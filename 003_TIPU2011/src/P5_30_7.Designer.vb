<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P5_30_7
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(P5_30_7))
        Me.pnlBackground = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me._txtBottom4x4_15 = New System.Windows.Forms.TextBox
        Me._txtBottom4x4_14 = New System.Windows.Forms.TextBox
        Me._txtBottom4x4_6 = New System.Windows.Forms.TextBox
        Me._txtBottom4x4_5 = New System.Windows.Forms.TextBox
        Me._txtBottom4x4_4 = New System.Windows.Forms.TextBox
        Me._txtBottom4x4_3 = New System.Windows.Forms.TextBox
        Me._txtBottom4x4_2 = New System.Windows.Forms.TextBox
        Me._txtBottom4x4_1 = New System.Windows.Forms.TextBox
        Me._txtBottom4x4_0 = New System.Windows.Forms.TextBox
        Me._txtBottom4x4_12 = New System.Windows.Forms.TextBox
        Me._txtBottom4x4_11 = New System.Windows.Forms.TextBox
        Me._txtBottom4x4_10 = New System.Windows.Forms.TextBox
        Me._txtBottom4x4_13 = New System.Windows.Forms.TextBox
        Me._txtBottom4x4_9 = New System.Windows.Forms.TextBox
        Me._txtBottom4x4_8 = New System.Windows.Forms.TextBox
        Me._txtBottom4x4_7 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me._Label3_3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.PrintForm = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.ToolTipTelum = New System.Windows.Forms.ToolTip(Me.components)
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
        Me.txtBottom4x4 = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.pnlBackground.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBottom4x4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlBackground
        '
        Me.pnlBackground.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnlBackground.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.pnlBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlBackground.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBackground.Controls.Add(Me.Panel2)
        Me.pnlBackground.Controls.Add(Me.Label4)
        Me.pnlBackground.Controls.Add(Me._Label3_3)
        Me.pnlBackground.Controls.Add(Me.Label2)
        Me.pnlBackground.ForeColor = System.Drawing.Color.White
        Me.pnlBackground.Location = New System.Drawing.Point(12, 94)
        Me.pnlBackground.Name = "pnlBackground"
        Me.pnlBackground.Size = New System.Drawing.Size(990, 550)
        Me.pnlBackground.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me._txtBottom4x4_15)
        Me.Panel2.Controls.Add(Me._txtBottom4x4_14)
        Me.Panel2.Controls.Add(Me._txtBottom4x4_6)
        Me.Panel2.Controls.Add(Me._txtBottom4x4_5)
        Me.Panel2.Controls.Add(Me._txtBottom4x4_4)
        Me.Panel2.Controls.Add(Me._txtBottom4x4_3)
        Me.Panel2.Controls.Add(Me._txtBottom4x4_2)
        Me.Panel2.Controls.Add(Me._txtBottom4x4_1)
        Me.Panel2.Controls.Add(Me._txtBottom4x4_0)
        Me.Panel2.Controls.Add(Me._txtBottom4x4_12)
        Me.Panel2.Controls.Add(Me._txtBottom4x4_11)
        Me.Panel2.Controls.Add(Me._txtBottom4x4_10)
        Me.Panel2.Controls.Add(Me._txtBottom4x4_13)
        Me.Panel2.Controls.Add(Me._txtBottom4x4_9)
        Me.Panel2.Controls.Add(Me._txtBottom4x4_8)
        Me.Panel2.Controls.Add(Me._txtBottom4x4_7)
        Me.Panel2.Location = New System.Drawing.Point(269, 204)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(446, 227)
        Me.Panel2.TabIndex = 0
        '
        '_txtBottom4x4_15
        '
        Me._txtBottom4x4_15.AcceptsReturn = True
        Me._txtBottom4x4_15.BackColor = System.Drawing.SystemColors.Window
        Me._txtBottom4x4_15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtBottom4x4_15.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBottom4x4_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBottom4x4.SetIndex(Me._txtBottom4x4_15, CType(15, Short))
        Me._txtBottom4x4_15.Location = New System.Drawing.Point(353, 182)
        Me._txtBottom4x4_15.MaxLength = 6
        Me._txtBottom4x4_15.Name = "_txtBottom4x4_15"
        Me._txtBottom4x4_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtBottom4x4_15.Size = New System.Drawing.Size(81, 32)
        Me._txtBottom4x4_15.TabIndex = 15
        Me._txtBottom4x4_15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtBottom4x4_14
        '
        Me._txtBottom4x4_14.AcceptsReturn = True
        Me._txtBottom4x4_14.BackColor = System.Drawing.SystemColors.Window
        Me._txtBottom4x4_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtBottom4x4_14.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBottom4x4_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBottom4x4.SetIndex(Me._txtBottom4x4_14, CType(14, Short))
        Me._txtBottom4x4_14.Location = New System.Drawing.Point(353, 126)
        Me._txtBottom4x4_14.MaxLength = 6
        Me._txtBottom4x4_14.Name = "_txtBottom4x4_14"
        Me._txtBottom4x4_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtBottom4x4_14.Size = New System.Drawing.Size(81, 32)
        Me._txtBottom4x4_14.TabIndex = 11
        Me._txtBottom4x4_14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtBottom4x4_6
        '
        Me._txtBottom4x4_6.AcceptsReturn = True
        Me._txtBottom4x4_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtBottom4x4_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtBottom4x4_6.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBottom4x4_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBottom4x4.SetIndex(Me._txtBottom4x4_6, CType(6, Short))
        Me._txtBottom4x4_6.Location = New System.Drawing.Point(129, 126)
        Me._txtBottom4x4_6.MaxLength = 6
        Me._txtBottom4x4_6.Name = "_txtBottom4x4_6"
        Me._txtBottom4x4_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtBottom4x4_6.Size = New System.Drawing.Size(81, 32)
        Me._txtBottom4x4_6.TabIndex = 9
        Me._txtBottom4x4_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtBottom4x4_5
        '
        Me._txtBottom4x4_5.AcceptsReturn = True
        Me._txtBottom4x4_5.BackColor = System.Drawing.SystemColors.Window
        Me._txtBottom4x4_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtBottom4x4_5.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBottom4x4_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBottom4x4.SetIndex(Me._txtBottom4x4_5, CType(5, Short))
        Me._txtBottom4x4_5.Location = New System.Drawing.Point(129, 70)
        Me._txtBottom4x4_5.MaxLength = 6
        Me._txtBottom4x4_5.Name = "_txtBottom4x4_5"
        Me._txtBottom4x4_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtBottom4x4_5.Size = New System.Drawing.Size(81, 32)
        Me._txtBottom4x4_5.TabIndex = 5
        Me._txtBottom4x4_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtBottom4x4_4
        '
        Me._txtBottom4x4_4.AcceptsReturn = True
        Me._txtBottom4x4_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtBottom4x4_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtBottom4x4_4.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBottom4x4_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBottom4x4.SetIndex(Me._txtBottom4x4_4, CType(4, Short))
        Me._txtBottom4x4_4.Location = New System.Drawing.Point(129, 14)
        Me._txtBottom4x4_4.MaxLength = 6
        Me._txtBottom4x4_4.Name = "_txtBottom4x4_4"
        Me._txtBottom4x4_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtBottom4x4_4.Size = New System.Drawing.Size(81, 32)
        Me._txtBottom4x4_4.TabIndex = 1
        Me._txtBottom4x4_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtBottom4x4_3
        '
        Me._txtBottom4x4_3.AcceptsReturn = True
        Me._txtBottom4x4_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtBottom4x4_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtBottom4x4_3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBottom4x4_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBottom4x4.SetIndex(Me._txtBottom4x4_3, CType(3, Short))
        Me._txtBottom4x4_3.Location = New System.Drawing.Point(17, 182)
        Me._txtBottom4x4_3.MaxLength = 6
        Me._txtBottom4x4_3.Name = "_txtBottom4x4_3"
        Me._txtBottom4x4_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtBottom4x4_3.Size = New System.Drawing.Size(81, 32)
        Me._txtBottom4x4_3.TabIndex = 12
        Me._txtBottom4x4_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtBottom4x4_2
        '
        Me._txtBottom4x4_2.AcceptsReturn = True
        Me._txtBottom4x4_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtBottom4x4_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtBottom4x4_2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBottom4x4_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBottom4x4.SetIndex(Me._txtBottom4x4_2, CType(2, Short))
        Me._txtBottom4x4_2.Location = New System.Drawing.Point(17, 126)
        Me._txtBottom4x4_2.MaxLength = 6
        Me._txtBottom4x4_2.Name = "_txtBottom4x4_2"
        Me._txtBottom4x4_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtBottom4x4_2.Size = New System.Drawing.Size(81, 32)
        Me._txtBottom4x4_2.TabIndex = 8
        Me._txtBottom4x4_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtBottom4x4_1
        '
        Me._txtBottom4x4_1.AcceptsReturn = True
        Me._txtBottom4x4_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtBottom4x4_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtBottom4x4_1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBottom4x4_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBottom4x4.SetIndex(Me._txtBottom4x4_1, CType(1, Short))
        Me._txtBottom4x4_1.Location = New System.Drawing.Point(17, 70)
        Me._txtBottom4x4_1.MaxLength = 6
        Me._txtBottom4x4_1.Name = "_txtBottom4x4_1"
        Me._txtBottom4x4_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtBottom4x4_1.Size = New System.Drawing.Size(81, 32)
        Me._txtBottom4x4_1.TabIndex = 4
        Me._txtBottom4x4_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtBottom4x4_0
        '
        Me._txtBottom4x4_0.AcceptsReturn = True
        Me._txtBottom4x4_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtBottom4x4_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtBottom4x4_0.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBottom4x4_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBottom4x4.SetIndex(Me._txtBottom4x4_0, CType(0, Short))
        Me._txtBottom4x4_0.Location = New System.Drawing.Point(17, 14)
        Me._txtBottom4x4_0.MaxLength = 6
        Me._txtBottom4x4_0.Name = "_txtBottom4x4_0"
        Me._txtBottom4x4_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtBottom4x4_0.Size = New System.Drawing.Size(81, 32)
        Me._txtBottom4x4_0.TabIndex = 0
        Me._txtBottom4x4_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtBottom4x4_12
        '
        Me._txtBottom4x4_12.AcceptsReturn = True
        Me._txtBottom4x4_12.BackColor = System.Drawing.SystemColors.Window
        Me._txtBottom4x4_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtBottom4x4_12.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBottom4x4_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBottom4x4.SetIndex(Me._txtBottom4x4_12, CType(12, Short))
        Me._txtBottom4x4_12.Location = New System.Drawing.Point(353, 14)
        Me._txtBottom4x4_12.MaxLength = 6
        Me._txtBottom4x4_12.Name = "_txtBottom4x4_12"
        Me._txtBottom4x4_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtBottom4x4_12.Size = New System.Drawing.Size(81, 32)
        Me._txtBottom4x4_12.TabIndex = 3
        Me._txtBottom4x4_12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtBottom4x4_11
        '
        Me._txtBottom4x4_11.AcceptsReturn = True
        Me._txtBottom4x4_11.BackColor = System.Drawing.SystemColors.Window
        Me._txtBottom4x4_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtBottom4x4_11.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBottom4x4_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBottom4x4.SetIndex(Me._txtBottom4x4_11, CType(11, Short))
        Me._txtBottom4x4_11.Location = New System.Drawing.Point(241, 182)
        Me._txtBottom4x4_11.MaxLength = 6
        Me._txtBottom4x4_11.Name = "_txtBottom4x4_11"
        Me._txtBottom4x4_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtBottom4x4_11.Size = New System.Drawing.Size(81, 32)
        Me._txtBottom4x4_11.TabIndex = 14
        Me._txtBottom4x4_11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtBottom4x4_10
        '
        Me._txtBottom4x4_10.AcceptsReturn = True
        Me._txtBottom4x4_10.BackColor = System.Drawing.SystemColors.Window
        Me._txtBottom4x4_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtBottom4x4_10.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBottom4x4_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBottom4x4.SetIndex(Me._txtBottom4x4_10, CType(10, Short))
        Me._txtBottom4x4_10.Location = New System.Drawing.Point(241, 126)
        Me._txtBottom4x4_10.MaxLength = 6
        Me._txtBottom4x4_10.Name = "_txtBottom4x4_10"
        Me._txtBottom4x4_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtBottom4x4_10.Size = New System.Drawing.Size(81, 32)
        Me._txtBottom4x4_10.TabIndex = 10
        Me._txtBottom4x4_10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtBottom4x4_13
        '
        Me._txtBottom4x4_13.AcceptsReturn = True
        Me._txtBottom4x4_13.BackColor = System.Drawing.SystemColors.Window
        Me._txtBottom4x4_13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtBottom4x4_13.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBottom4x4_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBottom4x4.SetIndex(Me._txtBottom4x4_13, CType(13, Short))
        Me._txtBottom4x4_13.Location = New System.Drawing.Point(353, 70)
        Me._txtBottom4x4_13.MaxLength = 6
        Me._txtBottom4x4_13.Name = "_txtBottom4x4_13"
        Me._txtBottom4x4_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtBottom4x4_13.Size = New System.Drawing.Size(81, 32)
        Me._txtBottom4x4_13.TabIndex = 7
        Me._txtBottom4x4_13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtBottom4x4_9
        '
        Me._txtBottom4x4_9.AcceptsReturn = True
        Me._txtBottom4x4_9.BackColor = System.Drawing.SystemColors.Window
        Me._txtBottom4x4_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtBottom4x4_9.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBottom4x4_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBottom4x4.SetIndex(Me._txtBottom4x4_9, CType(9, Short))
        Me._txtBottom4x4_9.Location = New System.Drawing.Point(241, 70)
        Me._txtBottom4x4_9.MaxLength = 6
        Me._txtBottom4x4_9.Name = "_txtBottom4x4_9"
        Me._txtBottom4x4_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtBottom4x4_9.Size = New System.Drawing.Size(81, 32)
        Me._txtBottom4x4_9.TabIndex = 6
        Me._txtBottom4x4_9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtBottom4x4_8
        '
        Me._txtBottom4x4_8.AcceptsReturn = True
        Me._txtBottom4x4_8.BackColor = System.Drawing.SystemColors.Window
        Me._txtBottom4x4_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtBottom4x4_8.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBottom4x4_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBottom4x4.SetIndex(Me._txtBottom4x4_8, CType(8, Short))
        Me._txtBottom4x4_8.Location = New System.Drawing.Point(241, 14)
        Me._txtBottom4x4_8.MaxLength = 6
        Me._txtBottom4x4_8.Name = "_txtBottom4x4_8"
        Me._txtBottom4x4_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtBottom4x4_8.Size = New System.Drawing.Size(81, 32)
        Me._txtBottom4x4_8.TabIndex = 2
        Me._txtBottom4x4_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '_txtBottom4x4_7
        '
        Me._txtBottom4x4_7.AcceptsReturn = True
        Me._txtBottom4x4_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtBottom4x4_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtBottom4x4_7.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtBottom4x4_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBottom4x4.SetIndex(Me._txtBottom4x4_7, CType(7, Short))
        Me._txtBottom4x4_7.Location = New System.Drawing.Point(129, 182)
        Me._txtBottom4x4_7.MaxLength = 6
        Me._txtBottom4x4_7.Name = "_txtBottom4x4_7"
        Me._txtBottom4x4_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtBottom4x4_7.Size = New System.Drawing.Size(81, 32)
        Me._txtBottom4x4_7.TabIndex = 13
        Me._txtBottom4x4_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(332, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(324, 41)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Travel Impedances"
        '
        '_Label3_3
        '
        Me._Label3_3.AutoSize = True
        Me._Label3_3.BackColor = System.Drawing.Color.Transparent
        Me._Label3_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_3.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_3.Location = New System.Drawing.Point(251, 140)
        Me._Label3_3.Name = "_Label3_3"
        Me._Label3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_3.Size = New System.Drawing.Size(486, 48)
        Me._Label3_3.TabIndex = 24
        Me._Label3_3.Text = "Enter the bottom right corner 4x4 of your travel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "impedance table (matrix)." & _
            ""
        Me._Label3_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(274, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(441, 34)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Bottom 4x4 Travel Impedances"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PrintForm
        '
        Me.PrintForm.DocumentName = "document"
        Me.PrintForm.Form = Me
        Me.PrintForm.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm.PrinterSettings = CType(resources.GetObject("PrintForm.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm.PrintFileName = Nothing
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
        Me.btnNext.TabIndex = 1
        Me.ToolTipTelum.SetToolTip(Me.btnNext, "Click to move to the next screen")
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
        Me.btnExit.TabIndex = 3
        Me.ToolTipTelum.SetToolTip(Me.btnExit, "Click to exit TELUM")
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
        Me.btnPrint.TabIndex = 6
        Me.ToolTipTelum.SetToolTip(Me.btnPrint, "Click to print the screen")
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
        Me.btnReturnMain.TabIndex = 5
        Me.ToolTipTelum.SetToolTip(Me.btnReturnMain, "Click to move back to the main screen")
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
        Me.btnOK.TabIndex = 4
        Me.ToolTipTelum.SetToolTip(Me.btnOK, "Click to complete the task")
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
        Me.btnBack.TabIndex = 2
        Me.ToolTipTelum.SetToolTip(Me.btnBack, "Click to go to the previous screen")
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
        Me.ToolTipTelum.SetToolTip(Me.lblProjectName, "Name of the current project you are working on.")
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
        Me.ToolTipTelum.SetToolTip(Me.Label3, "Name of the current project you are working on.")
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
        Me.ToolTipTelum.SetToolTip(Me.lblAbout, "Click here to information about us")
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
        Me.ToolTipTelum.SetToolTip(Me.lblHelp, "Click here for help")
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
        Me.Panel1.TabIndex = 7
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
        'P5_30_7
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
        Me.Name = "P5_30_7"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TELUM - P5.30.7"
        Me.pnlBackground.ResumeLayout(False)
        Me.pnlBackground.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBottom4x4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlBackground As System.Windows.Forms.Panel
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnReturnMain As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents PrintForm As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    Friend WithEvents ToolTipTelum As System.Windows.Forms.ToolTip
    Friend WithEvents lblProjectName As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents lblAbout As System.Windows.Forms.LinkLabel
    Friend WithEvents picTitle As System.Windows.Forms.PictureBox
    Public WithEvents _Label3_3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Public WithEvents _txtBottom4x4_15 As System.Windows.Forms.TextBox
    Public WithEvents txtBottom4x4 As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents _txtBottom4x4_14 As System.Windows.Forms.TextBox
    Public WithEvents _txtBottom4x4_6 As System.Windows.Forms.TextBox
    Public WithEvents _txtBottom4x4_5 As System.Windows.Forms.TextBox
    Public WithEvents _txtBottom4x4_4 As System.Windows.Forms.TextBox
    Public WithEvents _txtBottom4x4_3 As System.Windows.Forms.TextBox
    Public WithEvents _txtBottom4x4_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtBottom4x4_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtBottom4x4_0 As System.Windows.Forms.TextBox
    Public WithEvents _txtBottom4x4_12 As System.Windows.Forms.TextBox
    Public WithEvents _txtBottom4x4_11 As System.Windows.Forms.TextBox
    Public WithEvents _txtBottom4x4_10 As System.Windows.Forms.TextBox
    Public WithEvents _txtBottom4x4_13 As System.Windows.Forms.TextBox
    Public WithEvents _txtBottom4x4_9 As System.Windows.Forms.TextBox
    Public WithEvents _txtBottom4x4_8 As System.Windows.Forms.TextBox
    Public WithEvents _txtBottom4x4_7 As System.Windows.Forms.TextBox
#End Region 
End Class
