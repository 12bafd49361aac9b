<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P7_8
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(P7_8))
        Me.pnlBackground = New System.Windows.Forms.Panel
        Me._lblForecast_5 = New System.Windows.Forms.Label
        Me._lblForecast_4 = New System.Windows.Forms.Label
        Me._lblForecast_3 = New System.Windows.Forms.Label
        Me._lblForecast_2 = New System.Windows.Forms.Label
        Me._lblForecast_1 = New System.Windows.Forms.Label
        Me._lblForecast_0 = New System.Windows.Forms.Label
        Me._Image1_5 = New System.Windows.Forms.PictureBox
        Me._Image1_4 = New System.Windows.Forms.PictureBox
        Me._Image1_3 = New System.Windows.Forms.PictureBox
        Me._Image1_2 = New System.Windows.Forms.PictureBox
        Me._Image1_1 = New System.Windows.Forms.PictureBox
        Me._Image1_0 = New System.Windows.Forms.PictureBox
        Me.btnGO = New System.Windows.Forms.Button
        Me.lblPolicy = New System.Windows.Forms.Label
        Me._Label3_2 = New System.Windows.Forms.Label
        Me._Label3_1 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.PrintForm = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.ToolTipTelum = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblProjectName = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblAbout = New System.Windows.Forms.LinkLabel
        Me.lblHelp = New System.Windows.Forms.LinkLabel
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnPrint = New System.Windows.Forms.Button
        Me.btnReturnMain = New System.Windows.Forms.Button
        Me.btnBack = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.picTitle = New System.Windows.Forms.PictureBox
        Me.Image1 = New Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray(Me.components)
        Me.lblForecast = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lbl_go_button_disable = New System.Windows.Forms.Label
        Me.pnlBackground.SuspendLayout()
        CType(Me._Image1_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image1_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image1_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image1_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image1_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._Image1_0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblForecast, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlBackground
        '
        Me.pnlBackground.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnlBackground.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.pnlBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlBackground.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBackground.Controls.Add(Me.lbl_go_button_disable)
        Me.pnlBackground.Controls.Add(Me._lblForecast_5)
        Me.pnlBackground.Controls.Add(Me._lblForecast_4)
        Me.pnlBackground.Controls.Add(Me._lblForecast_3)
        Me.pnlBackground.Controls.Add(Me._lblForecast_2)
        Me.pnlBackground.Controls.Add(Me._lblForecast_1)
        Me.pnlBackground.Controls.Add(Me._lblForecast_0)
        Me.pnlBackground.Controls.Add(Me._Image1_5)
        Me.pnlBackground.Controls.Add(Me._Image1_4)
        Me.pnlBackground.Controls.Add(Me._Image1_3)
        Me.pnlBackground.Controls.Add(Me._Image1_2)
        Me.pnlBackground.Controls.Add(Me._Image1_1)
        Me.pnlBackground.Controls.Add(Me._Image1_0)
        Me.pnlBackground.Controls.Add(Me.btnGO)
        Me.pnlBackground.Controls.Add(Me.lblPolicy)
        Me.pnlBackground.Controls.Add(Me._Label3_2)
        Me.pnlBackground.Controls.Add(Me._Label3_1)
        Me.pnlBackground.Controls.Add(Me.Label1)
        Me.pnlBackground.ForeColor = System.Drawing.Color.White
        Me.pnlBackground.Location = New System.Drawing.Point(12, 94)
        Me.pnlBackground.Name = "pnlBackground"
        Me.pnlBackground.Size = New System.Drawing.Size(990, 550)
        Me.pnlBackground.TabIndex = 1
        '
        '_lblForecast_5
        '
        Me._lblForecast_5.AutoSize = True
        Me._lblForecast_5.BackColor = System.Drawing.Color.Transparent
        Me._lblForecast_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblForecast_5.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblForecast_5.ForeColor = System.Drawing.Color.White
        Me.lblForecast.SetIndex(Me._lblForecast_5, CType(5, Short))
        Me._lblForecast_5.Location = New System.Drawing.Point(491, 499)
        Me._lblForecast_5.Name = "_lblForecast_5"
        Me._lblForecast_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblForecast_5.Size = New System.Drawing.Size(64, 24)
        Me._lblForecast_5.TabIndex = 38
        Me._lblForecast_5.Text = "NULL"
        Me._lblForecast_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_lblForecast_4
        '
        Me._lblForecast_4.AutoSize = True
        Me._lblForecast_4.BackColor = System.Drawing.Color.Transparent
        Me._lblForecast_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblForecast_4.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblForecast_4.ForeColor = System.Drawing.Color.White
        Me.lblForecast.SetIndex(Me._lblForecast_4, CType(4, Short))
        Me._lblForecast_4.Location = New System.Drawing.Point(491, 450)
        Me._lblForecast_4.Name = "_lblForecast_4"
        Me._lblForecast_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblForecast_4.Size = New System.Drawing.Size(64, 24)
        Me._lblForecast_4.TabIndex = 37
        Me._lblForecast_4.Text = "NULL"
        Me._lblForecast_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_lblForecast_3
        '
        Me._lblForecast_3.AutoSize = True
        Me._lblForecast_3.BackColor = System.Drawing.Color.Transparent
        Me._lblForecast_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblForecast_3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblForecast_3.ForeColor = System.Drawing.Color.White
        Me.lblForecast.SetIndex(Me._lblForecast_3, CType(3, Short))
        Me._lblForecast_3.Location = New System.Drawing.Point(491, 401)
        Me._lblForecast_3.Name = "_lblForecast_3"
        Me._lblForecast_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblForecast_3.Size = New System.Drawing.Size(64, 24)
        Me._lblForecast_3.TabIndex = 36
        Me._lblForecast_3.Text = "NULL"
        Me._lblForecast_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_lblForecast_2
        '
        Me._lblForecast_2.AutoSize = True
        Me._lblForecast_2.BackColor = System.Drawing.Color.Transparent
        Me._lblForecast_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblForecast_2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblForecast_2.ForeColor = System.Drawing.Color.White
        Me.lblForecast.SetIndex(Me._lblForecast_2, CType(2, Short))
        Me._lblForecast_2.Location = New System.Drawing.Point(491, 352)
        Me._lblForecast_2.Name = "_lblForecast_2"
        Me._lblForecast_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblForecast_2.Size = New System.Drawing.Size(64, 24)
        Me._lblForecast_2.TabIndex = 35
        Me._lblForecast_2.Text = "NULL"
        Me._lblForecast_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_lblForecast_1
        '
        Me._lblForecast_1.AutoSize = True
        Me._lblForecast_1.BackColor = System.Drawing.Color.Transparent
        Me._lblForecast_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblForecast_1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblForecast_1.ForeColor = System.Drawing.Color.White
        Me.lblForecast.SetIndex(Me._lblForecast_1, CType(1, Short))
        Me._lblForecast_1.Location = New System.Drawing.Point(491, 303)
        Me._lblForecast_1.Name = "_lblForecast_1"
        Me._lblForecast_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblForecast_1.Size = New System.Drawing.Size(64, 24)
        Me._lblForecast_1.TabIndex = 34
        Me._lblForecast_1.Text = "NULL"
        Me._lblForecast_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_lblForecast_0
        '
        Me._lblForecast_0.AutoSize = True
        Me._lblForecast_0.BackColor = System.Drawing.Color.Transparent
        Me._lblForecast_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblForecast_0.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblForecast_0.ForeColor = System.Drawing.Color.White
        Me.lblForecast.SetIndex(Me._lblForecast_0, CType(0, Short))
        Me._lblForecast_0.Location = New System.Drawing.Point(491, 254)
        Me._lblForecast_0.Name = "_lblForecast_0"
        Me._lblForecast_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblForecast_0.Size = New System.Drawing.Size(64, 24)
        Me._lblForecast_0.TabIndex = 33
        Me._lblForecast_0.Text = "NULL"
        Me._lblForecast_0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Image1_5
        '
        Me._Image1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_5.Enabled = False
        Me._Image1_5.Image = CType(resources.GetObject("_Image1_5.Image"), System.Drawing.Image)
        Me.Image1.SetIndex(Me._Image1_5, CType(5, Short))
        Me._Image1_5.Location = New System.Drawing.Point(434, 499)
        Me._Image1_5.Name = "_Image1_5"
        Me._Image1_5.Size = New System.Drawing.Size(23, 25)
        Me._Image1_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image1_5.TabIndex = 39
        Me._Image1_5.TabStop = False
        Me._Image1_5.Visible = False
        '
        '_Image1_4
        '
        Me._Image1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_4.Enabled = False
        Me._Image1_4.Image = CType(resources.GetObject("_Image1_4.Image"), System.Drawing.Image)
        Me.Image1.SetIndex(Me._Image1_4, CType(4, Short))
        Me._Image1_4.Location = New System.Drawing.Point(434, 450)
        Me._Image1_4.Name = "_Image1_4"
        Me._Image1_4.Size = New System.Drawing.Size(23, 25)
        Me._Image1_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image1_4.TabIndex = 40
        Me._Image1_4.TabStop = False
        Me._Image1_4.Visible = False
        '
        '_Image1_3
        '
        Me._Image1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_3.Enabled = False
        Me._Image1_3.Image = CType(resources.GetObject("_Image1_3.Image"), System.Drawing.Image)
        Me.Image1.SetIndex(Me._Image1_3, CType(3, Short))
        Me._Image1_3.Location = New System.Drawing.Point(434, 401)
        Me._Image1_3.Name = "_Image1_3"
        Me._Image1_3.Size = New System.Drawing.Size(23, 25)
        Me._Image1_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image1_3.TabIndex = 41
        Me._Image1_3.TabStop = False
        Me._Image1_3.Visible = False
        '
        '_Image1_2
        '
        Me._Image1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_2.Enabled = False
        Me._Image1_2.Image = CType(resources.GetObject("_Image1_2.Image"), System.Drawing.Image)
        Me.Image1.SetIndex(Me._Image1_2, CType(2, Short))
        Me._Image1_2.Location = New System.Drawing.Point(434, 352)
        Me._Image1_2.Name = "_Image1_2"
        Me._Image1_2.Size = New System.Drawing.Size(23, 25)
        Me._Image1_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image1_2.TabIndex = 42
        Me._Image1_2.TabStop = False
        Me._Image1_2.Visible = False
        '
        '_Image1_1
        '
        Me._Image1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_1.Enabled = False
        Me._Image1_1.Image = CType(resources.GetObject("_Image1_1.Image"), System.Drawing.Image)
        Me.Image1.SetIndex(Me._Image1_1, CType(1, Short))
        Me._Image1_1.Location = New System.Drawing.Point(434, 303)
        Me._Image1_1.Name = "_Image1_1"
        Me._Image1_1.Size = New System.Drawing.Size(23, 25)
        Me._Image1_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image1_1.TabIndex = 43
        Me._Image1_1.TabStop = False
        Me._Image1_1.Visible = False
        '
        '_Image1_0
        '
        Me._Image1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Image1_0.Enabled = False
        Me._Image1_0.Image = CType(resources.GetObject("_Image1_0.Image"), System.Drawing.Image)
        Me.Image1.SetIndex(Me._Image1_0, CType(0, Short))
        Me._Image1_0.Location = New System.Drawing.Point(434, 254)
        Me._Image1_0.Name = "_Image1_0"
        Me._Image1_0.Size = New System.Drawing.Size(23, 25)
        Me._Image1_0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me._Image1_0.TabIndex = 44
        Me._Image1_0.TabStop = False
        Me._Image1_0.Visible = False
        '
        'btnGO
        '
        Me.btnGO.BackColor = System.Drawing.Color.Transparent
        Me.btnGO.BackgroundImage = My.Resources.Resources.go_off
        Me.btnGO.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnGO.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnGO.FlatAppearance.BorderSize = 0
        Me.btnGO.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnGO.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnGO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGO.Font = New System.Drawing.Font("Times New Roman", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGO.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnGO.Location = New System.Drawing.Point(424, 150)
        Me.btnGO.Name = "btnGO"
        Me.btnGO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnGO.Size = New System.Drawing.Size(140, 43)
        Me.btnGO.TabIndex = 24
        Me.btnGO.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnGO.UseVisualStyleBackColor = False
        '
        'lblPolicy
        '
        Me.lblPolicy.BackColor = System.Drawing.Color.Transparent
        Me.lblPolicy.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPolicy.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPolicy.ForeColor = System.Drawing.Color.White
        Me.lblPolicy.Location = New System.Drawing.Point(170, 112)
        Me.lblPolicy.Name = "lblPolicy"
        Me.lblPolicy.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPolicy.Size = New System.Drawing.Size(649, 29)
        Me.lblPolicy.TabIndex = 32
        Me.lblPolicy.Text = "NULL"
        Me.lblPolicy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_Label3_2
        '
        Me._Label3_2.AutoSize = True
        Me._Label3_2.BackColor = System.Drawing.Color.Transparent
        Me._Label3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_2.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_2.ForeColor = System.Drawing.Color.Black
        Me._Label3_2.Location = New System.Drawing.Point(296, 22)
        Me._Label3_2.Name = "_Label3_2"
        Me._Label3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_2.Size = New System.Drawing.Size(397, 41)
        Me._Label3_2.TabIndex = 22
        Me._Label3_2.Text = "Model Forecasting Unit"
        Me._Label3_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label3_1
        '
        Me._Label3_1.AutoSize = True
        Me._Label3_1.BackColor = System.Drawing.Color.Transparent
        Me._Label3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(98, Byte), Integer))
        Me._Label3_1.Location = New System.Drawing.Point(167, 75)
        Me._Label3_1.Name = "_Label3_1"
        Me._Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_1.Size = New System.Drawing.Size(655, 34)
        Me._Label3_1.TabIndex = 25
        Me._Label3_1.Text = "Click on the GO button to begin your Forecast"
        Me._Label3_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label1.Location = New System.Drawing.Point(340, 204)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(309, 24)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "Future Forecast Time Periods"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PrintForm
        '
        Me.PrintForm.DocumentName = "document"
        Me.PrintForm.Form = Me
        Me.PrintForm.PrintAction = System.Drawing.Printing.PrintAction.PrintToPrinter
        Me.PrintForm.PrinterSettings = CType(resources.GetObject("PrintForm.PrinterSettings"), System.Drawing.Printing.PrinterSettings)
        Me.PrintForm.PrintFileName = Nothing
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
        'lbl_go_button_disable
        '
        Me.lbl_go_button_disable.BackColor = System.Drawing.Color.Transparent
        Me.lbl_go_button_disable.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_go_button_disable.Location = New System.Drawing.Point(2000, 2000)
        Me.lbl_go_button_disable.Name = "lbl_go_button_disable"
        Me.lbl_go_button_disable.Size = New System.Drawing.Size(584, 84)
        Me.lbl_go_button_disable.TabIndex = 45
        Me.lbl_go_button_disable.Text = "Label2"
        Me.lbl_go_button_disable.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'P7_8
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
        Me.Name = "P7_8"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TELUM - P7.8"
        Me.pnlBackground.ResumeLayout(False)
        Me.pnlBackground.PerformLayout()
        CType(Me._Image1_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image1_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image1_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image1_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image1_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._Image1_0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblForecast, System.ComponentModel.ISupportInitialize).EndInit()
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
    Public WithEvents btnGO As System.Windows.Forms.Button
    Public WithEvents lblPolicy As System.Windows.Forms.Label
    Public WithEvents _Label3_2 As System.Windows.Forms.Label
    Public WithEvents _Label3_1 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents _lblForecast_5 As System.Windows.Forms.Label
    Public WithEvents lblForecast As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents _lblForecast_4 As System.Windows.Forms.Label
    Public WithEvents _lblForecast_3 As System.Windows.Forms.Label
    Public WithEvents _lblForecast_2 As System.Windows.Forms.Label
    Public WithEvents _lblForecast_1 As System.Windows.Forms.Label
    Public WithEvents _lblForecast_0 As System.Windows.Forms.Label
    Public WithEvents _Image1_5 As System.Windows.Forms.PictureBox
    Public WithEvents Image1 As Microsoft.VisualBasic.Compatibility.VB6.PictureBoxArray
    Public WithEvents _Image1_4 As System.Windows.Forms.PictureBox
    Public WithEvents _Image1_3 As System.Windows.Forms.PictureBox
    Public WithEvents _Image1_2 As System.Windows.Forms.PictureBox
    Public WithEvents _Image1_1 As System.Windows.Forms.PictureBox
    Public WithEvents _Image1_0 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_go_button_disable As System.Windows.Forms.Label
#End Region 
End Class
