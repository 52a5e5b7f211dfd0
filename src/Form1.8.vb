Option Explicit On 
Imports System.Convert
Imports System.IO
Imports System.Data.OleDb
Imports ADODB
Imports System.Math
Imports System.Drawing.Printing

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()

        '
        'Label84
        '
        Me.Help1.SetShowHelp(Me.Label84, True)
        Me.Label84.Size = New System.Drawing.Size(160, 16)
        Me.Label84.TabIndex = 0
        Me.Label84.Text = "N/A"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label85
        '
        Me.Label85.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label85, "help")
        Me.Help1.SetHelpNavigator(Me.Label85, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label85, "help")
        Me.Label85.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label85.Location = New System.Drawing.Point(8, 224)
        Me.Label85.Name = "Label85"
        Me.Help1.SetShowHelp(Me.Label85, True)
        Me.Label85.Size = New System.Drawing.Size(166, 16)
        Me.Label85.TabIndex = 0
        Me.Label85.Text = "Ave. Yearly Growth:"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label82
        '
        Me.Label82.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label82, "help")
        Me.Help1.SetHelpNavigator(Me.Label82, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label82, "help")
        Me.Label82.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label82.Location = New System.Drawing.Point(176, 208)
        Me.Label82.Name = "Label82"
        Me.Help1.SetShowHelp(Me.Label82, True)
        Me.Label82.Size = New System.Drawing.Size(160, 16)
        Me.Label82.TabIndex = 0
        Me.Label82.Text = "N/A"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label83
        '
        Me.Label83.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label83, "help")
        Me.Help1.SetHelpNavigator(Me.Label83, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label83, "help")
        Me.Label83.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label83.Location = New System.Drawing.Point(8, 208)
        Me.Label83.Name = "Label83"
        Me.Help1.SetShowHelp(Me.Label83, True)
        Me.Label83.Size = New System.Drawing.Size(166, 16)
        Me.Label83.TabIndex = 0
        Me.Label83.Text = "Worst Yearly Growth:"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label64
        '
        Me.Label64.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Red
        Me.Help1.SetHelpKeyword(Me.Label64, "help")
        Me.Help1.SetHelpNavigator(Me.Label64, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label64, "help")
        Me.Label64.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label64.Location = New System.Drawing.Point(168, 400)
        Me.Label64.Name = "Label64"
        Me.Help1.SetShowHelp(Me.Label64, True)
        Me.Label64.Size = New System.Drawing.Size(145, 16)
        Me.Label64.TabIndex = 0
        Me.Label64.Text = "N/A"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label63
        '
        Me.Label63.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Red
        Me.Help1.SetHelpKeyword(Me.Label63, "help")
        Me.Help1.SetHelpNavigator(Me.Label63, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label63, "help")
        Me.Label63.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label63.Location = New System.Drawing.Point(168, 368)
        Me.Label63.Name = "Label63"
        Me.Help1.SetShowHelp(Me.Label63, True)
        Me.Label63.Size = New System.Drawing.Size(145, 16)
        Me.Label63.TabIndex = 0
        Me.Label63.Text = "N/A"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Blue
        Me.Help1.SetHelpKeyword(Me.Label61, "help")
        Me.Help1.SetHelpNavigator(Me.Label61, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label61, "help")
        Me.Label61.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label61.Location = New System.Drawing.Point(168, 336)
        Me.Label61.Name = "Label61"
        Me.Help1.SetShowHelp(Me.Label61, True)
        Me.Label61.Size = New System.Drawing.Size(145, 16)
        Me.Label61.TabIndex = 0
        Me.Label61.Text = "N/A"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label60
        '
        Me.Label60.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Blue
        Me.Help1.SetHelpKeyword(Me.Label60, "help")
        Me.Help1.SetHelpNavigator(Me.Label60, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label60, "help")
        Me.Label60.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label60.Location = New System.Drawing.Point(168, 304)
        Me.Label60.Name = "Label60"
        Me.Help1.SetShowHelp(Me.Label60, True)
        Me.Label60.Size = New System.Drawing.Size(145, 16)
        Me.Label60.TabIndex = 0
        Me.Label60.Text = "N/A"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Red
        Me.Help1.SetHelpKeyword(Me.Label58, "help")
        Me.Help1.SetHelpNavigator(Me.Label58, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label58, "help")
        Me.Label58.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label58.Location = New System.Drawing.Point(168, 384)
        Me.Label58.Name = "Label58"
        Me.Help1.SetShowHelp(Me.Label58, True)
        Me.Label58.Size = New System.Drawing.Size(145, 16)
        Me.Label58.TabIndex = 0
        Me.Label58.Text = "N/A"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Red
        Me.Help1.SetHelpKeyword(Me.Label57, "help")
        Me.Help1.SetHelpNavigator(Me.Label57, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label57, "help")
        Me.Label57.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label57.Location = New System.Drawing.Point(168, 352)
        Me.Label57.Name = "Label57"
        Me.Help1.SetShowHelp(Me.Label57, True)
        Me.Label57.Size = New System.Drawing.Size(145, 16)
        Me.Label57.TabIndex = 0
        Me.Label57.Text = "N/A"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label55
        '
        Me.Label55.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Blue
        Me.Help1.SetHelpKeyword(Me.Label55, "help")
        Me.Help1.SetHelpNavigator(Me.Label55, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label55, "help")
        Me.Label55.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label55.Location = New System.Drawing.Point(168, 320)
        Me.Label55.Name = "Label55"
        Me.Help1.SetShowHelp(Me.Label55, True)
        Me.Label55.Size = New System.Drawing.Size(145, 16)
        Me.Label55.TabIndex = 0
        Me.Label55.Text = "N/A"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label54
        '
        Me.Label54.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Blue
        Me.Help1.SetHelpKeyword(Me.Label54, "help")
        Me.Help1.SetHelpNavigator(Me.Label54, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label54, "help")
        Me.Label54.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label54.Location = New System.Drawing.Point(168, 288)
        Me.Label54.Name = "Label54"
        Me.Help1.SetShowHelp(Me.Label54, True)
        Me.Label54.Size = New System.Drawing.Size(145, 16)
        Me.Label54.TabIndex = 0
        Me.Label54.Text = "N/A"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Courier New", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Help1.SetHelpKeyword(Me.Label26, "help")
        Me.Help1.SetHelpNavigator(Me.Label26, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label26, "help")
        Me.Label26.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label26.Location = New System.Drawing.Point(80, 264)
        Me.Label26.Name = "Label26"
        Me.Help1.SetShowHelp(Me.Label26, True)
        Me.Label26.Size = New System.Drawing.Size(160, 16)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "Stock Price Extremes"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label22
        '
        Me.Label22.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Red
        Me.Help1.SetHelpKeyword(Me.Label22, "help")
        Me.Help1.SetHelpNavigator(Me.Label22, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label22, "help")
        Me.Label22.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label22.Location = New System.Drawing.Point(8, 400)
        Me.Label22.Name = "Label22"
        Me.Help1.SetShowHelp(Me.Label22, True)
        Me.Label22.Size = New System.Drawing.Size(160, 16)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Percent Loss 5 day:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Red
        Me.Help1.SetHelpKeyword(Me.Label21, "help")
        Me.Help1.SetHelpNavigator(Me.Label21, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label21, "help")
        Me.Label21.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label21.Location = New System.Drawing.Point(8, 368)
        Me.Label21.Name = "Label21"
        Me.Help1.SetShowHelp(Me.Label21, True)
        Me.Label21.Size = New System.Drawing.Size(160, 16)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Percent Loss 1 day:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Blue
        Me.Help1.SetHelpKeyword(Me.Label19, "help")
        Me.Help1.SetHelpNavigator(Me.Label19, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label19, "help")
        Me.Label19.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label19.Location = New System.Drawing.Point(8, 336)
        Me.Label19.Name = "Label19"
        Me.Help1.SetShowHelp(Me.Label19, True)
        Me.Label19.Size = New System.Drawing.Size(160, 16)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Percent Gain 5 day:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Blue
        Me.Help1.SetHelpKeyword(Me.Label18, "help")
        Me.Help1.SetHelpNavigator(Me.Label18, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label18, "help")
        Me.Label18.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label18.Location = New System.Drawing.Point(8, 304)
        Me.Label18.Name = "Label18"
        Me.Help1.SetShowHelp(Me.Label18, True)
        Me.Label18.Size = New System.Drawing.Size(160, 16)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Percent Gain 1 day:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Help1.SetHelpKeyword(Me.Label11, "help")
        Me.Help1.SetHelpNavigator(Me.Label11, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label11, "help")
        Me.Label11.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label11.Location = New System.Drawing.Point(8, 384)
        Me.Label11.Name = "Label11"
        Me.Help1.SetShowHelp(Me.Label11, True)
        Me.Label11.Size = New System.Drawing.Size(160, 16)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Loss 5 day:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Help1.SetHelpKeyword(Me.Label10, "help")
        Me.Help1.SetHelpNavigator(Me.Label10, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label10, "help")
        Me.Label10.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label10.Location = New System.Drawing.Point(8, 352)
        Me.Label10.Name = "Label10"
        Me.Help1.SetShowHelp(Me.Label10, True)
        Me.Label10.Size = New System.Drawing.Size(160, 16)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Loss 1 day:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Help1.SetHelpKeyword(Me.Label8, "help")
        Me.Help1.SetHelpNavigator(Me.Label8, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label8, "help")
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label8.Location = New System.Drawing.Point(8, 320)
        Me.Label8.Name = "Label8"
        Me.Help1.SetShowHelp(Me.Label8, True)
        Me.Label8.Size = New System.Drawing.Size(160, 16)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Gain 5 day:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Help1.SetHelpKeyword(Me.Label7, "help")
        Me.Help1.SetHelpNavigator(Me.Label7, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label7, "help")
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label7.Location = New System.Drawing.Point(8, 288)
        Me.Label7.Name = "Label7"
        Me.Help1.SetShowHelp(Me.Label7, True)
        Me.Label7.Size = New System.Drawing.Size(160, 16)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Gain 1 day:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Label125)
        Me.GroupBox12.Controls.Add(Me.Label124)
        Me.GroupBox12.Controls.Add(Me.Label120)
        Me.GroupBox12.Controls.Add(Me.Label119)
        Me.GroupBox12.Controls.Add(Me.Label118)
        Me.GroupBox12.Controls.Add(Me.StatLeft)
        Me.GroupBox12.Controls.Add(Me.StatRight)
        Me.GroupBox12.Controls.Add(Me.StatMid)
        Me.GroupBox12.Location = New System.Drawing.Point(88, 512)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(224, 80)
        Me.GroupBox12.TabIndex = 11
        Me.GroupBox12.TabStop = False
        '
        'Label125
        '
        Me.Label125.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.Location = New System.Drawing.Point(16, 16)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(40, 16)
        Me.Label125.TabIndex = 12
        Me.Label125.Text = "<--"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label124
        '
        Me.Label124.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.Location = New System.Drawing.Point(176, 16)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(32, 16)
        Me.Label124.TabIndex = 11
        Me.Label124.Text = "-->"
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label120
        '
        Me.Label120.Location = New System.Drawing.Point(72, 56)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(80, 16)
        Me.Label120.TabIndex = 10
        Me.Label120.Text = "Current"
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label119
        '
        Me.Label119.Location = New System.Drawing.Point(8, 56)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(56, 16)
        Me.Label119.TabIndex = 9
        Me.Label119.Text = "Back"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label118
        '
        Me.Label118.Location = New System.Drawing.Point(160, 56)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(56, 16)
        Me.Label118.TabIndex = 8
        Me.Label118.Text = "Next"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'StatLeft
        '
        Me.StatLeft.BackColor = System.Drawing.Color.Silver
        Me.StatLeft.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.StatLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatLeft.Location = New System.Drawing.Point(8, 32)
        Me.StatLeft.Name = "StatLeft"
        Me.StatLeft.Size = New System.Drawing.Size(56, 24)
        Me.StatLeft.TabIndex = 7
        Me.StatLeft.Text = "INTC"
        '
        'StatRight
        '
        Me.StatRight.BackColor = System.Drawing.Color.Silver
        Me.StatRight.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.StatRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatRight.Location = New System.Drawing.Point(160, 32)
        Me.StatRight.Name = "StatRight"
        Me.StatRight.Size = New System.Drawing.Size(56, 24)
        Me.StatRight.TabIndex = 6
        Me.StatRight.Text = "MSFT"
        '
        'StatMid
        '
        Me.StatMid.BackColor = System.Drawing.Color.WhiteSmoke
        Me.StatMid.Enabled = False
        Me.StatMid.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.StatMid.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatMid.Location = New System.Drawing.Point(72, 24)
        Me.StatMid.Name = "StatMid"
        Me.StatMid.Size = New System.Drawing.Size(80, 32)
        Me.StatMid.TabIndex = 5
        Me.StatMid.Text = "CSCO"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.OptionMenu, Me.MenuItem2, Me.MenuItem9})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem6, Me.MenuItem4, Me.MenuItem11, Me.MenuItem13, Me.MenuItem5, Me.MenuItem12, Me.MenuItem7})
        Me.MenuItem1.Text = "&File"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 0
        Me.MenuItem6.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        Me.MenuItem6.Text = "&Open Analysis"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 1
        Me.MenuItem4.Shortcut = System.Windows.Forms.Shortcut.CtrlS
        Me.MenuItem4.Text = "&Save Analysis"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 2
        Me.MenuItem11.Text = "-"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 3
        Me.MenuItem13.Text = "Load Active Symbol Lis&t"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 4
        Me.MenuItem5.Text = "Save Active Symbol &List"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 5
        Me.MenuItem12.Text = "-"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 6
        Me.MenuItem7.Text = "E&xit"
        '
        'OptionMenu
        '
        Me.OptionMenu.Index = 1
        Me.OptionMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem10, Me.MenuItem8})
        Me.OptionMenu.Text = "&Options"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 0
        Me.MenuItem10.Text = "-"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 1
        Me.MenuItem8.Text = "&General Options"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 2
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem3, Me.MenuItem14})
        Me.MenuItem2.Text = "&Help"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 0
        Me.MenuItem3.Text = "Launch &Help"
        '
        'MenuItem14
        '
        Me.MenuItem14.Enabled = False
        Me.MenuItem14.Index = 1
        Me.MenuItem14.Text = "Version 1.0 Trial Version"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 3
        Me.MenuItem9.Text = ""
        '
        'Status
        '
        Me.Status.Location = New System.Drawing.Point(0, 644)
        Me.Status.Name = "Status"
        Me.Status.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.Panel1, Me.Panel2})
        Me.Status.ShowPanels = True
        Me.Status.Size = New System.Drawing.Size(967, 24)
        Me.Status.TabIndex = 16
        '
        'Panel1
        '
        Me.Panel1.MinWidth = 100
        Me.Panel1.Text = "Total Profit:"
        Me.Panel1.Width = 400
        '
        'Panel2
        '
        Me.Panel2.MinWidth = 100
        Me.Panel2.Text = "Status:"
        Me.Panel2.Width = 400
        '
        'TC
        '
        Me.TC.Controls.Add(Me.TabPage0)
        Me.TC.Controls.Add(Me.TabPage6)
        Me.TC.Controls.Add(Me.TabPage3)
        Me.TC.Controls.Add(Me.TabPage2)
        Me.TC.Controls.Add(Me.TabPage4)
        Me.TC.Controls.Add(Me.TabPage5)
        Me.Help1.SetHelpKeyword(Me.TC, "help")
        Me.Help1.SetHelpNavigator(Me.TC, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.TC, "help")
        Me.TC.Location = New System.Drawing.Point(0, 0)
        Me.TC.Name = "TC"
        Me.TC.SelectedIndex = 0
        Me.Help1.SetShowHelp(Me.TC, True)
        Me.TC.Size = New System.Drawing.Size(968, 648)
        Me.TC.TabIndex = 17
        '
        'TabPage0
        '
        Me.TabPage0.Controls.Add(Me.Button5)
        Me.TabPage0.Controls.Add(Me.Label131)
        Me.TabPage0.Controls.Add(Me.Panel4)
        Me.TabPage0.Controls.Add(Me.Panel3)
        Me.TabPage0.Controls.Add(Me.Progress)
        Me.TabPage0.Location = New System.Drawing.Point(4, 22)
        Me.TabPage0.Name = "TabPage0"
        Me.TabPage0.Size = New System.Drawing.Size(960, 622)
        Me.TabPage0.TabIndex = 5
        Me.TabPage0.Text = "Main"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(832, 584)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(96, 23)
        Me.Button5.TabIndex = 87
        Me.Button5.Text = "Hide Disclaimer"
        '
        'Label131
        '
        Me.Label131.Location = New System.Drawing.Point(0, 8)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(776, 24)
        Me.Label131.TabIndex = 86
        Me.Label131.Text = "Disclaimer: StockQP Analytics is a research and market analysis tool. Its statist" & _
        "ics are not intended to be used to determine when to buy and sell stocks."
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Button11)
        Me.Panel4.Controls.Add(Me.Button10)
        Me.Panel4.Controls.Add(Me.Button7)
        Me.Panel4.Controls.Add(Me.Panel4GoBack)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.GroupBox11)
        Me.Panel4.Controls.Add(Me.GroupBox8)
        Me.Panel4.Controls.Add(Me.GroupBox7)
        Me.Panel4.Controls.Add(Me.GroupBox6)
        Me.Panel4.Controls.Add(Me.LoadStock2)
        Me.Panel4.Controls.Add(Me.ResetDate)
        Me.Panel4.Location = New System.Drawing.Point(40, 72)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(896, 488)
        Me.Panel4.TabIndex = 85
        '
        'Button11
        '
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button11.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(528, 448)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(152, 24)
        Me.Button11.TabIndex = 87
        Me.Button11.Text = "Show Chart"
        '
        'Button10
        '
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button10.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(372, 448)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(152, 24)
        Me.Button10.TabIndex = 86
        Me.Button10.Text = "Show Statistics"
        '
        'Button7
        '
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button7.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(216, 448)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(152, 24)
        Me.Button7.TabIndex = 85
        Me.Button7.Text = "Show Trade Log"
        '
        'Panel4GoBack
        '
        Me.Panel4GoBack.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Panel4GoBack.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel4GoBack.Location = New System.Drawing.Point(800, 8)
        Me.Panel4GoBack.Name = "Panel4GoBack"
        Me.Panel4GoBack.Size = New System.Drawing.Size(88, 24)
        Me.Panel4GoBack.TabIndex = 84
        Me.Panel4GoBack.Text = "Go Back"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(200, 24)
        Me.Label3.TabIndex = 83
        Me.Label3.Text = "Manual Analysis Setup:"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.ASLCheck)
        Me.GroupBox11.Controls.Add(Me.SingleGroup)
        Me.GroupBox11.Controls.Add(Me.SingleCheck)
        Me.GroupBox11.Controls.Add(Me.Label114)
        Me.GroupBox11.Location = New System.Drawing.Point(456, 208)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(432, 192)
        Me.GroupBox11.TabIndex = 73
        Me.GroupBox11.TabStop = False
        '
        'ASLCheck
        '
        Me.ASLCheck.Checked = True
        Me.ASLCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ASLCheck.Location = New System.Drawing.Point(8, 128)
        Me.ASLCheck.Name = "ASLCheck"
        Me.ASLCheck.Size = New System.Drawing.Size(232, 24)
        Me.ASLCheck.TabIndex = 68
        Me.ASLCheck.Text = "All Symbols in the Active Symbol List"
        '
        'SingleGroup
        '
        Me.SingleGroup.Controls.Add(Me.SCB2)
        Me.SingleGroup.Controls.Add(Me.SymbolL)
        Me.SingleGroup.Controls.Add(Me.Button4)
        Me.SingleGroup.Location = New System.Drawing.Point(120, 48)
        Me.SingleGroup.Name = "SingleGroup"
        Me.SingleGroup.Size = New System.Drawing.Size(296, 64)
        Me.SingleGroup.TabIndex = 66
        Me.SingleGroup.TabStop = False
        '
        'SCB2
        '
        Me.SCB2.Location = New System.Drawing.Point(32, 32)
        Me.SCB2.MaxDropDownItems = 31
        Me.SCB2.Name = "SCB2"
        Me.SCB2.Size = New System.Drawing.Size(64, 21)
        Me.SCB2.TabIndex = 59
        '
        'SymbolL
        '
        Me.SymbolL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Help1.SetHelpKeyword(Me.SymbolL, "help")
        Me.Help1.SetHelpNavigator(Me.SymbolL, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.SymbolL, "help")
        Me.SymbolL.Location = New System.Drawing.Point(8, 16)
        Me.SymbolL.Name = "SymbolL"
        Me.Help1.SetShowHelp(Me.SymbolL, True)
        Me.SymbolL.Size = New System.Drawing.Size(120, 16)
        Me.SymbolL.TabIndex = 58
        Me.SymbolL.Text = "Active Symbol List"
        Me.SymbolL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(168, 16)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(88, 36)
        Me.Button4.TabIndex = 60
        Me.Button4.Text = "Manage Active Symbol List"
        '
        'SingleCheck
        '
        Me.SingleCheck.Location = New System.Drawing.Point(8, 72)
        Me.SingleCheck.Name = "SingleCheck"
        Me.SingleCheck.TabIndex = 64
        Me.SingleCheck.Text = "Single Symbol"
        '
        'Label114
        '
        Me.Label114.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.Location = New System.Drawing.Point(8, 16)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(328, 24)
        Me.Label114.TabIndex = 55
        Me.Label114.Text = "4. Select Symbols to Trade With"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label16)
        Me.GroupBox8.Controls.Add(Me.DCB1)
        Me.GroupBox8.Controls.Add(Me.Label12)
        Me.GroupBox8.Controls.Add(Me.MCB1)
        Me.GroupBox8.Controls.Add(Me.Label15)
        Me.GroupBox8.Controls.Add(Me.YCB1)
        Me.GroupBox8.Controls.Add(Me.Label13)
        Me.GroupBox8.Controls.Add(Me.DCB2)
        Me.GroupBox8.Controls.Add(Me.Label113)
        Me.GroupBox8.Controls.Add(Me.YCB2)
        Me.GroupBox8.Controls.Add(Me.MCB2)
        Me.GroupBox8.Controls.Add(Me.Label14)
        Me.GroupBox8.Location = New System.Drawing.Point(456, 32)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(432, 168)
        Me.GroupBox8.TabIndex = 72
        Me.GroupBox8.TabStop = False
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Help1.SetHelpKeyword(Me.Label16, "help")
        Me.Help1.SetHelpNavigator(Me.Label16, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label16, "help")
        Me.Label16.Location = New System.Drawing.Point(200, 48)
        Me.Label16.Name = "Label16"
        Me.Help1.SetShowHelp(Me.Label16, True)
        Me.Label16.Size = New System.Drawing.Size(40, 16)
        Me.Label16.TabIndex = 45
        Me.Label16.Text = "Year"
        '
        'DCB1
        '
        Me.DCB1.DropDownWidth = 48
        Me.Help1.SetHelpKeyword(Me.DCB1, "help")
        Me.Help1.SetHelpNavigator(Me.DCB1, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.DCB1, "help")
        Me.DCB1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.DCB1.Location = New System.Drawing.Point(144, 64)
        Me.DCB1.MaxDropDownItems = 31
        Me.DCB1.Name = "DCB1"
        Me.Help1.SetShowHelp(Me.DCB1, True)
        Me.DCB1.Size = New System.Drawing.Size(48, 21)
        Me.DCB1.TabIndex = 50
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Help1.SetHelpKeyword(Me.Label12, "help")
        Me.Help1.SetHelpNavigator(Me.Label12, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label12, "help")
        Me.Label12.Location = New System.Drawing.Point(32, 64)
        Me.Label12.Name = "Label12"
        Me.Help1.SetShowHelp(Me.Label12, True)
        Me.Label12.Size = New System.Drawing.Size(48, 24)
        Me.Label12.TabIndex = 42
        Me.Label12.Text = "Start:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'MCB1
        '
        Me.MCB1.DropDownWidth = 48
        Me.Help1.SetHelpKeyword(Me.MCB1, "help")
        Me.Help1.SetHelpNavigator(Me.MCB1, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.MCB1, "help")
        Me.MCB1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.MCB1.Location = New System.Drawing.Point(88, 64)
        Me.MCB1.MaxDropDownItems = 31
        Me.MCB1.Name = "MCB1"
        Me.Help1.SetShowHelp(Me.MCB1, True)
        Me.MCB1.Size = New System.Drawing.Size(48, 21)
        Me.MCB1.TabIndex = 51
        '
        'Label15
        '
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Help1.SetHelpKeyword(Me.Label15, "help")
        Me.Help1.SetHelpNavigator(Me.Label15, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label15, "help")
        Me.Label15.Location = New System.Drawing.Point(88, 48)
        Me.Label15.Name = "Label15"
        Me.Help1.SetShowHelp(Me.Label15, True)
        Me.Label15.Size = New System.Drawing.Size(48, 16)
        Me.Label15.TabIndex = 43
        Me.Label15.Text = "Month"
        '
        'YCB1
        '
        Me.YCB1.DropDownWidth = 48
        Me.Help1.SetHelpKeyword(Me.YCB1, "help")
        Me.Help1.SetHelpNavigator(Me.YCB1, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.YCB1, "help")
        Me.YCB1.Items.AddRange(New Object() {"2007", "2006", "2005", "2004", "2003", "2002", "2001", "2000", "1999", "1998", "1997", "1996", "1995", "1994", "1993", "1992", "1991", "1990", "1989", "1988", "1987", "1986", "1985"})
        Me.YCB1.Location = New System.Drawing.Point(200, 64)
        Me.YCB1.MaxDropDownItems = 31
        Me.YCB1.Name = "YCB1"
        Me.Help1.SetShowHelp(Me.YCB1, True)
        Me.YCB1.Size = New System.Drawing.Size(56, 21)
        Me.YCB1.TabIndex = 47
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Help1.SetHelpKeyword(Me.Label13, "help")
        Me.Help1.SetHelpNavigator(Me.Label13, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label13, "help")
        Me.Label13.Location = New System.Drawing.Point(24, 96)
        Me.Label13.Name = "Label13"
        Me.Help1.SetShowHelp(Me.Label13, True)
        Me.Label13.Size = New System.Drawing.Size(64, 24)
    End Sub


End Class
