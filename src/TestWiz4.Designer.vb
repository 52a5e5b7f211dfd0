<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TestWiz4
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents ZCB As System.Windows.Forms.ComboBox
    Friend WithEvents YCB As System.Windows.Forms.ComboBox
    Friend WithEvents XL2 As System.Windows.Forms.Label
    Friend WithEvents XL As System.Windows.Forms.Label
    Friend WithEvents YL2 As System.Windows.Forms.Label
    Friend WithEvents ZL As System.Windows.Forms.Label
    Friend WithEvents YL As System.Windows.Forms.Label
    Friend WithEvents XYL As System.Windows.Forms.Label
    Friend WithEvents XCB As System.Windows.Forms.ComboBox
    Friend WithEvents ZL2 As System.Windows.Forms.Label
    Friend WithEvents LabelX As System.Windows.Forms.Label
    Friend WithEvents LabelY As System.Windows.Forms.Label
    Friend WithEvents LabelZ As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TestLabel As System.Windows.Forms.Label
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonCont As System.Windows.Forms.Button
    Friend WithEvents ButtonBack As System.Windows.Forms.Button
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents SpreadTB As System.Windows.Forms.TextBox
    Friend WithEvents TradeFeeTB As System.Windows.Forms.TextBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ZCB = New System.Windows.Forms.ComboBox
        Me.YCB = New System.Windows.Forms.ComboBox
        Me.XL2 = New System.Windows.Forms.Label
        Me.XL = New System.Windows.Forms.Label
        Me.YL2 = New System.Windows.Forms.Label
        Me.ZL = New System.Windows.Forms.Label
        Me.YL = New System.Windows.Forms.Label
        Me.XYL = New System.Windows.Forms.Label
        Me.XCB = New System.Windows.Forms.ComboBox
        Me.ZL2 = New System.Windows.Forms.Label
        Me.LabelX = New System.Windows.Forms.Label
        Me.LabelY = New System.Windows.Forms.Label
        Me.LabelZ = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TestLabel = New System.Windows.Forms.Label
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.ButtonCont = New System.Windows.Forms.Button
        Me.ButtonBack = New System.Windows.Forms.Button
        Me.Label130 = New System.Windows.Forms.Label
        Me.Label129 = New System.Windows.Forms.Label
        Me.SpreadTB = New System.Windows.Forms.TextBox
        Me.TradeFeeTB = New System.Windows.Forms.TextBox
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ZCB
        '
        Me.ZCB.DropDownWidth = 48
        Me.ZCB.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20"})
        Me.ZCB.Location = New System.Drawing.Point(56, 208)
        Me.ZCB.MaxDropDownItems = 31
        Me.ZCB.Name = "ZCB"
        Me.ZCB.Size = New System.Drawing.Size(48, 21)
        Me.ZCB.TabIndex = 31
        '
        'YCB
        '
        Me.YCB.DropDownWidth = 48
        Me.YCB.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.YCB.Location = New System.Drawing.Point(56, 168)
        Me.YCB.MaxDropDownItems = 31
        Me.YCB.Name = "YCB"
        Me.YCB.Size = New System.Drawing.Size(48, 21)
        Me.YCB.TabIndex = 30
        '
        'XL2
        '
        Me.XL2.Location = New System.Drawing.Point(104, 126)
        Me.XL2.Name = "XL2"
        Me.XL2.Size = New System.Drawing.Size(32, 21)
        Me.XL2.TabIndex = 35
        Me.XL2.Text = "Days"
        Me.XL2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'XL
        '
        Me.XL.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XL.Location = New System.Drawing.Point(30, 126)
        Me.XL.Name = "XL"
        Me.XL.Size = New System.Drawing.Size(16, 21)
        Me.XL.TabIndex = 27
        Me.XL.Text = "X"
        Me.XL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'YL2
        '
        Me.YL2.Location = New System.Drawing.Point(104, 168)
        Me.YL2.Name = "YL2"
        Me.YL2.Size = New System.Drawing.Size(32, 21)
        Me.YL2.TabIndex = 36
        Me.YL2.Text = "Days"
        Me.YL2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ZL
        '
        Me.ZL.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZL.Location = New System.Drawing.Point(32, 208)
        Me.ZL.Name = "ZL"
        Me.ZL.Size = New System.Drawing.Size(16, 21)
        Me.ZL.TabIndex = 28
        Me.ZL.Text = "Z"
        Me.ZL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'YL
        '
        Me.YL.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.YL.Location = New System.Drawing.Point(30, 168)
        Me.YL.Name = "YL"
        Me.YL.Size = New System.Drawing.Size(16, 21)
        Me.YL.TabIndex = 29
        Me.YL.Text = "Y"
        Me.YL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'XYL
        '
        Me.XYL.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.XYL.Location = New System.Drawing.Point(32, 88)
        Me.XYL.Name = "XYL"
        Me.XYL.Size = New System.Drawing.Size(176, 24)
        Me.XYL.TabIndex = 33
        Me.XYL.Text = "Select the following"
        '
        'XCB
        '
        Me.XCB.DropDownWidth = 48
        Me.XCB.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.XCB.Location = New System.Drawing.Point(56, 126)
        Me.XCB.MaxDropDownItems = 31
        Me.XCB.Name = "XCB"
        Me.XCB.Size = New System.Drawing.Size(48, 21)
        Me.XCB.TabIndex = 32
        '
        'ZL2
        '
        Me.ZL2.Location = New System.Drawing.Point(104, 208)
        Me.ZL2.Name = "ZL2"
        Me.ZL2.Size = New System.Drawing.Size(48, 21)
        Me.ZL2.TabIndex = 34
        Me.ZL2.Text = "Percent"
        Me.ZL2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelX
        '
        Me.LabelX.Location = New System.Drawing.Point(160, 128)
        Me.LabelX.Name = "LabelX"
        Me.LabelX.Size = New System.Drawing.Size(336, 24)
        Me.LabelX.TabIndex = 37
        Me.LabelX.Text = "X = Number of days the stock must be down before buying."
        Me.LabelX.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelY
        '
        Me.LabelY.Location = New System.Drawing.Point(160, 168)
        Me.LabelY.Name = "LabelY"
        Me.LabelY.Size = New System.Drawing.Size(336, 23)
        Me.LabelY.TabIndex = 38
        Me.LabelY.Text = "Y = Number of days to hold a stock before selling."
        Me.LabelY.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelZ
        '
        Me.LabelZ.Location = New System.Drawing.Point(160, 208)
        Me.LabelZ.Name = "LabelZ"
        Me.LabelZ.Size = New System.Drawing.Size(328, 23)
        Me.LabelZ.TabIndex = 39
        Me.LabelZ.Text = "Z = Percent the stock must be down before buying."
        Me.LabelZ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TestLabel)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(24, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(432, 64)
        Me.GroupBox1.TabIndex = 40
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Test Conditions"
        '
        'TestLabel
        '
        Me.TestLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TestLabel.Location = New System.Drawing.Point(16, 24)
        Me.TestLabel.Name = "TestLabel"
        Me.TestLabel.Size = New System.Drawing.Size(408, 32)
        Me.TestLabel.TabIndex = 43
        Me.TestLabel.Text = "When a stock is down X consecutive days and down Z percent over those days, buy a" & _
            "nd sell Y days later."
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(416, 272)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.TabIndex = 2
        Me.ButtonCancel.Text = "C&ancel"
        '
        'ButtonCont
        '
        Me.ButtonCont.Location = New System.Drawing.Point(336, 272)
        Me.ButtonCont.Name = "ButtonCont"
        Me.ButtonCont.TabIndex = 1
        Me.ButtonCont.Text = "&Next"
        '
        'ButtonBack
        '
        Me.ButtonBack.Location = New System.Drawing.Point(256, 272)
        Me.ButtonBack.Name = "ButtonBack"
        Me.ButtonBack.TabIndex = 41
        Me.ButtonBack.Text = "&Back"
        '
        'Label130
        '
        Me.Label130.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.Location = New System.Drawing.Point(40, 272)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(96, 21)
        Me.Label130.TabIndex = 48
        Me.Label130.Text = "Ave Spread ($)"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label129
        '
        Me.Label129.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.Location = New System.Drawing.Point(64, 248)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(64, 21)
        Me.Label129.TabIndex = 47
        Me.Label129.Text = "Trade Fee"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'SpreadTB
        '
        Me.SpreadTB.Location = New System.Drawing.Point(136, 272)
        Me.SpreadTB.Name = "SpreadTB"
        Me.SpreadTB.Size = New System.Drawing.Size(40, 20)
        Me.SpreadTB.TabIndex = 46
        Me.SpreadTB.Text = "0.02"
        '
        'TradeFeeTB
        '
        Me.TradeFeeTB.Location = New System.Drawing.Point(136, 248)
        Me.TradeFeeTB.Name = "TradeFeeTB"
        Me.TradeFeeTB.Size = New System.Drawing.Size(40, 20)
        Me.TradeFeeTB.TabIndex = 45
        Me.TradeFeeTB.Text = "7.0"
        '
        'TestWiz4
        '
        Me.AcceptButton = Me.ButtonCont
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(504, 302)
        Me.Controls.Add(Me.Label130)
        Me.Controls.Add(Me.Label129)
        Me.Controls.Add(Me.SpreadTB)
        Me.Controls.Add(Me.TradeFeeTB)
        Me.Controls.Add(Me.ButtonBack)
        Me.Controls.Add(Me.ButtonCont)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LabelZ)
        Me.Controls.Add(Me.LabelY)
        Me.Controls.Add(Me.LabelX)
        Me.Controls.Add(Me.ZCB)
        Me.Controls.Add(Me.YCB)
        Me.Controls.Add(Me.XL2)
        Me.Controls.Add(Me.XL)
        Me.Controls.Add(Me.YL2)
        Me.Controls.Add(Me.ZL)
        Me.Controls.Add(Me.YL)
        Me.Controls.Add(Me.XYL)
        Me.Controls.Add(Me.XCB)
        Me.Controls.Add(Me.ZL2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TestWiz4"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Test Wizard - Set Test Variables"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
