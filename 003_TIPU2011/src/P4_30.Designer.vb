<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P4_30
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(P4_30))
        Me.pnlBackground = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me._Label3_15 = New System.Windows.Forms.Label
        Me.txtCorr_3 = New System.Windows.Forms.TextBox
        Me.Label3_4 = New System.Windows.Forms.Label
        Me._Label3_11 = New System.Windows.Forms.Label
        Me.Label3_5 = New System.Windows.Forms.Label
        Me.Label3_6 = New System.Windows.Forms.Label
        Me._Label3_10 = New System.Windows.Forms.Label
        Me.txtCorr_2 = New System.Windows.Forms.TextBox
        Me.Label3_7 = New System.Windows.Forms.Label
        Me.txtCorr_1 = New System.Windows.Forms.TextBox
        Me._Label3_1 = New System.Windows.Forms.Label
        Me.txtCorr_0 = New System.Windows.Forms.TextBox
        Me._Label3_9 = New System.Windows.Forms.Label
        Me._Label3_8 = New System.Windows.Forms.Label
        Me._Label3_2 = New System.Windows.Forms.Label
        Me._Label3_29 = New System.Windows.Forms.Label
        Me.lnkHiCorr = New System.Windows.Forms.Label
        Me.lnkLowCorr = New System.Windows.Forms.Label
        Me.lnkNoCorr = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lnkCorrelation = New System.Windows.Forms.Label
        Me._Label3_3 = New System.Windows.Forms.Label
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
        Me.List1 = New System.Windows.Forms.ListBox
        Me.pnlBackground.SuspendLayout()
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
        Me.pnlBackground.Controls.Add(Me.Panel2)
        Me.pnlBackground.Controls.Add(Me._Label3_29)
        Me.pnlBackground.Controls.Add(Me.lnkHiCorr)
        Me.pnlBackground.Controls.Add(Me.lnkLowCorr)
        Me.pnlBackground.Controls.Add(Me.lnkNoCorr)
        Me.pnlBackground.Controls.Add(Me.Label4)
        Me.pnlBackground.Controls.Add(Me.lnkCorrelation)
        Me.pnlBackground.Controls.Add(Me._Label3_3)
        Me.pnlBackground.ForeColor = System.Drawing.Color.White
        Me.pnlBackground.Location = New System.Drawing.Point(12, 98)
        Me.pnlBackground.Name = "pnlBackground"
        Me.pnlBackground.Size = New System.Drawing.Size(990, 550)
        Me.pnlBackground.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me._Label3_15)
        Me.Panel2.Controls.Add(Me.txtCorr_3)
        Me.Panel2.Controls.Add(Me.Label3_4)
        Me.Panel2.Controls.Add(Me._Label3_11)
        Me.Panel2.Controls.Add(Me.Label3_5)
        Me.Panel2.Controls.Add(Me.Label3_6)
        Me.Panel2.Controls.Add(Me._Label3_10)
        Me.Panel2.Controls.Add(Me.txtCorr_2)
        Me.Panel2.Controls.Add(Me.Label3_7)
        Me.Panel2.Controls.Add(Me.txtCorr_1)
        Me.Panel2.Controls.Add(Me._Label3_1)
        Me.Panel2.Controls.Add(Me.txtCorr_0)
        Me.Panel2.Controls.Add(Me._Label3_9)
        Me.Panel2.Controls.Add(Me._Label3_8)
        Me.Panel2.Controls.Add(Me._Label3_2)
        Me.Panel2.Location = New System.Drawing.Point(98, 186)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(819, 172)
        Me.Panel2.TabIndex = 58
        '
        '_Label3_15
        '
        Me._Label3_15.AutoSize = True
        Me._Label3_15.BackColor = System.Drawing.Color.Transparent
        Me._Label3_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_15.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_15.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_15.Location = New System.Drawing.Point(8, 2)
        Me._Label3_15.Name = "_Label3_15"
        Me._Label3_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_15.Size = New System.Drawing.Size(79, 19)
        Me._Label3_15.TabIndex = 54
        Me._Label3_15.Text = "Variables"
        Me._Label3_15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtCorr_3
        '
        Me.txtCorr_3.AcceptsReturn = True
        Me.txtCorr_3.BackColor = System.Drawing.SystemColors.Window
        Me.txtCorr_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCorr_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCorr_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCorr_3.Location = New System.Drawing.Point(619, 139)
        Me.txtCorr_3.MaxLength = 6
        Me.txtCorr_3.Name = "txtCorr_3"
        Me.txtCorr_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCorr_3.Size = New System.Drawing.Size(81, 22)
        Me.txtCorr_3.TabIndex = 48
        Me.txtCorr_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3_4
        '
        Me.Label3_4.AutoSize = True
        Me.Label3_4.BackColor = System.Drawing.Color.Transparent
        Me.Label3_4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3_4.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label3_4.Location = New System.Drawing.Point(8, 37)
        Me.Label3_4.Name = "Label3_4"
        Me.Label3_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3_4.Size = New System.Drawing.Size(305, 19)
        Me.Label3_4.TabIndex = 38
        Me.Label3_4.Text = "Total Current vs. Total Lag Households"
        '
        '_Label3_11
        '
        Me._Label3_11.AutoSize = True
        Me._Label3_11.BackColor = System.Drawing.Color.Transparent
        Me._Label3_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_11.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_11.Location = New System.Drawing.Point(383, 140)
        Me._Label3_11.Name = "_Label3_11"
        Me._Label3_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_11.Size = New System.Drawing.Size(84, 19)
        Me._Label3_11.TabIndex = 45
        Me._Label3_11.Text = "0.90 - 0.99"
        Me._Label3_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3_5
        '
        Me.Label3_5.AutoSize = True
        Me.Label3_5.BackColor = System.Drawing.Color.Transparent
        Me.Label3_5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3_5.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label3_5.Location = New System.Drawing.Point(8, 72)
        Me.Label3_5.Name = "Label3_5"
        Me.Label3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3_5.Size = New System.Drawing.Size(308, 19)
        Me.Label3_5.TabIndex = 39
        Me.Label3_5.Text = "Total Current vs. Total Lag Employment"
        '
        'Label3_6
        '
        Me.Label3_6.AutoSize = True
        Me.Label3_6.BackColor = System.Drawing.Color.Transparent
        Me.Label3_6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3_6.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label3_6.Location = New System.Drawing.Point(8, 107)
        Me.Label3_6.Name = "Label3_6"
        Me.Label3_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3_6.Size = New System.Drawing.Size(331, 19)
        Me.Label3_6.TabIndex = 40
        Me.Label3_6.Text = "Total Current Households vs. Employment"
        '
        '_Label3_10
        '
        Me._Label3_10.AutoSize = True
        Me._Label3_10.BackColor = System.Drawing.Color.Transparent
        Me._Label3_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_10.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_10.Location = New System.Drawing.Point(383, 107)
        Me._Label3_10.Name = "_Label3_10"
        Me._Label3_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_10.Size = New System.Drawing.Size(84, 19)
        Me._Label3_10.TabIndex = 44
        Me._Label3_10.Text = "0.30 - 0.70"
        Me._Label3_10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtCorr_2
        '
        Me.txtCorr_2.AcceptsReturn = True
        Me.txtCorr_2.BackColor = System.Drawing.SystemColors.Window
        Me.txtCorr_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCorr_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCorr_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCorr_2.Location = New System.Drawing.Point(619, 104)
        Me.txtCorr_2.MaxLength = 6
        Me.txtCorr_2.Name = "txtCorr_2"
        Me.txtCorr_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCorr_2.Size = New System.Drawing.Size(81, 22)
        Me.txtCorr_2.TabIndex = 49
        Me.txtCorr_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3_7
        '
        Me.Label3_7.AutoSize = True
        Me.Label3_7.BackColor = System.Drawing.Color.Transparent
        Me.Label3_7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3_7.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label3_7.Location = New System.Drawing.Point(8, 142)
        Me.Label3_7.Name = "Label3_7"
        Me.Label3_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3_7.Size = New System.Drawing.Size(318, 19)
        Me.Label3_7.TabIndex = 41
        Me.Label3_7.Text = "Total Current Households vs. Population"
        '
        'txtCorr_1
        '
        Me.txtCorr_1.AcceptsReturn = True
        Me.txtCorr_1.BackColor = System.Drawing.SystemColors.Window
        Me.txtCorr_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCorr_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCorr_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCorr_1.Location = New System.Drawing.Point(619, 69)
        Me.txtCorr_1.MaxLength = 6
        Me.txtCorr_1.Name = "txtCorr_1"
        Me.txtCorr_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCorr_1.Size = New System.Drawing.Size(81, 22)
        Me.txtCorr_1.TabIndex = 50
        Me.txtCorr_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label3_1
        '
        Me._Label3_1.AutoSize = True
        Me._Label3_1.BackColor = System.Drawing.Color.Transparent
        Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_1.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_1.Location = New System.Drawing.Point(328, 6)
        Me._Label3_1.Name = "_Label3_1"
        Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_1.Size = New System.Drawing.Size(181, 19)
        Me._Label3_1.TabIndex = 36
        Me._Label3_1.Text = "Expected Value Range"
        Me._Label3_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtCorr_0
        '
        Me.txtCorr_0.AcceptsReturn = True
        Me.txtCorr_0.BackColor = System.Drawing.SystemColors.Window
        Me.txtCorr_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCorr_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCorr_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCorr_0.Location = New System.Drawing.Point(619, 34)
        Me.txtCorr_0.MaxLength = 6
        Me.txtCorr_0.Name = "txtCorr_0"
        Me.txtCorr_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCorr_0.Size = New System.Drawing.Size(81, 22)
        Me.txtCorr_0.TabIndex = 51
        Me.txtCorr_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_Label3_9
        '
        Me._Label3_9.AutoSize = True
        Me._Label3_9.BackColor = System.Drawing.Color.Transparent
        Me._Label3_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_9.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_9.Location = New System.Drawing.Point(383, 72)
        Me._Label3_9.Name = "_Label3_9"
        Me._Label3_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_9.Size = New System.Drawing.Size(84, 19)
        Me._Label3_9.TabIndex = 43
        Me._Label3_9.Text = "0.70 - 0.95"
        Me._Label3_9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label3_8
        '
        Me._Label3_8.AutoSize = True
        Me._Label3_8.BackColor = System.Drawing.Color.Transparent
        Me._Label3_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_8.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_8.Location = New System.Drawing.Point(383, 37)
        Me._Label3_8.Name = "_Label3_8"
        Me._Label3_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_8.Size = New System.Drawing.Size(84, 19)
        Me._Label3_8.TabIndex = 42
        Me._Label3_8.Text = "0.70 - 0.95"
        Me._Label3_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label3_2
        '
        Me._Label3_2.AutoSize = True
        Me._Label3_2.BackColor = System.Drawing.Color.Transparent
        Me._Label3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_2.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_2.Location = New System.Drawing.Point(566, 6)
        Me._Label3_2.Name = "_Label3_2"
        Me._Label3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_2.Size = New System.Drawing.Size(203, 19)
        Me._Label3_2.TabIndex = 37
        Me._Label3_2.Text = "Computation From DOPU"
        Me._Label3_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label3_29
        '
        Me._Label3_29.AutoSize = True
        Me._Label3_29.BackColor = System.Drawing.Color.Transparent
        Me._Label3_29.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_29.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_29.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_29.Location = New System.Drawing.Point(94, 387)
        Me._Label3_29.Name = "_Label3_29"
        Me._Label3_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_29.Size = New System.Drawing.Size(409, 19)
        Me._Label3_29.TabIndex = 46
        Me._Label3_29.Text = " Comments for Computations Appearing in Red Type"
        Me._Label3_29.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lnkHiCorr
        '
        Me.lnkHiCorr.AutoSize = True
        Me.lnkHiCorr.BackColor = System.Drawing.Color.Transparent
        Me.lnkHiCorr.Cursor = System.Windows.Forms.Cursors.Default
        Me.lnkHiCorr.Font = New System.Drawing.Font("Arial", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkHiCorr.ForeColor = System.Drawing.Color.Goldenrod
        Me.lnkHiCorr.Location = New System.Drawing.Point(711, 467)
        Me.lnkHiCorr.Name = "lnkHiCorr"
        Me.lnkHiCorr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lnkHiCorr.Size = New System.Drawing.Size(172, 24)
        Me.lnkHiCorr.TabIndex = 55
        Me.lnkHiCorr.Text = "High Correlation"
        Me.lnkHiCorr.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lnkLowCorr
        '
        Me.lnkLowCorr.AutoSize = True
        Me.lnkLowCorr.BackColor = System.Drawing.Color.Transparent
        Me.lnkLowCorr.Cursor = System.Windows.Forms.Cursors.Default
        Me.lnkLowCorr.Font = New System.Drawing.Font("Arial", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkLowCorr.ForeColor = System.Drawing.Color.Goldenrod
        Me.lnkLowCorr.Location = New System.Drawing.Point(711, 443)
        Me.lnkLowCorr.Name = "lnkLowCorr"
        Me.lnkLowCorr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lnkLowCorr.Size = New System.Drawing.Size(168, 24)
        Me.lnkLowCorr.TabIndex = 56
        Me.lnkLowCorr.Text = "Low Correlation"
        Me.lnkLowCorr.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lnkNoCorr
        '
        Me.lnkNoCorr.AutoSize = True
        Me.lnkNoCorr.BackColor = System.Drawing.Color.Transparent
        Me.lnkNoCorr.Cursor = System.Windows.Forms.Cursors.Default
        Me.lnkNoCorr.Font = New System.Drawing.Font("Arial", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkNoCorr.ForeColor = System.Drawing.Color.Goldenrod
        Me.lnkNoCorr.Location = New System.Drawing.Point(711, 419)
        Me.lnkNoCorr.Name = "lnkNoCorr"
        Me.lnkNoCorr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lnkNoCorr.Size = New System.Drawing.Size(154, 24)
        Me.lnkNoCorr.TabIndex = 57
        Me.lnkNoCorr.Text = "No Correlation"
        Me.lnkNoCorr.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(237, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(516, 41)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "Data Consistency Final Report"
        '
        'lnkCorrelation
        '
        Me.lnkCorrelation.AutoSize = True
        Me.lnkCorrelation.BackColor = System.Drawing.Color.Transparent
        Me.lnkCorrelation.Cursor = System.Windows.Forms.Cursors.Default
        Me.lnkCorrelation.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkCorrelation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.lnkCorrelation.Location = New System.Drawing.Point(377, 64)
        Me.lnkCorrelation.Name = "lnkCorrelation"
        Me.lnkCorrelation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lnkCorrelation.Size = New System.Drawing.Size(242, 34)
        Me.lnkCorrelation.TabIndex = 34
        Me.lnkCorrelation.Text = "CORRELATIONS"
        Me.lnkCorrelation.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label3_3
        '
        Me._Label3_3.AutoSize = True
        Me._Label3_3.BackColor = System.Drawing.Color.Transparent
        Me._Label3_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_3.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_3.Location = New System.Drawing.Point(141, 120)
        Me._Label3_3.Name = "_Label3_3"
        Me._Label3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_3.Size = New System.Drawing.Size(704, 48)
        Me._Label3_3.TabIndex = 33
        Me._Label3_3.Text = "Correlation is a statistical tool used to assess the strength of relation" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "between " & _
            "different pairs of DOPU variables."
        Me._Label3_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        Me.btnNext.TabIndex = 0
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
        Me.btnExit.TabIndex = 2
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
        Me.btnPrint.TabIndex = 3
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
        Me.btnReturnMain.TabIndex = 4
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
        Me.btnOK.TabIndex = 5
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
        Me.btnBack.TabIndex = 1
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
        'List1
        '
        Me.List1.BackColor = System.Drawing.SystemColors.Window
        Me.List1.Cursor = System.Windows.Forms.Cursors.Default
        Me.List1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.List1.ItemHeight = 16
        Me.List1.Location = New System.Drawing.Point(111, 518)
        Me.List1.Name = "List1"
        Me.List1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List1.Size = New System.Drawing.Size(569, 84)
        Me.List1.TabIndex = 47
        '
        'P4_30
        '
        Me.AcceptButton = Me.btnNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.CancelButton = Me.btnExit
        Me.ClientSize = New System.Drawing.Size(1014, 732)
        Me.Controls.Add(Me.List1)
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
        Me.Name = "P4_30"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TELUM - P4.30"
        Me.pnlBackground.ResumeLayout(False)
        Me.pnlBackground.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).EndInit()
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
    Public WithEvents txtCorr_3 As System.Windows.Forms.TextBox
    Public WithEvents txtCorr_2 As System.Windows.Forms.TextBox
    Public WithEvents txtCorr_1 As System.Windows.Forms.TextBox
    Public WithEvents txtCorr_0 As System.Windows.Forms.TextBox
    Public WithEvents List1 As System.Windows.Forms.ListBox
    Public WithEvents lnkNoCorr As System.Windows.Forms.Label
    Public WithEvents lnkLowCorr As System.Windows.Forms.Label
    Public WithEvents lnkHiCorr As System.Windows.Forms.Label
    Public WithEvents _Label3_15 As System.Windows.Forms.Label 'variable
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents _Label3_29 As System.Windows.Forms.Label
    Public WithEvents _Label3_11 As System.Windows.Forms.Label
    Public WithEvents _Label3_10 As System.Windows.Forms.Label
    Public WithEvents Label3_7 As System.Windows.Forms.Label 'Total Current Households vs. Population
    Public WithEvents _Label3_9 As System.Windows.Forms.Label
    Public WithEvents _Label3_8 As System.Windows.Forms.Label
    Public WithEvents Label3_6 As System.Windows.Forms.Label 'Total Current Households vs. Employment
    Public WithEvents Label3_5 As System.Windows.Forms.Label
    Public WithEvents Label3_4 As System.Windows.Forms.Label
    Public WithEvents _Label3_2 As System.Windows.Forms.Label
    Public WithEvents _Label3_1 As System.Windows.Forms.Label
    Public WithEvents lnkCorrelation As System.Windows.Forms.Label
    Public WithEvents _Label3_3 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
#End Region
End Class
