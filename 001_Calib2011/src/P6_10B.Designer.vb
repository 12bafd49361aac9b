<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class P6_10B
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
    Public WithEvents Frame1 As System.Windows.Forms.Panel
    Public WithEvents _chkHHHigh_7 As System.Windows.Forms.CheckBox
    Public WithEvents chkHHHigh As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
    Public WithEvents _chkHHHigh_6 As System.Windows.Forms.CheckBox
    Public WithEvents _chkHHHigh_5 As System.Windows.Forms.CheckBox
    Public WithEvents _chkHHHigh_4 As System.Windows.Forms.CheckBox
    Public WithEvents _chkHHHigh_3 As System.Windows.Forms.CheckBox
    Public WithEvents _chkHHHigh_2 As System.Windows.Forms.CheckBox
    Public WithEvents _chkHHHigh_1 As System.Windows.Forms.CheckBox
    Public WithEvents _chkHHHigh_0 As System.Windows.Forms.CheckBox
    Public WithEvents _chkHHLow_7 As System.Windows.Forms.CheckBox
    Public WithEvents chkHHLow As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
    Public WithEvents _chkHHLow_6 As System.Windows.Forms.CheckBox
    Public WithEvents _chkHHLow_5 As System.Windows.Forms.CheckBox
    Public WithEvents _chkHHLow_4 As System.Windows.Forms.CheckBox
    Public WithEvents _chkHHLow_3 As System.Windows.Forms.CheckBox
    Public WithEvents _chkHHLow_2 As System.Windows.Forms.CheckBox
    Public WithEvents _chkHHLow_1 As System.Windows.Forms.CheckBox
    Public WithEvents _chkHHLow_0 As System.Windows.Forms.CheckBox
    Public WithEvents Label3_1 As System.Windows.Forms.Label
    Public WithEvents LabelArray1 As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents _lblHHCat_7 As System.Windows.Forms.Label
    Public WithEvents lblHHCat As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    Public WithEvents _lblHHCat_6 As System.Windows.Forms.Label
    Public WithEvents _lblHHCat_5 As System.Windows.Forms.Label
    Public WithEvents _lblHHCat_4 As System.Windows.Forms.Label
    Public WithEvents _lblHHCat_3 As System.Windows.Forms.Label
    Public WithEvents _lblHHCat_2 As System.Windows.Forms.Label
    Public WithEvents _lblHHCat_1 As System.Windows.Forms.Label
    Public WithEvents _lblHHCat_0 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents lblHI As System.Windows.Forms.Label
    Public WithEvents lblLI As System.Windows.Forms.Label
    Public WithEvents _Label3_6 As System.Windows.Forms.Label
    Public WithEvents _Label3_0 As System.Windows.Forms.Label
    Public WithEvents _Label3_2 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(P6_10B))
        Me.pnlBackground = New System.Windows.Forms.Panel()
        Me.Frame1 = New System.Windows.Forms.Panel()
        Me._chkHHHigh_7 = New System.Windows.Forms.CheckBox()
        Me._chkHHHigh_6 = New System.Windows.Forms.CheckBox()
        Me._chkHHHigh_5 = New System.Windows.Forms.CheckBox()
        Me._chkHHHigh_4 = New System.Windows.Forms.CheckBox()
        Me._chkHHHigh_3 = New System.Windows.Forms.CheckBox()
        Me._chkHHHigh_2 = New System.Windows.Forms.CheckBox()
        Me._chkHHHigh_1 = New System.Windows.Forms.CheckBox()
        Me._chkHHHigh_0 = New System.Windows.Forms.CheckBox()
        Me._chkHHLow_7 = New System.Windows.Forms.CheckBox()
        Me._chkHHLow_6 = New System.Windows.Forms.CheckBox()
        Me._chkHHLow_5 = New System.Windows.Forms.CheckBox()
        Me._chkHHLow_4 = New System.Windows.Forms.CheckBox()
        Me._chkHHLow_3 = New System.Windows.Forms.CheckBox()
        Me._chkHHLow_2 = New System.Windows.Forms.CheckBox()
        Me._chkHHLow_1 = New System.Windows.Forms.CheckBox()
        Me._chkHHLow_0 = New System.Windows.Forms.CheckBox()
        Me.Label3_1 = New System.Windows.Forms.Label()
        Me._lblHHCat_7 = New System.Windows.Forms.Label()
        Me._lblHHCat_6 = New System.Windows.Forms.Label()
        Me._lblHHCat_5 = New System.Windows.Forms.Label()
        Me._lblHHCat_4 = New System.Windows.Forms.Label()
        Me._lblHHCat_3 = New System.Windows.Forms.Label()
        Me._lblHHCat_2 = New System.Windows.Forms.Label()
        Me._lblHHCat_1 = New System.Windows.Forms.Label()
        Me._lblHHCat_0 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblHI = New System.Windows.Forms.Label()
        Me.lblLI = New System.Windows.Forms.Label()
        Me._Label3_6 = New System.Windows.Forms.Label()
        Me._Label3_0 = New System.Windows.Forms.Label()
        Me._Label3_2 = New System.Windows.Forms.Label()
        Me.PrintForm = New Microsoft.VisualBasic.PowerPacks.Printing.PrintForm(Me.components)
        Me.ToolTipTelum = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btnReturnMain = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
        Me.lblProjectName = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblAbout = New System.Windows.Forms.LinkLabel()
        Me.lblHelp = New System.Windows.Forms.LinkLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.picTitle = New System.Windows.Forms.PictureBox()
        Me.chkHHLow = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.chkHHHigh = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.LabelArray1 = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblHHCat = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.pnlBackground.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHHLow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkHHHigh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelArray1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHHCat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlBackground
        '
        Me.pnlBackground.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnlBackground.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.pnlBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlBackground.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBackground.Controls.Add(Me.Frame1)
        Me.pnlBackground.Controls.Add(Me._Label3_2)
        Me.pnlBackground.ForeColor = System.Drawing.Color.White
        Me.pnlBackground.Location = New System.Drawing.Point(12, 94)
        Me.pnlBackground.Name = "pnlBackground"
        Me.pnlBackground.Size = New System.Drawing.Size(990, 550)
        Me.pnlBackground.TabIndex = 1
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Transparent
        Me.Frame1.Controls.Add(Me._chkHHHigh_7)
        Me.Frame1.Controls.Add(Me._chkHHHigh_6)
        Me.Frame1.Controls.Add(Me._chkHHHigh_5)
        Me.Frame1.Controls.Add(Me._chkHHHigh_4)
        Me.Frame1.Controls.Add(Me._chkHHHigh_3)
        Me.Frame1.Controls.Add(Me._chkHHHigh_2)
        Me.Frame1.Controls.Add(Me._chkHHHigh_1)
        Me.Frame1.Controls.Add(Me._chkHHHigh_0)
        Me.Frame1.Controls.Add(Me._chkHHLow_7)
        Me.Frame1.Controls.Add(Me._chkHHLow_6)
        Me.Frame1.Controls.Add(Me._chkHHLow_5)
        Me.Frame1.Controls.Add(Me._chkHHLow_4)
        Me.Frame1.Controls.Add(Me._chkHHLow_3)
        Me.Frame1.Controls.Add(Me._chkHHLow_2)
        Me.Frame1.Controls.Add(Me._chkHHLow_1)
        Me.Frame1.Controls.Add(Me._chkHHLow_0)
        Me.Frame1.Controls.Add(Me.Label3_1)
        Me.Frame1.Controls.Add(Me._lblHHCat_7)
        Me.Frame1.Controls.Add(Me._lblHHCat_6)
        Me.Frame1.Controls.Add(Me._lblHHCat_5)
        Me.Frame1.Controls.Add(Me._lblHHCat_4)
        Me.Frame1.Controls.Add(Me._lblHHCat_3)
        Me.Frame1.Controls.Add(Me._lblHHCat_2)
        Me.Frame1.Controls.Add(Me._lblHHCat_1)
        Me.Frame1.Controls.Add(Me._lblHHCat_0)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.lblHI)
        Me.Frame1.Controls.Add(Me.lblLI)
        Me.Frame1.Controls.Add(Me._Label3_6)
        Me.Frame1.Controls.Add(Me._Label3_0)
        Me.Frame1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.Color.White
        Me.Frame1.Location = New System.Drawing.Point(113, 77)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(762, 451)
        Me.Frame1.TabIndex = 4
        '
        '_chkHHHigh_7
        '
        Me._chkHHHigh_7.AutoSize = True
        Me._chkHHHigh_7.BackColor = System.Drawing.Color.Transparent
        Me._chkHHHigh_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkHHHigh_7.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkHHHigh_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHHHigh.SetIndex(Me._chkHHHigh_7, CType(7, Short))
        Me._chkHHHigh_7.Location = New System.Drawing.Point(445, 409)
        Me._chkHHHigh_7.Name = "_chkHHHigh_7"
        Me._chkHHHigh_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkHHHigh_7.Size = New System.Drawing.Size(15, 14)
        Me._chkHHHigh_7.TabIndex = 25
        Me._chkHHHigh_7.UseVisualStyleBackColor = False
        Me._chkHHHigh_7.Visible = False
        '
        '_chkHHHigh_6
        '
        Me._chkHHHigh_6.AutoSize = True
        Me._chkHHHigh_6.BackColor = System.Drawing.Color.Transparent
        Me._chkHHHigh_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkHHHigh_6.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkHHHigh_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHHHigh.SetIndex(Me._chkHHHigh_6, CType(6, Short))
        Me._chkHHHigh_6.Location = New System.Drawing.Point(445, 386)
        Me._chkHHHigh_6.Name = "_chkHHHigh_6"
        Me._chkHHHigh_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkHHHigh_6.Size = New System.Drawing.Size(15, 14)
        Me._chkHHHigh_6.TabIndex = 24
        Me._chkHHHigh_6.UseVisualStyleBackColor = False
        Me._chkHHHigh_6.Visible = False
        '
        '_chkHHHigh_5
        '
        Me._chkHHHigh_5.AutoSize = True
        Me._chkHHHigh_5.BackColor = System.Drawing.Color.Transparent
        Me._chkHHHigh_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkHHHigh_5.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkHHHigh_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHHHigh.SetIndex(Me._chkHHHigh_5, CType(5, Short))
        Me._chkHHHigh_5.Location = New System.Drawing.Point(445, 361)
        Me._chkHHHigh_5.Name = "_chkHHHigh_5"
        Me._chkHHHigh_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkHHHigh_5.Size = New System.Drawing.Size(15, 14)
        Me._chkHHHigh_5.TabIndex = 23
        Me._chkHHHigh_5.UseVisualStyleBackColor = False
        Me._chkHHHigh_5.Visible = False
        '
        '_chkHHHigh_4
        '
        Me._chkHHHigh_4.AutoSize = True
        Me._chkHHHigh_4.BackColor = System.Drawing.Color.Transparent
        Me._chkHHHigh_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkHHHigh_4.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkHHHigh_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHHHigh.SetIndex(Me._chkHHHigh_4, CType(4, Short))
        Me._chkHHHigh_4.Location = New System.Drawing.Point(445, 336)
        Me._chkHHHigh_4.Name = "_chkHHHigh_4"
        Me._chkHHHigh_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkHHHigh_4.Size = New System.Drawing.Size(15, 14)
        Me._chkHHHigh_4.TabIndex = 22
        Me._chkHHHigh_4.UseVisualStyleBackColor = False
        Me._chkHHHigh_4.Visible = False
        '
        '_chkHHHigh_3
        '
        Me._chkHHHigh_3.AutoSize = True
        Me._chkHHHigh_3.BackColor = System.Drawing.Color.Transparent
        Me._chkHHHigh_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkHHHigh_3.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkHHHigh_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHHHigh.SetIndex(Me._chkHHHigh_3, CType(3, Short))
        Me._chkHHHigh_3.Location = New System.Drawing.Point(445, 311)
        Me._chkHHHigh_3.Name = "_chkHHHigh_3"
        Me._chkHHHigh_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkHHHigh_3.Size = New System.Drawing.Size(15, 14)
        Me._chkHHHigh_3.TabIndex = 21
        Me._chkHHHigh_3.UseVisualStyleBackColor = False
        Me._chkHHHigh_3.Visible = False
        '
        '_chkHHHigh_2
        '
        Me._chkHHHigh_2.AutoSize = True
        Me._chkHHHigh_2.BackColor = System.Drawing.Color.Transparent
        Me._chkHHHigh_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkHHHigh_2.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkHHHigh_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHHHigh.SetIndex(Me._chkHHHigh_2, CType(2, Short))
        Me._chkHHHigh_2.Location = New System.Drawing.Point(445, 286)
        Me._chkHHHigh_2.Name = "_chkHHHigh_2"
        Me._chkHHHigh_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkHHHigh_2.Size = New System.Drawing.Size(15, 14)
        Me._chkHHHigh_2.TabIndex = 20
        Me._chkHHHigh_2.UseVisualStyleBackColor = False
        Me._chkHHHigh_2.Visible = False
        '
        '_chkHHHigh_1
        '
        Me._chkHHHigh_1.AutoSize = True
        Me._chkHHHigh_1.BackColor = System.Drawing.Color.Transparent
        Me._chkHHHigh_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkHHHigh_1.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkHHHigh_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHHHigh.SetIndex(Me._chkHHHigh_1, CType(1, Short))
        Me._chkHHHigh_1.Location = New System.Drawing.Point(445, 261)
        Me._chkHHHigh_1.Name = "_chkHHHigh_1"
        Me._chkHHHigh_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkHHHigh_1.Size = New System.Drawing.Size(15, 14)
        Me._chkHHHigh_1.TabIndex = 19
        Me._chkHHHigh_1.UseVisualStyleBackColor = False
        Me._chkHHHigh_1.Visible = False
        '
        '_chkHHHigh_0
        '
        Me._chkHHHigh_0.AutoSize = True
        Me._chkHHHigh_0.BackColor = System.Drawing.Color.Transparent
        Me._chkHHHigh_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkHHHigh_0.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkHHHigh_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHHHigh.SetIndex(Me._chkHHHigh_0, CType(0, Short))
        Me._chkHHHigh_0.Location = New System.Drawing.Point(445, 239)
        Me._chkHHHigh_0.Name = "_chkHHHigh_0"
        Me._chkHHHigh_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkHHHigh_0.Size = New System.Drawing.Size(15, 14)
        Me._chkHHHigh_0.TabIndex = 18
        Me._chkHHHigh_0.UseVisualStyleBackColor = False
        Me._chkHHHigh_0.Visible = False
        '
        '_chkHHLow_7
        '
        Me._chkHHLow_7.AutoSize = True
        Me._chkHHLow_7.BackColor = System.Drawing.Color.Transparent
        Me._chkHHLow_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkHHLow_7.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkHHLow_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHHLow.SetIndex(Me._chkHHLow_7, CType(7, Short))
        Me._chkHHLow_7.Location = New System.Drawing.Point(387, 409)
        Me._chkHHLow_7.Name = "_chkHHLow_7"
        Me._chkHHLow_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkHHLow_7.Size = New System.Drawing.Size(15, 14)
        Me._chkHHLow_7.TabIndex = 17
        Me._chkHHLow_7.UseVisualStyleBackColor = False
        Me._chkHHLow_7.Visible = False
        '
        '_chkHHLow_6
        '
        Me._chkHHLow_6.AutoSize = True
        Me._chkHHLow_6.BackColor = System.Drawing.Color.Transparent
        Me._chkHHLow_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkHHLow_6.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkHHLow_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHHLow.SetIndex(Me._chkHHLow_6, CType(6, Short))
        Me._chkHHLow_6.Location = New System.Drawing.Point(387, 386)
        Me._chkHHLow_6.Name = "_chkHHLow_6"
        Me._chkHHLow_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkHHLow_6.Size = New System.Drawing.Size(15, 14)
        Me._chkHHLow_6.TabIndex = 16
        Me._chkHHLow_6.UseVisualStyleBackColor = False
        Me._chkHHLow_6.Visible = False
        '
        '_chkHHLow_5
        '
        Me._chkHHLow_5.AutoSize = True
        Me._chkHHLow_5.BackColor = System.Drawing.Color.Transparent
        Me._chkHHLow_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkHHLow_5.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkHHLow_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHHLow.SetIndex(Me._chkHHLow_5, CType(5, Short))
        Me._chkHHLow_5.Location = New System.Drawing.Point(387, 361)
        Me._chkHHLow_5.Name = "_chkHHLow_5"
        Me._chkHHLow_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkHHLow_5.Size = New System.Drawing.Size(15, 14)
        Me._chkHHLow_5.TabIndex = 15
        Me._chkHHLow_5.UseVisualStyleBackColor = False
        Me._chkHHLow_5.Visible = False
        '
        '_chkHHLow_4
        '
        Me._chkHHLow_4.AutoSize = True
        Me._chkHHLow_4.BackColor = System.Drawing.Color.Transparent
        Me._chkHHLow_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkHHLow_4.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkHHLow_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHHLow.SetIndex(Me._chkHHLow_4, CType(4, Short))
        Me._chkHHLow_4.Location = New System.Drawing.Point(387, 336)
        Me._chkHHLow_4.Name = "_chkHHLow_4"
        Me._chkHHLow_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkHHLow_4.Size = New System.Drawing.Size(15, 14)
        Me._chkHHLow_4.TabIndex = 14
        Me._chkHHLow_4.UseVisualStyleBackColor = False
        Me._chkHHLow_4.Visible = False
        '
        '_chkHHLow_3
        '
        Me._chkHHLow_3.AutoSize = True
        Me._chkHHLow_3.BackColor = System.Drawing.Color.Transparent
        Me._chkHHLow_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkHHLow_3.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkHHLow_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHHLow.SetIndex(Me._chkHHLow_3, CType(3, Short))
        Me._chkHHLow_3.Location = New System.Drawing.Point(387, 311)
        Me._chkHHLow_3.Name = "_chkHHLow_3"
        Me._chkHHLow_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkHHLow_3.Size = New System.Drawing.Size(15, 14)
        Me._chkHHLow_3.TabIndex = 13
        Me._chkHHLow_3.UseVisualStyleBackColor = False
        Me._chkHHLow_3.Visible = False
        '
        '_chkHHLow_2
        '
        Me._chkHHLow_2.AutoSize = True
        Me._chkHHLow_2.BackColor = System.Drawing.Color.Transparent
        Me._chkHHLow_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkHHLow_2.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkHHLow_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHHLow.SetIndex(Me._chkHHLow_2, CType(2, Short))
        Me._chkHHLow_2.Location = New System.Drawing.Point(387, 286)
        Me._chkHHLow_2.Name = "_chkHHLow_2"
        Me._chkHHLow_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkHHLow_2.Size = New System.Drawing.Size(15, 14)
        Me._chkHHLow_2.TabIndex = 12
        Me._chkHHLow_2.UseVisualStyleBackColor = False
        Me._chkHHLow_2.Visible = False
        '
        '_chkHHLow_1
        '
        Me._chkHHLow_1.AutoSize = True
        Me._chkHHLow_1.BackColor = System.Drawing.Color.Transparent
        Me._chkHHLow_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkHHLow_1.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkHHLow_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHHLow.SetIndex(Me._chkHHLow_1, CType(1, Short))
        Me._chkHHLow_1.Location = New System.Drawing.Point(387, 261)
        Me._chkHHLow_1.Name = "_chkHHLow_1"
        Me._chkHHLow_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkHHLow_1.Size = New System.Drawing.Size(15, 14)
        Me._chkHHLow_1.TabIndex = 11
        Me._chkHHLow_1.UseVisualStyleBackColor = False
        Me._chkHHLow_1.Visible = False
        '
        '_chkHHLow_0
        '
        Me._chkHHLow_0.AutoSize = True
        Me._chkHHLow_0.BackColor = System.Drawing.Color.Transparent
        Me._chkHHLow_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkHHLow_0.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._chkHHLow_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHHLow.SetIndex(Me._chkHHLow_0, CType(0, Short))
        Me._chkHHLow_0.Location = New System.Drawing.Point(387, 239)
        Me._chkHHLow_0.Name = "_chkHHLow_0"
        Me._chkHHLow_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkHHLow_0.Size = New System.Drawing.Size(15, 14)
        Me._chkHHLow_0.TabIndex = 8
        Me._chkHHLow_0.UseVisualStyleBackColor = False
        Me._chkHHLow_0.Visible = False
        '
        'Label3_1
        '
        Me.Label3_1.BackColor = System.Drawing.Color.Transparent
        Me.Label3_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3_1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3_1.ForeColor = System.Drawing.Color.White
        Me.LabelArray1.SetIndex(Me.Label3_1, CType(1, Short))
        Me.Label3_1.Location = New System.Drawing.Point(6, 145)
        Me.Label3_1.Name = "Label3_1"
        Me.Label3_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3_1.Size = New System.Drawing.Size(751, 44)
        Me.Label3_1.TabIndex = 36
        Me.Label3_1.Text = "NULL"
        Me.Label3_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblHHCat_7
        '
        Me._lblHHCat_7.AutoSize = True
        Me._lblHHCat_7.BackColor = System.Drawing.Color.Transparent
        Me._lblHHCat_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblHHCat_7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblHHCat_7.ForeColor = System.Drawing.Color.White
        Me.lblHHCat.SetIndex(Me._lblHHCat_7, CType(7, Short))
        Me._lblHHCat_7.Location = New System.Drawing.Point(283, 404)
        Me._lblHHCat_7.Name = "_lblHHCat_7"
        Me._lblHHCat_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblHHCat_7.Size = New System.Drawing.Size(53, 19)
        Me._lblHHCat_7.TabIndex = 35
        Me._lblHHCat_7.Text = "NULL"
        '
        '_lblHHCat_6
        '
        Me._lblHHCat_6.AutoSize = True
        Me._lblHHCat_6.BackColor = System.Drawing.Color.Transparent
        Me._lblHHCat_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblHHCat_6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblHHCat_6.ForeColor = System.Drawing.Color.White
        Me.lblHHCat.SetIndex(Me._lblHHCat_6, CType(6, Short))
        Me._lblHHCat_6.Location = New System.Drawing.Point(283, 380)
        Me._lblHHCat_6.Name = "_lblHHCat_6"
        Me._lblHHCat_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblHHCat_6.Size = New System.Drawing.Size(53, 19)
        Me._lblHHCat_6.TabIndex = 34
        Me._lblHHCat_6.Text = "NULL"
        '
        '_lblHHCat_5
        '
        Me._lblHHCat_5.AutoSize = True
        Me._lblHHCat_5.BackColor = System.Drawing.Color.Transparent
        Me._lblHHCat_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblHHCat_5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblHHCat_5.ForeColor = System.Drawing.Color.White
        Me.lblHHCat.SetIndex(Me._lblHHCat_5, CType(5, Short))
        Me._lblHHCat_5.Location = New System.Drawing.Point(283, 355)
        Me._lblHHCat_5.Name = "_lblHHCat_5"
        Me._lblHHCat_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblHHCat_5.Size = New System.Drawing.Size(53, 19)
        Me._lblHHCat_5.TabIndex = 33
        Me._lblHHCat_5.Text = "NULL"
        '
        '_lblHHCat_4
        '
        Me._lblHHCat_4.AutoSize = True
        Me._lblHHCat_4.BackColor = System.Drawing.Color.Transparent
        Me._lblHHCat_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblHHCat_4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblHHCat_4.ForeColor = System.Drawing.Color.White
        Me.lblHHCat.SetIndex(Me._lblHHCat_4, CType(4, Short))
        Me._lblHHCat_4.Location = New System.Drawing.Point(283, 330)
        Me._lblHHCat_4.Name = "_lblHHCat_4"
        Me._lblHHCat_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblHHCat_4.Size = New System.Drawing.Size(53, 19)
        Me._lblHHCat_4.TabIndex = 32
        Me._lblHHCat_4.Text = "NULL"
        '
        '_lblHHCat_3
        '
        Me._lblHHCat_3.AutoSize = True
        Me._lblHHCat_3.BackColor = System.Drawing.Color.Transparent
        Me._lblHHCat_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblHHCat_3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblHHCat_3.ForeColor = System.Drawing.Color.White
        Me.lblHHCat.SetIndex(Me._lblHHCat_3, CType(3, Short))
        Me._lblHHCat_3.Location = New System.Drawing.Point(283, 305)
        Me._lblHHCat_3.Name = "_lblHHCat_3"
        Me._lblHHCat_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblHHCat_3.Size = New System.Drawing.Size(53, 19)
        Me._lblHHCat_3.TabIndex = 31
        Me._lblHHCat_3.Text = "NULL"
        '
        '_lblHHCat_2
        '
        Me._lblHHCat_2.AutoSize = True
        Me._lblHHCat_2.BackColor = System.Drawing.Color.Transparent
        Me._lblHHCat_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblHHCat_2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblHHCat_2.ForeColor = System.Drawing.Color.White
        Me.lblHHCat.SetIndex(Me._lblHHCat_2, CType(2, Short))
        Me._lblHHCat_2.Location = New System.Drawing.Point(283, 280)
        Me._lblHHCat_2.Name = "_lblHHCat_2"
        Me._lblHHCat_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblHHCat_2.Size = New System.Drawing.Size(53, 19)
        Me._lblHHCat_2.TabIndex = 30
        Me._lblHHCat_2.Text = "NULL"
        '
        '_lblHHCat_1
        '
        Me._lblHHCat_1.AutoSize = True
        Me._lblHHCat_1.BackColor = System.Drawing.Color.Transparent
        Me._lblHHCat_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblHHCat_1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblHHCat_1.ForeColor = System.Drawing.Color.White
        Me.lblHHCat.SetIndex(Me._lblHHCat_1, CType(1, Short))
        Me._lblHHCat_1.Location = New System.Drawing.Point(283, 255)
        Me._lblHHCat_1.Name = "_lblHHCat_1"
        Me._lblHHCat_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblHHCat_1.Size = New System.Drawing.Size(53, 19)
        Me._lblHHCat_1.TabIndex = 29
        Me._lblHHCat_1.Text = "NULL"
        '
        '_lblHHCat_0
        '
        Me._lblHHCat_0.AutoSize = True
        Me._lblHHCat_0.BackColor = System.Drawing.Color.Transparent
        Me._lblHHCat_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblHHCat_0.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblHHCat_0.ForeColor = System.Drawing.Color.White
        Me.lblHHCat.SetIndex(Me._lblHHCat_0, CType(0, Short))
        Me._lblHHCat_0.Location = New System.Drawing.Point(283, 233)
        Me._lblHHCat_0.Name = "_lblHHCat_0"
        Me._lblHHCat_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblHHCat_0.Size = New System.Drawing.Size(53, 19)
        Me._lblHHCat_0.TabIndex = 28
        Me._lblHHCat_0.Text = "NULL"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label6.Location = New System.Drawing.Point(425, 198)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(55, 24)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "High"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label4.Location = New System.Drawing.Point(369, 198)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(51, 24)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "Low"
        '
        'lblHI
        '
        Me.lblHI.AutoSize = True
        Me.lblHI.BackColor = System.Drawing.Color.Transparent
        Me.lblHI.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHI.Font = New System.Drawing.Font("Arial", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHI.ForeColor = System.Drawing.Color.Goldenrod
        Me.lblHI.Location = New System.Drawing.Point(224, 84)
        Me.lblHI.Name = "lblHI"
        Me.lblHI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHI.Size = New System.Drawing.Size(154, 24)
        Me.lblHI.TabIndex = 10
        Me.lblHI.Text = """high"" income"
        Me.lblHI.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblLI
        '
        Me.lblLI.AutoSize = True
        Me.lblLI.BackColor = System.Drawing.Color.Transparent
        Me.lblLI.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLI.Font = New System.Drawing.Font("Arial", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLI.ForeColor = System.Drawing.Color.Goldenrod
        Me.lblLI.Location = New System.Drawing.Point(376, 59)
        Me.lblLI.Name = "lblLI"
        Me.lblLI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLI.Size = New System.Drawing.Size(143, 24)
        Me.lblLI.TabIndex = 9
        Me.lblLI.Text = """low"" income"
        Me.lblLI.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label3_6
        '
        Me._Label3_6.AutoSize = True
        Me._Label3_6.BackColor = System.Drawing.Color.Transparent
        Me._Label3_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_6.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(98, Byte), Integer))
        Me.LabelArray1.SetIndex(Me._Label3_6, CType(6, Short))
        Me._Label3_6.Location = New System.Drawing.Point(316, 0)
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
        Me._Label3_0.Location = New System.Drawing.Point(43, 60)
        Me._Label3_0.Name = "_Label3_0"
        Me._Label3_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_0.Size = New System.Drawing.Size(667, 48)
        Me._Label3_0.TabIndex = 1
        Me._Label3_0.Text = "In Lancon we use percentage of  ""low"" income and percentage of" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & """high"" income households. "
        Me._Label3_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label3_2
        '
        Me._Label3_2.AutoSize = True
        Me._Label3_2.BackColor = System.Drawing.Color.Transparent
        Me._Label3_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_2.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_2.ForeColor = System.Drawing.Color.Black
        Me.LabelArray1.SetIndex(Me._Label3_2, CType(2, Short))
        Me._Label3_2.Location = New System.Drawing.Point(203, 11)
        Me._Label3_2.Name = "_Label3_2"
        Me._Label3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_2.Size = New System.Drawing.Size(582, 41)
        Me._Label3_2.TabIndex = 5
        Me._Label3_2.Text = "Model Calibration Preparation Unit"
        Me._Label3_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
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
        'P6_10B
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
        Me.Name = "P6_10B"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TELUM - P6.10B"
        Me.pnlBackground.ResumeLayout(False)
        Me.pnlBackground.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHHLow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkHHHigh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelArray1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHHCat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region
End Class
