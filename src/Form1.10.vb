Imports System
Imports System.Data.SqlClient
Imports System.Math
Imports ADODB
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        '
        'RadioV
        '
        Me.RadioV.Name = "RadioV"
        Me.RadioV.Size = New System.Drawing.Size(32, 24)
        Me.RadioV.TabIndex = 45
        Me.RadioV.Text = "V"
        '
        'RadioU
        '
        Me.RadioU.Location = New System.Drawing.Point(48, 184)
        Me.RadioU.Name = "RadioU"
        Me.RadioU.Size = New System.Drawing.Size(32, 24)
        Me.RadioU.TabIndex = 44
        Me.RadioU.Text = "U"
        '
        'RadioT
        '
        Me.RadioT.Location = New System.Drawing.Point(48, 160)
        Me.RadioT.Name = "RadioT"
        Me.RadioT.Size = New System.Drawing.Size(32, 24)
        Me.RadioT.TabIndex = 43
        Me.RadioT.Text = "T"
        '
        'RadioK
        '
        Me.RadioK.Location = New System.Drawing.Point(16, 256)
        Me.RadioK.Name = "RadioK"
        Me.RadioK.Size = New System.Drawing.Size(32, 24)
        Me.RadioK.TabIndex = 42
        Me.RadioK.Text = "K"
        '
        'RadioJ
        '
        Me.RadioJ.Location = New System.Drawing.Point(16, 232)
        Me.RadioJ.Name = "RadioJ"
        Me.RadioJ.Size = New System.Drawing.Size(32, 24)
        Me.RadioJ.TabIndex = 41
        Me.RadioJ.Text = "J"
        '
        'RadioI
        '
        Me.RadioI.Location = New System.Drawing.Point(16, 208)
        Me.RadioI.Name = "RadioI"
        Me.RadioI.Size = New System.Drawing.Size(32, 24)
        Me.RadioI.TabIndex = 40
        Me.RadioI.Text = "I"
        '
        'RadioH
        '
        Me.RadioH.Location = New System.Drawing.Point(16, 184)
        Me.RadioH.Name = "RadioH"
        Me.RadioH.Size = New System.Drawing.Size(32, 24)
        Me.RadioH.TabIndex = 39
        Me.RadioH.Text = "H"
        '
        'RadioG
        '
        Me.RadioG.Location = New System.Drawing.Point(16, 160)
        Me.RadioG.Name = "RadioG"
        Me.RadioG.Size = New System.Drawing.Size(32, 24)
        Me.RadioG.TabIndex = 38
        Me.RadioG.Text = "G"
        '
        'RadioS
        '
        Me.RadioS.Location = New System.Drawing.Point(48, 136)
        Me.RadioS.Name = "RadioS"
        Me.RadioS.Size = New System.Drawing.Size(32, 24)
        Me.RadioS.TabIndex = 37
        Me.RadioS.Text = "S"
        '
        'RadioR
        '
        Me.RadioR.Location = New System.Drawing.Point(48, 112)
        Me.RadioR.Name = "RadioR"
        Me.RadioR.Size = New System.Drawing.Size(32, 24)
        Me.RadioR.TabIndex = 36
        Me.RadioR.Text = "R"
        '
        'RadioQ
        '
        Me.RadioQ.Location = New System.Drawing.Point(48, 88)
        Me.RadioQ.Name = "RadioQ"
        Me.RadioQ.Size = New System.Drawing.Size(32, 24)
        Me.RadioQ.TabIndex = 35
        Me.RadioQ.Text = "Q"
        '
        'RadioP
        '
        Me.RadioP.Location = New System.Drawing.Point(48, 64)
        Me.RadioP.Name = "RadioP"
        Me.RadioP.Size = New System.Drawing.Size(32, 24)
        Me.RadioP.TabIndex = 34
        Me.RadioP.Text = "P"
        '
        'RadioO
        '
        Me.RadioO.Location = New System.Drawing.Point(48, 40)
        Me.RadioO.Name = "RadioO"
        Me.RadioO.Size = New System.Drawing.Size(32, 24)
        Me.RadioO.TabIndex = 33
        Me.RadioO.Text = "O"
        '
        'RadioF
        '
        Me.RadioF.Location = New System.Drawing.Point(16, 136)
        Me.RadioF.Name = "RadioF"
        Me.RadioF.Size = New System.Drawing.Size(32, 24)
        Me.RadioF.TabIndex = 32
        Me.RadioF.Text = "F"
        '
        'RadioD
        '
        Me.RadioD.Location = New System.Drawing.Point(16, 88)
        Me.RadioD.Name = "RadioD"
        Me.RadioD.Size = New System.Drawing.Size(32, 24)
        Me.RadioD.TabIndex = 31
        Me.RadioD.Text = "D"
        '
        'RadioC
        '
        Me.RadioC.Location = New System.Drawing.Point(16, 64)
        Me.RadioC.Name = "RadioC"
        Me.RadioC.Size = New System.Drawing.Size(32, 24)
        Me.RadioC.TabIndex = 30
        Me.RadioC.Text = "C"
        '
        'RadioB
        '
        Me.RadioB.Location = New System.Drawing.Point(16, 40)
        Me.RadioB.Name = "RadioB"
        Me.RadioB.Size = New System.Drawing.Size(32, 24)
        Me.RadioB.TabIndex = 29
        Me.RadioB.Text = "B"
        '
        'RadioA
        '
        Me.RadioA.Location = New System.Drawing.Point(16, 16)
        Me.RadioA.Name = "RadioA"
        Me.RadioA.Size = New System.Drawing.Size(32, 24)
        Me.RadioA.TabIndex = 28
        Me.RadioA.Text = "A"
        '
        'SendLeft
        '
        Me.SendLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SendLeft.Location = New System.Drawing.Point(112, 152)
        Me.SendLeft.Name = "SendLeft"
        Me.SendLeft.Size = New System.Drawing.Size(96, 48)
        Me.SendLeft.TabIndex = 5
        Me.SendLeft.Text = "<----- ADD "
        '
        'SendRight
        '
        Me.SendRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SendRight.Location = New System.Drawing.Point(112, 216)
        Me.SendRight.Name = "SendRight"
        Me.SendRight.Size = New System.Drawing.Size(96, 48)
        Me.SendRight.TabIndex = 4
        Me.SendRight.Text = "-----> DEL"
        '
        'Label95
        '
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(176, 16)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(160, 24)
        Me.Label95.TabIndex = 1
        Me.Label95.Text = "Complete Symbol List"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label94
        '
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(8, 16)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(136, 24)
        Me.Label94.TabIndex = 0
        Me.Label94.Text = "Active Symbol List"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label132
        '
        Me.Label132.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.Red
        Me.Label132.Location = New System.Drawing.Point(600, 430)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(233, 97)
        Me.Label132.TabIndex = 84
        Me.Label132.Text = "Please select a valid sector"
        Me.Label132.Visible = False
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox3)
        Me.TabPage5.Controls.Add(Me.GroupBox2)
        Me.TabPage5.Controls.Add(Me.GroupBox4)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(960, 622)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Update Quotes"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label128)
        Me.GroupBox3.Controls.Add(Me.UpdateQuotes)
        Me.GroupBox3.Controls.Add(Me.Label99)
        Me.GroupBox3.Controls.Add(Me.DSymbol)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 168)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(376, 64)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        '
        'Label128
        '
        Me.Label128.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.Location = New System.Drawing.Point(184, 32)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(184, 24)
        Me.Label128.TabIndex = 3
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UpdateQuotes
        '
        Me.UpdateQuotes.Location = New System.Drawing.Point(8, 32)
        Me.UpdateQuotes.Name = "UpdateQuotes"
        Me.UpdateQuotes.Size = New System.Drawing.Size(80, 24)
        Me.UpdateQuotes.TabIndex = 1
        Me.UpdateQuotes.Text = "Update"
        '
        'Label99
        '
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(8, 8)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(248, 24)
        Me.Label99.TabIndex = 2
        Me.Label99.Text = "Enter a symbol to update via the internet."
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DSymbol
        '
        Me.DSymbol.Location = New System.Drawing.Point(96, 34)
        Me.DSymbol.Name = "DSymbol"
        Me.DSymbol.Size = New System.Drawing.Size(80, 20)
        Me.DSymbol.TabIndex = 0
        Me.DSymbol.Text = ""
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.OnlineTB)
        Me.GroupBox2.Controls.Add(Me.Label104)
        Me.GroupBox2.Controls.Add(Me.CheckOnlineDB)
        Me.GroupBox2.Controls.Add(Me.Label96)
        Me.GroupBox2.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(376, 64)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        '
        'OnlineTB
        '
        Me.OnlineTB.Location = New System.Drawing.Point(96, 32)
        Me.OnlineTB.Name = "OnlineTB"
        Me.OnlineTB.Size = New System.Drawing.Size(80, 20)
        Me.OnlineTB.TabIndex = 7
        Me.OnlineTB.Text = ""
        '
        'Label104
        '
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(8, 8)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(320, 24)
        Me.Label104.TabIndex = 6
        Me.Label104.Text = "Check Online Database for latest quote entry date."
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckOnlineDB
        '
        Me.CheckOnlineDB.Location = New System.Drawing.Point(8, 32)
        Me.CheckOnlineDB.Name = "CheckOnlineDB"
        Me.CheckOnlineDB.Size = New System.Drawing.Size(80, 24)
        Me.CheckOnlineDB.TabIndex = 1
        Me.CheckOnlineDB.Text = "Connect"
        '
        'Label96
        '
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(184, 32)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(184, 24)
        Me.Label96.TabIndex = 6
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.LocalTB)
        Me.GroupBox4.Controls.Add(Me.Label100)
        Me.GroupBox4.Controls.Add(Me.CheckLocalDB)
        Me.GroupBox4.Controls.Add(Me.Label101)
        Me.GroupBox4.Location = New System.Drawing.Point(16, 80)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(376, 72)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        '
        'LocalTB
        '
        Me.LocalTB.Location = New System.Drawing.Point(96, 40)
        Me.LocalTB.Name = "LocalTB"
        Me.LocalTB.Size = New System.Drawing.Size(80, 20)
        Me.LocalTB.TabIndex = 3
        Me.LocalTB.Text = ""
        '
        'Label100
        '
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(8, 16)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(312, 23)
        Me.Label100.TabIndex = 2
        Me.Label100.Text = "Check Local Database for latest quote entry date."
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CheckLocalDB
        '
        Me.CheckLocalDB.Location = New System.Drawing.Point(8, 40)
        Me.CheckLocalDB.Name = "CheckLocalDB"
        Me.CheckLocalDB.Size = New System.Drawing.Size(80, 24)
        Me.CheckLocalDB.TabIndex = 1
        Me.CheckLocalDB.Text = "Check"
        '
        'Label101
        '
        Me.Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.Location = New System.Drawing.Point(184, 40)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(184, 24)
        Me.Label101.TabIndex = 2
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Help1
        '
        Me.Help1.HelpNamespace = "C:\prog\StockQuoteParser\unbug SQP!\sqphelp\sqphelp.chm"
        '
        'SaveFileDialog
        '
        Me.SaveFileDialog.FileName = "Analysis1.sqp"
        Me.SaveFileDialog.Filter = "SQP files (*.sqp)|*.sqp"
        Me.SaveFileDialog.Title = "Save As"
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.DefaultExt = "sqp"
        Me.OpenFileDialog.Filter = "SQP files (*.sqp)|*.sqp"
        '
        'ASLSaveFileDialog
        '
        Me.ASLSaveFileDialog.FileName = "NoName.asl"
        Me.ASLSaveFileDialog.Filter = "ASL files (*.asl)|*.asl"
        Me.ASLSaveFileDialog.InitialDirectory = Application.StartupPath
        Me.ASLSaveFileDialog.Title = "Save Active Symbol List"
        '
        'ASLOpenFileDialog
        '
        Me.ASLOpenFileDialog.DefaultExt = "sqp"
        Me.ASLOpenFileDialog.Filter = "ASL files (*.asl)|*.asl"
        Me.ASLOpenFileDialog.InitialDirectory = Application.StartupPath
        Me.ASLOpenFileDialog.Title = "Load Active Symbol List"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(967, 668)
        Me.Controls.Add(Me.TC)
        Me.Controls.Add(Me.Status)
        Me.Help1.SetHelpKeyword(Me, "help")
        Me.Help1.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Index)
        Me.Help1.SetHelpString(Me, "help")
        Me.KeyPreview = True
        Me.Menu = Me.MainMenu1
        Me.Name = "Form1"
        Me.Help1.SetShowHelp(Me, True)
        Me.Text = "StockQP Analytics Trial Version"
        Me.TabPage2.ResumeLayout(False)
        CType(Me.C1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        CType(Me.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TC.ResumeLayout(False)
        Me.TabPage0.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.SingleGroup.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
