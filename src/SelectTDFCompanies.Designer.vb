<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SelectTDFCompanies
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SelectTDFCompanies))
        Me.LV = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.btnApply = New System.Windows.Forms.Button
        Me.btnSel = New System.Windows.Forms.Button
        Me.btnSaveHoldings = New System.Windows.Forms.Button
        Me.btnLoadHoldings = New System.Windows.Forms.Button
        Me.btnHelp = New System.Windows.Forms.Button
        Me.btnSplit = New System.Windows.Forms.Button
        Me.btnClearHoldings = New System.Windows.Forms.Button
        Me.GroupBox13.SuspendLayout()
        Me.SuspendLayout()
        '
        'LV
        '
        Me.LV.CheckBoxes = True
        Me.LV.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12})
        Me.LV.FullRowSelect = True
        Me.LV.GridLines = True
        Me.LV.Location = New System.Drawing.Point(0, 0)
        Me.LV.Name = "LV"
        Me.LV.Size = New System.Drawing.Size(904, 511)
        Me.LV.TabIndex = 17
        Me.LV.UseCompatibleStateImageBehavior = False
        Me.LV.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Symbol"
        Me.ColumnHeader1.Width = 72
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Company"
        Me.ColumnHeader2.Width = 193
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "ShortName"
        Me.ColumnHeader3.Width = 92
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Exchange"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Delisting"
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Value1"
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Value2"
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Value3"
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Value4"
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Value5"
        '
        'GroupBox13
        '
        Me.GroupBox13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox13.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox13.Controls.Add(Me.btnApply)
        Me.GroupBox13.Controls.Add(Me.btnSel)
        Me.GroupBox13.Controls.Add(Me.btnSaveHoldings)
        Me.GroupBox13.Controls.Add(Me.btnLoadHoldings)
        Me.GroupBox13.Controls.Add(Me.btnHelp)
        Me.GroupBox13.Controls.Add(Me.btnSplit)
        Me.GroupBox13.Controls.Add(Me.btnClearHoldings)
        Me.GroupBox13.Location = New System.Drawing.Point(0, 508)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(904, 48)
        Me.GroupBox13.TabIndex = 18
        Me.GroupBox13.TabStop = False
        '
        'btnApply
        '
        Me.btnApply.Location = New System.Drawing.Point(573, 11)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(104, 27)
        Me.btnApply.TabIndex = 24
        Me.btnApply.Text = "Select Companies"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'btnSel
        '
        Me.btnSel.Location = New System.Drawing.Point(182, 11)
        Me.btnSel.Name = "btnSel"
        Me.btnSel.Size = New System.Drawing.Size(112, 27)
        Me.btnSel.TabIndex = 23
        Me.btnSel.Text = "Select Holdings"
        Me.btnSel.UseVisualStyleBackColor = True
        '
        'btnSaveHoldings
        '
        Me.btnSaveHoldings.Location = New System.Drawing.Point(305, 10)
        Me.btnSaveHoldings.Name = "btnSaveHoldings"
        Me.btnSaveHoldings.Size = New System.Drawing.Size(120, 28)
        Me.btnSaveHoldings.TabIndex = 22
        Me.btnSaveHoldings.Text = "Save Holdings"
        Me.btnSaveHoldings.UseVisualStyleBackColor = True
        '
        'btnLoadHoldings
        '
        Me.btnLoadHoldings.Location = New System.Drawing.Point(431, 10)
        Me.btnLoadHoldings.Name = "btnLoadHoldings"
        Me.btnLoadHoldings.Size = New System.Drawing.Size(136, 28)
        Me.btnLoadHoldings.TabIndex = 21
        Me.btnLoadHoldings.Text = "Load Holdings"
        Me.btnLoadHoldings.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(12, 10)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(162, 28)
        Me.btnHelp.TabIndex = 20
        Me.btnHelp.Text = "            HELP"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'btnSplit
        '
        Me.btnSplit.Location = New System.Drawing.Point(683, 10)
        Me.btnSplit.Name = "btnSplit"
        Me.btnSplit.Size = New System.Drawing.Size(104, 27)
        Me.btnSplit.TabIndex = 19
        Me.btnSplit.Text = "Split Screen"
        Me.btnSplit.UseVisualStyleBackColor = True
        '
        'btnClearHoldings
        '
        Me.btnClearHoldings.Location = New System.Drawing.Point(794, 12)
        Me.btnClearHoldings.Name = "btnClearHoldings"
        Me.btnClearHoldings.Size = New System.Drawing.Size(99, 25)
        Me.btnClearHoldings.TabIndex = 0
        Me.btnClearHoldings.Text = "Clear Holdings"
        Me.btnClearHoldings.UseVisualStyleBackColor = True
        '
        'SelectTDFCompanies
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(904, 554)
        Me.Controls.Add(Me.GroupBox13)
        Me.Controls.Add(Me.LV)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "SelectTDFCompanies"
        Me.ShowInTaskbar = False
        Me.Text = "Select TDF Companies"
        Me.GroupBox13.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents LV As System.Windows.Forms.ListView
    Public WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Public WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents btnClearHoldings As System.Windows.Forms.Button
    Friend WithEvents btnSplit As System.Windows.Forms.Button
    Friend WithEvents btnSaveHoldings As System.Windows.Forms.Button
    Friend WithEvents btnLoadHoldings As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents btnSel As System.Windows.Forms.Button
End Class
