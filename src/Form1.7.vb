Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32
Imports ADODB
Imports System.Data.OleDb

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        '
        'Label29
        '
        Me.Label29.Size = New System.Drawing.Size(150, 16)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "Price Up (days):"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.Font = New System.Drawing.Font("Courier New", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Help1.SetHelpKeyword(Me.Label28, "help")
        Me.Help1.SetHelpNavigator(Me.Label28, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label28, "help")
        Me.Label28.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label28.Location = New System.Drawing.Point(96, 368)
        Me.Label28.Name = "Label28"
        Me.Help1.SetShowHelp(Me.Label28, True)
        Me.Label28.Size = New System.Drawing.Size(150, 16)
        Me.Label28.TabIndex = 0
        Me.Label28.Text = "Longest Streaks"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label106
        '
        Me.Label106.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.Red
        Me.Help1.SetHelpKeyword(Me.Label106, "help")
        Me.Help1.SetHelpNavigator(Me.Label106, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label106, "help")
        Me.Label106.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label106.Location = New System.Drawing.Point(240, 176)
        Me.Label106.Name = "Label106"
        Me.Help1.SetShowHelp(Me.Label106, True)
        Me.Label106.Size = New System.Drawing.Size(232, 16)
        Me.Label106.TabIndex = 4
        Me.Label106.Text = "N/A"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label107
        '
        Me.Label107.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.ForeColor = System.Drawing.Color.Red
        Me.Help1.SetHelpKeyword(Me.Label107, "help")
        Me.Help1.SetHelpNavigator(Me.Label107, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label107, "help")
        Me.Label107.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label107.Location = New System.Drawing.Point(16, 176)
        Me.Label107.Name = "Label107"
        Me.Help1.SetShowHelp(Me.Label107, True)
        Me.Label107.Size = New System.Drawing.Size(224, 16)
        Me.Label107.TabIndex = 3
        Me.Label107.Text = "Chance of Loss next trade:"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label102
        '
        Me.Label102.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.Blue
        Me.Help1.SetHelpKeyword(Me.Label102, "help")
        Me.Help1.SetHelpNavigator(Me.Label102, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label102, "help")
        Me.Label102.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label102.Location = New System.Drawing.Point(240, 96)
        Me.Label102.Name = "Label102"
        Me.Help1.SetShowHelp(Me.Label102, True)
        Me.Label102.Size = New System.Drawing.Size(232, 16)
        Me.Label102.TabIndex = 2
        Me.Label102.Text = "N/A"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label105
        '
        Me.Label105.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.Blue
        Me.Help1.SetHelpKeyword(Me.Label105, "help")
        Me.Help1.SetHelpNavigator(Me.Label105, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label105, "help")
        Me.Label105.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label105.Location = New System.Drawing.Point(16, 96)
        Me.Label105.Name = "Label105"
        Me.Help1.SetShowHelp(Me.Label105, True)
        Me.Label105.Size = New System.Drawing.Size(224, 16)
        Me.Label105.TabIndex = 1
        Me.Label105.Text = "Chance of Gain next trade:"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label92
        '
        Me.Label92.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label92, "help")
        Me.Help1.SetHelpNavigator(Me.Label92, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label92, "help")
        Me.Label92.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label92.Location = New System.Drawing.Point(16, 32)
        Me.Label92.Name = "Label92"
        Me.Help1.SetShowHelp(Me.Label92, True)
        Me.Label92.Size = New System.Drawing.Size(224, 16)
        Me.Label92.TabIndex = 0
        Me.Label92.Text = "Total Trades:"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label93
        '
        Me.Label93.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label93, "help")
        Me.Help1.SetHelpNavigator(Me.Label93, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label93, "help")
        Me.Label93.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label93.Location = New System.Drawing.Point(240, 32)
        Me.Label93.Name = "Label93"
        Me.Help1.SetShowHelp(Me.Label93, True)
        Me.Label93.Size = New System.Drawing.Size(232, 16)
        Me.Label93.TabIndex = 0
        Me.Label93.Text = "N/A"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label90
        '
        Me.Label90.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label90, "help")
        Me.Help1.SetHelpNavigator(Me.Label90, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label90, "help")
        Me.Label90.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label90.Location = New System.Drawing.Point(16, 224)
        Me.Label90.Name = "Label90"
        Me.Help1.SetShowHelp(Me.Label90, True)
        Me.Label90.Size = New System.Drawing.Size(224, 16)
        Me.Label90.TabIndex = 0
        Me.Label90.Text = "Ave. Profit per Trade:"
        Me.Label90.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label91
        '
        Me.Label91.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label91, "help")
        Me.Help1.SetHelpNavigator(Me.Label91, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label91, "help")
        Me.Label91.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label91.Location = New System.Drawing.Point(240, 224)
        Me.Label91.Name = "Label91"
        Me.Help1.SetShowHelp(Me.Label91, True)
        Me.Label91.Size = New System.Drawing.Size(232, 16)
        Me.Label91.TabIndex = 0
        Me.Label91.Text = "N/A"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label88
        '
        Me.Label88.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label88, "help")
        Me.Help1.SetHelpNavigator(Me.Label88, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label88, "help")
        Me.Label88.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label88.Location = New System.Drawing.Point(16, 208)
        Me.Label88.Name = "Label88"
        Me.Help1.SetShowHelp(Me.Label88, True)
        Me.Label88.Size = New System.Drawing.Size(224, 16)
        Me.Label88.TabIndex = 0
        Me.Label88.Text = "Ave. Profit per Trade (%):"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label89
        '
        Me.Label89.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label89, "help")
        Me.Help1.SetHelpNavigator(Me.Label89, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label89, "help")
        Me.Label89.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label89.Location = New System.Drawing.Point(240, 208)
        Me.Label89.Name = "Label89"
        Me.Help1.SetShowHelp(Me.Label89, True)
        Me.Label89.Size = New System.Drawing.Size(232, 16)
        Me.Label89.TabIndex = 0
        Me.Label89.Text = "N/A"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label81
        '
        Me.Label81.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label81, "help")
        Me.Help1.SetHelpNavigator(Me.Label81, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label81, "help")
        Me.Label81.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label81.Location = New System.Drawing.Point(176, 344)
        Me.Label81.Name = "Label81"
        Me.Help1.SetShowHelp(Me.Label81, True)
        Me.Label81.Size = New System.Drawing.Size(220, 16)
        Me.Label81.TabIndex = 0
        Me.Label81.Text = "N/A"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label80
        '
        Me.Label80.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label80, "help")
        Me.Help1.SetHelpNavigator(Me.Label80, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label80, "help")
        Me.Label80.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label80.Location = New System.Drawing.Point(176, 328)
        Me.Label80.Name = "Label80"
        Me.Help1.SetShowHelp(Me.Label80, True)
        Me.Label80.Size = New System.Drawing.Size(220, 16)
        Me.Label80.TabIndex = 0
        Me.Label80.Text = "N/A"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label79
        '
        Me.Label79.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label79, "help")
        Me.Help1.SetHelpNavigator(Me.Label79, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label79, "help")
        Me.Label79.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label79.Location = New System.Drawing.Point(176, 312)
        Me.Label79.Name = "Label79"
        Me.Help1.SetShowHelp(Me.Label79, True)
        Me.Label79.Size = New System.Drawing.Size(220, 16)
        Me.Label79.TabIndex = 0
        Me.Label79.Text = "N/A"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label78
        '
        Me.Label78.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label78, "help")
        Me.Help1.SetHelpNavigator(Me.Label78, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label78, "help")
        Me.Label78.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label78.Location = New System.Drawing.Point(176, 296)
        Me.Label78.Name = "Label78"
        Me.Help1.SetShowHelp(Me.Label78, True)
        Me.Label78.Size = New System.Drawing.Size(220, 16)
        Me.Label78.TabIndex = 0
        Me.Label78.Text = "N/A"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label77
        '
        Me.Label77.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label77, "help")
        Me.Help1.SetHelpNavigator(Me.Label77, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label77, "help")
        Me.Label77.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label77.Location = New System.Drawing.Point(176, 280)
        Me.Label77.Name = "Label77"
        Me.Help1.SetShowHelp(Me.Label77, True)
        Me.Label77.Size = New System.Drawing.Size(220, 16)
        Me.Label77.TabIndex = 0
        Me.Label77.Text = "N/A"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label76
        '
        Me.Label76.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label76, "help")
        Me.Help1.SetHelpNavigator(Me.Label76, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label76, "help")
        Me.Label76.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label76.Location = New System.Drawing.Point(240, 240)
        Me.Label76.Name = "Label76"
        Me.Help1.SetShowHelp(Me.Label76, True)
        Me.Label76.Size = New System.Drawing.Size(232, 16)
        Me.Label76.TabIndex = 0
        Me.Label76.Text = "N/A"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label75
        '
        Me.Label75.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Red
        Me.Help1.SetHelpKeyword(Me.Label75, "help")
        Me.Help1.SetHelpNavigator(Me.Label75, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label75, "help")
        Me.Label75.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label75.Location = New System.Drawing.Point(240, 192)
        Me.Label75.Name = "Label75"
        Me.Help1.SetShowHelp(Me.Label75, True)
        Me.Label75.Size = New System.Drawing.Size(232, 16)
        Me.Label75.TabIndex = 0
        Me.Label75.Text = "N/A"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label74
        '
        Me.Label74.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Red
        Me.Help1.SetHelpKeyword(Me.Label74, "help")
        Me.Help1.SetHelpNavigator(Me.Label74, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label74, "help")
        Me.Label74.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label74.Location = New System.Drawing.Point(240, 160)
        Me.Label74.Name = "Label74"
        Me.Help1.SetShowHelp(Me.Label74, True)
        Me.Label74.Size = New System.Drawing.Size(232, 16)
        Me.Label74.TabIndex = 0
        Me.Label74.Text = "N/A"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label73
        '
        Me.Label73.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Blue
        Me.Help1.SetHelpKeyword(Me.Label73, "help")
        Me.Help1.SetHelpNavigator(Me.Label73, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label73, "help")
        Me.Label73.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label73.Location = New System.Drawing.Point(240, 112)
        Me.Label73.Name = "Label73"
        Me.Help1.SetShowHelp(Me.Label73, True)
        Me.Label73.Size = New System.Drawing.Size(232, 16)
        Me.Label73.TabIndex = 0
        Me.Label73.Text = "N/A"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label127
        '
        Me.Label127.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.Location = New System.Drawing.Point(8, 8)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(312, 32)
        Me.Label127.TabIndex = 15
        Me.Label127.Text = "Individual Stock Stats"
        '
        'GroupBox14
        '
        Me.GroupBox14.Location = New System.Drawing.Point(416, -8)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(8, 4096)
        Me.GroupBox14.TabIndex = 14
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "GroupBox14"
        '
        'Label126
        '
        Me.Label126.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.Location = New System.Drawing.Point(440, 8)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(200, 32)
        Me.Label126.TabIndex = 13
        Me.Label126.Text = "Trade && Fund Stats"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label48)
        Me.Panel7.Controls.Add(Me.Label53)
        Me.Panel7.Controls.Add(Me.Label52)
        Me.Panel7.Controls.Add(Me.Label51)
        Me.Panel7.Controls.Add(Me.Label47)
        Me.Panel7.Controls.Add(Me.Label50)
        Me.Panel7.Controls.Add(Me.Label27)
        Me.Panel7.Controls.Add(Me.Label25)
        Me.Panel7.Controls.Add(Me.Label24)
        Me.Panel7.Controls.Add(Me.Label49)
        Me.Panel7.Controls.Add(Me.Label6)
        Me.Panel7.Controls.Add(Me.Label5)
        Me.Panel7.Controls.Add(Me.Label4)
        Me.Panel7.Controls.Add(Me.Label2)
        Me.Panel7.Controls.Add(Me.Label1)
        Me.Panel7.Controls.Add(Me.Label86)
        Me.Panel7.Controls.Add(Me.Label87)
        Me.Panel7.Controls.Add(Me.Label62)
        Me.Panel7.Controls.Add(Me.Label65)
        Me.Panel7.Controls.Add(Me.Label56)
        Me.Panel7.Controls.Add(Me.Label59)
        Me.Panel7.Controls.Add(Me.Label20)
        Me.Panel7.Controls.Add(Me.Label23)
        Me.Panel7.Controls.Add(Me.Label9)
        Me.Panel7.Controls.Add(Me.Label17)
        Me.Panel7.Controls.Add(Me.Label84)
        Me.Panel7.Controls.Add(Me.Label85)
        Me.Panel7.Controls.Add(Me.Label82)
        Me.Panel7.Controls.Add(Me.Label83)
        Me.Panel7.Controls.Add(Me.Label64)
        Me.Panel7.Controls.Add(Me.Label63)
        Me.Panel7.Controls.Add(Me.Label61)
        Me.Panel7.Controls.Add(Me.Label60)
        Me.Panel7.Controls.Add(Me.Label58)
        Me.Panel7.Controls.Add(Me.Label57)
        Me.Panel7.Controls.Add(Me.Label55)
        Me.Panel7.Controls.Add(Me.Label54)
        Me.Panel7.Controls.Add(Me.Label26)
        Me.Panel7.Controls.Add(Me.Label22)
        Me.Panel7.Controls.Add(Me.Label21)
        Me.Panel7.Controls.Add(Me.Label19)
        Me.Panel7.Controls.Add(Me.Label18)
        Me.Panel7.Controls.Add(Me.Label11)
        Me.Panel7.Controls.Add(Me.Label10)
        Me.Panel7.Controls.Add(Me.Label8)
        Me.Panel7.Controls.Add(Me.Label7)
        Me.Panel7.Location = New System.Drawing.Point(16, 56)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(352, 424)
        Me.Panel7.TabIndex = 12
        '
        'Label53
        '
        Me.Label53.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label53, "help")
        Me.Help1.SetHelpNavigator(Me.Label53, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label53, "help")
        Me.Label53.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label53.Location = New System.Drawing.Point(176, 192)
        Me.Label53.Name = "Label53"
        Me.Help1.SetShowHelp(Me.Label53, True)
        Me.Label53.Size = New System.Drawing.Size(160, 16)
        Me.Label53.TabIndex = 0
        Me.Label53.Text = "N/A"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label52, "help")
        Me.Help1.SetHelpNavigator(Me.Label52, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label52, "help")
        Me.Label52.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label52.Location = New System.Drawing.Point(176, 112)
        Me.Label52.Name = "Label52"
        Me.Help1.SetShowHelp(Me.Label52, True)
        Me.Label52.Size = New System.Drawing.Size(160, 16)
        Me.Label52.TabIndex = 0
        Me.Label52.Text = "N/A"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Me.Label51.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label51, "help")
        Me.Help1.SetHelpNavigator(Me.Label51, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label51, "help")
        Me.Label51.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label51.Location = New System.Drawing.Point(176, 96)
        Me.Label51.Name = "Label51"
        Me.Help1.SetShowHelp(Me.Label51, True)
        Me.Label51.Size = New System.Drawing.Size(160, 16)
        Me.Label51.TabIndex = 0
        Me.Label51.Text = "N/A"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Me.Label50.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label50, "help")
        Me.Help1.SetHelpNavigator(Me.Label50, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label50, "help")
        Me.Label50.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label50.Location = New System.Drawing.Point(176, 80)
        Me.Label50.Name = "Label50"
        Me.Help1.SetShowHelp(Me.Label50, True)
        Me.Label50.Size = New System.Drawing.Size(160, 16)
        Me.Label50.TabIndex = 0
        Me.Label50.Text = "N/A"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.Font = New System.Drawing.Font("Courier New", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Help1.SetHelpKeyword(Me.Label27, "help")
        Me.Help1.SetHelpNavigator(Me.Label27, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label27, "help")
        Me.Label27.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label27.Location = New System.Drawing.Point(96, 8)
        Me.Label27.Name = "Label27"
        Me.Help1.SetShowHelp(Me.Label27, True)
        Me.Label27.Size = New System.Drawing.Size(150, 16)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "Basic"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label25, "help")
        Me.Help1.SetHelpNavigator(Me.Label25, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label25, "help")
        Me.Label25.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label25.Location = New System.Drawing.Point(8, 192)
        Me.Label25.Name = "Label25"
        Me.Help1.SetShowHelp(Me.Label25, True)
        Me.Label25.Size = New System.Drawing.Size(166, 16)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Best Yearly Growth:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label24, "help")
        Me.Help1.SetHelpNavigator(Me.Label24, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label24, "help")
        Me.Label24.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label24.Location = New System.Drawing.Point(8, 112)
        Me.Label24.Name = "Label24"
        Me.Help1.SetShowHelp(Me.Label24, True)
        Me.Label24.Size = New System.Drawing.Size(166, 16)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Low:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label6, "help")
        Me.Help1.SetHelpNavigator(Me.Label6, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label6, "help")
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label6.Location = New System.Drawing.Point(8, 96)
        Me.Label6.Name = "Label6"
        Me.Help1.SetShowHelp(Me.Label6, True)
        Me.Label6.Size = New System.Drawing.Size(166, 16)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "High:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label5, "help")
        Me.Help1.SetHelpNavigator(Me.Label5, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label5, "help")
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.Location = New System.Drawing.Point(8, 80)
        Me.Label5.Name = "Label5"
        Me.Help1.SetShowHelp(Me.Label5, True)
        Me.Label5.Size = New System.Drawing.Size(166, 16)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Average Price:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label4, "help")
        Me.Help1.SetHelpNavigator(Me.Label4, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label4, "help")
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Location = New System.Drawing.Point(8, 64)
        Me.Label4.Name = "Label4"
        Me.Help1.SetShowHelp(Me.Label4, True)
        Me.Label4.Size = New System.Drawing.Size(166, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Finish Price:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label2, "help")
        Me.Help1.SetHelpNavigator(Me.Label2, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label2, "help")
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Location = New System.Drawing.Point(8, 48)
        Me.Label2.Name = "Label2"
        Me.Help1.SetShowHelp(Me.Label2, True)
        Me.Label2.Size = New System.Drawing.Size(166, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Start Price:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label1, "help")
        Me.Help1.SetHelpNavigator(Me.Label1, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label1, "help")
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Location = New System.Drawing.Point(8, 32)
        Me.Label1.Name = "Label1"
        Me.Help1.SetShowHelp(Me.Label1, True)
        Me.Label1.Size = New System.Drawing.Size(166, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Symbol:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label86
        '
        Me.Label86.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label86, "help")
        Me.Help1.SetHelpNavigator(Me.Label86, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label86, "help")
        Me.Label86.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label86.Location = New System.Drawing.Point(8, 176)
        Me.Label86.Name = "Label86"
        Me.Help1.SetShowHelp(Me.Label86, True)
        Me.Label86.Size = New System.Drawing.Size(166, 16)
        Me.Label86.TabIndex = 0
        Me.Label86.Text = "Ave. Daily Variation:"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label87
        '
        Me.Label87.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label87, "help")
        Me.Help1.SetHelpNavigator(Me.Label87, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label87, "help")
        Me.Label87.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label87.Location = New System.Drawing.Point(176, 176)
        Me.Label87.Name = "Label87"
        Me.Help1.SetShowHelp(Me.Label87, True)
        Me.Label87.Size = New System.Drawing.Size(160, 16)
        Me.Label87.TabIndex = 0
        Me.Label87.Text = "N/A"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label62, "help")
        Me.Help1.SetHelpNavigator(Me.Label62, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label62, "help")
        Me.Label62.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label62.Location = New System.Drawing.Point(8, 160)
        Me.Label62.Name = "Label62"
        Me.Help1.SetShowHelp(Me.Label62, True)
        Me.Label62.Size = New System.Drawing.Size(166, 16)
        Me.Label62.TabIndex = 0
        Me.Label62.Text = "Days Down:"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label65
        '
        Me.Label65.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label65, "help")
        Me.Help1.SetHelpNavigator(Me.Label65, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label65, "help")
        Me.Label65.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label65.Location = New System.Drawing.Point(176, 160)
        Me.Label65.Name = "Label65"
        Me.Help1.SetShowHelp(Me.Label65, True)
        Me.Label65.Size = New System.Drawing.Size(160, 16)
        Me.Label65.TabIndex = 0
        Me.Label65.Text = "N/A"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label56
        '
        Me.Label56.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label56, "help")
        Me.Help1.SetHelpNavigator(Me.Label56, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label56, "help")
        Me.Label56.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label56.Location = New System.Drawing.Point(8, 144)
        Me.Label56.Name = "Label56"
        Me.Help1.SetShowHelp(Me.Label56, True)
        Me.Label56.Size = New System.Drawing.Size(166, 16)
        Me.Label56.TabIndex = 0
        Me.Label56.Text = "Days Unchanged:"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label59
        '
        Me.Label59.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label59, "help")
        Me.Help1.SetHelpNavigator(Me.Label59, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label59, "help")
        Me.Label59.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label59.Location = New System.Drawing.Point(176, 144)
        Me.Label59.Name = "Label59"
        Me.Help1.SetShowHelp(Me.Label59, True)
        Me.Label59.Size = New System.Drawing.Size(160, 16)
        Me.Label59.TabIndex = 0
        Me.Label59.Text = "N/A"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label20, "help")
        Me.Help1.SetHelpNavigator(Me.Label20, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label20, "help")
        Me.Label20.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label20.Location = New System.Drawing.Point(8, 128)
        Me.Label20.Name = "Label20"
        Me.Help1.SetShowHelp(Me.Label20, True)
        Me.Label20.Size = New System.Drawing.Size(166, 16)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Days Up:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label23, "help")
        Me.Help1.SetHelpNavigator(Me.Label23, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label23, "help")
        Me.Label23.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label23.Location = New System.Drawing.Point(176, 128)
        Me.Label23.Name = "Label23"
        Me.Help1.SetShowHelp(Me.Label23, True)
        Me.Label23.Size = New System.Drawing.Size(160, 16)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "N/A"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label9, "help")
        Me.Help1.SetHelpNavigator(Me.Label9, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label9, "help")
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label9.Location = New System.Drawing.Point(176, 240)
        Me.Label9.Name = "Label9"
        Me.Help1.SetShowHelp(Me.Label9, True)
        Me.Label9.Size = New System.Drawing.Size(160, 16)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "N/A"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label17, "help")
        Me.Help1.SetHelpNavigator(Me.Label17, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label17, "help")
        Me.Label17.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label17.Location = New System.Drawing.Point(8, 240)
        Me.Label17.Name = "Label17"
        Me.Help1.SetShowHelp(Me.Label17, True)
        Me.Label17.Size = New System.Drawing.Size(166, 16)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Overall Growth:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label84
        '
        Me.Label84.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Help1.SetHelpKeyword(Me.Label84, "help")
        Me.Help1.SetHelpNavigator(Me.Label84, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label84, "help")
        Me.Label84.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label84.Location = New System.Drawing.Point(176, 224)
        Me.Label84.Name = "Label84"

    End Sub

#End Region

End Class
