Option Strict Off
Option Explicit On

Partial Public Class P6_57
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
        Me.pnlBackground = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Frame1 = New System.Windows.Forms.Panel
        Me._txtReport_55 = New System.Windows.Forms.TextBox
        Me._txtReport_54 = New System.Windows.Forms.TextBox
        Me._txtReport_53 = New System.Windows.Forms.TextBox
        Me._txtReport_52 = New System.Windows.Forms.TextBox
        Me._txtReport_51 = New System.Windows.Forms.TextBox
        Me._txtReport_50 = New System.Windows.Forms.TextBox
        Me._txtReport_49 = New System.Windows.Forms.TextBox
        Me._txtReport_48 = New System.Windows.Forms.TextBox
        Me._txtReport_151 = New System.Windows.Forms.TextBox
        Me._txtReport_150 = New System.Windows.Forms.TextBox
        Me._txtReport_149 = New System.Windows.Forms.TextBox
        Me._txtReport_148 = New System.Windows.Forms.TextBox
        Me._txtReport_147 = New System.Windows.Forms.TextBox
        Me._txtReport_146 = New System.Windows.Forms.TextBox
        Me._txtReport_145 = New System.Windows.Forms.TextBox
        Me._txtReport_144 = New System.Windows.Forms.TextBox
        Me._txtReport_143 = New System.Windows.Forms.TextBox
        Me._txtReport_142 = New System.Windows.Forms.TextBox
        Me._txtReport_141 = New System.Windows.Forms.TextBox
        Me._txtReport_140 = New System.Windows.Forms.TextBox
        Me._txtReport_139 = New System.Windows.Forms.TextBox
        Me._txtReport_138 = New System.Windows.Forms.TextBox
        Me._txtReport_137 = New System.Windows.Forms.TextBox
        Me._txtReport_136 = New System.Windows.Forms.TextBox
        Me._txtReport_135 = New System.Windows.Forms.TextBox
        Me._txtReport_134 = New System.Windows.Forms.TextBox
        Me._txtReport_133 = New System.Windows.Forms.TextBox
        Me._txtReport_132 = New System.Windows.Forms.TextBox
        Me._txtReport_131 = New System.Windows.Forms.TextBox
        Me._txtReport_130 = New System.Windows.Forms.TextBox
        Me._txtReport_129 = New System.Windows.Forms.TextBox
        Me._txtReport_128 = New System.Windows.Forms.TextBox
        Me._txtReport_127 = New System.Windows.Forms.TextBox
        Me._txtReport_126 = New System.Windows.Forms.TextBox
        Me._txtReport_125 = New System.Windows.Forms.TextBox
        Me._txtReport_124 = New System.Windows.Forms.TextBox
        Me._txtReport_123 = New System.Windows.Forms.TextBox
        Me._txtReport_122 = New System.Windows.Forms.TextBox
        Me._txtReport_121 = New System.Windows.Forms.TextBox
        Me._txtReport_120 = New System.Windows.Forms.TextBox
        Me._txtReport_119 = New System.Windows.Forms.TextBox
        Me._txtReport_118 = New System.Windows.Forms.TextBox
        Me._txtReport_117 = New System.Windows.Forms.TextBox
        Me._txtReport_116 = New System.Windows.Forms.TextBox
        Me._txtReport_115 = New System.Windows.Forms.TextBox
        Me._txtReport_114 = New System.Windows.Forms.TextBox
        Me._txtReport_113 = New System.Windows.Forms.TextBox
        Me._txtReport_112 = New System.Windows.Forms.TextBox
        Me._txtReport_111 = New System.Windows.Forms.TextBox
        Me._txtReport_110 = New System.Windows.Forms.TextBox
        Me._txtReport_109 = New System.Windows.Forms.TextBox
        Me._txtReport_108 = New System.Windows.Forms.TextBox
        Me._txtReport_107 = New System.Windows.Forms.TextBox
        Me._txtReport_106 = New System.Windows.Forms.TextBox
        Me._txtReport_105 = New System.Windows.Forms.TextBox
        Me._txtReport_104 = New System.Windows.Forms.TextBox
        Me._txtReport_103 = New System.Windows.Forms.TextBox
        Me._txtReport_102 = New System.Windows.Forms.TextBox
        Me._txtReport_101 = New System.Windows.Forms.TextBox
        Me._txtReport_100 = New System.Windows.Forms.TextBox
        Me._txtReport_99 = New System.Windows.Forms.TextBox
        Me._txtReport_98 = New System.Windows.Forms.TextBox
        Me._txtReport_97 = New System.Windows.Forms.TextBox
        Me._txtReport_96 = New System.Windows.Forms.TextBox
        Me._txtReport_95 = New System.Windows.Forms.TextBox
        Me._txtReport_94 = New System.Windows.Forms.TextBox
        Me._txtReport_93 = New System.Windows.Forms.TextBox
        Me._txtReport_92 = New System.Windows.Forms.TextBox
        Me._txtReport_91 = New System.Windows.Forms.TextBox
        Me._txtReport_90 = New System.Windows.Forms.TextBox
        Me._txtReport_89 = New System.Windows.Forms.TextBox
        Me._txtReport_88 = New System.Windows.Forms.TextBox
        Me._txtReport_87 = New System.Windows.Forms.TextBox
        Me._txtReport_86 = New System.Windows.Forms.TextBox
        Me._txtReport_85 = New System.Windows.Forms.TextBox
        Me._txtReport_84 = New System.Windows.Forms.TextBox
        Me._txtReport_83 = New System.Windows.Forms.TextBox
        Me._txtReport_82 = New System.Windows.Forms.TextBox
        Me._txtReport_81 = New System.Windows.Forms.TextBox
        Me._txtReport_80 = New System.Windows.Forms.TextBox
        Me._txtReport_79 = New System.Windows.Forms.TextBox
        Me._txtReport_78 = New System.Windows.Forms.TextBox
        Me._txtReport_77 = New System.Windows.Forms.TextBox
        Me._txtReport_76 = New System.Windows.Forms.TextBox
        Me._txtReport_75 = New System.Windows.Forms.TextBox
        Me._txtReport_74 = New System.Windows.Forms.TextBox
        Me._txtReport_73 = New System.Windows.Forms.TextBox
        Me._txtReport_72 = New System.Windows.Forms.TextBox
        Me._txtReport_71 = New System.Windows.Forms.TextBox
        Me._txtReport_70 = New System.Windows.Forms.TextBox
        Me._txtReport_69 = New System.Windows.Forms.TextBox
        Me._txtReport_68 = New System.Windows.Forms.TextBox
        Me._txtReport_67 = New System.Windows.Forms.TextBox
        Me._txtReport_66 = New System.Windows.Forms.TextBox
        Me._txtReport_65 = New System.Windows.Forms.TextBox
        Me._txtReport_64 = New System.Windows.Forms.TextBox
        Me._txtReport_63 = New System.Windows.Forms.TextBox
        Me._txtReport_62 = New System.Windows.Forms.TextBox
        Me._txtReport_61 = New System.Windows.Forms.TextBox
        Me._txtReport_60 = New System.Windows.Forms.TextBox
        Me._txtReport_59 = New System.Windows.Forms.TextBox
        Me._txtReport_58 = New System.Windows.Forms.TextBox
        Me._txtReport_57 = New System.Windows.Forms.TextBox
        Me._txtReport_56 = New System.Windows.Forms.TextBox
        Me._txtReport_47 = New System.Windows.Forms.TextBox
        Me._txtReport_46 = New System.Windows.Forms.TextBox
        Me._txtReport_45 = New System.Windows.Forms.TextBox
        Me._txtReport_44 = New System.Windows.Forms.TextBox
        Me._txtReport_43 = New System.Windows.Forms.TextBox
        Me._txtReport_42 = New System.Windows.Forms.TextBox
        Me._txtReport_41 = New System.Windows.Forms.TextBox
        Me._txtReport_40 = New System.Windows.Forms.TextBox
        Me._txtReport_39 = New System.Windows.Forms.TextBox
        Me._txtReport_38 = New System.Windows.Forms.TextBox
        Me._txtReport_37 = New System.Windows.Forms.TextBox
        Me._txtReport_36 = New System.Windows.Forms.TextBox
        Me._txtReport_35 = New System.Windows.Forms.TextBox
        Me._txtReport_34 = New System.Windows.Forms.TextBox
        Me._txtReport_33 = New System.Windows.Forms.TextBox
        Me._txtReport_32 = New System.Windows.Forms.TextBox
        Me._txtReport_31 = New System.Windows.Forms.TextBox
        Me._txtReport_30 = New System.Windows.Forms.TextBox
        Me._txtReport_29 = New System.Windows.Forms.TextBox
        Me._txtReport_28 = New System.Windows.Forms.TextBox
        Me._txtReport_27 = New System.Windows.Forms.TextBox
        Me._txtReport_26 = New System.Windows.Forms.TextBox
        Me._txtReport_25 = New System.Windows.Forms.TextBox
        Me._txtReport_24 = New System.Windows.Forms.TextBox
        Me._txtReport_23 = New System.Windows.Forms.TextBox
        Me._txtReport_22 = New System.Windows.Forms.TextBox
        Me._txtReport_21 = New System.Windows.Forms.TextBox
        Me._txtReport_20 = New System.Windows.Forms.TextBox
        Me._txtReport_19 = New System.Windows.Forms.TextBox
        Me._txtReport_18 = New System.Windows.Forms.TextBox
        Me._txtReport_17 = New System.Windows.Forms.TextBox
        Me._txtReport_16 = New System.Windows.Forms.TextBox
        Me._txtReport_15 = New System.Windows.Forms.TextBox
        Me._txtReport_14 = New System.Windows.Forms.TextBox
        Me._txtReport_13 = New System.Windows.Forms.TextBox
        Me._txtReport_12 = New System.Windows.Forms.TextBox
        Me._txtReport_11 = New System.Windows.Forms.TextBox
        Me._txtReport_10 = New System.Windows.Forms.TextBox
        Me._txtReport_9 = New System.Windows.Forms.TextBox
        Me._txtReport_8 = New System.Windows.Forms.TextBox
        Me._txtReport_0 = New System.Windows.Forms.TextBox
        Me._txtReport_1 = New System.Windows.Forms.TextBox
        Me._txtReport_2 = New System.Windows.Forms.TextBox
        Me._txtReport_3 = New System.Windows.Forms.TextBox
        Me._txtReport_4 = New System.Windows.Forms.TextBox
        Me._txtReport_5 = New System.Windows.Forms.TextBox
        Me._txtReport_6 = New System.Windows.Forms.TextBox
        Me._txtReport_7 = New System.Windows.Forms.TextBox
        Me._lblHH_7 = New System.Windows.Forms.Label
        Me._lblHH_6 = New System.Windows.Forms.Label
        Me._lblHH_5 = New System.Windows.Forms.Label
        Me._lblHH_4 = New System.Windows.Forms.Label
        Me._lblHH_3 = New System.Windows.Forms.Label
        Me._lblHH_2 = New System.Windows.Forms.Label
        Me._lblHH_1 = New System.Windows.Forms.Label
        Me._lblHH_0 = New System.Windows.Forms.Label
        Me._Label3_18 = New System.Windows.Forms.Label
        Me._Label3_4 = New System.Windows.Forms.Label
        Me._Label3_1 = New System.Windows.Forms.Label
        Me.lblTValue = New System.Windows.Forms.Label
        Me._Label3_6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblEmp = New System.Windows.Forms.Label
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
        Me.lblHH = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.txtReport = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(Me.components)
        Me.pnlBackground.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.picTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlBackground
        '
        Me.pnlBackground.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.pnlBackground.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.pnlBackground.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlBackground.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBackground.Controls.Add(Me.Label1)
        Me.pnlBackground.Controls.Add(Me.Frame1)
        Me.pnlBackground.Controls.Add(Me.lblTValue)
        Me.pnlBackground.Controls.Add(Me._Label3_6)
        Me.pnlBackground.Controls.Add(Me.Label4)
        Me.pnlBackground.Controls.Add(Me.lblEmp)
        Me.pnlBackground.ForeColor = System.Drawing.Color.White
        Me.pnlBackground.Location = New System.Drawing.Point(12, 94)
        Me.pnlBackground.Name = "pnlBackground"
        Me.pnlBackground.Size = New System.Drawing.Size(990, 556)
        Me.pnlBackground.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label1.Location = New System.Drawing.Point(433, 528)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(112, 22)
        Me.Label1.TabIndex = 180
        Me.Label1.Text = "Page 3 of 7"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Transparent
        Me.Frame1.Controls.Add(Me._txtReport_55)
        Me.Frame1.Controls.Add(Me._txtReport_54)
        Me.Frame1.Controls.Add(Me._txtReport_53)
        Me.Frame1.Controls.Add(Me._txtReport_52)
        Me.Frame1.Controls.Add(Me._txtReport_51)
        Me.Frame1.Controls.Add(Me._txtReport_50)
        Me.Frame1.Controls.Add(Me._txtReport_49)
        Me.Frame1.Controls.Add(Me._txtReport_48)
        Me.Frame1.Controls.Add(Me._txtReport_151)
        Me.Frame1.Controls.Add(Me._txtReport_150)
        Me.Frame1.Controls.Add(Me._txtReport_149)
        Me.Frame1.Controls.Add(Me._txtReport_148)
        Me.Frame1.Controls.Add(Me._txtReport_147)
        Me.Frame1.Controls.Add(Me._txtReport_146)
        Me.Frame1.Controls.Add(Me._txtReport_145)
        Me.Frame1.Controls.Add(Me._txtReport_144)
        Me.Frame1.Controls.Add(Me._txtReport_143)
        Me.Frame1.Controls.Add(Me._txtReport_142)
        Me.Frame1.Controls.Add(Me._txtReport_141)
        Me.Frame1.Controls.Add(Me._txtReport_140)
        Me.Frame1.Controls.Add(Me._txtReport_139)
        Me.Frame1.Controls.Add(Me._txtReport_138)
        Me.Frame1.Controls.Add(Me._txtReport_137)
        Me.Frame1.Controls.Add(Me._txtReport_136)
        Me.Frame1.Controls.Add(Me._txtReport_135)
        Me.Frame1.Controls.Add(Me._txtReport_134)
        Me.Frame1.Controls.Add(Me._txtReport_133)
        Me.Frame1.Controls.Add(Me._txtReport_132)
        Me.Frame1.Controls.Add(Me._txtReport_131)
        Me.Frame1.Controls.Add(Me._txtReport_130)
        Me.Frame1.Controls.Add(Me._txtReport_129)
        Me.Frame1.Controls.Add(Me._txtReport_128)
        Me.Frame1.Controls.Add(Me._txtReport_127)
        Me.Frame1.Controls.Add(Me._txtReport_126)
        Me.Frame1.Controls.Add(Me._txtReport_125)
        Me.Frame1.Controls.Add(Me._txtReport_124)
        Me.Frame1.Controls.Add(Me._txtReport_123)
        Me.Frame1.Controls.Add(Me._txtReport_122)
        Me.Frame1.Controls.Add(Me._txtReport_121)
        Me.Frame1.Controls.Add(Me._txtReport_120)
        Me.Frame1.Controls.Add(Me._txtReport_119)
        Me.Frame1.Controls.Add(Me._txtReport_118)
        Me.Frame1.Controls.Add(Me._txtReport_117)
        Me.Frame1.Controls.Add(Me._txtReport_116)
        Me.Frame1.Controls.Add(Me._txtReport_115)
        Me.Frame1.Controls.Add(Me._txtReport_114)
        Me.Frame1.Controls.Add(Me._txtReport_113)
        Me.Frame1.Controls.Add(Me._txtReport_112)
        Me.Frame1.Controls.Add(Me._txtReport_111)
        Me.Frame1.Controls.Add(Me._txtReport_110)
        Me.Frame1.Controls.Add(Me._txtReport_109)
        Me.Frame1.Controls.Add(Me._txtReport_108)
        Me.Frame1.Controls.Add(Me._txtReport_107)
        Me.Frame1.Controls.Add(Me._txtReport_106)
        Me.Frame1.Controls.Add(Me._txtReport_105)
        Me.Frame1.Controls.Add(Me._txtReport_104)
        Me.Frame1.Controls.Add(Me._txtReport_103)
        Me.Frame1.Controls.Add(Me._txtReport_102)
        Me.Frame1.Controls.Add(Me._txtReport_101)
        Me.Frame1.Controls.Add(Me._txtReport_100)
        Me.Frame1.Controls.Add(Me._txtReport_99)
        Me.Frame1.Controls.Add(Me._txtReport_98)
        Me.Frame1.Controls.Add(Me._txtReport_97)
        Me.Frame1.Controls.Add(Me._txtReport_96)
        Me.Frame1.Controls.Add(Me._txtReport_95)
        Me.Frame1.Controls.Add(Me._txtReport_94)
        Me.Frame1.Controls.Add(Me._txtReport_93)
        Me.Frame1.Controls.Add(Me._txtReport_92)
        Me.Frame1.Controls.Add(Me._txtReport_91)
        Me.Frame1.Controls.Add(Me._txtReport_90)
        Me.Frame1.Controls.Add(Me._txtReport_89)
        Me.Frame1.Controls.Add(Me._txtReport_88)
        Me.Frame1.Controls.Add(Me._txtReport_87)
        Me.Frame1.Controls.Add(Me._txtReport_86)
        Me.Frame1.Controls.Add(Me._txtReport_85)
        Me.Frame1.Controls.Add(Me._txtReport_84)
        Me.Frame1.Controls.Add(Me._txtReport_83)
        Me.Frame1.Controls.Add(Me._txtReport_82)
        Me.Frame1.Controls.Add(Me._txtReport_81)
        Me.Frame1.Controls.Add(Me._txtReport_80)
        Me.Frame1.Controls.Add(Me._txtReport_79)
        Me.Frame1.Controls.Add(Me._txtReport_78)
        Me.Frame1.Controls.Add(Me._txtReport_77)
        Me.Frame1.Controls.Add(Me._txtReport_76)
        Me.Frame1.Controls.Add(Me._txtReport_75)
        Me.Frame1.Controls.Add(Me._txtReport_74)
        Me.Frame1.Controls.Add(Me._txtReport_73)
        Me.Frame1.Controls.Add(Me._txtReport_72)
        Me.Frame1.Controls.Add(Me._txtReport_71)
        Me.Frame1.Controls.Add(Me._txtReport_70)
        Me.Frame1.Controls.Add(Me._txtReport_69)
        Me.Frame1.Controls.Add(Me._txtReport_68)
        Me.Frame1.Controls.Add(Me._txtReport_67)
        Me.Frame1.Controls.Add(Me._txtReport_66)
        Me.Frame1.Controls.Add(Me._txtReport_65)
        Me.Frame1.Controls.Add(Me._txtReport_64)
        Me.Frame1.Controls.Add(Me._txtReport_63)
        Me.Frame1.Controls.Add(Me._txtReport_62)
        Me.Frame1.Controls.Add(Me._txtReport_61)
        Me.Frame1.Controls.Add(Me._txtReport_60)
        Me.Frame1.Controls.Add(Me._txtReport_59)
        Me.Frame1.Controls.Add(Me._txtReport_58)
        Me.Frame1.Controls.Add(Me._txtReport_57)
        Me.Frame1.Controls.Add(Me._txtReport_56)
        Me.Frame1.Controls.Add(Me._txtReport_47)
        Me.Frame1.Controls.Add(Me._txtReport_46)
        Me.Frame1.Controls.Add(Me._txtReport_45)
        Me.Frame1.Controls.Add(Me._txtReport_44)
        Me.Frame1.Controls.Add(Me._txtReport_43)
        Me.Frame1.Controls.Add(Me._txtReport_42)
        Me.Frame1.Controls.Add(Me._txtReport_41)
        Me.Frame1.Controls.Add(Me._txtReport_40)
        Me.Frame1.Controls.Add(Me._txtReport_39)
        Me.Frame1.Controls.Add(Me._txtReport_38)
        Me.Frame1.Controls.Add(Me._txtReport_37)
        Me.Frame1.Controls.Add(Me._txtReport_36)
        Me.Frame1.Controls.Add(Me._txtReport_35)
        Me.Frame1.Controls.Add(Me._txtReport_34)
        Me.Frame1.Controls.Add(Me._txtReport_33)
        Me.Frame1.Controls.Add(Me._txtReport_32)
        Me.Frame1.Controls.Add(Me._txtReport_31)
        Me.Frame1.Controls.Add(Me._txtReport_30)
        Me.Frame1.Controls.Add(Me._txtReport_29)
        Me.Frame1.Controls.Add(Me._txtReport_28)
        Me.Frame1.Controls.Add(Me._txtReport_27)
        Me.Frame1.Controls.Add(Me._txtReport_26)
        Me.Frame1.Controls.Add(Me._txtReport_25)
        Me.Frame1.Controls.Add(Me._txtReport_24)
        Me.Frame1.Controls.Add(Me._txtReport_23)
        Me.Frame1.Controls.Add(Me._txtReport_22)
        Me.Frame1.Controls.Add(Me._txtReport_21)
        Me.Frame1.Controls.Add(Me._txtReport_20)
        Me.Frame1.Controls.Add(Me._txtReport_19)
        Me.Frame1.Controls.Add(Me._txtReport_18)
        Me.Frame1.Controls.Add(Me._txtReport_17)
        Me.Frame1.Controls.Add(Me._txtReport_16)
        Me.Frame1.Controls.Add(Me._txtReport_15)
        Me.Frame1.Controls.Add(Me._txtReport_14)
        Me.Frame1.Controls.Add(Me._txtReport_13)
        Me.Frame1.Controls.Add(Me._txtReport_12)
        Me.Frame1.Controls.Add(Me._txtReport_11)
        Me.Frame1.Controls.Add(Me._txtReport_10)
        Me.Frame1.Controls.Add(Me._txtReport_9)
        Me.Frame1.Controls.Add(Me._txtReport_8)
        Me.Frame1.Controls.Add(Me._txtReport_0)
        Me.Frame1.Controls.Add(Me._txtReport_1)
        Me.Frame1.Controls.Add(Me._txtReport_2)
        Me.Frame1.Controls.Add(Me._txtReport_3)
        Me.Frame1.Controls.Add(Me._txtReport_4)
        Me.Frame1.Controls.Add(Me._txtReport_5)
        Me.Frame1.Controls.Add(Me._txtReport_6)
        Me.Frame1.Controls.Add(Me._txtReport_7)
        Me.Frame1.Controls.Add(Me._lblHH_7)
        Me.Frame1.Controls.Add(Me._lblHH_6)
        Me.Frame1.Controls.Add(Me._lblHH_5)
        Me.Frame1.Controls.Add(Me._lblHH_4)
        Me.Frame1.Controls.Add(Me._lblHH_3)
        Me.Frame1.Controls.Add(Me._lblHH_2)
        Me.Frame1.Controls.Add(Me._lblHH_1)
        Me.Frame1.Controls.Add(Me._lblHH_0)
        Me.Frame1.Controls.Add(Me._Label3_18)
        Me.Frame1.Controls.Add(Me._Label3_4)
        Me.Frame1.Controls.Add(Me._Label3_1)
        Me.Frame1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(128, 77)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(732, 432)
        Me.Frame1.TabIndex = 179
        Me.Frame1.Text = "TELUMTELUMTELUMTELUMTELUMTELUM"
        '
        '_txtReport_55
        '
        Me._txtReport_55.AcceptsReturn = True
        Me._txtReport_55.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_55.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_55.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_55.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_55, CType(55, Short))
        Me._txtReport_55.Location = New System.Drawing.Point(651, 153)
        Me._txtReport_55.MaxLength = 6
        Me._txtReport_55.Name = "_txtReport_55"
        Me._txtReport_55.ReadOnly = True
        Me._txtReport_55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_55.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_55.TabIndex = 162
        Me._txtReport_55.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_55.Visible = False
        '
        '_txtReport_54
        '
        Me._txtReport_54.AcceptsReturn = True
        Me._txtReport_54.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_54.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_54.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_54.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_54, CType(54, Short))
        Me._txtReport_54.Location = New System.Drawing.Point(579, 153)
        Me._txtReport_54.MaxLength = 6
        Me._txtReport_54.Name = "_txtReport_54"
        Me._txtReport_54.ReadOnly = True
        Me._txtReport_54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_54.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_54.TabIndex = 161
        Me._txtReport_54.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_54.Visible = False
        '
        '_txtReport_53
        '
        Me._txtReport_53.AcceptsReturn = True
        Me._txtReport_53.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_53.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_53.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_53.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_53, CType(53, Short))
        Me._txtReport_53.Location = New System.Drawing.Point(507, 153)
        Me._txtReport_53.MaxLength = 6
        Me._txtReport_53.Name = "_txtReport_53"
        Me._txtReport_53.ReadOnly = True
        Me._txtReport_53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_53.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_53.TabIndex = 160
        Me._txtReport_53.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_53.Visible = False
        '
        '_txtReport_52
        '
        Me._txtReport_52.AcceptsReturn = True
        Me._txtReport_52.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_52.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_52.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_52.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_52, CType(52, Short))
        Me._txtReport_52.Location = New System.Drawing.Point(435, 153)
        Me._txtReport_52.MaxLength = 6
        Me._txtReport_52.Name = "_txtReport_52"
        Me._txtReport_52.ReadOnly = True
        Me._txtReport_52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_52.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_52.TabIndex = 159
        Me._txtReport_52.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_52.Visible = False
        '
        '_txtReport_51
        '
        Me._txtReport_51.AcceptsReturn = True
        Me._txtReport_51.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_51.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_51.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_51.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_51, CType(51, Short))
        Me._txtReport_51.Location = New System.Drawing.Point(363, 153)
        Me._txtReport_51.MaxLength = 6
        Me._txtReport_51.Name = "_txtReport_51"
        Me._txtReport_51.ReadOnly = True
        Me._txtReport_51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_51.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_51.TabIndex = 158
        Me._txtReport_51.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_51.Visible = False
        '
        '_txtReport_50
        '
        Me._txtReport_50.AcceptsReturn = True
        Me._txtReport_50.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_50.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_50.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_50.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_50, CType(50, Short))
        Me._txtReport_50.Location = New System.Drawing.Point(291, 153)
        Me._txtReport_50.MaxLength = 6
        Me._txtReport_50.Name = "_txtReport_50"
        Me._txtReport_50.ReadOnly = True
        Me._txtReport_50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_50.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_50.TabIndex = 157
        Me._txtReport_50.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_50.Visible = False
        '
        '_txtReport_49
        '
        Me._txtReport_49.AcceptsReturn = True
        Me._txtReport_49.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_49.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_49.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_49.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_49, CType(49, Short))
        Me._txtReport_49.Location = New System.Drawing.Point(219, 153)
        Me._txtReport_49.MaxLength = 6
        Me._txtReport_49.Name = "_txtReport_49"
        Me._txtReport_49.ReadOnly = True
        Me._txtReport_49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_49.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_49.TabIndex = 156
        Me._txtReport_49.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_49.Visible = False
        '
        '_txtReport_48
        '
        Me._txtReport_48.AcceptsReturn = True
        Me._txtReport_48.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_48.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_48.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_48.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_48, CType(48, Short))
        Me._txtReport_48.Location = New System.Drawing.Point(147, 153)
        Me._txtReport_48.MaxLength = 6
        Me._txtReport_48.Name = "_txtReport_48"
        Me._txtReport_48.ReadOnly = True
        Me._txtReport_48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_48.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_48.TabIndex = 155
        Me._txtReport_48.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_48.Visible = False
        '
        '_txtReport_151
        '
        Me._txtReport_151.AcceptsReturn = True
        Me._txtReport_151.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_151.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_151.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_151.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_151.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_151, CType(151, Short))
        Me._txtReport_151.Location = New System.Drawing.Point(651, 405)
        Me._txtReport_151.MaxLength = 6
        Me._txtReport_151.Name = "_txtReport_151"
        Me._txtReport_151.ReadOnly = True
        Me._txtReport_151.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_151.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_151.TabIndex = 154
        Me._txtReport_151.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_151.Visible = False
        '
        '_txtReport_150
        '
        Me._txtReport_150.AcceptsReturn = True
        Me._txtReport_150.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_150.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_150.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_150.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_150.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_150, CType(150, Short))
        Me._txtReport_150.Location = New System.Drawing.Point(579, 405)
        Me._txtReport_150.MaxLength = 6
        Me._txtReport_150.Name = "_txtReport_150"
        Me._txtReport_150.ReadOnly = True
        Me._txtReport_150.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_150.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_150.TabIndex = 153
        Me._txtReport_150.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_150.Visible = False
        '
        '_txtReport_149
        '
        Me._txtReport_149.AcceptsReturn = True
        Me._txtReport_149.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_149.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_149.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_149.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_149.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_149, CType(149, Short))
        Me._txtReport_149.Location = New System.Drawing.Point(507, 405)
        Me._txtReport_149.MaxLength = 6
        Me._txtReport_149.Name = "_txtReport_149"
        Me._txtReport_149.ReadOnly = True
        Me._txtReport_149.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_149.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_149.TabIndex = 152
        Me._txtReport_149.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_149.Visible = False
        '
        '_txtReport_148
        '
        Me._txtReport_148.AcceptsReturn = True
        Me._txtReport_148.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_148.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_148.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_148.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_148.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_148, CType(148, Short))
        Me._txtReport_148.Location = New System.Drawing.Point(435, 405)
        Me._txtReport_148.MaxLength = 6
        Me._txtReport_148.Name = "_txtReport_148"
        Me._txtReport_148.ReadOnly = True
        Me._txtReport_148.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_148.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_148.TabIndex = 151
        Me._txtReport_148.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_148.Visible = False
        '
        '_txtReport_147
        '
        Me._txtReport_147.AcceptsReturn = True
        Me._txtReport_147.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_147.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_147.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_147.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_147.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_147, CType(147, Short))
        Me._txtReport_147.Location = New System.Drawing.Point(363, 405)
        Me._txtReport_147.MaxLength = 6
        Me._txtReport_147.Name = "_txtReport_147"
        Me._txtReport_147.ReadOnly = True
        Me._txtReport_147.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_147.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_147.TabIndex = 150
        Me._txtReport_147.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_147.Visible = False
        '
        '_txtReport_146
        '
        Me._txtReport_146.AcceptsReturn = True
        Me._txtReport_146.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_146.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_146.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_146.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_146.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_146, CType(146, Short))
        Me._txtReport_146.Location = New System.Drawing.Point(291, 405)
        Me._txtReport_146.MaxLength = 6
        Me._txtReport_146.Name = "_txtReport_146"
        Me._txtReport_146.ReadOnly = True
        Me._txtReport_146.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_146.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_146.TabIndex = 149
        Me._txtReport_146.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_146.Visible = False
        '
        '_txtReport_145
        '
        Me._txtReport_145.AcceptsReturn = True
        Me._txtReport_145.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_145.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_145.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_145.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_145.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_145, CType(145, Short))
        Me._txtReport_145.Location = New System.Drawing.Point(219, 405)
        Me._txtReport_145.MaxLength = 6
        Me._txtReport_145.Name = "_txtReport_145"
        Me._txtReport_145.ReadOnly = True
        Me._txtReport_145.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_145.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_145.TabIndex = 148
        Me._txtReport_145.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_145.Visible = False
        '
        '_txtReport_144
        '
        Me._txtReport_144.AcceptsReturn = True
        Me._txtReport_144.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_144.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_144.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_144.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_144.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_144, CType(144, Short))
        Me._txtReport_144.Location = New System.Drawing.Point(147, 405)
        Me._txtReport_144.MaxLength = 6
        Me._txtReport_144.Name = "_txtReport_144"
        Me._txtReport_144.ReadOnly = True
        Me._txtReport_144.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_144.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_144.TabIndex = 147
        Me._txtReport_144.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_144.Visible = False
        '
        '_txtReport_143
        '
        Me._txtReport_143.AcceptsReturn = True
        Me._txtReport_143.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_143.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_143.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_143.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_143.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_143, CType(143, Short))
        Me._txtReport_143.Location = New System.Drawing.Point(651, 384)
        Me._txtReport_143.MaxLength = 6
        Me._txtReport_143.Name = "_txtReport_143"
        Me._txtReport_143.ReadOnly = True
        Me._txtReport_143.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_143.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_143.TabIndex = 146
        Me._txtReport_143.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_143.Visible = False
        '
        '_txtReport_142
        '
        Me._txtReport_142.AcceptsReturn = True
        Me._txtReport_142.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_142.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_142.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_142.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_142.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_142, CType(142, Short))
        Me._txtReport_142.Location = New System.Drawing.Point(579, 384)
        Me._txtReport_142.MaxLength = 6
        Me._txtReport_142.Name = "_txtReport_142"
        Me._txtReport_142.ReadOnly = True
        Me._txtReport_142.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_142.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_142.TabIndex = 145
        Me._txtReport_142.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_142.Visible = False
        '
        '_txtReport_141
        '
        Me._txtReport_141.AcceptsReturn = True
        Me._txtReport_141.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_141.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_141.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_141.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_141.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_141, CType(141, Short))
        Me._txtReport_141.Location = New System.Drawing.Point(507, 384)
        Me._txtReport_141.MaxLength = 6
        Me._txtReport_141.Name = "_txtReport_141"
        Me._txtReport_141.ReadOnly = True
        Me._txtReport_141.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_141.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_141.TabIndex = 144
        Me._txtReport_141.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_141.Visible = False
        '
        '_txtReport_140
        '
        Me._txtReport_140.AcceptsReturn = True
        Me._txtReport_140.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_140.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_140.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_140.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_140.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_140, CType(140, Short))
        Me._txtReport_140.Location = New System.Drawing.Point(435, 384)
        Me._txtReport_140.MaxLength = 6
        Me._txtReport_140.Name = "_txtReport_140"
        Me._txtReport_140.ReadOnly = True
        Me._txtReport_140.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_140.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_140.TabIndex = 143
        Me._txtReport_140.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_140.Visible = False
        '
        '_txtReport_139
        '
        Me._txtReport_139.AcceptsReturn = True
        Me._txtReport_139.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_139.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_139.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_139.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_139.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_139, CType(139, Short))
        Me._txtReport_139.Location = New System.Drawing.Point(363, 384)
        Me._txtReport_139.MaxLength = 6
        Me._txtReport_139.Name = "_txtReport_139"
        Me._txtReport_139.ReadOnly = True
        Me._txtReport_139.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_139.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_139.TabIndex = 142
        Me._txtReport_139.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_139.Visible = False
        '
        '_txtReport_138
        '
        Me._txtReport_138.AcceptsReturn = True
        Me._txtReport_138.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_138.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_138.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_138.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_138.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_138, CType(138, Short))
        Me._txtReport_138.Location = New System.Drawing.Point(291, 384)
        Me._txtReport_138.MaxLength = 6
        Me._txtReport_138.Name = "_txtReport_138"
        Me._txtReport_138.ReadOnly = True
        Me._txtReport_138.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_138.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_138.TabIndex = 141
        Me._txtReport_138.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_138.Visible = False
        '
        '_txtReport_137
        '
        Me._txtReport_137.AcceptsReturn = True
        Me._txtReport_137.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_137.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_137.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_137.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_137.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_137, CType(137, Short))
        Me._txtReport_137.Location = New System.Drawing.Point(219, 384)
        Me._txtReport_137.MaxLength = 6
        Me._txtReport_137.Name = "_txtReport_137"
        Me._txtReport_137.ReadOnly = True
        Me._txtReport_137.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_137.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_137.TabIndex = 140
        Me._txtReport_137.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_137.Visible = False
        '
        '_txtReport_136
        '
        Me._txtReport_136.AcceptsReturn = True
        Me._txtReport_136.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_136.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_136.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_136.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_136.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_136, CType(136, Short))
        Me._txtReport_136.Location = New System.Drawing.Point(147, 384)
        Me._txtReport_136.MaxLength = 6
        Me._txtReport_136.Name = "_txtReport_136"
        Me._txtReport_136.ReadOnly = True
        Me._txtReport_136.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_136.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_136.TabIndex = 139
        Me._txtReport_136.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_136.Visible = False
        '
        '_txtReport_135
        '
        Me._txtReport_135.AcceptsReturn = True
        Me._txtReport_135.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_135.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_135.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_135.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_135.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_135, CType(135, Short))
        Me._txtReport_135.Location = New System.Drawing.Point(651, 363)
        Me._txtReport_135.MaxLength = 6
        Me._txtReport_135.Name = "_txtReport_135"
        Me._txtReport_135.ReadOnly = True
        Me._txtReport_135.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_135.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_135.TabIndex = 138
        Me._txtReport_135.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_135.Visible = False
        '
        '_txtReport_134
        '
        Me._txtReport_134.AcceptsReturn = True
        Me._txtReport_134.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_134.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_134.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_134.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_134.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_134, CType(134, Short))
        Me._txtReport_134.Location = New System.Drawing.Point(579, 363)
        Me._txtReport_134.MaxLength = 6
        Me._txtReport_134.Name = "_txtReport_134"
        Me._txtReport_134.ReadOnly = True
        Me._txtReport_134.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_134.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_134.TabIndex = 137
        Me._txtReport_134.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_134.Visible = False
        '
        '_txtReport_133
        '
        Me._txtReport_133.AcceptsReturn = True
        Me._txtReport_133.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_133.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_133.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_133.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_133.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_133, CType(133, Short))
        Me._txtReport_133.Location = New System.Drawing.Point(507, 363)
        Me._txtReport_133.MaxLength = 6
        Me._txtReport_133.Name = "_txtReport_133"
        Me._txtReport_133.ReadOnly = True
        Me._txtReport_133.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_133.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_133.TabIndex = 136
        Me._txtReport_133.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_133.Visible = False
        '
        '_txtReport_132
        '
        Me._txtReport_132.AcceptsReturn = True
        Me._txtReport_132.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_132.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_132.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_132.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_132.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_132, CType(132, Short))
        Me._txtReport_132.Location = New System.Drawing.Point(435, 363)
        Me._txtReport_132.MaxLength = 6
        Me._txtReport_132.Name = "_txtReport_132"
        Me._txtReport_132.ReadOnly = True
        Me._txtReport_132.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtReport_132.Size = New System.Drawing.Size(73, 22)
        Me._txtReport_132.TabIndex = 135
        Me._txtReport_132.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me._txtReport_132.Visible = False
        '
        '_txtReport_131
        '
        Me._txtReport_131.AcceptsReturn = True
        Me._txtReport_131.BackColor = System.Drawing.SystemColors.Window
        Me._txtReport_131.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me._txtReport_131.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtReport_131.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._txtReport_131.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReport.SetIndex(Me._txtReport_131, CType(131, Short))
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
#End Region
End Class
