' Handles the main window's lifecycle and its controls' events. On load it opens the Access
' database over ODBC, hands the form to the helper modules and builds the tabs; given command-line
' arguments, it runs them instead and exits. On closing it closes the database and writes settings
' back through SqpCFG, which returns a stored value when given one argument and stores one when
' given two. The other handlers turn Enter presses into button clicks and keep the
' money-management and single/list checkboxes in consistent groups. They also route the save and
' open dialogs to the file routines and manage the active symbol list, shown in a ListView and in
' the SCB2 combo box and mirrored in ActiveSymbolList.txt.
Imports System.Resources
Imports System.ComponentModel
Imports System.Web.Services.Protocols

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Closing is raised for the window's close box and also by Me.Close in the Exit menu handler,
    ''' so both paths save the settings below.
    ''' </summary>
    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        DB.Close()

        SqpCFG("SELECTEDSYMBOL", SCB2.Text)
        ' GridLines.ToString gives "True" or "False"; upper-casing stores the same "TRUE"/"FALSE"
        ' form that the options dialog compares against.
        SqpCFG("SHOWGRIDLINES", LV.GridLines.ToString.ToUpper)
        SqpCFG("FUNDNUM", CStr(FundNum))

        ' Everything in this block is written only when the remember flag reads TRUE in any case;
        ' otherwise the stored trade settings from an earlier run stay untouched.
        If SqpCFG("REMEMBERTRADESETTINGS").ToUpper = "TRUE" Then
            ' The day, month and year boxes must hold numbers that form a real date; New Date
            ' rejects combinations such as day 30 in February, and the dates saved before stay.
            Dim s1, s2 As Date
            Try
                s1 = New Date(CInt(YCB1.Text), CInt(MCB1.Text), CInt(DCB1.Text))
                s2 = New Date(CInt(YCB2.Text), CInt(MCB2.Text), CInt(DCB2.Text))
                ' Both dates must build, because the start date is written only after the finish
                ' date is constructed; e.g. a valid start with day 31 in April for the finish
                ' saves neither, and non-numeric text makes CInt throw into the same empty Catch.
                SqpCFG("RTSSTARTDATE", s1.ToString)

                SqpCFG("RTSFINISHDATE", s2.ToString)
            Catch ex As Exception
            End Try
            ' The remaining settings are saved whatever happened to the dates, either as raw
            ' control text or as CStr of a Boolean, e.g. "True".
            SqpCFG("RTSTESTNUM", CStr(TestNum))
            SqpCFG("YCB", YCB.Text)
            SqpCFG("ZCB", ZCB.Text)
            SqpCFG("XCB", XCB.Text)
            SqpCFG("CHUNK", ChunkSizeTB.Text)
            SqpCFG("TRADEFEE", TradeFeeTB.Text)
            SqpCFG("SPREAD", SpreadTB.Text)
            SqpCFG("SINGLECHECK", CStr(SingleCheck.Checked))
            SqpCFG("ASLCHECK", CStr(ASLCheck.Checked))
            SqpCFG("MONEYCHECK4", CStr(MoneyCheck4.Checked))
            SqpCFG("MONEYCHECK5", CStr(MoneyCheck5.Checked))
            SqpCFG("MONEYCHECK3", CStr(MoneyCheck3.Checked))
            SqpCFG("MONEYCHECK2", CStr(MoneyCheck2.Checked))
            SqpCFG("MONEYCHECK1", CStr(MoneyCheck1.Checked))
            SqpCFG("SECTORBOX", SectorBox.Text)
        End If
    End Sub
    ''' <summary>
    ''' Enter in each of these lists and boxes clicks the matching button, so keyboard use follows
    ''' the same code path as the mouse.
    ''' </summary>
    Private Sub CompleteSymbolList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CompleteSymbolList.KeyDown
        If e.KeyCode = Keys.Enter Then SendLeft.PerformClick()
    End Sub

    Private Sub ActiveSymbolListView_keydown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ActiveSymbolListView.KeyDown
        If e.KeyCode = Keys.Enter Then SendRight.PerformClick()
    End Sub

    Private Sub SymbolText_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles SymbolText.KeyDown
        If e.KeyCode = Keys.Enter Then Button1.PerformClick()
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so it runs only when attached with AddHandler.
    ''' </summary>
    Private Sub DSymbol_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then UpdateQuotes.PerformClick()
    End Sub

    Private Sub TC_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TC.KeyDown
        If e.KeyCode = Keys.Enter Then LoadStock2.PerformClick()
    End Sub

    Private Sub InitModules()
        ' Each module receives the form reference before any setup routine runs, and DB_Management
        ' takes the form through its own init method; the tab setups then run in this fixed order.
        ResizeFunctions.F1 = Me
        Initialization.F1 = Me
        RetrievalFunctions.F1 = Me
        Save_and_Config.F1 = Me
        Interface_Updates.F1 = Me
        ErrorChecking.F1 = Me
        Statistics_Functions.F1 = Me
        Engine.F1 = Me
        Test.F1 = Me
        DB_Management.InitDB_Management(Me)
        SetupMainTab()
        SetupStatTab()
        Setup_ASL_Tab()
        InitSectors()
        SetupTradeLogColors()
        SetupTradeLogTab()
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' DBQ points at the file DAT in the application's startup folder, not the current
        ' directory that the symbol-list files below are resolved against.
        DB.Open("Provider=MSDASQL;Driver={Microsoft Access Driver (*.mdb)};DBQ=" & Application.StartupPath & "\DAT")
        InitModules()
        Dim CMND As String() = Environment.GetCommandLineArgs
        Me.WindowState = FormWindowState.Normal
        ' DoEvents processes pending window messages so the restored window state takes effect
        ' before any command-line work starts.
        Application.DoEvents()
        ' GetCommandLineArgs puts the program path at index 0, so Length > 1 means at least one
        ' real argument; e.g. one argument gives Length 2 and takes this path, after the database
        ' and modules are ready.
        If CMND.Length > 1 Then
            ' The tab control is disabled while CommandLine runs, so user input cannot reach the
            ' tabs.
            TC.Enabled = False
            CommandLine(CMND)
            Application.Exit()
            ' Under Mono the closed form would still be shown after this, so the run ends here.
            Environment.Exit(0)
        End If
    End Sub

    Private Sub Form1_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize

        ' Resize can fire while the form is still hidden, and layout is only adjusted once it is
        ' visible.
        If Me.Visible Then
            ' Each step sits in its own empty Try so that one failing resize still lets the later
            ' ones run; the tab control is kept 24 pixels shorter than the client area.
            Try
                TC.Width = Me.ClientSize.Width
            Catch ex As Exception
            End Try

            Try
                TC.Height = Me.ClientSize.Height - 24
            Catch ex As Exception
            End Try

            Try
                ResizeMaintab()
            Catch ex As Exception
            End Try

            Try
                ResizeTradeLogTab()
            Catch ex As Exception

            End Try

            Try
                ResizeChartTab()
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub MenuItem4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        ' Fewer than two rows in LV counts as no results, so a test must leave at least two rows
        ' before the save dialog is offered.
        If LV.Items.Count < 2 Then
            MsgBox("Error: Empty, Please run a test.", MsgBoxStyle.Exclamation)
        Else
            SaveFileDialog.ShowDialog()
        End If
    End Sub

    Private Sub SaveFileDialog_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog.FileOk

        ' The extension is the text after the last dot, in any case; only "txt" and "sqp" write a
        ' file. A name without a dot is compared whole.
        Dim spltest As String() = Split(sender.filename, ".")
        ' Example: "Run.TXT" splits into {"Run", "TXT"}, the last part lowercases to "txt" and
        ' StringSave runs; "a.b.sqp" gives "sqp" and SQPSave.
        If LCase(spltest(UBound(spltest))) = "txt" Then
            StringSave(sender.filename)
        ElseIf LCase(spltest(UBound(spltest))) = "sqp" Then
            SQPSave(sender.filename)
        End If

        ' These three fields are set for any accepted name whatever its extension, and
        ' LastSaveType keeps the extension as typed, e.g. "TXT".
        FileIsSavedAs = True

        LastFileName = sender.filename
        LastSaveType = spltest(UBound(spltest))
    End Sub


    Private Sub MenuItem6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem6.Click, LoadAnalysisButton.Click
        ' Only the dialog is shown here; the chosen file is handled in OpenFileDialog_FileOk.
        OpenFileDialog.ShowDialog()
    End Sub

    Private Sub SendLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SendLeft.Click
        MsgBox("In the trial version, only the symbol MSFT is activated. The Standard and Pro Versions have more than 5,000 symbols in the database.")
    End Sub

    Private Sub SendRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SendRight.Click
        MsgBox("In the trial version, only the symbol MSFT is activated. The Standard and Pro Versions have more than 5,000 symbols in the database.")
    End Sub

    Private Sub ClearList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearList.Click
        Dim fs As New Scripting.FileSystemObjectClass
        ' The relative name resolves against the current directory. DeleteFile raises an error
        ' when the file is missing, so a missing file is left as it is.
        If fs.FileExists("ActiveSymbolList.txt") Then fs.DeleteFile("ActiveSymbolList.txt")

        ' ListView.Clear also removes the columns, so the single column is added back; SCB2 gets
        ' the "(blank)" placeholder used whenever the list is empty.
        ActiveSymbolListView.Clear()
        ActiveSymbolListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ActiveSymbolColumn})
        SCB2.Items.Clear()
        SCB2.Text = "(blank)"
        ' Opening for Output creates an empty ActiveSymbolList.txt, so the file exists again with
        ' no symbols; file number 1 must not already be open at this point.
        FileOpen(1, "ActiveSymbolList.txt", OpenMode.Output)
        FileClose(1)
    End Sub

    Private Sub ClearList2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearList2.Click
        ' Same column restore as ClearList, but no file is touched.
        CompleteSymbolList.Clear()
        CompleteSymbolList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.CompleteSymbolColumn})
    End Sub

    Private Sub MenuItem7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem7.Click
        ' Me.Close raises Closing first, so the settings are saved before Application.Exit ends
        ' the message loop.
        Me.Close()
        Application.Exit()
    End Sub

    Private Sub UpdateQuotes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UpdateQuotes.Click
        MsgBox("This Feature is enabled in the Professional Version. Please consider upgrading.")
    End Sub

    Private Sub CheckOnlineDB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckOnlineDB.Click
        Dim SQ As String

        ' Removes every SymbolList row whose Symbol differs from the one literal kept; the 1
        ' passed to Execute is adCmdText, telling ADO the string is SQL text, and the message only
        ' appears after the delete.
        SQ = "DELETE FROM SymbolList WHERE Symbol <> 'MSFT'"
        Dim RS As ADODB.Recordset = DB.Execute(SQ, , 1)
        MsgBox("This feature is enabled in the Standard and Pro versions. Please consider upgrading.")
    End Sub

    Private Sub CheckLocalDB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckLocalDB.Click
        MsgBox("This feature is enabled in the Standard and Pro versions. Please consider upgrading.")
    End Sub

    Private Sub MenuItem8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItem8.Click

        Dim s As String
        Dim DF As New DialogOptions
        DF.F1 = Me
        ' The dialog starts from the current state: grid lines from LV and the two flags from
        ' stored settings, while an empty stored value leaves the dialog's own default.
        If LV.GridLines Then DF.CheckShowGrid.Checked = True

        s = SqpCFG("REMEMBERTRADESETTINGS")
        If s <> "" Then
            If s.ToUpper = "TRUE" Then DF.CheckRememberTradeSettingsOnStartup.Checked = True Else DF.CheckRememberTradeSettingsOnStartup.Checked = False
        End If

        s = SqpCFG("SHOWCRITICALSTATS")
        If s <> "" Then
            If s.ToUpper = "TRUE" Then DF.CheckShowStats.Checked = True Else DF.CheckShowStats.Checked = False
        End If

        DF.ShowDialog()

        ' OK applies the three options, Ignore reloads the active symbol list from
        ' DefaultSymbolList.txt, and any other result changes nothing.
        If DF.DialogResult = System.Windows.Forms.DialogResult.OK Then

            If DF.CheckShowGrid.Checked Then LV.GridLines = True Else LV.GridLines = False

            If DF.CheckRememberTradeSettingsOnStartup.Checked Then SqpCFG("REMEMBERTRADESETTINGS", "TRUE") Else SqpCFG("REMEMBERTRADESETTINGS", "FALSE")

            If DF.CheckShowStats.Checked Then SqpCFG("SHOWCRITICALSTATS", "TRUE") Else SqpCFG("SHOWCRITICALSTATS", "FALSE")

        ElseIf DF.DialogResult = System.Windows.Forms.DialogResult.Ignore Then

            Dim num As Integer
            FileOpen(1, "DefaultSymbolList.txt", OpenMode.Input)
            Dim st As HelperClasses.Stoken = New HelperClasses.Stoken
            num = 0
            ' Symbol(51) gives indices 0 to 51, so the default file can hold at most 52 lines; a
            ' 53rd line would index past the end.
            Dim Symbol(51) As String
            While Not EOF(1)
                Symbol(num) = LineInput(1)
                ' The list file is written with WriteLine, which wraps each string in double
                ' quotes; each line is loaded into the Stoken with the quote character and token 1
                ' is kept.
                st.load(Symbol(num), """")
                Symbol(num) = st.GetToken(1)
                num += 1
            End While

            FileClose(1)

            Dim t As Integer = 0

            ActiveSymbolListView.Clear()
            ActiveSymbolListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ActiveSymbolColumn})
            Me.SCB2.Items.Clear()

            While (t < num)
                SCB2.Items.Add(Symbol(t))
                ActiveSymbolListView.Items.Add(Symbol(t))
                t = t + 1
            End While

            ' The first loaded symbol becomes SCB2's selection; an empty file leaves the "(blank)"
            ' placeholder, as in ClearList.
            If t > 0 Then
                SCB2.Text = CStr(SCB2.Items(0))
            Else
                SCB2.Text = "(blank)"
            End If

            Dim fs As New Scripting.FileSystemObjectClass
            fs.DeleteFile("ActiveSymbolList.txt")

            ' The list file is rewritten in the same order as the view and combo box, so all three
            ' hold the same symbols.
            FileOpen(1, "ActiveSymbolList.txt", OpenMode.Output)
            t = 0
            While (t < num)
                WriteLine(1, Symbol(t))
                t = t + 1
            End While
            FileClose(1)
        End If

        ' ShowDialog does not dispose a modal form when it closes, so it is disposed here after
        ' its results were read.
        DF.Dispose()
    End Sub
    Private Sub RadioA_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioA.CheckedChanged, RadioZ.CheckedChanged, RadioY.CheckedChanged, RadioX.CheckedChanged, RadioW.CheckedChanged, RadioV.CheckedChanged, RadioU.CheckedChanged, RadioT.CheckedChanged, RadioS.CheckedChanged, RadioR.CheckedChanged, RadioQ.CheckedChanged, RadioP.CheckedChanged, RadioO.CheckedChanged, RadioN.CheckedChanged, RadioM.CheckedChanged, RadioL.CheckedChanged, RadioK.CheckedChanged, RadioJ.CheckedChanged, RadioI.CheckedChanged, RadioH.CheckedChanged, RadioG.CheckedChanged, RadioF.CheckedChanged, RadioE.CheckedChanged, RadioD.CheckedChanged, RadioC.CheckedChanged, RadioB.CheckedChanged
        MsgBox("In the Standard and Pro versions of StockQP Analytics, this provides an efficient way to browse through thousands of symbols. Please consider upgrading.")
    End Sub
    Public Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        MsgBox("In the trial version, only the symbol MSFT is activated. The Standard and Pro Versions have more than 5,000 symbols in the database.")
    End Sub

    Private Sub ResetDate_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' No Handles clause here. SCB2's first item is selected only when it has more than one,
        ' and every other box gets a fixed index, such as 30 for DCB2 and 11 for MCB2, so each box
        ' needs at least that many items.
        If SCB2.Items.Count > 1 Then SCB2.SelectedIndex = 0
        DCB1.SelectedIndex = 0
        DCB2.SelectedIndex = 30
        MCB1.SelectedIndex = 0
        MCB2.SelectedIndex = 11
        YCB1.SelectedIndex = 0
        YCB2.SelectedIndex = 18
        XCB.SelectedIndex = 0
        YCB.SelectedIndex = 0
        ZCB.SelectedIndex = 4

    End Sub

    Private Sub MoneyCheck1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MoneyCheck1.CheckedChanged, MoneyCheck2.CheckedChanged, MoneyCheck3.CheckedChanged, MoneyCheck4.CheckedChanged, MoneyCheck5.CheckedChanged
        ' MoneyCheck1 to 3 form one group and 4 and 5 a second. Checking a box clears the others
        ' in its group, and unchecking one that leaves its group empty checks it again.
        ' MoneyCheck4 and 5 are enabled only in the MoneyCheck1 branch, and ChunkSizeTB is enabled
        ' by 1 or 5 but disabled by 2, 3 or 4.
        If sender.checked = True Then
            ' CompareTo returns 0 when the late-bound sender's Name equals the text, so each
            ' branch matches one control by its name.
            If sender.name.compareto("MoneyCheck1") = 0 Then
                MoneyCheck2.Checked = False
                MoneyCheck3.Checked = False
                MoneyCheck4.Enabled = True
                MoneyCheck5.Enabled = True
                ChunkSizeTB.Enabled = True
            ElseIf sender.name.compareto("MoneyCheck2") = 0 Then
                ' Clearing MoneyCheck1 re-enters this handler for it with Checked False;
                ' MoneyCheck2 is already checked by then, so MoneyCheck1 is not checked again.
                MoneyCheck1.Checked = False
                MoneyCheck3.Checked = False
                MoneyCheck4.Checked = False
                MoneyCheck4.Enabled = False
                MoneyCheck5.Checked = False
                MoneyCheck5.Enabled = False
                ChunkSizeTB.Enabled = False
            ElseIf sender.name.compareto("MoneyCheck3") = 0 Then
                MoneyCheck1.Checked = False
                MoneyCheck2.Checked = False
                MoneyCheck4.Checked = False
                MoneyCheck4.Enabled = False
                MoneyCheck5.Checked = False
                MoneyCheck5.Enabled = False
                ChunkSizeTB.Enabled = False
            ElseIf sender.name.compareto("MoneyCheck4") = 0 Then
                MoneyCheck5.Checked = False
                ChunkSizeTB.Enabled = False
            ElseIf sender.name.compareto("MoneyCheck5") = 0 Then
                MoneyCheck4.Checked = False
                ChunkSizeTB.Enabled = True
            End If
        Else
            If sender.name.compareto("MoneyCheck1") = 0 Then
                ' E.g. clicking a checked MoneyCheck1 while 2 and 3 are clear re-checks it at
                ' once, so the group never ends up empty.
                If Not MoneyCheck2.Checked And Not MoneyCheck3.Checked Then MoneyCheck1.Checked = True
            ElseIf sender.name.compareto("MoneyCheck2") = 0 Then
                If Not MoneyCheck1.Checked And Not MoneyCheck3.Checked Then MoneyCheck2.Checked = True
            ElseIf sender.name.compareto("MoneyCheck3") = 0 Then
                If Not MoneyCheck1.Checked And Not MoneyCheck2.Checked Then MoneyCheck3.Checked = True
            ElseIf sender.name.compareto("MoneyCheck4") = 0 Then
                If Not MoneyCheck5.Checked Then MoneyCheck4.Checked = True
            ElseIf sender.name.compareto("MoneyCheck5") = 0 Then
                If Not MoneyCheck4.Checked Then MoneyCheck5.Checked = True
            End If

        End If
    End Sub

    Private Sub SingleCheck_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SingleCheck.CheckedChanged, ASLCheck.CheckedChanged
        ' Same pattern for two boxes: checking one clears the other, and that clearing re-enters
        ' this handler, which leaves it clear because the first is now checked; unchecking the
        ' sole checked box checks it again.
        If sender.checked = True Then
            If sender.name.compareto("SingleCheck") = 0 Then ASLCheck.Checked = False Else SingleCheck.Checked = False
        Else
            If sender.name.compareto("SingleCheck") = 0 Then
                If Not SingleCheck.Checked And Not ASLCheck.Checked Then SingleCheck.Checked = True
            Else
                If Not ASLCheck.Checked And Not SingleCheck.Checked Then ASLCheck.Checked = True
            End If
        End If
    End Sub

    Public Sub OpenFileDialog_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog.FileOk
        ' The chosen path goes unchanged to FileOpen_.
        FileOpen_(sender.filename)
    End Sub
    Private Sub Button6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' The two panels swap, so after either button exactly one of Panel3 and Panel4 is shown.
        Panel3.Visible = False
        Panel4.Visible = True
    End Sub

    Private Sub Panel4GoBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel4GoBack.Click
        Panel4.Visible = False
        Panel3.Visible = True
    End Sub

    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        TC.SelectedTab = TabPage4
    End Sub

    Private Sub TestWiz2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TestWiz2.Click
        Engine.RunWizard()
    End Sub

    Private Sub LoadStock2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LoadStock2.Click
        PerformTest(sender)
    End Sub

    Private Sub Button7_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim S As String
        Dim SL As New Collection
        Dim index As Integer
        Dim MM As HelperClasses.MoneyManagementType
        Dim SymbolList As New Collection
        index = 0
        ' SL maps each symbol to itself, and SymbolList holds both directions: items "A" and "B"
        ' give "A" to 0, "0" to "A", "B" to 1, "1" to "B". Collection.Add throws on a repeated
        ' key, so SCB2 must hold no duplicate symbol and no symbol equal to an index text such as
        ' "0".
        For Each S In SCB2.Items
            SL.Add(S, S)
            SymbolList.Add(index, S)
            SymbolList.Add(S, CStr(index))
            index = index + 1
        Next

        ' MoneyCheck1 selects Million, MoneyCheck2 TenKPer, and any other state, such as
        ' MoneyCheck3 checked, MillionPer.
        If MoneyCheck1.Checked = True Then MM = HelperClasses.MoneyManagementType.Million Else If MoneyCheck2.Checked = True Then MM = HelperClasses.MoneyManagementType.TenKPer Else MM = HelperClasses.MoneyManagementType.MillionPer

        ' This handler has no Handles clause, and the numeric arguments and date range passed here
        ' are fixed in code rather than read from the form's controls.
        RunTest(3, 2, 9, #5/17/2000#, #6/7/2004#, MM, SL, SymbolList, 7, 0.2)


    End Sub

    Private Sub StatLeft_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatLeft.Click
        LeftStatClick()
    End Sub

    Private Sub StatMid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatMid.Click
    End Sub

    Private Sub StatRight_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles StatRight.Click
        RightStatClick()

    End Sub

    Private Sub Button8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button8.Click
        SaveASL()
    End Sub

    Private Sub Button9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button9.Click

        MsgBox("In the trial version, only the symbol MSFT is activated. The Standard and Pro Versions have more than 5,000 symbols in the database.")
    End Sub

End Class
