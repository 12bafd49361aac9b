' Declares the controls of a Windows Forms window: a background panel with exit, return, back,
' next, OK and print buttons, a PowerPacks PrintForm component, a tooltip, labels, two link
' labels, a title picture, a frame panel, and a run of numbered report text boxes next to a
' VB6-compatibility TextBoxArray. Every field is declared WithEvents, so a handler written with a
' Handles clause on a field is attached when a control is assigned to it and detached if the field
' is later reassigned.
Partial Public Class P6_53
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "

    Friend WithEvents pnlBackground As System.Windows.Forms.Panel
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnReturnMain As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    ''' <summary>
    ''' PrintForm prints an image of a form's visible surface, so whatever these controls show at
    ''' that moment is what ends up on the page.
    ''' </summary>
    Friend WithEvents PrintForm As Microsoft.VisualBasic.PowerPacks.Printing.PrintForm
    ''' <summary>
    ''' A single ToolTip component holds the tip text for many controls; each control's tip is set
    ''' through this component rather than on the control itself.
    ''' </summary>
    Friend WithEvents ToolTipTelum As System.Windows.Forms.ToolTip
    Friend WithEvents lblProjectName As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' LinkLabel raises LinkClicked when its link text is clicked, which is the event a Handles
    ''' clause on this field or on lblAbout would catch.
    ''' </summary>
    Friend WithEvents lblHelp As System.Windows.Forms.LinkLabel
    Friend WithEvents lblAbout As System.Windows.Forms.LinkLabel
    Friend WithEvents picTitle As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' From here on the fields are Public rather than Friend, so code outside this assembly that
    ''' holds the form instance can read or replace these controls, and replacing one moves its
    ''' WithEvents handlers to the new control.
    ''' </summary>
    Public WithEvents lblEmp As System.Windows.Forms.Label
    Public WithEvents lblTValue As System.Windows.Forms.Label
    Public WithEvents _Label3_6 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents lblComment As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The numbered boxes run from 87 down to 44 in declaration order, but that order does not set
    ''' their placement or tab order, which come from each control's Location and TabIndex.
    ''' </summary>
    Public WithEvents _txtReport_87 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' TextBoxArray groups text boxes under integer indexes, so one handler can receive the index
    ''' of the box that raised an event; a box joins the array and gets its index through the
    ''' array's SetIndex method, not through its field declaration.
    ''' </summary>
    Public WithEvents txtReport As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    Public WithEvents _txtReport_86 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_85 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_84 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_83 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_82 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_81 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_80 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_79 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_78 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_77 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_76 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_75 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_74 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_73 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_72 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_71 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_70 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_69 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_68 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_67 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_66 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_65 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_64 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_63 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_62 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_61 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_60 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_59 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_58 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_57 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_56 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_55 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_54 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_53 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_52 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_51 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_50 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_49 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_48 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_47 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_46 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_45 As System.Windows.Forms.TextBox
    Public WithEvents _txtReport_44 As System.Windows.Forms.TextBox
#End Region 
End Class
