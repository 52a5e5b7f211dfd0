Partial Class TestWiz5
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ButtonBack As System.Windows.Forms.Button
    Friend WithEvents ButtonCont As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents R3 As System.Windows.Forms.RadioButton
    Friend WithEvents R2 As System.Windows.Forms.RadioButton
    Friend WithEvents R1 As System.Windows.Forms.RadioButton
    Friend WithEvents ChunkSizeTB As System.Windows.Forms.TextBox
    Friend WithEvents MoneyCheck5 As System.Windows.Forms.CheckBox
    Friend WithEvents MoneyCheck4 As System.Windows.Forms.CheckBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ButtonBack = New System.Windows.Forms.Button
        Me.ButtonCont = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.R3 = New System.Windows.Forms.RadioButton
        Me.R2 = New System.Windows.Forms.RadioButton
        Me.R1 = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.ChunkSizeTB = New System.Windows.Forms.TextBox
        Me.MoneyCheck5 = New System.Windows.Forms.CheckBox
        Me.MoneyCheck4 = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonBack
        '
        Me.ButtonBack.Location = New System.Drawing.Point(192, 232)
        Me.ButtonBack.Name = "ButtonBack"
        Me.ButtonBack.TabIndex = 44
        Me.ButtonBack.Text = "&Back"
        '
        'ButtonCont
        '
        Me.ButtonCont.Location = New System.Drawing.Point(272, 232)
        Me.ButtonCont.Name = "ButtonCont"
        Me.ButtonCont.Size = New System.Drawing.Size(80, 23)
        Me.ButtonCont.TabIndex = 42
        Me.ButtonCont.Text = "&Next"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(360, 232)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.TabIndex = 43
        Me.ButtonCancel.Text = "C&ancel"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ChunkSizeTB)
        Me.GroupBox1.Controls.Add(Me.MoneyCheck5)
        Me.GroupBox1.Controls.Add(Me.MoneyCheck4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.R3)
        Me.GroupBox1.Controls.Add(Me.R2)
        Me.GroupBox1.Controls.Add(Me.R1)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(424, 216)
        Me.GroupBox1.TabIndex = 45
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Choose a money management option"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 160)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 34)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "3"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 112)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(26, 34)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "2"
        '
        'R3
        '
        Me.R3.Location = New System.Drawing.Point(48, 160)
        Me.R3.Name = "R3"
        Me.R3.Size = New System.Drawing.Size(304, 40)
        Me.R3.TabIndex = 2
        Me.R3.Text = "Buy $1,000,000 worth of shares every time the conditions are met."
        '
        'R2
        '
        Me.R2.Location = New System.Drawing.Point(48, 112)
        Me.R2.Name = "R2"
        Me.R2.Size = New System.Drawing.Size(304, 40)
        Me.R2.TabIndex = 1
        Me.R2.Text = "Buy 10,000 shares every time the conditions are met."
        '
        'R1
        '
        Me.R1.Location = New System.Drawing.Point(48, 24)
        Me.R1.Name = "R1"
        Me.R1.Size = New System.Drawing.Size(272, 40)
        Me.R1.TabIndex = 0
        Me.R1.Text = "Start trading with $1,000,000, then trade with what's left from previous trades."& _
            " (default)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 34)
        Me.Label1.TabIndex = 46
        Me.Label1.Text = "1"
        '
        'ChunkSizeTB
        '
        Me.ChunkSizeTB.Location = New System.Drawing.Point(224, 88)
        Me.ChunkSizeTB.Name = "ChunkSizeTB"
        Me.ChunkSizeTB.TabIndex = 54
        Me.ChunkSizeTB.Text = "50000"
        '
        'MoneyCheck5
        '
        Me.MoneyCheck5.Checked = True
        Me.MoneyCheck5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MoneyCheck5.Location = New System.Drawing.Point(64, 88)
        Me.MoneyCheck5.Name = "MoneyCheck5"
        Me.MoneyCheck5.Size = New System.Drawing.Size(160, 24)
        Me.MoneyCheck5.TabIndex = 53
        Me.MoneyCheck5.Text = "Trade with chunks of size: "
        '
        'MoneyCheck4
        '
        Me.MoneyCheck4.Location = New System.Drawing.Point(64, 64)
        Me.MoneyCheck4.Name = "MoneyCheck4"
        Me.MoneyCheck4.Size = New System.Drawing.Size(200, 24)
        Me.MoneyCheck4.TabIndex = 52
        Me.MoneyCheck4.Text = "Trade with full amount"
        '
        'TestWiz5
        '
        Me.AcceptButton = Me.ButtonCont
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(448, 262)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonBack)
        Me.Controls.Add(Me.ButtonCont)
        Me.Controls.Add(Me.ButtonCancel)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TestWiz5"
        Me.ShowInTaskbar = False
        Me.Text = "Test Wizard - Choose a Money Management Option"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
