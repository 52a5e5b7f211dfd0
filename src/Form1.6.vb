Imports System.Data.OleDb
Imports ADODB
Imports System.Math

Partial Public Class Form1
  Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
    Me.Label48 = New System.Windows.Forms.Label
    Me.Label39 = New System.Windows.Forms.Label
    Me.Label38 = New System.Windows.Forms.Label
    Me.Label37 = New System.Windows.Forms.Label
    Me.Label36 = New System.Windows.Forms.Label
    Me.Label33 = New System.Windows.Forms.Label
    Me.Label40 = New System.Windows.Forms.Label
    Me.Label41 = New System.Windows.Forms.Label
    Me.Label30 = New System.Windows.Forms.Label
    Me.Label43 = New System.Windows.Forms.Label
    Me.Label44 = New System.Windows.Forms.Label
    Me.Label45 = New System.Windows.Forms.Label
    Me.Label46 = New System.Windows.Forms.Label
    Me.Label47 = New System.Windows.Forms.Label
    Me.Label49 = New System.Windows.Forms.Label
    Me.Label34 = New System.Windows.Forms.Label
    Me.TabPage2 = New System.Windows.Forms.TabPage
    Me.C1 = New AxMSChart20Lib.AxMSChart
    Me.TabPage3 = New System.Windows.Forms.TabPage
    Me.Panel8 = New System.Windows.Forms.Panel
    Me.Label72 = New System.Windows.Forms.Label
    Me.Label71 = New System.Windows.Forms.Label
    Me.Label70 = New System.Windows.Forms.Label
    Me.Label69 = New System.Windows.Forms.Label
    Me.Label68 = New System.Windows.Forms.Label
    Me.Label67 = New System.Windows.Forms.Label
    Me.Label66 = New System.Windows.Forms.Label
    Me.Label42 = New System.Windows.Forms.Label
    Me.Label35 = New System.Windows.Forms.Label
    Me.Label32 = New System.Windows.Forms.Label
    Me.Label31 = New System.Windows.Forms.Label
    Me.Label29 = New System.Windows.Forms.Label
    Me.Label28 = New System.Windows.Forms.Label
    Me.Label106 = New System.Windows.Forms.Label
    Me.Label107 = New System.Windows.Forms.Label
    Me.Label102 = New System.Windows.Forms.Label
    Me.Label105 = New System.Windows.Forms.Label
    Me.Label92 = New System.Windows.Forms.Label
    Me.Label93 = New System.Windows.Forms.Label
    Me.Label90 = New System.Windows.Forms.Label
    Me.Label91 = New System.Windows.Forms.Label
    Me.Label88 = New System.Windows.Forms.Label
    Me.Label89 = New System.Windows.Forms.Label
    Me.Label81 = New System.Windows.Forms.Label
    Me.Label80 = New System.Windows.Forms.Label
    Me.Label79 = New System.Windows.Forms.Label
    Me.Label78 = New System.Windows.Forms.Label
    Me.Label77 = New System.Windows.Forms.Label
    Me.Label76 = New System.Windows.Forms.Label
    Me.Label75 = New System.Windows.Forms.Label
    Me.Label74 = New System.Windows.Forms.Label
    Me.Label73 = New System.Windows.Forms.Label
    Me.Label127 = New System.Windows.Forms.Label
    Me.GroupBox14 = New System.Windows.Forms.GroupBox
    Me.Label126 = New System.Windows.Forms.Label
    Me.Panel7 = New System.Windows.Forms.Panel
    Me.Label53 = New System.Windows.Forms.Label
    Me.Label52 = New System.Windows.Forms.Label
    Me.Label51 = New System.Windows.Forms.Label
    Me.Label50 = New System.Windows.Forms.Label
    Me.Label27 = New System.Windows.Forms.Label
    Me.Label25 = New System.Windows.Forms.Label
    Me.Label24 = New System.Windows.Forms.Label
    Me.Label6 = New System.Windows.Forms.Label
    Me.Label5 = New System.Windows.Forms.Label
    Me.Label4 = New System.Windows.Forms.Label
    Me.Label2 = New System.Windows.Forms.Label
    Me.Label1 = New System.Windows.Forms.Label
    Me.Label86 = New System.Windows.Forms.Label
    Me.Label87 = New System.Windows.Forms.Label
    Me.Label62 = New System.Windows.Forms.Label
    Me.Label65 = New System.Windows.Forms.Label
    Me.Label56 = New System.Windows.Forms.Label
    Me.Label59 = New System.Windows.Forms.Label
    Me.Label20 = New System.Windows.Forms.Label
    Me.Label23 = New System.Windows.Forms.Label
    Me.Label9 = New System.Windows.Forms.Label
    Me.Label17 = New System.Windows.Forms.Label
    Me.Label84 = New System.Windows.Forms.Label
    Me.Label85 = New System.Windows.Forms.Label
    Me.Label82 = New System.Windows.Forms.Label
    Me.Label83 = New System.Windows.Forms.Label
    Me.Label64 = New System.Windows.Forms.Label
    Me.Label63 = New System.Windows.Forms.Label
    Me.Label61 = New System.Windows.Forms.Label
    Me.Label60 = New System.Windows.Forms.Label
    Me.Label58 = New System.Windows.Forms.Label
    Me.Label57 = New System.Windows.Forms.Label
    Me.Label55 = New System.Windows.Forms.Label
    Me.Label54 = New System.Windows.Forms.Label
    Me.Label26 = New System.Windows.Forms.Label
    Me.Label22 = New System.Windows.Forms.Label
    Me.Label21 = New System.Windows.Forms.Label
    Me.Label19 = New System.Windows.Forms.Label
    Me.Label18 = New System.Windows.Forms.Label
    Me.Label11 = New System.Windows.Forms.Label
    Me.Label10 = New System.Windows.Forms.Label
    Me.Label8 = New System.Windows.Forms.Label
    Me.Label7 = New System.Windows.Forms.Label
    Me.GroupBox12 = New System.Windows.Forms.GroupBox
    Me.Label125 = New System.Windows.Forms.Label
    Me.Label124 = New System.Windows.Forms.Label
    Me.Label120 = New System.Windows.Forms.Label
    Me.Label119 = New System.Windows.Forms.Label
    Me.Label118 = New System.Windows.Forms.Label
    Me.StatLeft = New System.Windows.Forms.Button
    Me.StatRight = New System.Windows.Forms.Button
    Me.StatMid = New System.Windows.Forms.Button
    Me.MainMenu1 = New System.Windows.Forms.MainMenu
    Me.MenuItem1 = New System.Windows.Forms.MenuItem
    Me.MenuItem6 = New System.Windows.Forms.MenuItem
    Me.MenuItem4 = New System.Windows.Forms.MenuItem
    Me.MenuItem11 = New System.Windows.Forms.MenuItem
    Me.MenuItem13 = New System.Windows.Forms.MenuItem
    Me.MenuItem5 = New System.Windows.Forms.MenuItem
    Me.MenuItem12 = New System.Windows.Forms.MenuItem
    Me.MenuItem7 = New System.Windows.Forms.MenuItem
    Me.OptionMenu = New System.Windows.Forms.MenuItem
    Me.MenuItem10 = New System.Windows.Forms.MenuItem
    Me.MenuItem8 = New System.Windows.Forms.MenuItem
    Me.MenuItem2 = New System.Windows.Forms.MenuItem
    Me.MenuItem3 = New System.Windows.Forms.MenuItem
    Me.MenuItem14 = New System.Windows.Forms.MenuItem
    Me.MenuItem9 = New System.Windows.Forms.MenuItem
    Me.Status = New System.Windows.Forms.StatusBar
    Me.Panel1 = New System.Windows.Forms.StatusBarPanel
    Me.Panel2 = New System.Windows.Forms.StatusBarPanel
    Me.TC = New System.Windows.Forms.TabControl
    Me.TabPage0 = New System.Windows.Forms.TabPage
    Me.Button5 = New System.Windows.Forms.Button
    Me.Label131 = New System.Windows.Forms.Label
    Me.Panel4 = New System.Windows.Forms.Panel
    Me.Button11 = New System.Windows.Forms.Button
    Me.Button10 = New System.Windows.Forms.Button
    Me.Button7 = New System.Windows.Forms.Button
    Me.Panel4GoBack = New System.Windows.Forms.Button
    Me.Label3 = New System.Windows.Forms.Label
    Me.GroupBox11 = New System.Windows.Forms.GroupBox
    Me.ASLCheck = New System.Windows.Forms.CheckBox
    Me.SingleGroup = New System.Windows.Forms.GroupBox
    Me.SCB2 = New System.Windows.Forms.ComboBox
    Me.SymbolL = New System.Windows.Forms.Label
    Me.Button4 = New System.Windows.Forms.Button
    Me.SingleCheck = New System.Windows.Forms.CheckBox
    Me.Label114 = New System.Windows.Forms.Label
    Me.GroupBox8 = New System.Windows.Forms.GroupBox
    Me.Label16 = New System.Windows.Forms.Label
    Me.DCB1 = New System.Windows.Forms.ComboBox
    Me.Label12 = New System.Windows.Forms.Label
    Me.MCB1 = New System.Windows.Forms.ComboBox
    Me.Label15 = New System.Windows.Forms.Label
    Me.YCB1 = New System.Windows.Forms.ComboBox
    Me.Label13 = New System.Windows.Forms.Label
    Me.DCB2 = New System.Windows.Forms.ComboBox
    Me.Label113 = New System.Windows.Forms.Label
    Me.YCB2 = New System.Windows.Forms.ComboBox
    Me.MCB2 = New System.Windows.Forms.ComboBox
    Me.Label14 = New System.Windows.Forms.Label
    Me.GroupBox7 = New System.Windows.Forms.GroupBox
    Me.Label130 = New System.Windows.Forms.Label
    Me.Label129 = New System.Windows.Forms.Label
    Me.SpreadTB = New System.Windows.Forms.TextBox
    Me.TradeFeeTB = New System.Windows.Forms.TextBox
    Me.Label109 = New System.Windows.Forms.Label
    Me.Label110 = New System.Windows.Forms.Label
    Me.YCB = New System.Windows.Forms.ComboBox
    Me.Label112 = New System.Windows.Forms.Label
    Me.XL2 = New System.Windows.Forms.Label
    Me.ZCB = New System.Windows.Forms.ComboBox
    Me.Label111 = New System.Windows.Forms.Label
    Me.XYL = New System.Windows.Forms.Label
    Me.XCB = New System.Windows.Forms.ComboBox
    Me.XL = New System.Windows.Forms.Label
    Me.GroupBox6 = New System.Windows.Forms.GroupBox
    Me.ChunkSizeTB = New System.Windows.Forms.TextBox
    Me.MoneyCheck5 = New System.Windows.Forms.CheckBox
    Me.MoneyCheck4 = New System.Windows.Forms.CheckBox
    Me.MoneyCheck1 = New System.Windows.Forms.CheckBox
    Me.MoneyCheck2 = New System.Windows.Forms.CheckBox
    Me.MoneyCheck3 = New System.Windows.Forms.CheckBox
    Me.Label108 = New System.Windows.Forms.Label
    Me.LoadStock2 = New System.Windows.Forms.Button
    Me.ResetDate = New System.Windows.Forms.Button
    Me.Panel3 = New System.Windows.Forms.Panel
    Me.GroupBox10 = New System.Windows.Forms.GroupBox
    Me.LoadAnalysisButton = New System.Windows.Forms.Button
    Me.TestWiz2 = New System.Windows.Forms.Button
    Me.Button6 = New System.Windows.Forms.Button
    Me.Label117 = New System.Windows.Forms.Label
    Me.Progress = New System.Windows.Forms.ProgressBar
    Me.TabPage6 = New System.Windows.Forms.TabPage
    Me.GroupBox13 = New System.Windows.Forms.GroupBox
    Me.Label123 = New System.Windows.Forms.Label
    Me.Panel6 = New System.Windows.Forms.Panel
    Me.Label122 = New System.Windows.Forms.Label
    Me.Panel5 = New System.Windows.Forms.Panel
    Me.Label121 = New System.Windows.Forms.Label
    Me.LV = New System.Windows.Forms.ListView
    Me.Type = New System.Windows.Forms.ColumnHeader
    Me.CH0 = New System.Windows.Forms.ColumnHeader
    Me.CH1 = New System.Windows.Forms.ColumnHeader
    Me.CH2 = New System.Windows.Forms.ColumnHeader
    Me.CH3 = New System.Windows.Forms.ColumnHeader
    Me.CH4 = New System.Windows.Forms.ColumnHeader
    Me.CH5 = New System.Windows.Forms.ColumnHeader
    Me.CH6 = New System.Windows.Forms.ColumnHeader
    Me.Cash = New System.Windows.Forms.ColumnHeader
    Me.NetWorth = New System.Windows.Forms.ColumnHeader
    Me.TabPage4 = New System.Windows.Forms.TabPage
    Me.DefaultSymbolButton = New System.Windows.Forms.Button
    Me.Button8 = New System.Windows.Forms.Button
    Me.Button9 = New System.Windows.Forms.Button
    Me.GroupBox9 = New System.Windows.Forms.GroupBox
    Me.Label116 = New System.Windows.Forms.Label
    Me.Button3 = New System.Windows.Forms.Button
    Me.Button2 = New System.Windows.Forms.Button
    Me.SectorBox = New System.Windows.Forms.ComboBox
    Me.MoveAllSectors = New System.Windows.Forms.Button
    Me.Label115 = New System.Windows.Forms.Label
    Me.Label98 = New System.Windows.Forms.Label
    Me.Label97 = New System.Windows.Forms.Label
    Me.GroupBox5 = New System.Windows.Forms.GroupBox
    Me.Button1 = New System.Windows.Forms.Button
    Me.Label103 = New System.Windows.Forms.Label
    Me.SymbolText = New System.Windows.Forms.TextBox
    Me.ClearList2 = New System.Windows.Forms.Button
    Me.ClearList = New System.Windows.Forms.Button
    Me.ActiveSymbolListView = New System.Windows.Forms.ListView
    Me.ActiveSymbolColumn = New System.Windows.Forms.ColumnHeader
    Me.CompleteSymbolList = New System.Windows.Forms.ListView
    Me.CompleteSymbolColumn = New System.Windows.Forms.ColumnHeader
    Me.GroupBox1 = New System.Windows.Forms.GroupBox
    Me.RadioE = New System.Windows.Forms.RadioButton
    Me.RadioZ = New System.Windows.Forms.RadioButton
    Me.RadioY = New System.Windows.Forms.RadioButton
    Me.RadioN = New System.Windows.Forms.RadioButton
    Me.RadioM = New System.Windows.Forms.RadioButton
    Me.RadioL = New System.Windows.Forms.RadioButton
    Me.RadioX = New System.Windows.Forms.RadioButton
    Me.RadioW = New System.Windows.Forms.RadioButton
    Me.RadioV = New System.Windows.Forms.RadioButton
    Me.RadioU = New System.Windows.Forms.RadioButton
    Me.RadioT = New System.Windows.Forms.RadioButton
    Me.RadioK = New System.Windows.Forms.RadioButton
    Me.RadioJ = New System.Windows.Forms.RadioButton
    Me.RadioI = New System.Windows.Forms.RadioButton
    Me.RadioH = New System.Windows.Forms.RadioButton
    Me.RadioG = New System.Windows.Forms.RadioButton
    Me.RadioS = New System.Windows.Forms.RadioButton
    Me.RadioR = New System.Windows.Forms.RadioButton
    Me.RadioQ = New System.Windows.Forms.RadioButton
    Me.RadioP = New System.Windows.Forms.RadioButton
    Me.RadioO = New System.Windows.Forms.RadioButton
    Me.RadioF = New System.Windows.Forms.RadioButton
    Me.RadioD = New System.Windows.Forms.RadioButton
    Me.RadioC = New System.Windows.Forms.RadioButton
    Me.RadioB = New System.Windows.Forms.RadioButton
    Me.RadioA = New System.Windows.Forms.RadioButton
    Me.SendLeft = New System.Windows.Forms.Button
    Me.SendRight = New System.Windows.Forms.Button
    Me.Label95 = New System.Windows.Forms.Label
    Me.Label94 = New System.Windows.Forms.Label
    Me.Label132 = New System.Windows.Forms.Label
    Me.TabPage5 = New System.Windows.Forms.TabPage
    Me.GroupBox3 = New System.Windows.Forms.GroupBox
    Me.Label128 = New System.Windows.Forms.Label
    Me.UpdateQuotes = New System.Windows.Forms.Button
    Me.Label99 = New System.Windows.Forms.Label
    Me.DSymbol = New System.Windows.Forms.TextBox
    Me.GroupBox2 = New System.Windows.Forms.GroupBox
    Me.OnlineTB = New System.Windows.Forms.TextBox
    Me.Label104 = New System.Windows.Forms.Label
    Me.CheckOnlineDB = New System.Windows.Forms.Button
    Me.Label96 = New System.Windows.Forms.Label
    Me.GroupBox4 = New System.Windows.Forms.GroupBox
    Me.LocalTB = New System.Windows.Forms.TextBox
    Me.Label100 = New System.Windows.Forms.Label
    Me.CheckLocalDB = New System.Windows.Forms.Button
    Me.Label101 = New System.Windows.Forms.Label
    Me.Help1 = New System.Windows.Forms.HelpProvider
    Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog
    Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
    Me.ASLSaveFileDialog = New System.Windows.Forms.SaveFileDialog
    Me.ASLOpenFileDialog = New System.Windows.Forms.OpenFileDialog
    Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
    Me.TabPage2.SuspendLayout()
    CType(Me.C1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.TabPage3.SuspendLayout()
    Me.Panel8.SuspendLayout()
    Me.Panel7.SuspendLayout()
    Me.GroupBox12.SuspendLayout()
    CType(Me.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.TC.SuspendLayout()
    Me.TabPage0.SuspendLayout()
    Me.Panel4.SuspendLayout()
    Me.GroupBox11.SuspendLayout()
    Me.SingleGroup.SuspendLayout()
    Me.GroupBox8.SuspendLayout()
    Me.GroupBox7.SuspendLayout()
    Me.GroupBox6.SuspendLayout()
    Me.Panel3.SuspendLayout()
    Me.GroupBox10.SuspendLayout()
    Me.TabPage6.SuspendLayout()
    Me.GroupBox13.SuspendLayout()
    Me.TabPage4.SuspendLayout()
    Me.GroupBox9.SuspendLayout()
    Me.GroupBox5.SuspendLayout()
    Me.GroupBox1.SuspendLayout()
    Me.TabPage5.SuspendLayout()
    Me.GroupBox3.SuspendLayout()
    Me.GroupBox2.SuspendLayout()
    Me.GroupBox4.SuspendLayout()
    Me.SuspendLayout()
    '
    'Label48
    '
    Me.Label48.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label48.ForeColor = System.Drawing.Color.FromArgb((CType(0, Byte)), (CType(64, Byte)), (CType(0, Byte)))
    Me.Help1.SetHelpKeyword(Me.Label48, "help")
    Me.Help1.SetHelpNavigator(Me.Label48, System.Windows.Forms.HelpNavigator.Index)
    Me.Help1.SetHelpString(Me.Label48, "help")
    Me.Label48.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Label48.Location = New System.Drawing.Point(176, 48)
    Me.Label48.Name = "Label48"
    Me.Help1.SetShowHelp(Me.Label48, True)
    Me.Label48.Size = New System.Drawing.Size(160, 16)
    Me.Label48.TabIndex = 0
    Me.Label48.Text = "N/A"
    Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label39
    '
    Me.Label39.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label39.ForeColor = System.Drawing.Color.Red
    Me.Help1.SetHelpKeyword(Me.Label39, "help")
    Me.Help1.SetHelpNavigator(Me.Label39, System.Windows.Forms.HelpNavigator.Index)
    Me.Help1.SetHelpString(Me.Label39, "help")
    Me.Label39.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Label39.Location = New System.Drawing.Point(16, 192)
    Me.Label39.Name = "Label39"
    Me.Help1.SetShowHelp(Me.Label39, True)
    Me.Label39.Size = New System.Drawing.Size(224, 16)
    Me.Label39.TabIndex = 0
    Me.Label39.Text = "Average Loss (percent):"
    Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label38
    '
    Me.Label38.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label38.ForeColor = System.Drawing.Color.Red
    Me.Help1.SetHelpKeyword(Me.Label38, "help")
    Me.Help1.SetHelpNavigator(Me.Label38, System.Windows.Forms.HelpNavigator.Index)
    Me.Help1.SetHelpString(Me.Label38, "help")
    Me.Label38.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Label38.Location = New System.Drawing.Point(16, 160)
    Me.Label38.Name = "Label38"
    Me.Help1.SetShowHelp(Me.Label38, True)
    Me.Label38.Size = New System.Drawing.Size(224, 16)
    Me.Label38.TabIndex = 0
    Me.Label38.Text = "Trades resulting in Losses:"
    Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label37
    '
    Me.Label37.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label37.ForeColor = System.Drawing.Color.Blue
    Me.Help1.SetHelpKeyword(Me.Label37, "help")
    Me.Help1.SetHelpNavigator(Me.Label37, System.Windows.Forms.HelpNavigator.Index)
    Me.Help1.SetHelpString(Me.Label37, "help")
    Me.Label37.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Label37.Location = New System.Drawing.Point(16, 112)
    Me.Label37.Name = "Label37"
    Me.Help1.SetShowHelp(Me.Label37, True)
    Me.Label37.Size = New System.Drawing.Size(224, 16)
    Me.Label37.TabIndex = 0
    Me.Label37.Text = "Average Gain (percent):"
    Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label36
    '
    Me.Label36.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label36.ForeColor = System.Drawing.Color.Blue
    Me.Help1.SetHelpKeyword(Me.Label36, "help")
    Me.Help1.SetHelpNavigator(Me.Label36, System.Windows.Forms.HelpNavigator.Index)
    Me.Help1.SetHelpString(Me.Label36, "help")
    Me.Label36.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Label36.Location = New System.Drawing.Point(16, 80)
    Me.Label36.Name = "Label36"
    Me.Help1.SetShowHelp(Me.Label36, True)
    Me.Label36.Size = New System.Drawing.Size(224, 16)
    Me.Label36.TabIndex = 0
    Me.Label36.Text = "Trades Resulting in Gains:"
    Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label33
    '
    Me.Label33.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label33.ForeColor = System.Drawing.Color.Blue
    Me.Help1.SetHelpKeyword(Me.Label33, "help")
    Me.Help1.SetHelpNavigator(Me.Label33, System.Windows.Forms.HelpNavigator.Index)
    Me.Help1.SetHelpString(Me.Label33, "help")
    Me.Label33.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Label33.Location = New System.Drawing.Point(16, 64)
    Me.Label33.Name = "Label33"
    Me.Help1.SetShowHelp(Me.Label33, True)
    Me.Label33.Size = New System.Drawing.Size(224, 16)
    Me.Label33.TabIndex = 0
    Me.Label33.Text = "Best Trade (percent):"
    Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label40
    '
    Me.Label40.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label40.ForeColor = System.Drawing.Color.FromArgb((CType(0, Byte)), (CType(64, Byte)), (CType(0, Byte)))
    Me.Help1.SetHelpKeyword(Me.Label40, "help")
    Me.Help1.SetHelpNavigator(Me.Label40, System.Windows.Forms.HelpNavigator.Index)
    Me.Help1.SetHelpString(Me.Label40, "help")
    Me.Label40.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Label40.Location = New System.Drawing.Point(16, 240)
    Me.Label40.Name = "Label40"
    Me.Help1.SetShowHelp(Me.Label40, True)
    Me.Label40.Size = New System.Drawing.Size(224, 16)
    Me.Label40.TabIndex = 0
    Me.Label40.Text = "Trade Ratio (gains:losses):"
    Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label41
    '
    Me.Label41.Font = New System.Drawing.Font("Courier New", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label41.ForeColor = System.Drawing.Color.Black
    Me.Help1.SetHelpKeyword(Me.Label41, "help")
    Me.Help1.SetHelpNavigator(Me.Label41, System.Windows.Forms.HelpNavigator.Index)
    Me.Help1.SetHelpString(Me.Label41, "help")
    Me.Label41.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Label41.Location = New System.Drawing.Point(128, 256)
    Me.Label41.Name = "Label41"
    Me.Help1.SetShowHelp(Me.Label41, True)
    Me.Label41.Size = New System.Drawing.Size(80, 16)
    Me.Label41.TabIndex = 0
    Me.Label41.Text = "Funds"
    Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label30
    '
    Me.Label30.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label30.ForeColor = System.Drawing.Color.Red
    Me.Help1.SetHelpKeyword(Me.Label30, "help")
    Me.Help1.SetHelpNavigator(Me.Label30, System.Windows.Forms.HelpNavigator.Index)
    Me.Help1.SetHelpString(Me.Label30, "help")
    Me.Label30.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Label30.Location = New System.Drawing.Point(32, 408)
    Me.Label30.Name = "Label30"
    Me.Help1.SetShowHelp(Me.Label30, True)
    Me.Label30.Size = New System.Drawing.Size(150, 16)
    Me.Label30.TabIndex = 0
    Me.Label30.Text = "Price Down (days):"
    Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label43
    '
    Me.Label43.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label43.ForeColor = System.Drawing.Color.FromArgb((CType(0, Byte)), (CType(64, Byte)), (CType(0, Byte)))
    Me.Help1.SetHelpKeyword(Me.Label43, "help")
    Me.Help1.SetHelpNavigator(Me.Label43, System.Windows.Forms.HelpNavigator.Index)
    Me.Help1.SetHelpString(Me.Label43, "help")
    Me.Label43.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Label43.Location = New System.Drawing.Point(32, 296)
    Me.Label43.Name = "Label43"
    Me.Help1.SetShowHelp(Me.Label43, True)
    Me.Label43.Size = New System.Drawing.Size(150, 16)
    Me.Label43.TabIndex = 0
    Me.Label43.Text = "Finish Value:"
    Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label44
    '
    Me.Label44.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label44.ForeColor = System.Drawing.Color.FromArgb((CType(0, Byte)), (CType(64, Byte)), (CType(0, Byte)))
    Me.Help1.SetHelpKeyword(Me.Label44, "help")
    Me.Help1.SetHelpNavigator(Me.Label44, System.Windows.Forms.HelpNavigator.Index)
    Me.Help1.SetHelpString(Me.Label44, "help")
    Me.Label44.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Label44.Location = New System.Drawing.Point(32, 328)
    Me.Label44.Name = "Label44"
    Me.Help1.SetShowHelp(Me.Label44, True)
    Me.Label44.Size = New System.Drawing.Size(150, 16)
    Me.Label44.TabIndex = 0
    Me.Label44.Text = "Lowest Value:"
    Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label45
    '
    Me.Label45.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label45.ForeColor = System.Drawing.Color.FromArgb((CType(0, Byte)), (CType(64, Byte)), (CType(0, Byte)))
    Me.Help1.SetHelpKeyword(Me.Label45, "help")
    Me.Help1.SetHelpNavigator(Me.Label45, System.Windows.Forms.HelpNavigator.Index)
    Me.Help1.SetHelpString(Me.Label45, "help")
    Me.Label45.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Label45.Location = New System.Drawing.Point(32, 312)
    Me.Label45.Name = "Label45"
    Me.Help1.SetShowHelp(Me.Label45, True)
    Me.Label45.Size = New System.Drawing.Size(150, 16)
    Me.Label45.TabIndex = 0
    Me.Label45.Text = "Highest Value:"
    Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label46
    '
    Me.Label46.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label46.ForeColor = System.Drawing.Color.FromArgb((CType(0, Byte)), (CType(64, Byte)), (CType(0, Byte)))
    Me.Help1.SetHelpKeyword(Me.Label46, "help")
    Me.Help1.SetHelpNavigator(Me.Label46, System.Windows.Forms.HelpNavigator.Index)
    Me.Help1.SetHelpString(Me.Label46, "help")
    Me.Label46.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Label46.Location = New System.Drawing.Point(32, 344)
    Me.Label46.Name = "Label46"
    Me.Help1.SetShowHelp(Me.Label46, True)
    Me.Label46.Size = New System.Drawing.Size(150, 16)
    Me.Label46.TabIndex = 0
    Me.Label46.Text = "Average Value:"
    Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label47
    '
    Me.Label47.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label47.ForeColor = System.Drawing.Color.FromArgb((CType(0, Byte)), (CType(64, Byte)), (CType(0, Byte)))
    Me.Help1.SetHelpKeyword(Me.Label47, "help")
    Me.Help1.SetHelpNavigator(Me.Label47, System.Windows.Forms.HelpNavigator.Index)
    Me.Help1.SetHelpString(Me.Label47, "help")
    Me.Label47.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Label47.Location = New System.Drawing.Point(176, 32)
    Me.Label47.Name = "Label47"
    Me.Help1.SetShowHelp(Me.Label47, True)
    Me.Label47.Size = New System.Drawing.Size(160, 16)
    Me.Label47.TabIndex = 0
    Me.Label47.Text = "N/A"
    Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label49
    '
    Me.Label49.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label49.ForeColor = System.Drawing.Color.FromArgb((CType(0, Byte)), (CType(64, Byte)), (CType(0, Byte)))
    Me.Help1.SetHelpKeyword(Me.Label49, "help")
    Me.Help1.SetHelpNavigator(Me.Label49, System.Windows.Forms.HelpNavigator.Index)
    Me.Help1.SetHelpString(Me.Label49, "help")
    Me.Label49.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Label49.Location = New System.Drawing.Point(176, 64)
    Me.Label49.Name = "Label49"
    Me.Help1.SetShowHelp(Me.Label49, True)
    Me.Label49.Size = New System.Drawing.Size(160, 16)
    Me.Label49.TabIndex = 0
    Me.Label49.Text = "N/A"
    Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label34
    '
    Me.Label34.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label34.ForeColor = System.Drawing.Color.Red
    Me.Help1.SetHelpKeyword(Me.Label34, "help")
    Me.Help1.SetHelpNavigator(Me.Label34, System.Windows.Forms.HelpNavigator.Index)
    Me.Help1.SetHelpString(Me.Label34, "help")
    Me.Label34.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Label34.Location = New System.Drawing.Point(16, 128)
    Me.Label34.Name = "Label34"
    Me.Help1.SetShowHelp(Me.Label34, True)
    Me.Label34.Size = New System.Drawing.Size(224, 16)
    Me.Label34.TabIndex = 0
    Me.Label34.Text = "Worst Trade (profit):"
    Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'TabPage2
    '
    Me.TabPage2.Controls.Add(Me.C1)
    Me.Help1.SetHelpKeyword(Me.TabPage2, "help")
    Me.Help1.SetHelpNavigator(Me.TabPage2, System.Windows.Forms.HelpNavigator.Index)
    Me.Help1.SetHelpString(Me.TabPage2, "Help")
    Me.TabPage2.Location = New System.Drawing.Point(4, 22)
    Me.TabPage2.Name = "TabPage2"
    Me.Help1.SetShowHelp(Me.TabPage2, True)
    Me.TabPage2.Size = New System.Drawing.Size(960, 622)
    Me.TabPage2.TabIndex = 1
    Me.TabPage2.Text = "Chart"
    '
    'C1
    '
    Me.C1.ContainingControl = Me
    Me.C1.DataSource = Nothing
    Me.Help1.SetHelpKeyword(Me.C1, "help")
    Me.Help1.SetHelpNavigator(Me.C1, System.Windows.Forms.HelpNavigator.Index)
    Me.Help1.SetHelpString(Me.C1, "help")
    Me.C1.Location = New System.Drawing.Point(8, 8)
    Me.C1.Name = "C1"
    Me.C1.OcxState = CType(resources.GetObject("C1.OcxState"), System.Windows.Forms.AxHost.State)
    Me.Help1.SetShowHelp(Me.C1, True)
    Me.C1.Size = New System.Drawing.Size(944, 600)
    Me.C1.TabIndex = 0
    '
    'TabPage3
    '
    Me.TabPage3.Controls.Add(Me.Panel8)
    Me.TabPage3.Controls.Add(Me.Label127)
    Me.TabPage3.Controls.Add(Me.GroupBox14)
    Me.TabPage3.Controls.Add(Me.Label126)
    Me.TabPage3.Controls.Add(Me.Panel7)
    Me.TabPage3.Controls.Add(Me.GroupBox12)
    Me.Help1.SetHelpKeyword(Me.TabPage3, "help")
    Me.Help1.SetHelpNavigator(Me.TabPage3, System.Windows.Forms.HelpNavigator.Index)
    Me.Help1.SetHelpString(Me.TabPage3, "help")
    Me.TabPage3.Location = New System.Drawing.Point(4, 22)
    Me.TabPage3.Name = "TabPage3"
    Me.Help1.SetShowHelp(Me.TabPage3, True)
    Me.TabPage3.Size = New System.Drawing.Size(960, 622)
    Me.TabPage3.TabIndex = 2
    Me.TabPage3.Text = "Statistics"
    '
    'Panel8
    '
    Me.Panel8.Controls.Add(Me.Label72)
    Me.Panel8.Controls.Add(Me.Label71)
    Me.Panel8.Controls.Add(Me.Label70)
    Me.Panel8.Controls.Add(Me.Label69)
    Me.Panel8.Controls.Add(Me.Label68)
    Me.Panel8.Controls.Add(Me.Label67)
    Me.Panel8.Controls.Add(Me.Label66)
    Me.Panel8.Controls.Add(Me.Label39)
    Me.Panel8.Controls.Add(Me.Label38)
    Me.Panel8.Controls.Add(Me.Label37)
    Me.Panel8.Controls.Add(Me.Label36)
    Me.Panel8.Controls.Add(Me.Label33)
    Me.Panel8.Controls.Add(Me.Label40)
    Me.Panel8.Controls.Add(Me.Label43)
    Me.Panel8.Controls.Add(Me.Label44)
    Me.Panel8.Controls.Add(Me.Label45)
    Me.Panel8.Controls.Add(Me.Label46)
    Me.Panel8.Controls.Add(Me.Label42)
    Me.Panel8.Controls.Add(Me.Label34)
    Me.Panel8.Controls.Add(Me.Label35)
    Me.Panel8.Controls.Add(Me.Label32)
    Me.Panel8.Controls.Add(Me.Label31)
    Me.Panel8.Controls.Add(Me.Label29)
    Me.Panel8.Controls.Add(Me.Label28)
    Me.Panel8.Controls.Add(Me.Label106)
    Me.Panel8.Controls.Add(Me.Label107)
    Me.Panel8.Controls.Add(Me.Label102)
    Me.Panel8.Controls.Add(Me.Label105)
    Me.Panel8.Controls.Add(Me.Label92)
    Me.Panel8.Controls.Add(Me.Label93)
    Me.Panel8.Controls.Add(Me.Label90)
    Me.Panel8.Controls.Add(Me.Label91)
    Me.Panel8.Controls.Add(Me.Label88)
    Me.Panel8.Controls.Add(Me.Label89)
    Me.Panel8.Controls.Add(Me.Label81)
    Me.Panel8.Controls.Add(Me.Label80)
    Me.Panel8.Controls.Add(Me.Label79)
    Me.Panel8.Controls.Add(Me.Label78)
    Me.Panel8.Controls.Add(Me.Label77)
    Me.Panel8.Controls.Add(Me.Label30)
    Me.Panel8.Controls.Add(Me.Label76)
    Me.Panel8.Controls.Add(Me.Label75)
    Me.Panel8.Controls.Add(Me.Label74)
    Me.Panel8.Controls.Add(Me.Label73)
    Me.Panel8.Controls.Add(Me.Label41)
    Me.Panel8.Location = New System.Drawing.Point(448, 56)
    Me.Panel8.Name = "Panel8"
    Me.Panel8.Size = New System.Drawing.Size(488, 432)
    Me.Panel8.TabIndex = 16
    '
    'Label72
    '
    Me.Label72.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label72.ForeColor = System.Drawing.Color.Blue
    Me.Help1.SetHelpKeyword(Me.Label72, "help")
    Me.Help1.SetHelpNavigator(Me.Label72, System.Windows.Forms.HelpNavigator.Index)
    Me.Help1.SetHelpString(Me.Label72, "help")
    Me.Label72.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Label72.Location = New System.Drawing.Point(240, 80)
    Me.Label72.Name = "Label72"
    Me.Help1.SetShowHelp(Me.Label72, True)
    Me.Label72.Size = New System.Drawing.Size(232, 16)
    Me.Label72.TabIndex = 0
    Me.Label72.Text = "N/A"
    Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label71
    '
    Me.Label71.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label71.ForeColor = System.Drawing.Color.Red
    Me.Help1.SetHelpKeyword(Me.Label71, "help")
    Me.Help1.SetHelpNavigator(Me.Label71, System.Windows.Forms.HelpNavigator.Index)
    Me.Help1.SetHelpString(Me.Label71, "help")
    Me.Label71.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Label71.Location = New System.Drawing.Point(240, 144)
    Me.Label71.Name = "Label71"
    Me.Help1.SetShowHelp(Me.Label71, True)
    Me.Label71.Size = New System.Drawing.Size(232, 16)
    Me.Label71.TabIndex = 0
    Me.Label71.Text = "N/A"
    Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label70
    '
    Me.Label70.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label70.ForeColor = System.Drawing.Color.Red
    Me.Help1.SetHelpKeyword(Me.Label70, "help")
    Me.Help1.SetHelpNavigator(Me.Label70, System.Windows.Forms.HelpNavigator.Index)
    Me.Help1.SetHelpString(Me.Label70, "help")
    Me.Label70.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Label70.Location = New System.Drawing.Point(240, 128)
    Me.Label70.Name = "Label70"
    Me.Help1.SetShowHelp(Me.Label70, True)
    Me.Label70.Size = New System.Drawing.Size(232, 16)
    Me.Label70.TabIndex = 0
    Me.Label70.Text = "N/A"
    Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label69
    '
    Me.Label69.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label69.ForeColor = System.Drawing.Color.Blue
    Me.Help1.SetHelpKeyword(Me.Label69, "help")
    Me.Help1.SetHelpNavigator(Me.Label69, System.Windows.Forms.HelpNavigator.Index)
    Me.Help1.SetHelpString(Me.Label69, "help")
    Me.Label69.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Label69.Location = New System.Drawing.Point(240, 64)
    Me.Label69.Name = "Label69"
    Me.Help1.SetShowHelp(Me.Label69, True)
    Me.Label69.Size = New System.Drawing.Size(232, 16)
    Me.Label69.TabIndex = 0
    Me.Label69.Text = "N/A"
    Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label68
    '
    Me.Label68.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label68.ForeColor = System.Drawing.Color.Blue
    Me.Help1.SetHelpKeyword(Me.Label68, "help")
    Me.Help1.SetHelpNavigator(Me.Label68, System.Windows.Forms.HelpNavigator.Index)
    Me.Help1.SetHelpString(Me.Label68, "help")
    Me.Label68.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Label68.Location = New System.Drawing.Point(240, 48)
    Me.Label68.Name = "Label68"
    Me.Help1.SetShowHelp(Me.Label68, True)
    Me.Label68.Size = New System.Drawing.Size(232, 16)
    Me.Label68.TabIndex = 0
    Me.Label68.Text = "N/A"
    Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label67
    '
    Me.Label67.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label67.ForeColor = System.Drawing.Color.Red
    Me.Help1.SetHelpKeyword(Me.Label67, "help")
    Me.Help1.SetHelpNavigator(Me.Label67, System.Windows.Forms.HelpNavigator.Index)
    Me.Help1.SetHelpString(Me.Label67, "help")
    Me.Label67.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Label67.Location = New System.Drawing.Point(176, 408)
    Me.Label67.Name = "Label67"
    Me.Help1.SetShowHelp(Me.Label67, True)
    Me.Label67.Size = New System.Drawing.Size(296, 16)
    Me.Label67.TabIndex = 0
    Me.Label67.Text = "N/A"
    Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label66
    '
    Me.Label66.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label66.ForeColor = System.Drawing.Color.Blue
    Me.Help1.SetHelpKeyword(Me.Label66, "help")
    Me.Help1.SetHelpNavigator(Me.Label66, System.Windows.Forms.HelpNavigator.Index)
    Me.Help1.SetHelpString(Me.Label66, "help")
    Me.Label66.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Label66.Location = New System.Drawing.Point(176, 392)
    Me.Label66.Name = "Label66"
    Me.Help1.SetShowHelp(Me.Label66, True)
    Me.Label66.Size = New System.Drawing.Size(296, 16)
    Me.Label66.TabIndex = 0
    Me.Label66.Text = "N/A"
    Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label42
    '
    Me.Label42.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label42.ForeColor = System.Drawing.Color.FromArgb((CType(0, Byte)), (CType(64, Byte)), (CType(0, Byte)))
    Me.Help1.SetHelpKeyword(Me.Label42, "help")
    Me.Help1.SetHelpNavigator(Me.Label42, System.Windows.Forms.HelpNavigator.Index)
    Me.Help1.SetHelpString(Me.Label42, "help")
    Me.Label42.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Label42.Location = New System.Drawing.Point(32, 280)
    Me.Label42.Name = "Label42"
    Me.Help1.SetShowHelp(Me.Label42, True)
    Me.Label42.Size = New System.Drawing.Size(150, 16)
    Me.Label42.TabIndex = 0
    Me.Label42.Text = "Start Value:"
    Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label35
    '
    Me.Label35.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label35.ForeColor = System.Drawing.Color.Red
    Me.Help1.SetHelpKeyword(Me.Label35, "help")
    Me.Help1.SetHelpNavigator(Me.Label35, System.Windows.Forms.HelpNavigator.Index)
    Me.Help1.SetHelpString(Me.Label35, "help")
    Me.Label35.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Label35.Location = New System.Drawing.Point(16, 144)
    Me.Label35.Name = "Label35"
    Me.Help1.SetShowHelp(Me.Label35, True)
    Me.Label35.Size = New System.Drawing.Size(224, 16)
    Me.Label35.TabIndex = 0
    Me.Label35.Text = "Worst Trade (percent):"
    Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label32
    '
    Me.Label32.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label32.ForeColor = System.Drawing.Color.Blue
    Me.Help1.SetHelpKeyword(Me.Label32, "help")
    Me.Help1.SetHelpNavigator(Me.Label32, System.Windows.Forms.HelpNavigator.Index)
    Me.Help1.SetHelpString(Me.Label32, "help")
    Me.Label32.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Label32.Location = New System.Drawing.Point(16, 48)
    Me.Label32.Name = "Label32"
    Me.Help1.SetShowHelp(Me.Label32, True)
    Me.Label32.Size = New System.Drawing.Size(224, 16)
    Me.Label32.TabIndex = 0
    Me.Label32.Text = "Best Trade (profit):"
    Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label31
    '
    Me.Label31.Font = New System.Drawing.Font("Courier New", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label31.ForeColor = System.Drawing.Color.Black
    Me.Help1.SetHelpKeyword(Me.Label31, "help")
    Me.Help1.SetHelpNavigator(Me.Label31, System.Windows.Forms.HelpNavigator.Index)
    Me.Help1.SetHelpString(Me.Label31, "help")
    Me.Label31.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Label31.Location = New System.Drawing.Point(136, 8)
    Me.Label31.Name = "Label31"
    Me.Help1.SetShowHelp(Me.Label31, True)
    Me.Label31.Size = New System.Drawing.Size(150, 16)
    Me.Label31.TabIndex = 0
    Me.Label31.Text = "Trades"
    Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label29
    '
    Me.Label29.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label29.ForeColor = System.Drawing.Color.Blue
    Me.Help1.SetHelpKeyword(Me.Label29, "help")
    Me.Help1.SetHelpNavigator(Me.Label29, System.Windows.Forms.HelpNavigator.Index)
    Me.Help1.SetHelpString(Me.Label29, "help")
    Me.Label29.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.Label29.Location = New System.Drawing.Point(32, 392)
    Me.Label29.Name = "Label29"
    Me.Help1.SetShowHelp(Me.Label29, True)
    Me.InitializeComponentPart2()
    Me.InitializeComponentPart3()
    Me.InitializeComponentPart4()
    Me.InitializeComponentPart5()
  End Sub
#End Region
End Class
