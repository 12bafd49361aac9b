<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P6_10A
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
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
	Public WithEvents _Label3_2 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.Panel
	Public WithEvents _chkEmpCat_7 As System.Windows.Forms.CheckBox
	Public WithEvents chkEmpCat As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
	Public WithEvents _chkEmpCat_6 As System.Windows.Forms.CheckBox
	Public WithEvents _chkEmpCat_5 As System.Windows.Forms.CheckBox
	Public WithEvents _chkEmpCat_4 As System.Windows.Forms.CheckBox
	Public WithEvents _chkEmpCat_3 As System.Windows.Forms.CheckBox
	Public WithEvents _chkEmpCat_2 As System.Windows.Forms.CheckBox
	Public WithEvents _chkEmpCat_1 As System.Windows.Forms.CheckBox
	Public WithEvents _chkEmpCat_0 As System.Windows.Forms.CheckBox
	Public WithEvents lblInd As System.Windows.Forms.Label
	Public WithEvents _Label3_3 As System.Windows.Forms.Label
	Public WithEvents LabelArray1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	Public WithEvents _Label3_6 As System.Windows.Forms.Label
	Public WithEvents _Label3_0 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(P6_10A))
        Me.pnlBackground = New System.Windows.Forms.Panel
        Me._Label3_2 = New System.Windows.Forms.Label
        Me.Frame1 = New System.Windows.Forms.Panel
        Me._chkEmpCat_7 = New System.Windows.Forms.CheckBox
        Me._chkEmpCat_6 = New System.Windows.Forms.CheckBox
        Me._chkEmpCat_5 = New System.Windows.Forms.CheckBox
        Me._chkEmpCat_4 = New System.Windows.Forms.CheckBox
        Me._chkEmpCat_3 = New System.Windows.Forms.CheckBox
        Me._chkEmpCat_2 = New System.Windows.Forms.CheckBox
        Me._chkEmpCat_1 = New System.Windows.Forms.CheckBox
        Me._chkEmpCat_0 = New System.Windows.Forms.CheckBox
        Me.lblInd = New System.Windows.Forms.Label
        Me._Label3_3 = New System.Windows.Forms.Label
        Me._Label3_6 = New System.Windows.Forms.Label
        Me._Label3_0 = New System.Windows.Forms.Label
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
        Me.LabelArray1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.chkEmpCat = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.pnlBackground.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelArray1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEmpCat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlBackground
        '
        Me.pnlBackground.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnlBackground.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.pnlBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlBackground.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBackground.Controls.Add(Me._Label3_2)
        Me.pnlBackground.Controls.Add(Me.Frame1)
        Me.pnlBackground.ForeColor = System.Drawing.Color.White
        Me.pnlBackground.Location = New System.Drawing.Point(12, 94)
        Me.pnlBackground.Name = "pnlBackground"
        Me.pnlBackground.Size = New System.Drawing.Size(990, 550)
        Me.pnlBackground.TabIndex = 1
        '
        '_Label3_2
        '
        Me._Label3_2.AutoSize = True
        Me._Label3_2.BackColor = System.Drawing.Color.Transparent
        Me._Label3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_2.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_2.ForeColor = System.Drawing.Color.Black
        Me._Label3_2.Location = New System.Drawing.Point(201, 31)
        Me._Label3_2.Name = "_Label3_2"
        Me._Label3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_2.Size = New System.Drawing.Size(582, 41)
        Me._Label3_2.TabIndex = 4
        Me._Label3_2.Text = "Model Calibration Preparation Unit"
        Me._Label3_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Transparent
        Me.Frame1.Controls.Add(Me._chkEmpCat_7)
        Me.Frame1.Controls.Add(Me._chkEmpCat_6)
        Me.Frame1.Controls.Add(Me._chkEmpCat_5)
        Me.Frame1.Controls.Add(Me._chkEmpCat_4)
        Me.Frame1.Controls.Add(Me._chkEmpCat_3)
        Me.Frame1.Controls.Add(Me._chkEmpCat_2)
        Me.Frame1.Controls.Add(Me._chkEmpCat_1)
        Me.Frame1.Controls.Add(Me._chkEmpCat_0)
        Me.Frame1.Controls.Add(Me.lblInd)
        Me.Frame1.Controls.Add(Me._Label3_3)
        Me.Frame1.Controls.Add(Me._Label3_6)
        Me.Frame1.Controls.Add(Me._Label3_0)
        Me.Frame1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.Color.White
        Me.Frame1.Location = New System.Drawing.Point(152, 89)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(685, 402)
        Me.Frame1.TabIndex = 1
        '
        '_chkEmpCat_7
        '
        Me._chkEmpCat_7.AutoSize = True
        Me._chkEmpCat_7.BackColor = System.Drawing.Color.Transparent
        Me._chkEmpCat_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkEmpCat_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkEmpCat_7.ForeColor = System.Drawing.Color.White
        Me.chkEmpCat.SetIndex(Me._chkEmpCat_7, CType(7, Short))
        Me._chkEmpCat_7.Location = New System.Drawing.Point(462, 336)
        Me._chkEmpCat_7.Name = "_chkEmpCat_7"
        Me._chkEmpCat_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkEmpCat_7.Size = New System.Drawing.Size(72, 23)
        Me._chkEmpCat_7.TabIndex = 16
        Me._chkEmpCat_7.Text = "NULL"
        Me._chkEmpCat_7.UseVisualStyleBackColor = False
        Me._chkEmpCat_7.Visible = False
        '
        '_chkEmpCat_6
        '
        Me._chkEmpCat_6.AutoSize = True
        Me._chkEmpCat_6.BackColor = System.Drawing.Color.Transparent
        Me._chkEmpCat_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkEmpCat_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkEmpCat_6.ForeColor = System.Drawing.Color.White
        Me.chkEmpCat.SetIndex(Me._chkEmpCat_6, CType(6, Short))
        Me._chkEmpCat_6.Location = New System.Drawing.Point(462, 288)
        Me._chkEmpCat_6.Name = "_chkEmpCat_6"
        Me._chkEmpCat_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkEmpCat_6.Size = New System.Drawing.Size(72, 23)
        Me._chkEmpCat_6.TabIndex = 15
        Me._chkEmpCat_6.Text = "NULL"
        Me._chkEmpCat_6.UseVisualStyleBackColor = False
        Me._chkEmpCat_6.Visible = False
        '
        '_chkEmpCat_5
        '
        Me._chkEmpCat_5.AutoSize = True
        Me._chkEmpCat_5.BackColor = System.Drawing.Color.Transparent
        Me._chkEmpCat_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkEmpCat_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkEmpCat_5.ForeColor = System.Drawing.Color.White
        Me.chkEmpCat.SetIndex(Me._chkEmpCat_5, CType(5, Short))
        Me._chkEmpCat_5.Location = New System.Drawing.Point(462, 240)
        Me._chkEmpCat_5.Name = "_chkEmpCat_5"
        Me._chkEmpCat_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkEmpCat_5.Size = New System.Drawing.Size(72, 23)
        Me._chkEmpCat_5.TabIndex = 14
        Me._chkEmpCat_5.Text = "NULL"
        Me._chkEmpCat_5.UseVisualStyleBackColor = False
        Me._chkEmpCat_5.Visible = False
        '
        '_chkEmpCat_4
        '
        Me._chkEmpCat_4.AutoSize = True
        Me._chkEmpCat_4.BackColor = System.Drawing.Color.Transparent
        Me._chkEmpCat_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkEmpCat_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkEmpCat_4.ForeColor = System.Drawing.Color.White
        Me.chkEmpCat.SetIndex(Me._chkEmpCat_4, CType(4, Short))
        Me._chkEmpCat_4.Location = New System.Drawing.Point(462, 192)
        Me._chkEmpCat_4.Name = "_chkEmpCat_4"
        Me._chkEmpCat_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkEmpCat_4.Size = New System.Drawing.Size(72, 23)
        Me._chkEmpCat_4.TabIndex = 13
        Me._chkEmpCat_4.Text = "NULL"
        Me._chkEmpCat_4.UseVisualStyleBackColor = False
        Me._chkEmpCat_4.Visible = False
        '
        '_chkEmpCat_3
        '
        Me._chkEmpCat_3.AutoSize = True
        Me._chkEmpCat_3.BackColor = System.Drawing.Color.Transparent
        Me._chkEmpCat_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkEmpCat_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkEmpCat_3.ForeColor = System.Drawing.Color.White
        Me.chkEmpCat.SetIndex(Me._chkEmpCat_3, CType(3, Short))
        Me._chkEmpCat_3.Location = New System.Drawing.Point(150, 336)
        Me._chkEmpCat_3.Name = "_chkEmpCat_3"
        Me._chkEmpCat_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkEmpCat_3.Size = New System.Drawing.Size(72, 23)
        Me._chkEmpCat_3.TabIndex = 12
        Me._chkEmpCat_3.Text = "NULL"
        Me._chkEmpCat_3.UseVisualStyleBackColor = False
        Me._chkEmpCat_3.Visible = False
        '
        '_chkEmpCat_2
        '
        Me._chkEmpCat_2.AutoSize = True
        Me._chkEmpCat_2.BackColor = System.Drawing.Color.Transparent
        Me._chkEmpCat_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkEmpCat_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkEmpCat_2.ForeColor = System.Drawing.Color.White
        Me.chkEmpCat.SetIndex(Me._chkEmpCat_2, CType(2, Short))
        Me._chkEmpCat_2.Location = New System.Drawing.Point(150, 288)
        Me._chkEmpCat_2.Name = "_chkEmpCat_2"
        Me._chkEmpCat_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkEmpCat_2.Size = New System.Drawing.Size(72, 23)
        Me._chkEmpCat_2.TabIndex = 11
        Me._chkEmpCat_2.Text = "NULL"
        Me._chkEmpCat_2.UseVisualStyleBackColor = False
        Me._chkEmpCat_2.Visible = False
        '
        '_chkEmpCat_1
        '
        Me._chkEmpCat_1.AutoSize = True
        Me._chkEmpCat_1.BackColor = System.Drawing.Color.Transparent
        Me._chkEmpCat_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkEmpCat_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkEmpCat_1.ForeColor = System.Drawing.Color.White
        Me.chkEmpCat.SetIndex(Me._chkEmpCat_1, CType(1, Short))
        Me._chkEmpCat_1.Location = New System.Drawing.Point(150, 240)
        Me._chkEmpCat_1.Name = "_chkEmpCat_1"
        Me._chkEmpCat_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkEmpCat_1.Size = New System.Drawing.Size(72, 23)
        Me._chkEmpCat_1.TabIndex = 10
        Me._chkEmpCat_1.Text = "NULL"
        Me._chkEmpCat_1.UseVisualStyleBackColor = False
        Me._chkEmpCat_1.Visible = False
        '
        '_chkEmpCat_0
        '
        Me._chkEmpCat_0.AutoSize = True
        Me._chkEmpCat_0.BackColor = System.Drawing.Color.Transparent
        Me._chkEmpCat_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkEmpCat_0.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkEmpCat_0.ForeColor = System.Drawing.Color.White
        Me.chkEmpCat.SetIndex(Me._chkEmpCat_0, CType(0, Short))
        Me._chkEmpCat_0.Location = New System.Drawing.Point(150, 192)
        Me._chkEmpCat_0.Name = "_chkEmpCat_0"
        Me._chkEmpCat_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkEmpCat_0.Size = New System.Drawing.Size(72, 23)
        Me._chkEmpCat_0.TabIndex = 9
        Me._chkEmpCat_0.Text = "NULL"
        Me._chkEmpCat_0.UseVisualStyleBackColor = False
        Me._chkEmpCat_0.Visible = False
        '
        'lblInd
        '
        Me.lblInd.AutoSize = True
        Me.lblInd.BackColor = System.Drawing.Color.Transparent
        Me.lblInd.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInd.Font = New System.Drawing.Font("Arial", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInd.ForeColor = System.Drawing.Color.Goldenrod
        Me.lblInd.Location = New System.Drawing.Point(361, 80)
        Me.lblInd.Name = "lblInd"
        Me.lblInd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInd.Size = New System.Drawing.Size(70, 24)
        Me.lblInd.TabIndex = 17
        Me.lblInd.Text = "basic."
        Me.lblInd.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblInd.UseMnemonic = False
        '
        '_Label3_3
        '
        Me._Label3_3.AutoSize = True
        Me._Label3_3.BackColor = System.Drawing.Color.Transparent
        Me._Label3_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_3.ForeColor = System.Drawing.Color.Gainsboro
        Me.LabelArray1.SetIndex(Me._Label3_3, CType(3, Short))
        Me._Label3_3.Location = New System.Drawing.Point(230, 118)
        Me._Label3_3.Name = "_Label3_3"
        Me._Label3_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_3.Size = New System.Drawing.Size(225, 24)
        Me._Label3_3.TabIndex = 8
        Me._Label3_3.Text = "(Check all that apply.)"
        Me._Label3_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label3_6
        '
        Me._Label3_6.AutoSize = True
        Me._Label3_6.BackColor = System.Drawing.Color.Transparent
        Me._Label3_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_6.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.LabelArray1.SetIndex(Me._Label3_6, CType(6, Short))
        Me._Label3_6.Location = New System.Drawing.Point(283, 12)
        Me._Label3_6.Name = "_Label3_6"
        Me._Label3_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_6.Size = New System.Drawing.Size(119, 34)
        Me._Label3_6.TabIndex = 4
        Me._Label3_6.Text = "Lancon"
        Me._Label3_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label3_0
        '
        Me._Label3_0.AutoSize = True
        Me._Label3_0.BackColor = System.Drawing.Color.Transparent
        Me._Label3_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_0.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_0.ForeColor = System.Drawing.Color.Gainsboro
        Me.LabelArray1.SetIndex(Me._Label3_0, CType(0, Short))
        Me._Label3_0.Location = New System.Drawing.Point(107, 56)
        Me._Label3_0.Name = "_Label3_0"
        Me._Label3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_0.Size = New System.Drawing.Size(470, 48)
        Me._Label3_0.TabIndex = 1
        Me._Label3_0.Text = "Indicate which employment categories in your" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "region are basic."
        Me._Label3_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        'P6_10A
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
        Me.Name = "P6_10A"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TELUM - P6.10A"
        Me.pnlBackground.ResumeLayout(False)
        Me.pnlBackground.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelArray1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEmpCat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
