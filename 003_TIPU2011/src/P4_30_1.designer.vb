Partial Class P4_30_1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(P4_30_1))
        Me.pnlBackground = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Frame2 = New System.Windows.Forms.Panel
        Me._lblCurrEmpCat_2 = New System.Windows.Forms.Label
        Me._lblLagEmpCat_0 = New System.Windows.Forms.Label
        Me._lblCurrEmpCat_7 = New System.Windows.Forms.Label
        Me._lblLagEmpCat_1 = New System.Windows.Forms.Label
        Me._lblCurrEmpCat_6 = New System.Windows.Forms.Label
        Me._txtCat_63 = New System.Windows.Forms.TextBox
        Me._lblCurrEmpCat_5 = New System.Windows.Forms.Label
        Me._lblLagEmpCat_2 = New System.Windows.Forms.Label
        Me._lblCurrEmpCat_4 = New System.Windows.Forms.Label
        Me._txtCat_55 = New System.Windows.Forms.TextBox
        Me._lblCurrEmpCat_3 = New System.Windows.Forms.Label
        Me._lblLagEmpCat_3 = New System.Windows.Forms.Label
        Me._lblCurrEmpCat_1 = New System.Windows.Forms.Label
        Me._txtCat_47 = New System.Windows.Forms.TextBox
        Me._lblCurrEmpCat_0 = New System.Windows.Forms.Label
        Me._lblLagEmpCat_4 = New System.Windows.Forms.Label
        Me._txtCat_39 = New System.Windows.Forms.TextBox
        Me._lblLagEmpCat_5 = New System.Windows.Forms.Label
        Me._txtCat_31 = New System.Windows.Forms.TextBox
        Me._lblLagEmpCat_6 = New System.Windows.Forms.Label
        Me._txtCat_23 = New System.Windows.Forms.TextBox
        Me._lblLagEmpCat_7 = New System.Windows.Forms.Label
        Me._txtCat_15 = New System.Windows.Forms.TextBox
        Me._txtCat_7 = New System.Windows.Forms.TextBox
        Me._txtCat_62 = New System.Windows.Forms.TextBox
        Me._txtCat_54 = New System.Windows.Forms.TextBox
        Me._txtCat_46 = New System.Windows.Forms.TextBox
        Me._txtCat_38 = New System.Windows.Forms.TextBox
        Me._txtCat_30 = New System.Windows.Forms.TextBox
        Me._txtCat_22 = New System.Windows.Forms.TextBox
        Me._txtCat_14 = New System.Windows.Forms.TextBox
        Me._txtCat_6 = New System.Windows.Forms.TextBox
        Me._txtCat_58 = New System.Windows.Forms.TextBox
        Me._txtCat_57 = New System.Windows.Forms.TextBox
        Me._txtCat_56 = New System.Windows.Forms.TextBox
        Me._txtCat_50 = New System.Windows.Forms.TextBox
        Me._txtCat_49 = New System.Windows.Forms.TextBox
        Me._txtCat_48 = New System.Windows.Forms.TextBox
        Me._txtCat_42 = New System.Windows.Forms.TextBox
        Me._txtCat_41 = New System.Windows.Forms.TextBox
        Me._txtCat_40 = New System.Windows.Forms.TextBox
        Me._txtCat_34 = New System.Windows.Forms.TextBox
        Me._txtCat_33 = New System.Windows.Forms.TextBox
        Me._txtCat_32 = New System.Windows.Forms.TextBox
        Me._txtCat_26 = New System.Windows.Forms.TextBox
        Me._txtCat_25 = New System.Windows.Forms.TextBox
        Me._txtCat_24 = New System.Windows.Forms.TextBox
        Me._txtCat_18 = New System.Windows.Forms.TextBox
        Me._txtCat_17 = New System.Windows.Forms.TextBox
        Me._txtCat_16 = New System.Windows.Forms.TextBox
        Me._txtCat_10 = New System.Windows.Forms.TextBox
        Me._txtCat_9 = New System.Windows.Forms.TextBox
        Me._txtCat_8 = New System.Windows.Forms.TextBox
        Me._txtCat_2 = New System.Windows.Forms.TextBox
        Me._txtCat_1 = New System.Windows.Forms.TextBox
        Me._txtCat_0 = New System.Windows.Forms.TextBox
        Me._txtCat_3 = New System.Windows.Forms.TextBox
        Me._txtCat_4 = New System.Windows.Forms.TextBox
        Me._txtCat_5 = New System.Windows.Forms.TextBox
        Me._txtCat_11 = New System.Windows.Forms.TextBox
        Me._txtCat_12 = New System.Windows.Forms.TextBox
        Me._txtCat_13 = New System.Windows.Forms.TextBox
        Me._txtCat_19 = New System.Windows.Forms.TextBox
        Me._txtCat_20 = New System.Windows.Forms.TextBox
        Me._txtCat_21 = New System.Windows.Forms.TextBox
        Me._txtCat_27 = New System.Windows.Forms.TextBox
        Me._txtCat_28 = New System.Windows.Forms.TextBox
        Me._txtCat_29 = New System.Windows.Forms.TextBox
        Me._txtCat_35 = New System.Windows.Forms.TextBox
        Me._txtCat_36 = New System.Windows.Forms.TextBox
        Me._txtCat_37 = New System.Windows.Forms.TextBox
        Me._txtCat_43 = New System.Windows.Forms.TextBox
        Me._txtCat_44 = New System.Windows.Forms.TextBox
        Me._txtCat_45 = New System.Windows.Forms.TextBox
        Me._txtCat_51 = New System.Windows.Forms.TextBox
        Me._txtCat_52 = New System.Windows.Forms.TextBox
        Me._txtCat_53 = New System.Windows.Forms.TextBox
        Me._txtCat_59 = New System.Windows.Forms.TextBox
        Me._txtCat_60 = New System.Windows.Forms.TextBox
        Me._txtCat_61 = New System.Windows.Forms.TextBox
        Me.dgvEmplCat = New System.Windows.Forms.DataGridView
        Me.List1 = New System.Windows.Forms.ListBox
        Me.lnkHiCorr = New System.Windows.Forms.Label
        Me.lnkLowCorr = New System.Windows.Forms.Label
        Me.lnkNoCorr = New System.Windows.Forms.Label
        Me._Label3_9 = New System.Windows.Forms.Label
        Me._Label3_8 = New System.Windows.Forms.Label
        Me._Label5_0 = New System.Windows.Forms.Label
        Me._Label3_41 = New System.Windows.Forms.Label
        Me._Label3_40 = New System.Windows.Forms.Label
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
        Me.txtCat = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.lblLagEmpCat = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.lblCurrEmpCat = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.pnlBackground.SuspendLayout()
        Me.Frame2.SuspendLayout()
        CType(Me.dgvEmplCat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLagEmpCat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCurrEmpCat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlBackground
        '
        Me.pnlBackground.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnlBackground.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.pnlBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlBackground.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBackground.Controls.Add(Me.Label1)
        Me.pnlBackground.Controls.Add(Me.Frame2)
        Me.pnlBackground.Controls.Add(Me.dgvEmplCat)
        Me.pnlBackground.Controls.Add(Me.List1)
        Me.pnlBackground.Controls.Add(Me.lnkHiCorr)
        Me.pnlBackground.Controls.Add(Me.lnkLowCorr)
        Me.pnlBackground.Controls.Add(Me.lnkNoCorr)
        Me.pnlBackground.Controls.Add(Me._Label3_9)
        Me.pnlBackground.Controls.Add(Me._Label3_8)
        Me.pnlBackground.Controls.Add(Me._Label5_0)
        Me.pnlBackground.Controls.Add(Me._Label3_41)
        Me.pnlBackground.Controls.Add(Me._Label3_40)
        Me.pnlBackground.ForeColor = System.Drawing.Color.White
        Me.pnlBackground.Location = New System.Drawing.Point(12, 96)
        Me.pnlBackground.Name = "pnlBackground"
        Me.pnlBackground.Size = New System.Drawing.Size(990, 550)
        Me.pnlBackground.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label1.Location = New System.Drawing.Point(110, 234)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(21, 114)
        Me.Label1.TabIndex = 167
        Me.Label1.Text = "L" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "G" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "G" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E" & Global.Microsoft.VisualBasic.ChrW(13) & _
            Global.Microsoft.VisualBasic.ChrW(10) & "D"
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.Color.Transparent
        Me.Frame2.Controls.Add(Me._lblCurrEmpCat_2)
        Me.Frame2.Controls.Add(Me._lblLagEmpCat_0)
        Me.Frame2.Controls.Add(Me._lblCurrEmpCat_7)
        Me.Frame2.Controls.Add(Me._lblLagEmpCat_1)
        Me.Frame2.Controls.Add(Me._lblCurrEmpCat_6)
        Me.Frame2.Controls.Add(Me._txtCat_63)
        Me.Frame2.Controls.Add(Me._lblCurrEmpCat_5)
        Me.Frame2.Controls.Add(Me._lblLagEmpCat_2)
        Me.Frame2.Controls.Add(Me._lblCurrEmpCat_4)
        Me.Frame2.Controls.Add(Me._txtCat_55)
        Me.Frame2.Controls.Add(Me._lblCurrEmpCat_3)
        Me.Frame2.Controls.Add(Me._lblLagEmpCat_3)
        Me.Frame2.Controls.Add(Me._lblCurrEmpCat_1)
        Me.Frame2.Controls.Add(Me._txtCat_47)
        Me.Frame2.Controls.Add(Me._lblCurrEmpCat_0)
        Me.Frame2.Controls.Add(Me._lblLagEmpCat_4)
        Me.Frame2.Controls.Add(Me._txtCat_39)
        Me.Frame2.Controls.Add(Me._lblLagEmpCat_5)
        Me.Frame2.Controls.Add(Me._txtCat_31)
        Me.Frame2.Controls.Add(Me._lblLagEmpCat_6)
        Me.Frame2.Controls.Add(Me._txtCat_23)
        Me.Frame2.Controls.Add(Me._lblLagEmpCat_7)
        Me.Frame2.Controls.Add(Me._txtCat_15)
        Me.Frame2.Controls.Add(Me._txtCat_7)
        Me.Frame2.Controls.Add(Me._txtCat_62)
        Me.Frame2.Controls.Add(Me._txtCat_54)
        Me.Frame2.Controls.Add(Me._txtCat_46)
        Me.Frame2.Controls.Add(Me._txtCat_38)
        Me.Frame2.Controls.Add(Me._txtCat_30)
        Me.Frame2.Controls.Add(Me._txtCat_22)
        Me.Frame2.Controls.Add(Me._txtCat_14)
        Me.Frame2.Controls.Add(Me._txtCat_6)
        Me.Frame2.Controls.Add(Me._txtCat_58)
        Me.Frame2.Controls.Add(Me._txtCat_57)
        Me.Frame2.Controls.Add(Me._txtCat_56)
        Me.Frame2.Controls.Add(Me._txtCat_50)
        Me.Frame2.Controls.Add(Me._txtCat_49)
        Me.Frame2.Controls.Add(Me._txtCat_48)
        Me.Frame2.Controls.Add(Me._txtCat_42)
        Me.Frame2.Controls.Add(Me._txtCat_41)
        Me.Frame2.Controls.Add(Me._txtCat_40)
        Me.Frame2.Controls.Add(Me._txtCat_34)
        Me.Frame2.Controls.Add(Me._txtCat_33)
        Me.Frame2.Controls.Add(Me._txtCat_32)
        Me.Frame2.Controls.Add(Me._txtCat_26)
        Me.Frame2.Controls.Add(Me._txtCat_25)
        Me.Frame2.Controls.Add(Me._txtCat_24)
        Me.Frame2.Controls.Add(Me._txtCat_18)
        Me.Frame2.Controls.Add(Me._txtCat_17)
        Me.Frame2.Controls.Add(Me._txtCat_16)
        Me.Frame2.Controls.Add(Me._txtCat_10)
        Me.Frame2.Controls.Add(Me._txtCat_9)
        Me.Frame2.Controls.Add(Me._txtCat_8)
        Me.Frame2.Controls.Add(Me._txtCat_2)
        Me.Frame2.Controls.Add(Me._txtCat_1)
        Me.Frame2.Controls.Add(Me._txtCat_0)
        Me.Frame2.Controls.Add(Me._txtCat_3)
        Me.Frame2.Controls.Add(Me._txtCat_4)
        Me.Frame2.Controls.Add(Me._txtCat_5)
        Me.Frame2.Controls.Add(Me._txtCat_11)
        Me.Frame2.Controls.Add(Me._txtCat_12)
        Me.Frame2.Controls.Add(Me._txtCat_13)
        Me.Frame2.Controls.Add(Me._txtCat_19)
        Me.Frame2.Controls.Add(Me._txtCat_20)
        Me.Frame2.Controls.Add(Me._txtCat_21)
        Me.Frame2.Controls.Add(Me._txtCat_27)
        Me.Frame2.Controls.Add(Me._txtCat_28)
        Me.Frame2.Controls.Add(Me._txtCat_29)
        Me.Frame2.Controls.Add(Me._txtCat_35)
        Me.Frame2.Controls.Add(Me._txtCat_36)
        Me.Frame2.Controls.Add(Me._txtCat_37)
        Me.Frame2.Controls.Add(Me._txtCat_43)
        Me.Frame2.Controls.Add(Me._txtCat_44)
        Me.Frame2.Controls.Add(Me._txtCat_45)
        Me.Frame2.Controls.Add(Me._txtCat_51)
        Me.Frame2.Controls.Add(Me._txtCat_52)
        Me.Frame2.Controls.Add(Me._txtCat_53)
        Me.Frame2.Controls.Add(Me._txtCat_59)
        Me.Frame2.Controls.Add(Me._txtCat_60)
        Me.Frame2.Controls.Add(Me._txtCat_61)
        Me.Frame2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(137, 179)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(718, 233)
        Me.Frame2.TabIndex = 166
        '
        '_lblCurrEmpCat_2
        '
        Me._lblCurrEmpCat_2.AutoSize = True
        Me._lblCurrEmpCat_2.BackColor = System.Drawing.Color.Transparent
        Me._lblCurrEmpCat_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCurrEmpCat_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblCurrEmpCat_2.ForeColor = System.Drawing.Color.White
        Me.lblCurrEmpCat.SetIndex(Me._lblCurrEmpCat_2, CType(2, Short))
        Me._lblCurrEmpCat_2.Location = New System.Drawing.Point(245, 12)
        Me._lblCurrEmpCat_2.Name = "_lblCurrEmpCat_2"
        Me._lblCurrEmpCat_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCurrEmpCat_2.Size = New System.Drawing.Size(42, 16)
        Me._lblCurrEmpCat_2.TabIndex = 174
        Me._lblCurrEmpCat_2.Text = "NULL"
        Me._lblCurrEmpCat_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblLagEmpCat_0
        '
        Me._lblLagEmpCat_0.AutoSize = True
        Me._lblLagEmpCat_0.BackColor = System.Drawing.Color.Transparent
        Me._lblLagEmpCat_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblLagEmpCat_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblLagEmpCat_0.ForeColor = System.Drawing.Color.White
        Me.lblLagEmpCat.SetIndex(Me._lblLagEmpCat_0, CType(0, Short))
        Me._lblLagEmpCat_0.Location = New System.Drawing.Point(16, 34)
        Me._lblLagEmpCat_0.Name = "_lblLagEmpCat_0"
        Me._lblLagEmpCat_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblLagEmpCat_0.Size = New System.Drawing.Size(42, 16)
        Me._lblLagEmpCat_0.TabIndex = 182
        Me._lblLagEmpCat_0.Text = "NULL"
        Me._lblLagEmpCat_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblCurrEmpCat_7
        '
        Me._lblCurrEmpCat_7.AutoSize = True
        Me._lblCurrEmpCat_7.BackColor = System.Drawing.Color.Transparent
        Me._lblCurrEmpCat_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCurrEmpCat_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblCurrEmpCat_7.ForeColor = System.Drawing.Color.White
        Me.lblCurrEmpCat.SetIndex(Me._lblCurrEmpCat_7, CType(7, Short))
        Me._lblCurrEmpCat_7.Location = New System.Drawing.Point(648, 12)
        Me._lblCurrEmpCat_7.Name = "_lblCurrEmpCat_7"
        Me._lblCurrEmpCat_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCurrEmpCat_7.Size = New System.Drawing.Size(42, 16)
        Me._lblCurrEmpCat_7.TabIndex = 173
        Me._lblCurrEmpCat_7.Text = "NULL"
        Me._lblCurrEmpCat_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblLagEmpCat_1
        '
        Me._lblLagEmpCat_1.AutoSize = True
        Me._lblLagEmpCat_1.BackColor = System.Drawing.Color.Transparent
        Me._lblLagEmpCat_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblLagEmpCat_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblLagEmpCat_1.ForeColor = System.Drawing.Color.White
        Me.lblLagEmpCat.SetIndex(Me._lblLagEmpCat_1, CType(1, Short))
        Me._lblLagEmpCat_1.Location = New System.Drawing.Point(16, 58)
        Me._lblLagEmpCat_1.Name = "_lblLagEmpCat_1"
        Me._lblLagEmpCat_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblLagEmpCat_1.Size = New System.Drawing.Size(42, 16)
        Me._lblLagEmpCat_1.TabIndex = 181
        Me._lblLagEmpCat_1.Text = "NULL"
        Me._lblLagEmpCat_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblCurrEmpCat_6
        '
        Me._lblCurrEmpCat_6.AutoSize = True
        Me._lblCurrEmpCat_6.BackColor = System.Drawing.Color.Transparent
        Me._lblCurrEmpCat_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCurrEmpCat_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblCurrEmpCat_6.ForeColor = System.Drawing.Color.White
        Me.lblCurrEmpCat.SetIndex(Me._lblCurrEmpCat_6, CType(6, Short))
        Me._lblCurrEmpCat_6.Location = New System.Drawing.Point(568, 12)
        Me._lblCurrEmpCat_6.Name = "_lblCurrEmpCat_6"
        Me._lblCurrEmpCat_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCurrEmpCat_6.Size = New System.Drawing.Size(42, 16)
        Me._lblCurrEmpCat_6.TabIndex = 172
        Me._lblCurrEmpCat_6.Text = "NULL"
        Me._lblCurrEmpCat_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_txtCat_63
        '
        Me._txtCat_63.AcceptsReturn = True
        Me._txtCat_63.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_63.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_63.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_63.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_63, CType(63, Short))
        Me._txtCat_63.Location = New System.Drawing.Point(637, 199)
        Me._txtCat_63.MaxLength = 6
        Me._txtCat_63.Name = "_txtCat_63"
        Me._txtCat_63.ReadOnly = True
        Me._txtCat_63.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_63.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_63.TabIndex = 95
        '
        '_lblCurrEmpCat_5
        '
        Me._lblCurrEmpCat_5.AutoSize = True
        Me._lblCurrEmpCat_5.BackColor = System.Drawing.Color.Transparent
        Me._lblCurrEmpCat_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCurrEmpCat_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblCurrEmpCat_5.ForeColor = System.Drawing.Color.White
        Me.lblCurrEmpCat.SetIndex(Me._lblCurrEmpCat_5, CType(5, Short))
        Me._lblCurrEmpCat_5.Location = New System.Drawing.Point(488, 12)
        Me._lblCurrEmpCat_5.Name = "_lblCurrEmpCat_5"
        Me._lblCurrEmpCat_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCurrEmpCat_5.Size = New System.Drawing.Size(42, 16)
        Me._lblCurrEmpCat_5.TabIndex = 171
        Me._lblCurrEmpCat_5.Text = "NULL"
        Me._lblCurrEmpCat_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblLagEmpCat_2
        '
        Me._lblLagEmpCat_2.AutoSize = True
        Me._lblLagEmpCat_2.BackColor = System.Drawing.Color.Transparent
        Me._lblLagEmpCat_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblLagEmpCat_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblLagEmpCat_2.ForeColor = System.Drawing.Color.White
        Me.lblLagEmpCat.SetIndex(Me._lblLagEmpCat_2, CType(2, Short))
        Me._lblLagEmpCat_2.Location = New System.Drawing.Point(16, 82)
        Me._lblLagEmpCat_2.Name = "_lblLagEmpCat_2"
        Me._lblLagEmpCat_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblLagEmpCat_2.Size = New System.Drawing.Size(42, 16)
        Me._lblLagEmpCat_2.TabIndex = 180
        Me._lblLagEmpCat_2.Text = "NULL"
        Me._lblLagEmpCat_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblCurrEmpCat_4
        '
        Me._lblCurrEmpCat_4.AutoSize = True
        Me._lblCurrEmpCat_4.BackColor = System.Drawing.Color.Transparent
        Me._lblCurrEmpCat_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCurrEmpCat_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblCurrEmpCat_4.ForeColor = System.Drawing.Color.White
        Me.lblCurrEmpCat.SetIndex(Me._lblCurrEmpCat_4, CType(4, Short))
        Me._lblCurrEmpCat_4.Location = New System.Drawing.Point(407, 12)
        Me._lblCurrEmpCat_4.Name = "_lblCurrEmpCat_4"
        Me._lblCurrEmpCat_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCurrEmpCat_4.Size = New System.Drawing.Size(42, 16)
        Me._lblCurrEmpCat_4.TabIndex = 170
        Me._lblCurrEmpCat_4.Text = "NULL"
        Me._lblCurrEmpCat_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_txtCat_55
        '
        Me._txtCat_55.AcceptsReturn = True
        Me._txtCat_55.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_55.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_55.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_55.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_55, CType(55, Short))
        Me._txtCat_55.Location = New System.Drawing.Point(637, 175)
        Me._txtCat_55.MaxLength = 6
        Me._txtCat_55.Name = "_txtCat_55"
        Me._txtCat_55.ReadOnly = True
        Me._txtCat_55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_55.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_55.TabIndex = 94
        '
        '_lblCurrEmpCat_3
        '
        Me._lblCurrEmpCat_3.AutoSize = True
        Me._lblCurrEmpCat_3.BackColor = System.Drawing.Color.Transparent
        Me._lblCurrEmpCat_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCurrEmpCat_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblCurrEmpCat_3.ForeColor = System.Drawing.Color.White
        Me.lblCurrEmpCat.SetIndex(Me._lblCurrEmpCat_3, CType(3, Short))
        Me._lblCurrEmpCat_3.Location = New System.Drawing.Point(326, 12)
        Me._lblCurrEmpCat_3.Name = "_lblCurrEmpCat_3"
        Me._lblCurrEmpCat_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCurrEmpCat_3.Size = New System.Drawing.Size(42, 16)
        Me._lblCurrEmpCat_3.TabIndex = 169
        Me._lblCurrEmpCat_3.Text = "NULL"
        Me._lblCurrEmpCat_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblLagEmpCat_3
        '
        Me._lblLagEmpCat_3.AutoSize = True
        Me._lblLagEmpCat_3.BackColor = System.Drawing.Color.Transparent
        Me._lblLagEmpCat_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblLagEmpCat_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblLagEmpCat_3.ForeColor = System.Drawing.Color.White
        Me.lblLagEmpCat.SetIndex(Me._lblLagEmpCat_3, CType(3, Short))
        Me._lblLagEmpCat_3.Location = New System.Drawing.Point(16, 106)
        Me._lblLagEmpCat_3.Name = "_lblLagEmpCat_3"
        Me._lblLagEmpCat_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblLagEmpCat_3.Size = New System.Drawing.Size(42, 16)
        Me._lblLagEmpCat_3.TabIndex = 179
        Me._lblLagEmpCat_3.Text = "NULL"
        Me._lblLagEmpCat_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblCurrEmpCat_1
        '
        Me._lblCurrEmpCat_1.AutoSize = True
        Me._lblCurrEmpCat_1.BackColor = System.Drawing.Color.Transparent
        Me._lblCurrEmpCat_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCurrEmpCat_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblCurrEmpCat_1.ForeColor = System.Drawing.Color.White
        Me.lblCurrEmpCat.SetIndex(Me._lblCurrEmpCat_1, CType(1, Short))
        Me._lblCurrEmpCat_1.Location = New System.Drawing.Point(164, 12)
        Me._lblCurrEmpCat_1.Name = "_lblCurrEmpCat_1"
        Me._lblCurrEmpCat_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCurrEmpCat_1.Size = New System.Drawing.Size(42, 16)
        Me._lblCurrEmpCat_1.TabIndex = 168
        Me._lblCurrEmpCat_1.Text = "NULL"
        Me._lblCurrEmpCat_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_txtCat_47
        '
        Me._txtCat_47.AcceptsReturn = True
        Me._txtCat_47.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_47.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_47.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_47.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_47, CType(47, Short))
        Me._txtCat_47.Location = New System.Drawing.Point(637, 151)
        Me._txtCat_47.MaxLength = 6
        Me._txtCat_47.Name = "_txtCat_47"
        Me._txtCat_47.ReadOnly = True
        Me._txtCat_47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_47.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_47.TabIndex = 93
        '
        '_lblCurrEmpCat_0
        '
        Me._lblCurrEmpCat_0.AutoSize = True
        Me._lblCurrEmpCat_0.BackColor = System.Drawing.Color.Transparent
        Me._lblCurrEmpCat_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblCurrEmpCat_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblCurrEmpCat_0.ForeColor = System.Drawing.Color.White
        Me.lblCurrEmpCat.SetIndex(Me._lblCurrEmpCat_0, CType(0, Short))
        Me._lblCurrEmpCat_0.Location = New System.Drawing.Point(83, 12)
        Me._lblCurrEmpCat_0.Name = "_lblCurrEmpCat_0"
        Me._lblCurrEmpCat_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblCurrEmpCat_0.Size = New System.Drawing.Size(42, 16)
        Me._lblCurrEmpCat_0.TabIndex = 167
        Me._lblCurrEmpCat_0.Text = "NULL"
        Me._lblCurrEmpCat_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblLagEmpCat_4
        '
        Me._lblLagEmpCat_4.AutoSize = True
        Me._lblLagEmpCat_4.BackColor = System.Drawing.Color.Transparent
        Me._lblLagEmpCat_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblLagEmpCat_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblLagEmpCat_4.ForeColor = System.Drawing.Color.White
        Me.lblLagEmpCat.SetIndex(Me._lblLagEmpCat_4, CType(4, Short))
        Me._lblLagEmpCat_4.Location = New System.Drawing.Point(16, 130)
        Me._lblLagEmpCat_4.Name = "_lblLagEmpCat_4"
        Me._lblLagEmpCat_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblLagEmpCat_4.Size = New System.Drawing.Size(42, 16)
        Me._lblLagEmpCat_4.TabIndex = 178
        Me._lblLagEmpCat_4.Text = "NULL"
        Me._lblLagEmpCat_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_txtCat_39
        '
        Me._txtCat_39.AcceptsReturn = True
        Me._txtCat_39.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_39.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_39.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_39.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_39, CType(39, Short))
        Me._txtCat_39.Location = New System.Drawing.Point(637, 127)
        Me._txtCat_39.MaxLength = 6
        Me._txtCat_39.Name = "_txtCat_39"
        Me._txtCat_39.ReadOnly = True
        Me._txtCat_39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_39.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_39.TabIndex = 92
        '
        '_lblLagEmpCat_5
        '
        Me._lblLagEmpCat_5.AutoSize = True
        Me._lblLagEmpCat_5.BackColor = System.Drawing.Color.Transparent
        Me._lblLagEmpCat_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblLagEmpCat_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblLagEmpCat_5.ForeColor = System.Drawing.Color.White
        Me.lblLagEmpCat.SetIndex(Me._lblLagEmpCat_5, CType(5, Short))
        Me._lblLagEmpCat_5.Location = New System.Drawing.Point(16, 154)
        Me._lblLagEmpCat_5.Name = "_lblLagEmpCat_5"
        Me._lblLagEmpCat_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblLagEmpCat_5.Size = New System.Drawing.Size(42, 16)
        Me._lblLagEmpCat_5.TabIndex = 177
        Me._lblLagEmpCat_5.Text = "NULL"
        Me._lblLagEmpCat_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_txtCat_31
        '
        Me._txtCat_31.AcceptsReturn = True
        Me._txtCat_31.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_31.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_31.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_31.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_31, CType(31, Short))
        Me._txtCat_31.Location = New System.Drawing.Point(637, 103)
        Me._txtCat_31.MaxLength = 6
        Me._txtCat_31.Name = "_txtCat_31"
        Me._txtCat_31.ReadOnly = True
        Me._txtCat_31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_31.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_31.TabIndex = 91
        '
        '_lblLagEmpCat_6
        '
        Me._lblLagEmpCat_6.AutoSize = True
        Me._lblLagEmpCat_6.BackColor = System.Drawing.Color.Transparent
        Me._lblLagEmpCat_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblLagEmpCat_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblLagEmpCat_6.ForeColor = System.Drawing.Color.White
        Me.lblLagEmpCat.SetIndex(Me._lblLagEmpCat_6, CType(6, Short))
        Me._lblLagEmpCat_6.Location = New System.Drawing.Point(16, 178)
        Me._lblLagEmpCat_6.Name = "_lblLagEmpCat_6"
        Me._lblLagEmpCat_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblLagEmpCat_6.Size = New System.Drawing.Size(42, 16)
        Me._lblLagEmpCat_6.TabIndex = 176
        Me._lblLagEmpCat_6.Text = "NULL"
        Me._lblLagEmpCat_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_txtCat_23
        '
        Me._txtCat_23.AcceptsReturn = True
        Me._txtCat_23.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_23.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_23, CType(23, Short))
        Me._txtCat_23.Location = New System.Drawing.Point(637, 79)
        Me._txtCat_23.MaxLength = 6
        Me._txtCat_23.Name = "_txtCat_23"
        Me._txtCat_23.ReadOnly = True
        Me._txtCat_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_23.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_23.TabIndex = 90
        '
        '_lblLagEmpCat_7
        '
        Me._lblLagEmpCat_7.AutoSize = True
        Me._lblLagEmpCat_7.BackColor = System.Drawing.Color.Transparent
        Me._lblLagEmpCat_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblLagEmpCat_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblLagEmpCat_7.ForeColor = System.Drawing.Color.White
        Me.lblLagEmpCat.SetIndex(Me._lblLagEmpCat_7, CType(7, Short))
        Me._lblLagEmpCat_7.Location = New System.Drawing.Point(16, 202)
        Me._lblLagEmpCat_7.Name = "_lblLagEmpCat_7"
        Me._lblLagEmpCat_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblLagEmpCat_7.Size = New System.Drawing.Size(42, 16)
        Me._lblLagEmpCat_7.TabIndex = 175
        Me._lblLagEmpCat_7.Text = "NULL"
        Me._lblLagEmpCat_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_txtCat_15
        '
        Me._txtCat_15.AcceptsReturn = True
        Me._txtCat_15.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_15, CType(15, Short))
        Me._txtCat_15.Location = New System.Drawing.Point(637, 55)
        Me._txtCat_15.MaxLength = 6
        Me._txtCat_15.Name = "_txtCat_15"
        Me._txtCat_15.ReadOnly = True
        Me._txtCat_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_15.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_15.TabIndex = 89
        '
        '_txtCat_7
        '
        Me._txtCat_7.AcceptsReturn = True
        Me._txtCat_7.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_7, CType(7, Short))
        Me._txtCat_7.Location = New System.Drawing.Point(637, 31)
        Me._txtCat_7.MaxLength = 6
        Me._txtCat_7.Name = "_txtCat_7"
        Me._txtCat_7.ReadOnly = True
        Me._txtCat_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_7.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_7.TabIndex = 88
        '
        '_txtCat_62
        '
        Me._txtCat_62.AcceptsReturn = True
        Me._txtCat_62.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_62.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_62.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_62.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_62, CType(62, Short))
        Me._txtCat_62.Location = New System.Drawing.Point(557, 199)
        Me._txtCat_62.MaxLength = 6
        Me._txtCat_62.Name = "_txtCat_62"
        Me._txtCat_62.ReadOnly = True
        Me._txtCat_62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_62.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_62.TabIndex = 87
        '
        '_txtCat_54
        '
        Me._txtCat_54.AcceptsReturn = True
        Me._txtCat_54.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_54.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_54.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_54.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_54, CType(54, Short))
        Me._txtCat_54.Location = New System.Drawing.Point(557, 175)
        Me._txtCat_54.MaxLength = 6
        Me._txtCat_54.Name = "_txtCat_54"
        Me._txtCat_54.ReadOnly = True
        Me._txtCat_54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_54.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_54.TabIndex = 86
        '
        '_txtCat_46
        '
        Me._txtCat_46.AcceptsReturn = True
        Me._txtCat_46.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_46.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_46.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_46.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_46, CType(46, Short))
        Me._txtCat_46.Location = New System.Drawing.Point(557, 151)
        Me._txtCat_46.MaxLength = 6
        Me._txtCat_46.Name = "_txtCat_46"
        Me._txtCat_46.ReadOnly = True
        Me._txtCat_46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_46.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_46.TabIndex = 85
        '
        '_txtCat_38
        '
        Me._txtCat_38.AcceptsReturn = True
        Me._txtCat_38.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_38.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_38.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_38.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_38, CType(38, Short))
        Me._txtCat_38.Location = New System.Drawing.Point(557, 127)
        Me._txtCat_38.MaxLength = 6
        Me._txtCat_38.Name = "_txtCat_38"
        Me._txtCat_38.ReadOnly = True
        Me._txtCat_38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_38.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_38.TabIndex = 84
        '
        '_txtCat_30
        '
        Me._txtCat_30.AcceptsReturn = True
        Me._txtCat_30.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_30.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_30.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_30, CType(30, Short))
        Me._txtCat_30.Location = New System.Drawing.Point(557, 103)
        Me._txtCat_30.MaxLength = 6
        Me._txtCat_30.Name = "_txtCat_30"
        Me._txtCat_30.ReadOnly = True
        Me._txtCat_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_30.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_30.TabIndex = 83
        '
        '_txtCat_22
        '
        Me._txtCat_22.AcceptsReturn = True
        Me._txtCat_22.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_22.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_22, CType(22, Short))
        Me._txtCat_22.Location = New System.Drawing.Point(557, 79)
        Me._txtCat_22.MaxLength = 6
        Me._txtCat_22.Name = "_txtCat_22"
        Me._txtCat_22.ReadOnly = True
        Me._txtCat_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_22.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_22.TabIndex = 82
        '
        '_txtCat_14
        '
        Me._txtCat_14.AcceptsReturn = True
        Me._txtCat_14.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_14, CType(14, Short))
        Me._txtCat_14.Location = New System.Drawing.Point(557, 55)
        Me._txtCat_14.MaxLength = 6
        Me._txtCat_14.Name = "_txtCat_14"
        Me._txtCat_14.ReadOnly = True
        Me._txtCat_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_14.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_14.TabIndex = 81
        '
        '_txtCat_6
        '
        Me._txtCat_6.AcceptsReturn = True
        Me._txtCat_6.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_6, CType(6, Short))
        Me._txtCat_6.Location = New System.Drawing.Point(557, 31)
        Me._txtCat_6.MaxLength = 6
        Me._txtCat_6.Name = "_txtCat_6"
        Me._txtCat_6.ReadOnly = True
        Me._txtCat_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_6.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_6.TabIndex = 80
        '
        '_txtCat_58
        '
        Me._txtCat_58.AcceptsReturn = True
        Me._txtCat_58.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_58.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_58.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_58.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_58, CType(58, Short))
        Me._txtCat_58.Location = New System.Drawing.Point(234, 199)
        Me._txtCat_58.MaxLength = 6
        Me._txtCat_58.Name = "_txtCat_58"
        Me._txtCat_58.ReadOnly = True
        Me._txtCat_58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_58.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_58.TabIndex = 79
        '
        '_txtCat_57
        '
        Me._txtCat_57.AcceptsReturn = True
        Me._txtCat_57.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_57.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_57.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_57.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_57, CType(57, Short))
        Me._txtCat_57.Location = New System.Drawing.Point(153, 199)
        Me._txtCat_57.MaxLength = 6
        Me._txtCat_57.Name = "_txtCat_57"
        Me._txtCat_57.ReadOnly = True
        Me._txtCat_57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_57.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_57.TabIndex = 78
        '
        '_txtCat_56
        '
        Me._txtCat_56.AcceptsReturn = True
        Me._txtCat_56.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_56.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_56.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_56.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_56, CType(56, Short))
        Me._txtCat_56.Location = New System.Drawing.Point(72, 199)
        Me._txtCat_56.MaxLength = 6
        Me._txtCat_56.Name = "_txtCat_56"
        Me._txtCat_56.ReadOnly = True
        Me._txtCat_56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_56.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_56.TabIndex = 77
        '
        '_txtCat_50
        '
        Me._txtCat_50.AcceptsReturn = True
        Me._txtCat_50.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_50.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_50.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_50.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_50, CType(50, Short))
        Me._txtCat_50.Location = New System.Drawing.Point(234, 175)
        Me._txtCat_50.MaxLength = 6
        Me._txtCat_50.Name = "_txtCat_50"
        Me._txtCat_50.ReadOnly = True
        Me._txtCat_50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_50.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_50.TabIndex = 76
        '
        '_txtCat_49
        '
        Me._txtCat_49.AcceptsReturn = True
        Me._txtCat_49.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_49.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_49.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_49.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_49, CType(49, Short))
        Me._txtCat_49.Location = New System.Drawing.Point(153, 175)
        Me._txtCat_49.MaxLength = 6
        Me._txtCat_49.Name = "_txtCat_49"
        Me._txtCat_49.ReadOnly = True
        Me._txtCat_49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_49.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_49.TabIndex = 75
        '
        '_txtCat_48
        '
        Me._txtCat_48.AcceptsReturn = True
        Me._txtCat_48.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_48.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_48.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_48.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_48, CType(48, Short))
        Me._txtCat_48.Location = New System.Drawing.Point(72, 175)
        Me._txtCat_48.MaxLength = 6
        Me._txtCat_48.Name = "_txtCat_48"
        Me._txtCat_48.ReadOnly = True
        Me._txtCat_48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_48.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_48.TabIndex = 74
        '
        '_txtCat_42
        '
        Me._txtCat_42.AcceptsReturn = True
        Me._txtCat_42.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_42.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_42.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_42.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_42, CType(42, Short))
        Me._txtCat_42.Location = New System.Drawing.Point(234, 151)
        Me._txtCat_42.MaxLength = 6
        Me._txtCat_42.Name = "_txtCat_42"
        Me._txtCat_42.ReadOnly = True
        Me._txtCat_42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_42.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_42.TabIndex = 73
        '
        '_txtCat_41
        '
        Me._txtCat_41.AcceptsReturn = True
        Me._txtCat_41.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_41.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_41.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_41.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_41, CType(41, Short))
        Me._txtCat_41.Location = New System.Drawing.Point(153, 151)
        Me._txtCat_41.MaxLength = 6
        Me._txtCat_41.Name = "_txtCat_41"
        Me._txtCat_41.ReadOnly = True
        Me._txtCat_41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_41.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_41.TabIndex = 72
        '
        '_txtCat_40
        '
        Me._txtCat_40.AcceptsReturn = True
        Me._txtCat_40.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_40.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_40.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_40.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_40, CType(40, Short))
        Me._txtCat_40.Location = New System.Drawing.Point(72, 151)
        Me._txtCat_40.MaxLength = 6
        Me._txtCat_40.Name = "_txtCat_40"
        Me._txtCat_40.ReadOnly = True
        Me._txtCat_40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_40.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_40.TabIndex = 71
        '
        '_txtCat_34
        '
        Me._txtCat_34.AcceptsReturn = True
        Me._txtCat_34.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_34.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_34.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_34, CType(34, Short))
        Me._txtCat_34.Location = New System.Drawing.Point(234, 127)
        Me._txtCat_34.MaxLength = 6
        Me._txtCat_34.Name = "_txtCat_34"
        Me._txtCat_34.ReadOnly = True
        Me._txtCat_34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_34.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_34.TabIndex = 70
        '
        '_txtCat_33
        '
        Me._txtCat_33.AcceptsReturn = True
        Me._txtCat_33.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_33.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_33.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_33, CType(33, Short))
        Me._txtCat_33.Location = New System.Drawing.Point(153, 127)
        Me._txtCat_33.MaxLength = 6
        Me._txtCat_33.Name = "_txtCat_33"
        Me._txtCat_33.ReadOnly = True
        Me._txtCat_33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_33.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_33.TabIndex = 69
        '
        '_txtCat_32
        '
        Me._txtCat_32.AcceptsReturn = True
        Me._txtCat_32.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_32.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_32.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_32, CType(32, Short))
        Me._txtCat_32.Location = New System.Drawing.Point(72, 127)
        Me._txtCat_32.MaxLength = 6
        Me._txtCat_32.Name = "_txtCat_32"
        Me._txtCat_32.ReadOnly = True
        Me._txtCat_32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_32.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_32.TabIndex = 68
        '
        '_txtCat_26
        '
        Me._txtCat_26.AcceptsReturn = True
        Me._txtCat_26.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_26.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_26, CType(26, Short))
        Me._txtCat_26.Location = New System.Drawing.Point(234, 103)
        Me._txtCat_26.MaxLength = 6
        Me._txtCat_26.Name = "_txtCat_26"
        Me._txtCat_26.ReadOnly = True
        Me._txtCat_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_26.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_26.TabIndex = 67
        '
        '_txtCat_25
        '
        Me._txtCat_25.AcceptsReturn = True
        Me._txtCat_25.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_25.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_25, CType(25, Short))
        Me._txtCat_25.Location = New System.Drawing.Point(153, 103)
        Me._txtCat_25.MaxLength = 6
        Me._txtCat_25.Name = "_txtCat_25"
        Me._txtCat_25.ReadOnly = True
        Me._txtCat_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_25.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_25.TabIndex = 66
        '
        '_txtCat_24
        '
        Me._txtCat_24.AcceptsReturn = True
        Me._txtCat_24.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_24.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_24, CType(24, Short))
        Me._txtCat_24.Location = New System.Drawing.Point(72, 103)
        Me._txtCat_24.MaxLength = 6
        Me._txtCat_24.Name = "_txtCat_24"
        Me._txtCat_24.ReadOnly = True
        Me._txtCat_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_24.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_24.TabIndex = 65
        '
        '_txtCat_18
        '
        Me._txtCat_18.AcceptsReturn = True
        Me._txtCat_18.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_18.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_18, CType(18, Short))
        Me._txtCat_18.Location = New System.Drawing.Point(234, 79)
        Me._txtCat_18.MaxLength = 6
        Me._txtCat_18.Name = "_txtCat_18"
        Me._txtCat_18.ReadOnly = True
        Me._txtCat_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_18.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_18.TabIndex = 64
        '
        '_txtCat_17
        '
        Me._txtCat_17.AcceptsReturn = True
        Me._txtCat_17.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_17, CType(17, Short))
        Me._txtCat_17.Location = New System.Drawing.Point(153, 79)
        Me._txtCat_17.MaxLength = 6
        Me._txtCat_17.Name = "_txtCat_17"
        Me._txtCat_17.ReadOnly = True
        Me._txtCat_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_17.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_17.TabIndex = 63
        '
        '_txtCat_16
        '
        Me._txtCat_16.AcceptsReturn = True
        Me._txtCat_16.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_16, CType(16, Short))
        Me._txtCat_16.Location = New System.Drawing.Point(72, 79)
        Me._txtCat_16.MaxLength = 6
        Me._txtCat_16.Name = "_txtCat_16"
        Me._txtCat_16.ReadOnly = True
        Me._txtCat_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_16.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_16.TabIndex = 62
        '
        '_txtCat_10
        '
        Me._txtCat_10.AcceptsReturn = True
        Me._txtCat_10.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_10, CType(10, Short))
        Me._txtCat_10.Location = New System.Drawing.Point(234, 55)
        Me._txtCat_10.MaxLength = 6
        Me._txtCat_10.Name = "_txtCat_10"
        Me._txtCat_10.ReadOnly = True
        Me._txtCat_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_10.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_10.TabIndex = 61
        '
        '_txtCat_9
        '
        Me._txtCat_9.AcceptsReturn = True
        Me._txtCat_9.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_9, CType(9, Short))
        Me._txtCat_9.Location = New System.Drawing.Point(153, 55)
        Me._txtCat_9.MaxLength = 6
        Me._txtCat_9.Name = "_txtCat_9"
        Me._txtCat_9.ReadOnly = True
        Me._txtCat_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_9.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_9.TabIndex = 60
        '
        '_txtCat_8
        '
        Me._txtCat_8.AcceptsReturn = True
        Me._txtCat_8.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_8, CType(8, Short))
        Me._txtCat_8.Location = New System.Drawing.Point(72, 55)
        Me._txtCat_8.MaxLength = 6
        Me._txtCat_8.Name = "_txtCat_8"
        Me._txtCat_8.ReadOnly = True
        Me._txtCat_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_8.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_8.TabIndex = 59
        '
        '_txtCat_2
        '
        Me._txtCat_2.AcceptsReturn = True
        Me._txtCat_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_2, CType(2, Short))
        Me._txtCat_2.Location = New System.Drawing.Point(234, 31)
        Me._txtCat_2.MaxLength = 6
        Me._txtCat_2.Name = "_txtCat_2"
        Me._txtCat_2.ReadOnly = True
        Me._txtCat_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_2.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_2.TabIndex = 58
        '
        '_txtCat_1
        '
        Me._txtCat_1.AcceptsReturn = True
        Me._txtCat_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_1, CType(1, Short))
        Me._txtCat_1.Location = New System.Drawing.Point(153, 31)
        Me._txtCat_1.MaxLength = 6
        Me._txtCat_1.Name = "_txtCat_1"
        Me._txtCat_1.ReadOnly = True
        Me._txtCat_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_1.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_1.TabIndex = 57
        '
        '_txtCat_0
        '
        Me._txtCat_0.AcceptsReturn = True
        Me._txtCat_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_0.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_0, CType(0, Short))
        Me._txtCat_0.Location = New System.Drawing.Point(72, 31)
        Me._txtCat_0.MaxLength = 6
        Me._txtCat_0.Name = "_txtCat_0"
        Me._txtCat_0.ReadOnly = True
        Me._txtCat_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_0.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_0.TabIndex = 56
        '
        '_txtCat_3
        '
        Me._txtCat_3.AcceptsReturn = True
        Me._txtCat_3.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_3, CType(3, Short))
        Me._txtCat_3.Location = New System.Drawing.Point(315, 31)
        Me._txtCat_3.MaxLength = 6
        Me._txtCat_3.Name = "_txtCat_3"
        Me._txtCat_3.ReadOnly = True
        Me._txtCat_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_3.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_3.TabIndex = 55
        '
        '_txtCat_4
        '
        Me._txtCat_4.AcceptsReturn = True
        Me._txtCat_4.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_4, CType(4, Short))
        Me._txtCat_4.Location = New System.Drawing.Point(396, 31)
        Me._txtCat_4.MaxLength = 6
        Me._txtCat_4.Name = "_txtCat_4"
        Me._txtCat_4.ReadOnly = True
        Me._txtCat_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_4.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_4.TabIndex = 54
        '
        '_txtCat_5
        '
        Me._txtCat_5.AcceptsReturn = True
        Me._txtCat_5.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_5, CType(5, Short))
        Me._txtCat_5.Location = New System.Drawing.Point(477, 31)
        Me._txtCat_5.MaxLength = 6
        Me._txtCat_5.Name = "_txtCat_5"
        Me._txtCat_5.ReadOnly = True
        Me._txtCat_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_5.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_5.TabIndex = 53
        '
        '_txtCat_11
        '
        Me._txtCat_11.AcceptsReturn = True
        Me._txtCat_11.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_11, CType(11, Short))
        Me._txtCat_11.Location = New System.Drawing.Point(315, 55)
        Me._txtCat_11.MaxLength = 6
        Me._txtCat_11.Name = "_txtCat_11"
        Me._txtCat_11.ReadOnly = True
        Me._txtCat_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_11.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_11.TabIndex = 52
        '
        '_txtCat_12
        '
        Me._txtCat_12.AcceptsReturn = True
        Me._txtCat_12.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_12, CType(12, Short))
        Me._txtCat_12.Location = New System.Drawing.Point(396, 55)
        Me._txtCat_12.MaxLength = 6
        Me._txtCat_12.Name = "_txtCat_12"
        Me._txtCat_12.ReadOnly = True
        Me._txtCat_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_12.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_12.TabIndex = 51
        '
        '_txtCat_13
        '
        Me._txtCat_13.AcceptsReturn = True
        Me._txtCat_13.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_13, CType(13, Short))
        Me._txtCat_13.Location = New System.Drawing.Point(477, 55)
        Me._txtCat_13.MaxLength = 6
        Me._txtCat_13.Name = "_txtCat_13"
        Me._txtCat_13.ReadOnly = True
        Me._txtCat_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_13.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_13.TabIndex = 50
        '
        '_txtCat_19
        '
        Me._txtCat_19.AcceptsReturn = True
        Me._txtCat_19.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_19, CType(19, Short))
        Me._txtCat_19.Location = New System.Drawing.Point(315, 79)
        Me._txtCat_19.MaxLength = 6
        Me._txtCat_19.Name = "_txtCat_19"
        Me._txtCat_19.ReadOnly = True
        Me._txtCat_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_19.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_19.TabIndex = 49
        '
        '_txtCat_20
        '
        Me._txtCat_20.AcceptsReturn = True
        Me._txtCat_20.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_20.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_20, CType(20, Short))
        Me._txtCat_20.Location = New System.Drawing.Point(396, 79)
        Me._txtCat_20.MaxLength = 6
        Me._txtCat_20.Name = "_txtCat_20"
        Me._txtCat_20.ReadOnly = True
        Me._txtCat_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_20.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_20.TabIndex = 48
        '
        '_txtCat_21
        '
        Me._txtCat_21.AcceptsReturn = True
        Me._txtCat_21.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_21.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_21, CType(21, Short))
        Me._txtCat_21.Location = New System.Drawing.Point(477, 79)
        Me._txtCat_21.MaxLength = 6
        Me._txtCat_21.Name = "_txtCat_21"
        Me._txtCat_21.ReadOnly = True
        Me._txtCat_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_21.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_21.TabIndex = 47
        '
        '_txtCat_27
        '
        Me._txtCat_27.AcceptsReturn = True
        Me._txtCat_27.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_27.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_27, CType(27, Short))
        Me._txtCat_27.Location = New System.Drawing.Point(315, 103)
        Me._txtCat_27.MaxLength = 6
        Me._txtCat_27.Name = "_txtCat_27"
        Me._txtCat_27.ReadOnly = True
        Me._txtCat_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_27.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_27.TabIndex = 46
        '
        '_txtCat_28
        '
        Me._txtCat_28.AcceptsReturn = True
        Me._txtCat_28.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_28.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_28, CType(28, Short))
        Me._txtCat_28.Location = New System.Drawing.Point(396, 103)
        Me._txtCat_28.MaxLength = 6
        Me._txtCat_28.Name = "_txtCat_28"
        Me._txtCat_28.ReadOnly = True
        Me._txtCat_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_28.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_28.TabIndex = 45
        '
        '_txtCat_29
        '
        Me._txtCat_29.AcceptsReturn = True
        Me._txtCat_29.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_29.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_29.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_29, CType(29, Short))
        Me._txtCat_29.Location = New System.Drawing.Point(477, 103)
        Me._txtCat_29.MaxLength = 6
        Me._txtCat_29.Name = "_txtCat_29"
        Me._txtCat_29.ReadOnly = True
        Me._txtCat_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_29.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_29.TabIndex = 44
        '
        '_txtCat_35
        '
        Me._txtCat_35.AcceptsReturn = True
        Me._txtCat_35.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_35.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_35.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_35.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_35, CType(35, Short))
        Me._txtCat_35.Location = New System.Drawing.Point(315, 127)
        Me._txtCat_35.MaxLength = 6
        Me._txtCat_35.Name = "_txtCat_35"
        Me._txtCat_35.ReadOnly = True
        Me._txtCat_35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_35.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_35.TabIndex = 43
        '
        '_txtCat_36
        '
        Me._txtCat_36.AcceptsReturn = True
        Me._txtCat_36.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_36.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_36.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_36.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_36, CType(36, Short))
        Me._txtCat_36.Location = New System.Drawing.Point(396, 127)
        Me._txtCat_36.MaxLength = 6
        Me._txtCat_36.Name = "_txtCat_36"
        Me._txtCat_36.ReadOnly = True
        Me._txtCat_36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_36.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_36.TabIndex = 42
        '
        '_txtCat_37
        '
        Me._txtCat_37.AcceptsReturn = True
        Me._txtCat_37.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_37.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_37.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_37.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_37, CType(37, Short))
        Me._txtCat_37.Location = New System.Drawing.Point(477, 127)
        Me._txtCat_37.MaxLength = 6
        Me._txtCat_37.Name = "_txtCat_37"
        Me._txtCat_37.ReadOnly = True
        Me._txtCat_37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_37.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_37.TabIndex = 41
        '
        '_txtCat_43
        '
        Me._txtCat_43.AcceptsReturn = True
        Me._txtCat_43.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_43.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_43.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_43.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_43, CType(43, Short))
        Me._txtCat_43.Location = New System.Drawing.Point(315, 151)
        Me._txtCat_43.MaxLength = 6
        Me._txtCat_43.Name = "_txtCat_43"
        Me._txtCat_43.ReadOnly = True
        Me._txtCat_43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_43.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_43.TabIndex = 40
        '
        '_txtCat_44
        '
        Me._txtCat_44.AcceptsReturn = True
        Me._txtCat_44.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_44.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_44.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_44.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_44, CType(44, Short))
        Me._txtCat_44.Location = New System.Drawing.Point(396, 151)
        Me._txtCat_44.MaxLength = 6
        Me._txtCat_44.Name = "_txtCat_44"
        Me._txtCat_44.ReadOnly = True
        Me._txtCat_44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_44.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_44.TabIndex = 39
        '
        '_txtCat_45
        '
        Me._txtCat_45.AcceptsReturn = True
        Me._txtCat_45.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_45.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_45.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_45.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_45, CType(45, Short))
        Me._txtCat_45.Location = New System.Drawing.Point(477, 151)
        Me._txtCat_45.MaxLength = 6
        Me._txtCat_45.Name = "_txtCat_45"
        Me._txtCat_45.ReadOnly = True
        Me._txtCat_45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_45.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_45.TabIndex = 38
        '
        '_txtCat_51
        '
        Me._txtCat_51.AcceptsReturn = True
        Me._txtCat_51.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_51.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_51.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_51.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_51, CType(51, Short))
        Me._txtCat_51.Location = New System.Drawing.Point(315, 175)
        Me._txtCat_51.MaxLength = 6
        Me._txtCat_51.Name = "_txtCat_51"
        Me._txtCat_51.ReadOnly = True
        Me._txtCat_51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_51.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_51.TabIndex = 37
        '
        '_txtCat_52
        '
        Me._txtCat_52.AcceptsReturn = True
        Me._txtCat_52.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_52.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_52.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_52.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_52, CType(52, Short))
        Me._txtCat_52.Location = New System.Drawing.Point(396, 175)
        Me._txtCat_52.MaxLength = 6
        Me._txtCat_52.Name = "_txtCat_52"
        Me._txtCat_52.ReadOnly = True
        Me._txtCat_52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_52.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_52.TabIndex = 36
        '
        '_txtCat_53
        '
        Me._txtCat_53.AcceptsReturn = True
        Me._txtCat_53.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_53.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_53.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_53.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_53, CType(53, Short))
        Me._txtCat_53.Location = New System.Drawing.Point(477, 175)
        Me._txtCat_53.MaxLength = 6
        Me._txtCat_53.Name = "_txtCat_53"
        Me._txtCat_53.ReadOnly = True
        Me._txtCat_53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_53.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_53.TabIndex = 35
        '
        '_txtCat_59
        '
        Me._txtCat_59.AcceptsReturn = True
        Me._txtCat_59.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_59.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_59.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_59.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_59, CType(59, Short))
        Me._txtCat_59.Location = New System.Drawing.Point(315, 199)
        Me._txtCat_59.MaxLength = 6
        Me._txtCat_59.Name = "_txtCat_59"
        Me._txtCat_59.ReadOnly = True
        Me._txtCat_59.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_59.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_59.TabIndex = 34
        '
        '_txtCat_60
        '
        Me._txtCat_60.AcceptsReturn = True
        Me._txtCat_60.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_60.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_60.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_60.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_60, CType(60, Short))
        Me._txtCat_60.Location = New System.Drawing.Point(396, 199)
        Me._txtCat_60.MaxLength = 6
        Me._txtCat_60.Name = "_txtCat_60"
        Me._txtCat_60.ReadOnly = True
        Me._txtCat_60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_60.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_60.TabIndex = 33
        '
        '_txtCat_61
        '
        Me._txtCat_61.AcceptsReturn = True
        Me._txtCat_61.BackColor = System.Drawing.SystemColors.Window
        Me._txtCat_61.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtCat_61.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtCat_61.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCat.SetIndex(Me._txtCat_61, CType(61, Short))
        Me._txtCat_61.Location = New System.Drawing.Point(477, 199)
        Me._txtCat_61.MaxLength = 6
        Me._txtCat_61.Name = "_txtCat_61"
        Me._txtCat_61.ReadOnly = True
        Me._txtCat_61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtCat_61.Size = New System.Drawing.Size(65, 22)
        Me._txtCat_61.TabIndex = 32
        '
        'dgvEmplCat
        '
        Me.dgvEmplCat.AllowUserToAddRows = False
        Me.dgvEmplCat.AllowUserToDeleteRows = False
        Me.dgvEmplCat.AllowUserToResizeColumns = False
        Me.dgvEmplCat.AllowUserToResizeRows = False
        Me.dgvEmplCat.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvEmplCat.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvEmplCat.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvEmplCat.ColumnHeadersVisible = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvEmplCat.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgvEmplCat.Enabled = False
        Me.dgvEmplCat.Location = New System.Drawing.Point(1200, 1200)
        Me.dgvEmplCat.MultiSelect = False
        Me.dgvEmplCat.Name = "dgvEmplCat"
        Me.dgvEmplCat.ReadOnly = True
        Me.dgvEmplCat.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.dgvEmplCat.RowHeadersVisible = False
        Me.dgvEmplCat.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        Me.dgvEmplCat.Size = New System.Drawing.Size(878, 243)
        Me.dgvEmplCat.TabIndex = 165
        Me.dgvEmplCat.Visible = False
        '
        'List1
        '
        Me.List1.BackColor = System.Drawing.SystemColors.Window
        Me.List1.Cursor = System.Windows.Forms.Cursors.Default
        Me.List1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.List1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.List1.ItemHeight = 16
        Me.List1.Location = New System.Drawing.Point(57, 468)
        Me.List1.Name = "List1"
        Me.List1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.List1.Size = New System.Drawing.Size(617, 68)
        Me.List1.TabIndex = 160
        '
        'lnkHiCorr
        '
        Me.lnkHiCorr.AutoSize = True
        Me.lnkHiCorr.BackColor = System.Drawing.Color.Transparent
        Me.lnkHiCorr.Cursor = System.Windows.Forms.Cursors.Default
        Me.lnkHiCorr.Font = New System.Drawing.Font("Arial", 15.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkHiCorr.ForeColor = System.Drawing.Color.Goldenrod
        Me.lnkHiCorr.Location = New System.Drawing.Point(763, 508)
        Me.lnkHiCorr.Name = "lnkHiCorr"
        Me.lnkHiCorr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lnkHiCorr.Size = New System.Drawing.Size(172, 24)
        Me.lnkHiCorr.TabIndex = 164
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
        Me.lnkLowCorr.Location = New System.Drawing.Point(763, 484)
        Me.lnkLowCorr.Name = "lnkLowCorr"
        Me.lnkLowCorr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lnkLowCorr.Size = New System.Drawing.Size(168, 24)
        Me.lnkLowCorr.TabIndex = 163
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
        Me.lnkNoCorr.Location = New System.Drawing.Point(763, 460)
        Me.lnkNoCorr.Name = "lnkNoCorr"
        Me.lnkNoCorr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lnkNoCorr.Size = New System.Drawing.Size(154, 24)
        Me.lnkNoCorr.TabIndex = 162
        Me.lnkNoCorr.Text = "No Correlation"
        Me.lnkNoCorr.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label3_9
        '
        Me._Label3_9.AutoSize = True
        Me._Label3_9.BackColor = System.Drawing.Color.Transparent
        Me._Label3_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_9.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_9.Location = New System.Drawing.Point(54, 429)
        Me._Label3_9.Name = "_Label3_9"
        Me._Label3_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_9.Size = New System.Drawing.Size(473, 38)
        Me._Label3_9.TabIndex = 161
        Me._Label3_9.Text = "Comments for computations appearing in red type are limited" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to Current to Lag Employment by type only."
        '
        '_Label3_8
        '
        Me._Label3_8.AutoSize = True
        Me._Label3_8.BackColor = System.Drawing.Color.Transparent
        Me._Label3_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_8.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(27, Byte), Integer), CType(CType(98, Byte), Integer))
        Me._Label3_8.Location = New System.Drawing.Point(266, 61)
        Me._Label3_8.Name = "_Label3_8"
        Me._Label3_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_8.Size = New System.Drawing.Size(456, 34)
        Me._Label3_8.TabIndex = 14
        Me._Label3_8.Text = "EMPLOYMENT CORRELATIONS"
        Me._Label3_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label5_0
        '
        Me._Label5_0.AutoSize = True
        Me._Label5_0.BackColor = System.Drawing.Color.Transparent
        Me._Label5_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label5_0.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label5_0.ForeColor = System.Drawing.Color.Black
        Me._Label5_0.Location = New System.Drawing.Point(236, 12)
        Me._Label5_0.Name = "_Label5_0"
        Me._Label5_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label5_0.Size = New System.Drawing.Size(516, 41)
        Me._Label5_0.TabIndex = 11
        Me._Label5_0.Text = "Data Consistency Final Report"
        '
        '_Label3_41
        '
        Me._Label3_41.AutoSize = True
        Me._Label3_41.BackColor = System.Drawing.Color.Transparent
        Me._Label3_41.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_41.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_41.ForeColor = System.Drawing.Color.White
        Me._Label3_41.Location = New System.Drawing.Point(361, 105)
        Me._Label3_41.Name = "_Label3_41"
        Me._Label3_41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_41.Size = New System.Drawing.Size(283, 19)
        Me._Label3_41.TabIndex = 13
        Me._Label3_41.Text = "Expected Value Range = 0.75 to 0.95"
        Me._Label3_41.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_Label3_40
        '
        Me._Label3_40.AutoSize = True
        Me._Label3_40.BackColor = System.Drawing.Color.Transparent
        Me._Label3_40.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label3_40.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label3_40.ForeColor = System.Drawing.Color.Gainsboro
        Me._Label3_40.Location = New System.Drawing.Point(363, 137)
        Me._Label3_40.Name = "_Label3_40"
        Me._Label3_40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label3_40.Size = New System.Drawing.Size(287, 19)
        Me._Label3_40.TabIndex = 12
        Me._Label3_40.Text = "CURRENT Employment by Category"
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
        'P4_30_1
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
        Me.Name = "P4_30_1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TELUM - P4.30.1"
        Me.pnlBackground.ResumeLayout(False)
        Me.pnlBackground.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        CType(Me.dgvEmplCat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLagEmpCat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCurrEmpCat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
