Option Strict Off
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()

        '
        'Label13
        '
        Me.Label13.TabIndex = 44
        Me.Label13.Text = "Finish:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DCB2
        '
        Me.DCB2.DropDownWidth = 48
        Me.Help1.SetHelpKeyword(Me.DCB2, "help")
        Me.Help1.SetHelpNavigator(Me.DCB2, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.DCB2, "help")
        Me.DCB2.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.DCB2.Location = New System.Drawing.Point(144, 96)
        Me.DCB2.MaxDropDownItems = 31
        Me.DCB2.Name = "DCB2"
        Me.Help1.SetShowHelp(Me.DCB2, True)
        Me.DCB2.Size = New System.Drawing.Size(48, 21)
        Me.DCB2.TabIndex = 49
        '
        'Label113
        '
        Me.Label113.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.Location = New System.Drawing.Point(8, 16)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(328, 24)
        Me.Label113.TabIndex = 53
        Me.Label113.Text = "3. Select a TimeSpan"
        '
        'YCB2
        '
        Me.YCB2.DropDownWidth = 48
        Me.Help1.SetHelpKeyword(Me.YCB2, "help")
        Me.Help1.SetHelpNavigator(Me.YCB2, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.YCB2, "help")
        Me.YCB2.Items.AddRange(New Object() {"2007", "2006", "2005", "2004", "2003", "2002", "2001", "2000", "1999", "1998", "1997", "1996", "1995", "1994", "1993", "1992", "1991", "1990", "1989", "1988", "1987", "1986", "1985"})
        Me.YCB2.Location = New System.Drawing.Point(200, 96)
        Me.YCB2.MaxDropDownItems = 31
        Me.YCB2.Name = "YCB2"
        Me.Help1.SetShowHelp(Me.YCB2, True)
        Me.YCB2.Size = New System.Drawing.Size(56, 21)
        Me.YCB2.TabIndex = 48
        '
        'MCB2
        '
        Me.MCB2.DropDownWidth = 48
        Me.Help1.SetHelpKeyword(Me.MCB2, "help")
        Me.Help1.SetHelpNavigator(Me.MCB2, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.MCB2, "help")
        Me.MCB2.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.MCB2.Location = New System.Drawing.Point(88, 96)
        Me.MCB2.MaxDropDownItems = 31
        Me.MCB2.Name = "MCB2"
        Me.Help1.SetShowHelp(Me.MCB2, True)
        Me.MCB2.Size = New System.Drawing.Size(48, 21)
        Me.MCB2.TabIndex = 52
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Help1.SetHelpKeyword(Me.Label14, "help")
        Me.Help1.SetHelpNavigator(Me.Label14, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.Label14, "help")
        Me.Label14.Location = New System.Drawing.Point(144, 48)
        Me.Label14.Name = "Label14"
        Me.Help1.SetShowHelp(Me.Label14, True)
        Me.Label14.Size = New System.Drawing.Size(32, 16)
        Me.Label14.TabIndex = 46
        Me.Label14.Text = "Day"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label130)
        Me.GroupBox7.Controls.Add(Me.Label129)
        Me.GroupBox7.Controls.Add(Me.SpreadTB)
        Me.GroupBox7.Controls.Add(Me.TradeFeeTB)
        Me.GroupBox7.Controls.Add(Me.Label109)
        Me.GroupBox7.Controls.Add(Me.Label110)
        Me.GroupBox7.Controls.Add(Me.YCB)
        Me.GroupBox7.Controls.Add(Me.Label112)
        Me.GroupBox7.Controls.Add(Me.XL2)
        Me.GroupBox7.Controls.Add(Me.ZCB)
        Me.GroupBox7.Controls.Add(Me.Label111)
        Me.GroupBox7.Controls.Add(Me.XYL)
        Me.GroupBox7.Controls.Add(Me.XCB)
        Me.GroupBox7.Controls.Add(Me.XL)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 208)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(440, 192)
        Me.GroupBox7.TabIndex = 71
        Me.GroupBox7.TabStop = False
        '
        'Label130
        '
        Me.Label130.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.Location = New System.Drawing.Point(152, 152)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(96, 21)
        Me.Label130.TabIndex = 44
        Me.Label130.Text = "Ave Spread ($)"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label129
        '
        Me.Label129.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.Location = New System.Drawing.Point(16, 152)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(64, 21)
        Me.Label129.TabIndex = 43
        Me.Label129.Text = "Trade Fee"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SpreadTB
        '
        Me.SpreadTB.Location = New System.Drawing.Point(248, 152)
        Me.SpreadTB.Name = "SpreadTB"
        Me.SpreadTB.TabIndex = 42
        Me.SpreadTB.Text = "0.02"
        '
        'TradeFeeTB
        '
        Me.TradeFeeTB.Location = New System.Drawing.Point(88, 152)
        Me.TradeFeeTB.Name = "TradeFeeTB"
        Me.TradeFeeTB.Size = New System.Drawing.Size(40, 20)
        Me.TradeFeeTB.TabIndex = 41
        Me.TradeFeeTB.Text = "7.0"
        '
        'Label109
        '
        Me.Label109.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.Location = New System.Drawing.Point(64, 80)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(88, 21)
        Me.Label109.TabIndex = 37
        Me.Label109.Text = "and is down"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label110
        '
        Me.Label110.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.Location = New System.Drawing.Point(72, 112)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(80, 21)
        Me.Label110.TabIndex = 38
        Me.Label110.Text = "buy, then sell"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'YCB
        '
        Me.YCB.DropDownWidth = 48
        Me.YCB.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.YCB.Location = New System.Drawing.Point(160, 112)
        Me.YCB.MaxDropDownItems = 31
        Me.YCB.Name = "YCB"
        Me.YCB.Size = New System.Drawing.Size(48, 21)
        Me.YCB.TabIndex = 30
        '
        'Label112
        '
        Me.Label112.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.Location = New System.Drawing.Point(216, 112)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(64, 21)
        Me.Label112.TabIndex = 40
        Me.Label112.Text = "days later."
        Me.Label112.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XL2
        '
        Me.XL2.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XL2.Location = New System.Drawing.Point(216, 48)
        Me.XL2.Name = "XL2"
        Me.XL2.Size = New System.Drawing.Size(104, 21)
        Me.XL2.TabIndex = 35
        Me.XL2.Text = "consecutive days,"
        Me.XL2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ZCB
        '
        Me.ZCB.DropDownWidth = 48
        Me.ZCB.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.ZCB.Location = New System.Drawing.Point(160, 80)
        Me.ZCB.MaxDropDownItems = 31
        Me.ZCB.Name = "ZCB"
        Me.ZCB.Size = New System.Drawing.Size(48, 21)
        Me.ZCB.TabIndex = 31
        '
        'Label111
        '
        Me.Label111.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(216, 80)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(152, 21)
        Me.Label111.TabIndex = 39
        Me.Label111.Text = "percent over those days,"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XYL
        '
        Me.XYL.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XYL.Location = New System.Drawing.Point(8, 16)
        Me.XYL.Name = "XYL"
        Me.XYL.Size = New System.Drawing.Size(328, 24)
        Me.XYL.TabIndex = 33
        Me.XYL.Text = "2. Select the Following Variables"
        '
        'XCB
        '
        Me.XCB.DropDownWidth = 48
        Me.XCB.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.XCB.Location = New System.Drawing.Point(160, 48)
        Me.XCB.MaxDropDownItems = 31
        Me.XCB.Name = "XCB"
        Me.XCB.Size = New System.Drawing.Size(48, 21)
        Me.XCB.TabIndex = 32
        '
        'XL
        '
        Me.XL.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XL.Location = New System.Drawing.Point(16, 48)
        Me.XL.Name = "XL"
        Me.XL.Size = New System.Drawing.Size(136, 21)
        Me.XL.TabIndex = 27
        Me.XL.Text = "When a stock is down"
        Me.XL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.ChunkSizeTB)
        Me.GroupBox6.Controls.Add(Me.MoneyCheck5)
        Me.GroupBox6.Controls.Add(Me.MoneyCheck4)
        Me.GroupBox6.Controls.Add(Me.MoneyCheck1)
        Me.GroupBox6.Controls.Add(Me.MoneyCheck2)
        Me.GroupBox6.Controls.Add(Me.MoneyCheck3)
        Me.GroupBox6.Controls.Add(Me.Label108)
        Me.GroupBox6.Location = New System.Drawing.Point(8, 32)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(440, 168)
        Me.GroupBox6.TabIndex = 70
        Me.GroupBox6.TabStop = False
        '
        'ChunkSizeTB
        '
        Me.ChunkSizeTB.Location = New System.Drawing.Point(216, 136)
        Me.ChunkSizeTB.Name = "ChunkSizeTB"
        Me.ChunkSizeTB.TabIndex = 6
        Me.ChunkSizeTB.Text = "50000"
        '
        'MoneyCheck5
        '
        Me.MoneyCheck5.Checked = True
        Me.MoneyCheck5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MoneyCheck5.Location = New System.Drawing.Point(56, 136)
        Me.MoneyCheck5.Name = "MoneyCheck5"
        Me.MoneyCheck5.Size = New System.Drawing.Size(160, 24)
        Me.MoneyCheck5.TabIndex = 5
        Me.MoneyCheck5.Text = "Trade with chunks of size: "
        '
        'MoneyCheck4
        '
        Me.MoneyCheck4.Location = New System.Drawing.Point(56, 112)
        Me.MoneyCheck4.Name = "MoneyCheck4"
        Me.MoneyCheck4.Size = New System.Drawing.Size(200, 24)
        Me.MoneyCheck4.TabIndex = 4
        Me.MoneyCheck4.Text = "Trade with full amount"
        '
        'MoneyCheck1
        '
        Me.MoneyCheck1.Location = New System.Drawing.Point(24, 88)
        Me.MoneyCheck1.Name = "MoneyCheck1"
        Me.MoneyCheck1.Size = New System.Drawing.Size(352, 24)
        Me.MoneyCheck1.TabIndex = 1
        Me.MoneyCheck1.Text = "Start with $1,000,000, trade with what's left. (default)"
        '
        'MoneyCheck2
        '
        Me.MoneyCheck2.Location = New System.Drawing.Point(24, 40)
        Me.MoneyCheck2.Name = "MoneyCheck2"
        Me.MoneyCheck2.Size = New System.Drawing.Size(352, 24)
        Me.MoneyCheck2.TabIndex = 2
        Me.MoneyCheck2.Text = "Trade with 10,000 shares per trade, regardless of stock price."
        '
        'MoneyCheck3
        '
        Me.MoneyCheck3.Location = New System.Drawing.Point(24, 64)
        Me.MoneyCheck3.Name = "MoneyCheck3"
        Me.MoneyCheck3.Size = New System.Drawing.Size(352, 24)
        Me.MoneyCheck3.TabIndex = 3
        Me.MoneyCheck3.Text = "Trade with $1,000,000 per trade, regardless of stock price."
        '
        'Label108
        '
        Me.Label108.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(8, 16)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(224, 24)
        Me.Label108.TabIndex = 0
        Me.Label108.Text = "1. Select Money Management"
        '
        'LoadStock2
        '
        Me.LoadStock2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.LoadStock2.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadStock2.Location = New System.Drawing.Point(360, 408)
        Me.LoadStock2.Name = "LoadStock2"
        Me.LoadStock2.Size = New System.Drawing.Size(176, 32)
        Me.LoadStock2.TabIndex = 70
        Me.LoadStock2.Text = "Perform Test"
        '
        'ResetDate
        '
        Me.ResetDate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ResetDate.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ResetDate.Location = New System.Drawing.Point(8, 408)
        Me.ResetDate.Name = "ResetDate"
        Me.ResetDate.Size = New System.Drawing.Size(120, 24)
        Me.ResetDate.TabIndex = 71
        Me.ResetDate.Text = "Reset Analysis Settings"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.GroupBox10)
        Me.Panel3.Controls.Add(Me.Label117)
        Me.Panel3.Location = New System.Drawing.Point(256, 8)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(712, 104)
        Me.Panel3.TabIndex = 83
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.LoadAnalysisButton)
        Me.GroupBox10.Controls.Add(Me.TestWiz2)
        Me.GroupBox10.Controls.Add(Me.Button6)
        Me.GroupBox10.Location = New System.Drawing.Point(8, 32)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(696, 64)
        Me.GroupBox10.TabIndex = 81
        Me.GroupBox10.TabStop = False
        '
        'LoadAnalysisButton
        '
        Me.LoadAnalysisButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.LoadAnalysisButton.Font = New System.Drawing.Font("Times New Roman", 19.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadAnalysisButton.Location = New System.Drawing.Point(472, 16)
        Me.LoadAnalysisButton.Name = "LoadAnalysisButton"
        Me.LoadAnalysisButton.Size = New System.Drawing.Size(216, 40)
        Me.LoadAnalysisButton.TabIndex = 85
        Me.LoadAnalysisButton.Text = "Load"
        '
        'TestWiz2
        '
        Me.TestWiz2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.TestWiz2.Font = New System.Drawing.Font("Times New Roman", 19.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TestWiz2.Location = New System.Drawing.Point(240, 16)
        Me.TestWiz2.Name = "TestWiz2"
        Me.TestWiz2.Size = New System.Drawing.Size(216, 40)
        Me.TestWiz2.TabIndex = 80
        Me.TestWiz2.Text = "Wizard"
        '
        'Button6
        '
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button6.Font = New System.Drawing.Font("Times New Roman", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(8, 16)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(216, 40)
        Me.Button6.TabIndex = 78
        Me.Button6.Text = "Manual"
        '
        'Label117
        '
        Me.Label117.Font = New System.Drawing.Font("Times New Roman", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.Location = New System.Drawing.Point(8, 8)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(408, 24)
        Me.Label117.TabIndex = 82
        Me.Label117.Text = "Select a setup method or load a previous analysis."
        '
        'Progress
        '
        Me.Progress.Location = New System.Drawing.Point(16, 568)
        Me.Progress.Name = "Progress"
        Me.Progress.Size = New System.Drawing.Size(784, 24)
        Me.Progress.Step = 1
        Me.Progress.TabIndex = 72
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBox13)
        Me.TabPage6.Controls.Add(Me.LV)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(960, 622)
        Me.TabPage6.TabIndex = 6
        Me.TabPage6.Text = "Trade Log"
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label123)
        Me.GroupBox13.Controls.Add(Me.Panel6)
        Me.GroupBox13.Controls.Add(Me.Label122)
        Me.GroupBox13.Controls.Add(Me.Panel5)
        Me.GroupBox13.Controls.Add(Me.Label121)
        Me.GroupBox13.Location = New System.Drawing.Point(8, 576)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(664, 34)
        Me.GroupBox13.TabIndex = 28
        Me.GroupBox13.TabStop = False
        '
        'Label123
        '
        Me.Label123.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.Location = New System.Drawing.Point(376, 8)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(264, 24)
        Me.Label123.TabIndex = 4
        Me.Label123.Text = "= percent change since purchase"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel6.Location = New System.Drawing.Point(360, 10)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(8, 16)
        Me.Panel6.TabIndex = 3
        '
        'Label122
        '
        Me.Label122.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.Location = New System.Drawing.Point(112, 8)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(240, 24)
        Me.Label122.TabIndex = 2
        Me.Label122.Text = "= percent down after Y days."
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Panel5.Location = New System.Drawing.Point(96, 10)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(8, 16)
        Me.Panel5.TabIndex = 1
        '
        'Label121
        '
        Me.Label121.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.Location = New System.Drawing.Point(8, 8)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(80, 24)
        Me.Label121.TabIndex = 0
        Me.Label121.Text = "Percent*"
        '
        'LV
        '
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Type, Me.CH0, Me.CH1, Me.CH2, Me.CH3, Me.CH4, Me.CH5, Me.CH6, Me.Cash, Me.NetWorth})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.Help1.SetHelpKeyword(Me.LV, "help")
        Me.Help1.SetHelpNavigator(Me.LV, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me.LV, "help")
        Me.LV.Location = New System.Drawing.Point(8, 8)
        Me.LV.Name = "LV"
        Me.Help1.SetShowHelp(Me.LV, True)
        Me.LV.Size = New System.Drawing.Size(904, 560)
        Me.LV.TabIndex = 27
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'Type
        '
        Me.Type.Text = "Type"
        '
        'CH0
        '
        Me.CH0.Text = "Symbol"
        '
        'CH1
        '
        Me.CH1.Text = "Date"
        Me.CH1.Width = 90
        '
        'CH2
        '
        Me.CH2.Text = "Price"
        Me.CH2.Width = 70
        '
        'CH3
        '
        Me.CH3.Text = "Percent*"
        Me.CH3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CH3.Width = 70
        '
        'CH4
        '
        Me.CH4.Text = "Shares Bought"
        Me.CH4.Width = 100
        '
        'CH5
        '
        Me.CH5.Text = "Shares Sold"
        Me.CH5.Width = 90
        '
        'CH6
        '
        Me.CH6.Text = "Profit"
        Me.CH6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.CH6.Width = 80
        '
        'Cash
        '
        Me.Cash.Text = "Cash"
        Me.Cash.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Cash.Width = 100
        '
        'NetWorth
        '
        Me.NetWorth.Text = "Net Worth"
        Me.NetWorth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.NetWorth.Width = 100
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.DefaultSymbolButton)
        Me.TabPage4.Controls.Add(Me.Button8)
        Me.TabPage4.Controls.Add(Me.Button9)
        Me.TabPage4.Controls.Add(Me.GroupBox9)
        Me.TabPage4.Controls.Add(Me.Label115)
        Me.TabPage4.Controls.Add(Me.Label98)
        Me.TabPage4.Controls.Add(Me.Label97)
        Me.TabPage4.Controls.Add(Me.GroupBox5)
        Me.TabPage4.Controls.Add(Me.ClearList2)
        Me.TabPage4.Controls.Add(Me.ClearList)
        Me.TabPage4.Controls.Add(Me.ActiveSymbolListView)
        Me.TabPage4.Controls.Add(Me.CompleteSymbolList)
        Me.TabPage4.Controls.Add(Me.GroupBox1)
        Me.TabPage4.Controls.Add(Me.SendLeft)
        Me.TabPage4.Controls.Add(Me.SendRight)
        Me.TabPage4.Controls.Add(Me.Label95)
        Me.TabPage4.Controls.Add(Me.Label94)
        Me.TabPage4.Controls.Add(Me.Label132)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(960, 622)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Active Symbol List (editing)"
        '
        'DefaultSymbolButton
        '
        Me.DefaultSymbolButton.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.DefaultSymbolButton.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DefaultSymbolButton.Location = New System.Drawing.Point(120, 384)
        Me.DefaultSymbolButton.Name = "DefaultSymbolButton"
        Me.DefaultSymbolButton.Size = New System.Drawing.Size(80, 32)
        Me.DefaultSymbolButton.TabIndex = 83
        Me.DefaultSymbolButton.Text = "Default"
        '
        'Button8
        '
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button8.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(112, 288)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(96, 40)
        Me.Button8.TabIndex = 82
        Me.Button8.Text = "Save"
        '
        'Button9
        '
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button9.Font = New System.Drawing.Font("Times New Roman", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(112, 336)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(96, 40)
        Me.Button9.TabIndex = 81
        Me.Button9.Text = "Load"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label116)
        Me.GroupBox9.Controls.Add(Me.Button3)
        Me.GroupBox9.Controls.Add(Me.Button2)
        Me.GroupBox9.Controls.Add(Me.SectorBox)
        Me.GroupBox9.Controls.Add(Me.MoveAllSectors)
        Me.GroupBox9.Location = New System.Drawing.Point(568, 224)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(296, 192)
        Me.GroupBox9.TabIndex = 69
        Me.GroupBox9.TabStop = False
        '
        'Label116
        '
        Me.Label116.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.Location = New System.Drawing.Point(56, 16)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(184, 40)
        Me.Label116.TabIndex = 68
        Me.Label116.Text = "Add an entire sector to the Active Symbol List"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(32, 128)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(224, 24)
        Me.Button3.TabIndex = 66
        Me.Button3.Text = "Move Symbols to Active Symbol List"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(88, 96)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(104, 24)
        Me.Button2.TabIndex = 65
        Me.Button2.Text = "Show Symbols"
        '
        'SectorBox
        '
        Me.SectorBox.ItemHeight = 13
        Me.SectorBox.Location = New System.Drawing.Point(8, 64)
        Me.SectorBox.Name = "SectorBox"
        Me.SectorBox.Size = New System.Drawing.Size(280, 21)
        Me.SectorBox.TabIndex = 64
        '
        'MoveAllSectors
        '
        Me.MoveAllSectors.Location = New System.Drawing.Point(32, 160)
        Me.MoveAllSectors.Name = "MoveAllSectors"
        Me.MoveAllSectors.Size = New System.Drawing.Size(224, 24)
        Me.MoveAllSectors.TabIndex = 67
        Me.MoveAllSectors.Text = "Move ALL Symbols to Active List"
        '
        'Label115
        '
        Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.Location = New System.Drawing.Point(464, 296)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(62, 37)
        Me.Label115.TabIndex = 68
        Me.Label115.Text = "OR"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label98
        '
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(464, 80)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(62, 37)
        Me.Label98.TabIndex = 22
        Me.Label98.Text = "OR"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label97
        '
        Me.Label97.Location = New System.Drawing.Point(296, 48)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(112, 32)
        Me.Label97.TabIndex = 21
        Me.Label97.Text = "Display All Symbols Beginning with Letter"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Button1)
        Me.GroupBox5.Controls.Add(Me.Label103)
        Me.GroupBox5.Controls.Add(Me.SymbolText)
        Me.GroupBox5.Location = New System.Drawing.Point(616, 24)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(184, 136)
        Me.GroupBox5.TabIndex = 20
        Me.GroupBox5.TabStop = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(32, 96)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(120, 32)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Insert Symbol"
        '
        'Label103
        '
        Me.Label103.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(8, 16)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(160, 40)
        Me.Label103.TabIndex = 19
        Me.Label103.Text = "Add single symbol to Active Symbol List"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'SymbolText
        '
        Me.SymbolText.Location = New System.Drawing.Point(56, 64)
        Me.SymbolText.Name = "SymbolText"
        Me.SymbolText.Size = New System.Drawing.Size(64, 20)
        Me.SymbolText.TabIndex = 13
        Me.SymbolText.Text = ""
        '
        'ClearList2
        '
        Me.ClearList2.Location = New System.Drawing.Point(216, 448)
        Me.ClearList2.Name = "ClearList2"
        Me.ClearList2.Size = New System.Drawing.Size(72, 24)
        Me.ClearList2.TabIndex = 12
        Me.ClearList2.Text = "Clear"
        '
        'ClearList
        '
        Me.ClearList.Location = New System.Drawing.Point(32, 448)
        Me.ClearList.Name = "ClearList"
        Me.ClearList.Size = New System.Drawing.Size(72, 24)
        Me.ClearList.TabIndex = 11
        Me.ClearList.Text = "Clear"
        '
        'ActiveSymbolListView
        '
        Me.ActiveSymbolListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ActiveSymbolColumn})
        Me.ActiveSymbolListView.Location = New System.Drawing.Point(32, 48)
        Me.ActiveSymbolListView.Name = "ActiveSymbolListView"
        Me.ActiveSymbolListView.Size = New System.Drawing.Size(72, 400)
        Me.ActiveSymbolListView.TabIndex = 9
        Me.ActiveSymbolListView.View = System.Windows.Forms.View.Details
        '
        'ActiveSymbolColumn
        '
        Me.ActiveSymbolColumn.Text = "Symbols"
        Me.ActiveSymbolColumn.Width = 120
        '
        'CompleteSymbolList
        '
        Me.CompleteSymbolList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CompleteSymbolColumn})
        Me.CompleteSymbolList.HideSelection = False
        Me.CompleteSymbolList.Location = New System.Drawing.Point(216, 48)
        Me.CompleteSymbolList.Name = "CompleteSymbolList"
        Me.CompleteSymbolList.Size = New System.Drawing.Size(72, 400)
        Me.CompleteSymbolList.TabIndex = 8
        Me.CompleteSymbolList.View = System.Windows.Forms.View.Details
        '
        'CompleteSymbolColumn
        '
        Me.CompleteSymbolColumn.Text = "Symbols"
        Me.CompleteSymbolColumn.Width = 120
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioE)
        Me.GroupBox1.Controls.Add(Me.RadioZ)
        Me.GroupBox1.Controls.Add(Me.RadioY)
        Me.GroupBox1.Controls.Add(Me.RadioN)
        Me.GroupBox1.Controls.Add(Me.RadioM)
        Me.GroupBox1.Controls.Add(Me.RadioL)
        Me.GroupBox1.Controls.Add(Me.RadioX)
        Me.GroupBox1.Controls.Add(Me.RadioW)
        Me.GroupBox1.Controls.Add(Me.RadioV)
        Me.GroupBox1.Controls.Add(Me.RadioU)
        Me.GroupBox1.Controls.Add(Me.RadioT)
        Me.GroupBox1.Controls.Add(Me.RadioK)
        Me.GroupBox1.Controls.Add(Me.RadioJ)
        Me.GroupBox1.Controls.Add(Me.RadioI)
        Me.GroupBox1.Controls.Add(Me.RadioH)
        Me.GroupBox1.Controls.Add(Me.RadioG)
        Me.GroupBox1.Controls.Add(Me.RadioS)
        Me.GroupBox1.Controls.Add(Me.RadioR)
        Me.GroupBox1.Controls.Add(Me.RadioQ)
        Me.GroupBox1.Controls.Add(Me.RadioP)
        Me.GroupBox1.Controls.Add(Me.RadioO)
        Me.GroupBox1.Controls.Add(Me.RadioF)
        Me.GroupBox1.Controls.Add(Me.RadioD)
        Me.GroupBox1.Controls.Add(Me.RadioC)
        Me.GroupBox1.Controls.Add(Me.RadioB)
        Me.GroupBox1.Controls.Add(Me.RadioA)
        Me.GroupBox1.Location = New System.Drawing.Point(304, 80)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(88, 336)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        '
        'RadioE
        '
        Me.RadioE.Location = New System.Drawing.Point(16, 112)
        Me.RadioE.Name = "RadioE"
        Me.RadioE.Size = New System.Drawing.Size(32, 24)
        Me.RadioE.TabIndex = 53
        Me.RadioE.Text = "E"
        '
        'RadioZ
        '
        Me.RadioZ.Location = New System.Drawing.Point(48, 304)
        Me.RadioZ.Name = "RadioZ"
        Me.RadioZ.Size = New System.Drawing.Size(32, 24)
        Me.RadioZ.TabIndex = 52
        Me.RadioZ.Text = "Z"
        '
        'RadioY
        '
        Me.RadioY.Location = New System.Drawing.Point(48, 280)
        Me.RadioY.Name = "RadioY"
        Me.RadioY.Size = New System.Drawing.Size(32, 24)
        Me.RadioY.TabIndex = 51
        Me.RadioY.Text = "Y"
        '
        'RadioN
        '
        Me.RadioN.Location = New System.Drawing.Point(48, 16)
        Me.RadioN.Name = "RadioN"
        Me.RadioN.Size = New System.Drawing.Size(32, 24)
        Me.RadioN.TabIndex = 50
        Me.RadioN.Text = "N"
        '
        'RadioM
        '
        Me.RadioM.Location = New System.Drawing.Point(16, 304)
        Me.RadioM.Name = "RadioM"
        Me.RadioM.Size = New System.Drawing.Size(32, 24)
        Me.RadioM.TabIndex = 49
        Me.RadioM.Text = "M"
        '
        'RadioL
        '
        Me.RadioL.Location = New System.Drawing.Point(16, 280)
        Me.RadioL.Name = "RadioL"
        Me.RadioL.Size = New System.Drawing.Size(32, 24)
        Me.RadioL.TabIndex = 48
        Me.RadioL.Text = "L"
        '
        'RadioX
        '
        Me.RadioX.Location = New System.Drawing.Point(48, 256)
        Me.RadioX.Name = "RadioX"
        Me.RadioX.Size = New System.Drawing.Size(32, 24)
        Me.RadioX.TabIndex = 47
        Me.RadioX.Text = "X"
        '
        'RadioW
        '
        Me.RadioW.Location = New System.Drawing.Point(48, 232)
        Me.RadioW.Name = "RadioW"
        Me.RadioW.Size = New System.Drawing.Size(32, 24)
        Me.RadioW.TabIndex = 46
        Me.RadioW.Text = "W"
        '
        'RadioV
        '
        Me.RadioV.Location = New System.Drawing.Point(48, 208)
    End Sub
#End Region

End Class
