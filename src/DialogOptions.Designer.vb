Partial Public Class DialogOptions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPageMain As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckRememberTradeSettingsOnStartup As System.Windows.Forms.CheckBox
    Friend WithEvents TabPageASL As System.Windows.Forms.TabPage
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckShowStats As System.Windows.Forms.CheckBox
    Friend WithEvents TradeLogTabOptions As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckShowGrid As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GB1 As System.Windows.Forms.Button
    Friend WithEvents GB2 As System.Windows.Forms.Button
    Friend WithEvents GB3 As System.Windows.Forms.Button
    Friend WithEvents GB4 As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents GColor1 As System.Windows.Forms.Panel
    Friend WithEvents GColor2 As System.Windows.Forms.Panel
    Friend WithEvents ColorDefault As System.Windows.Forms.Button
    Friend WithEvents GColor3 As System.Windows.Forms.Label
    Friend WithEvents GColor4 As System.Windows.Forms.Label
    Friend WithEvents GColor1Label As System.Windows.Forms.Label
    Friend WithEvents GColor2Label As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GColor6 As System.Windows.Forms.Label
    Friend WithEvents GColor5 As System.Windows.Forms.Label
    Friend WithEvents GB6 As System.Windows.Forms.Button
    Friend WithEvents GB5 As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.ButtonOK = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPageMain = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.CheckShowStats = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CheckRememberTradeSettingsOnStartup = New System.Windows.Forms.CheckBox
        Me.TabPageASL = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.TradeLogTabOptions = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.GColor6 = New System.Windows.Forms.Label
        Me.GColor5 = New System.Windows.Forms.Label
        Me.GB6 = New System.Windows.Forms.Button
        Me.GB5 = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.GColor4 = New System.Windows.Forms.Label
        Me.GColor3 = New System.Windows.Forms.Label
        Me.ColorDefault = New System.Windows.Forms.Button
        Me.GColor2 = New System.Windows.Forms.Panel
        Me.GColor2Label = New System.Windows.Forms.Label
        Me.GB4 = New System.Windows.Forms.Button
        Me.GB3 = New System.Windows.Forms.Button
        Me.GB2 = New System.Windows.Forms.Button
        Me.GB1 = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GColor1 = New System.Windows.Forms.Panel
        Me.GColor1Label = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CheckShowGrid = New System.Windows.Forms.CheckBox
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.TabControl1.SuspendLayout()
        Me.TabPageMain.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPageASL.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TradeLogTabOptions.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GColor2.SuspendLayout()
        Me.GColor1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonOK
        '
        Me.ButtonOK.Location = New System.Drawing.Point(160, 320)
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.Size = New System.Drawing.Size(80, 24)
        Me.ButtonOK.TabIndex = 0
        Me.ButtonOK.Text = "&OK"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Location = New System.Drawing.Point(248, 320)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(80, 24)
        Me.ButtonCancel.TabIndex = 1
        Me.ButtonCancel.Text = "&Cancel"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageMain)
        Me.TabControl1.Controls.Add(Me.TabPageASL)
        Me.TabControl1.Controls.Add(Me.TradeLogTabOptions)
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(328, 304)
        Me.TabControl1.TabIndex = 2
        '
        'TabPageMain
        '
        Me.TabPageMain.Controls.Add(Me.GroupBox4)
        Me.TabPageMain.Controls.Add(Me.GroupBox2)
        Me.TabPageMain.Location = New System.Drawing.Point(4, 22)
        Me.TabPageMain.Name = "TabPageMain"
        Me.TabPageMain.Size = New System.Drawing.Size(320, 278)
        Me.TabPageMain.TabIndex = 0
        Me.TabPageMain.Text = "Main"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckShowStats)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 72)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(304, 56)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Critical Statistics"
        '
        'CheckShowStats
        '
        Me.CheckShowStats.Location = New System.Drawing.Point(16, 24)
        Me.CheckShowStats.Name = "CheckShowStats"
        Me.CheckShowStats.Size = New System.Drawing.Size(232, 24)
        Me.CheckShowStats.TabIndex = 0
        Me.CheckShowStats.Text = "Show Critical Statistics after every test."
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CheckRememberTradeSettingsOnStartup)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(304, 56)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Trade Settings"
        '
        'CheckRememberTradeSettingsOnStartup
        '
        Me.CheckRememberTradeSettingsOnStartup.Location = New System.Drawing.Point(16, 24)
        Me.CheckRememberTradeSettingsOnStartup.Name = "CheckRememberTradeSettingsOnStartup"
        Me.CheckRememberTradeSettingsOnStartup.Size = New System.Drawing.Size(232, 24)
        Me.CheckRememberTradeSettingsOnStartup.TabIndex = 1
        Me.CheckRememberTradeSettingsOnStartup.Text = "Remember Trade Settings on Startup."
        '
        'TabPageASL
        '
        Me.TabPageASL.Controls.Add(Me.GroupBox3)
        Me.TabPageASL.Location = New System.Drawing.Point(4, 22)
        Me.TabPageASL.Name = "TabPageASL"
        Me.TabPageASL.Size = New System.Drawing.Size(320, 278)
        Me.TabPageASL.TabIndex = 1
        Me.TabPageASL.Text = "Active Symbol List"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button1)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(256, 48)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Load Default Symbol List"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(8, 16)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(240, 23)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Load Default Symbol List"
        '
        'TradeLogTabOptions
        '
        Me.TradeLogTabOptions.Controls.Add(Me.GroupBox5)
        Me.TradeLogTabOptions.Controls.Add(Me.GroupBox1)
        Me.TradeLogTabOptions.Location = New System.Drawing.Point(4, 22)
        Me.TradeLogTabOptions.Name = "TradeLogTabOptions"
        Me.TradeLogTabOptions.Size = New System.Drawing.Size(320, 278)
        Me.TradeLogTabOptions.TabIndex = 2
        Me.TradeLogTabOptions.Text = "TradeLog"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.GColor6)
        Me.GroupBox5.Controls.Add(Me.GColor5)
        Me.GroupBox5.Controls.Add(Me.GB6)
        Me.GroupBox5.Controls.Add(Me.GB5)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.GColor4)
        Me.GroupBox5.Controls.Add(Me.GColor3)
        Me.GroupBox5.Controls.Add(Me.ColorDefault)
        Me.GroupBox5.Controls.Add(Me.GColor2)
        Me.GroupBox5.Controls.Add(Me.GB4)
        Me.GroupBox5.Controls.Add(Me.GB3)
        Me.GroupBox5.Controls.Add(Me.GB2)
        Me.GroupBox5.Controls.Add(Me.GB1)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.GColor1)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 72)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(312, 200)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Color"
        '
        'GColor6
        '
        Me.GColor6.Location = New System.Drawing.Point(144, 136)
        Me.GColor6.Name = "GColor6"
        Me.GColor6.Size = New System.Drawing.Size(72, 24)
        Me.GColor6.TabIndex = 23
        Me.GColor6.Text = "Profit -"
        Me.GColor6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GColor5
        '
        Me.GColor5.Location = New System.Drawing.Point(144, 112)
        Me.GColor5.Name = "GColor5"
        Me.GColor5.Size = New System.Drawing.Size(72, 24)
        Me.GColor5.TabIndex = 22
        Me.GColor5.Text = "Profit +"
        Me.GColor5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GB6
        '
        Me.GB6.Location = New System.Drawing.Point(224, 136)
        Me.GB6.Name = "GB6"
        Me.GB6.Size = New System.Drawing.Size(56, 23)
        Me.GB6.TabIndex = 21
        Me.GB6.Text = "Change"
        '
        'GB5
        '
        Me.GB5.Location = New System.Drawing.Point(224, 112)
        Me.GB5.Name = "GB5"
        Me.GB5.Size = New System.Drawing.Size(56, 23)
        Me.GB5.TabIndex = 20
        Me.GB5.Text = "Change"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 136)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(128, 23)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Profit Negative"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(8, 112)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(128, 23)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Profit Positive:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GColor4
        '
        Me.GColor4.Location = New System.Drawing.Point(144, 88)
        Me.GColor4.Name = "GColor4"
        Me.GColor4.Size = New System.Drawing.Size(72, 24)
        Me.GColor4.TabIndex = 17
        Me.GColor4.Text = "Sell Percent"
        Me.GColor4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GColor3
        '
        Me.GColor3.Location = New System.Drawing.Point(144, 64)
        Me.GColor3.Name = "GColor3"
        Me.GColor3.Size = New System.Drawing.Size(72, 24)
        Me.GColor3.TabIndex = 16
        Me.GColor3.Text = "Buy Percent"
        Me.GColor3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ColorDefault
        '
        Me.ColorDefault.Location = New System.Drawing.Point(8, 168)
        Me.ColorDefault.Name = "ColorDefault"
        Me.ColorDefault.Size = New System.Drawing.Size(296, 23)
        Me.ColorDefault.TabIndex = 15
        Me.ColorDefault.Text = "Set Default Colors"
        '
        'GColor2
        '
        Me.GColor2.Controls.Add(Me.GColor2Label)
        Me.GColor2.Location = New System.Drawing.Point(144, 40)
        Me.GColor2.Name = "GColor2"
        Me.GColor2.Size = New System.Drawing.Size(72, 22)
        Me.GColor2.TabIndex = 12
        '
        'GColor2Label
        '
        Me.GColor2Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GColor2Label.Location = New System.Drawing.Point(4, 4)
        Me.GColor2Label.Name = "GColor2Label"
        Me.GColor2Label.TabIndex = 1
        '
        'GB4
        '
        Me.GB4.Location = New System.Drawing.Point(224, 88)
        Me.GB4.Name = "GB4"
        Me.GB4.Size = New System.Drawing.Size(56, 23)
        Me.GB4.TabIndex = 11
        Me.GB4.Text = "Change"
        '
        'GB3
        '
        Me.GB3.Location = New System.Drawing.Point(224, 64)
        Me.GB3.Name = "GB3"
        Me.GB3.Size = New System.Drawing.Size(56, 23)
        Me.GB3.TabIndex = 10
        Me.GB3.Text = "Change"
        '
        'GB2
        '
        Me.GB2.Location = New System.Drawing.Point(224, 40)
        Me.GB2.Name = "GB2"
        Me.GB2.Size = New System.Drawing.Size(56, 23)
        Me.GB2.TabIndex = 9
        Me.GB2.Text = "Change"
        '
        'GB1
        '
        Me.GB1.Location = New System.Drawing.Point(224, 16)
        Me.GB1.Name = "GB1"
        Me.GB1.Size = New System.Drawing.Size(56, 24)
        Me.GB1.TabIndex = 8
        Me.GB1.Text = "Change"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(128, 23)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Sell Percent:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Buy Percent:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Sell Background:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Buy Background:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GColor1
        '
        Me.GColor1.Controls.Add(Me.GColor1Label)
        Me.GColor1.Location = New System.Drawing.Point(144, 16)
        Me.GColor1.Name = "GColor1"
        Me.GColor1.Size = New System.Drawing.Size(72, 22)
        Me.GColor1.TabIndex = 2
        '
        'GColor1Label
        '
        Me.GColor1Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GColor1Label.Location = New System.Drawing.Point(4, 4)
        Me.GColor1Label.Name = "GColor1Label"
        Me.GColor1Label.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckShowGrid)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(312, 56)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "General"
        '
        'CheckShowGrid
        '
        Me.CheckShowGrid.Location = New System.Drawing.Point(16, 24)
        Me.CheckShowGrid.Name = "CheckShowGrid"
        Me.CheckShowGrid.TabIndex = 1
        Me.CheckShowGrid.Text = "Show Grid"
        '
        'DialogOptions
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(338, 352)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogOptions"
        Me.Text = "Options"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageMain.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.TabPageASL.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.TradeLogTabOptions.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GColor2.ResumeLayout(False)
        Me.GColor1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
