Partial Class Profit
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

#Region " Windows Form Designer generated code "

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GainLabel As System.Windows.Forms.Label
    Friend WithEvents LossLabel As System.Windows.Forms.Label
    Friend WithEvents LossAmount As System.Windows.Forms.Label
    Friend WithEvents GainAmount As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ShowStats As System.Windows.Forms.CheckBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1 = New System.Windows.Forms.Button
        Me.LossLabel = New System.Windows.Forms.Label
        Me.GainLabel = New System.Windows.Forms.Label
        Me.LossAmount = New System.Windows.Forms.Label
        Me.GainAmount = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.ShowStats = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(216, 248)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(72, 24)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "OK"
        '
        'LossLabel
        '
        Me.LossLabel.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LossLabel.Location = New System.Drawing.Point(16, 16)
        Me.LossLabel.Name = "LossLabel"
        Me.LossLabel.Size = New System.Drawing.Size(464, 32)
        Me.LossLabel.TabIndex = 1
        '
        'GainLabel
        '
        Me.GainLabel.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GainLabel.Location = New System.Drawing.Point(16, 16)
        Me.GainLabel.Name = "GainLabel"
        Me.GainLabel.Size = New System.Drawing.Size(464, 32)
        Me.GainLabel.TabIndex = 2
        '
        'LossAmount
        '
        Me.LossAmount.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LossAmount.Location = New System.Drawing.Point(16, 56)
        Me.LossAmount.Name = "LossAmount"
        Me.LossAmount.Size = New System.Drawing.Size(464, 32)
        Me.LossAmount.TabIndex = 3
        '
        'GainAmount
        '
        Me.GainAmount.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GainAmount.Location = New System.Drawing.Point(16, 56)
        Me.GainAmount.Name = "GainAmount"
        Me.GainAmount.Size = New System.Drawing.Size(464, 32)
        Me.GainAmount.TabIndex = 4
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.GainAmount, Me.GainLabel})
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(488, 96)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.LossAmount, Me.LossLabel})
        Me.GroupBox2.Location = New System.Drawing.Point(8, 104)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(488, 96)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        '
        'ShowStats
        '
        Me.ShowStats.Location = New System.Drawing.Point(8, 216)
        Me.ShowStats.Name = "ShowStats"
        Me.ShowStats.Size = New System.Drawing.Size(488, 24)
        Me.ShowStats.TabIndex = 7
        Me.ShowStats.Text = "Show Critical Statistics after every test."
        '
        'Profit
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(504, 277)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.ShowStats, Me.GroupBox2, Me.GroupBox1, Me.Button1})
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Profit"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Critical Statistics"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
