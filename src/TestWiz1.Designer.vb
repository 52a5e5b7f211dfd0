Partial Class TestWiz1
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

    Friend WithEvents SCB2Copy As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ButtonCont As System.Windows.Forms.Button
    Friend WithEvents ButtonCancel As System.Windows.Forms.Button
    Friend WithEvents ButtonBack As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SCB2Copy = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ButtonCont = New System.Windows.Forms.Button
        Me.ButtonCancel = New System.Windows.Forms.Button
        Me.ButtonBack = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'SCB2Copy
        '
        Me.SCB2Copy.Location = New System.Drawing.Point(96, 48)
        Me.SCB2Copy.MaxDropDownItems = 31
        Me.SCB2Copy.Name = "SCB2Copy"
        Me.SCB2Copy.Size = New System.Drawing.Size(64, 21)
        Me.SCB2Copy.TabIndex = 32
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(336, 23)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "Is this Symbol List adequate?"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!)
        Me.Label2.Location = New System.Drawing.Point(8, 88)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(336, 40)
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "Note: To edit edit the Active Symbol List, first click cancel then click on the A" & _
            "ctive Symbol List tab."
        '
        'ButtonCont
        '
        Me.ButtonCont.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCont.Location = New System.Drawing.Point(144, 136)
        Me.ButtonCont.Name = "ButtonCont"
        Me.ButtonCont.Size = New System.Drawing.Size(112, 23)
        Me.ButtonCont.TabIndex = 1
        Me.ButtonCont.Text = "&Yes, Perform Test"
        '
        'ButtonCancel
        '
        Me.ButtonCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.ButtonCancel.Location = New System.Drawing.Point(264, 136)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.TabIndex = 2
        Me.ButtonCancel.Text = "C&ancel"
        '
        'ButtonBack
        '
        Me.ButtonBack.Location = New System.Drawing.Point(64, 136)
        Me.ButtonBack.Name = "ButtonBack"
        Me.ButtonBack.TabIndex = 45
        Me.ButtonBack.Text = "&Back"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(176, 40)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(96, 40)
        Me.Button1.TabIndex = 46
        Me.Button1.Text = "Manage Active Symbol List"
        '
        'TestWiz1
        '
        Me.AcceptButton = Me.ButtonCont
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.ButtonCancel
        Me.ClientSize = New System.Drawing.Size(352, 165)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ButtonBack)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonCont)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.SCB2Copy)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TestWiz1"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Test Wizard - Active Symbol List Selection"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
