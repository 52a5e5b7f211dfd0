''' <summary>
''' Exercises the File, Options and Help menus through Helpers' Answer, which clicks an item and
''' gives each modal window it opens the next listed reply, so replies must be listed in the order
''' their windows appear. Saved files go to a fresh temporary folder and are read back line by line.
''' Several tests close Form1 and build a new one without Start, so the settings the closing form
''' wrote carry into the next start, which Start's copying of the shipped files would undo.
''' </summary>
Public Class MenuTests

    ' File > Save Analysis: an error before a test; after one, a .txt name writes the trade log and a
    ' .sqp name the settings, which Open Analysis and the Main tab's Load button restore and run.
    <Fact> Public Sub SaveAnalysisThenLoadItBack()
        Dim F As SQP.Form1 = Start()
        Dim Folder As String = NewFolder()
        Try
            ' With no run yet, Save Analysis opens no file dialog, only the error message, which
            ' Answer returns as the single text.
            Assert.Equal({"Error: Empty, Please run a test."}, Answer(Sub() F.MenuItem4.PerformClick()))
            F.Button6.PerformClick()
            F.XCB.Text = "2"
            F.LoadStock2.PerformClick()
            ' Kept so that the saved log, and later the reloaded run, can be compared with this
            ' run's row count.
            Dim Rows As Integer = F.LV.Items.Count
            ' The reply types the name into the save dialog; the extension chosen there decides
            ' whether the trade log or the settings are written.
            Answer(Sub() F.MenuItem4.PerformClick(), Sub(W) Choose(F.SaveFileDialog, IO.Path.Combine(Folder, "log.txt")))
            Dim Log() As String = IO.File.ReadAllLines(IO.Path.Combine(Folder, "log.txt"))
            Assert.StartsWith("Date          Price         Change", Log(0))
            ' The header line counts, so the file holds as many lines as the list holds rows.
            Assert.Equal(Rows, Log.Length)
            Assert.StartsWith("Sell          MSFT", Log(1))
            Answer(Sub() F.MenuItem4.PerformClick(), Sub(W) Choose(F.SaveFileDialog, IO.Path.Combine(Folder, "a.sqp")))
            Dim Settings() As String = IO.File.ReadAllLines(IO.Path.Combine(Folder, "a.sqp"))
            ' The first eight lines are the symbol, the start and end dates and X, each as
            ' NAME:value.
            Assert.Equal({"SCB:MSFT", "MCB1:1", "DCB1:1", "YCB1:1985", "MCB2:12", "DCB2:31", "YCB2:2003", "XCB:2"}, Settings.Take(8).ToArray)
            ' From index 20 on come the symbol count and one symbol a line, so with one symbol the
            ' file is 22 lines long.
            Assert.Equal({"SCBCount:1", "MSFT"}, Settings.Skip(20).ToArray)

            ' X is changed and the log cleared before loading, so the next assertions pass only if
            ' the file restored X and the load ran the test again.
            F.XCB.Text = "1"
            F.LV.Items.Clear()
            F.Panel4GoBack.PerformClick()
            ' Insert Symbol, which re-enters each saved symbol, shows its trial message.
            Dim Texts As List(Of String) = Answer(Sub() F.LoadAnalysisButton.PerformClick(), Sub(W) Choose(F.OpenFileDialog, IO.Path.Combine(Folder, "a.sqp")))
            Assert.Equal({"In the trial version, only the symbol MSFT is activated. The Standard and Pro Versions have more than 5,000 symbols in the database."}, Texts)
            Assert.Equal("2", F.XCB.Text)
            ' The same row count as the saved run shows the reload ran with the same settings.
            Assert.Equal(Rows, F.LV.Items.Count)
            ' Two rows, a buy and its sale, saved under an upper-case extension.
            F.Button6.PerformClick()
            ' Button6 gives the start date seen in the saved file, 01/01/1985, so this run spans 1
            ' to 5 January 1985.
            F.XCB.Text = "1"
            F.ZCB.Text = "1"
            F.MCB2.Text = "1"
            F.DCB2.Text = "5"
            F.YCB2.Text = "1985"
            F.LoadStock2.PerformClick()
            Assert.Equal(2, F.LV.Items.Count)
            Answer(Sub() F.MenuItem4.PerformClick(), Sub(W) Choose(F.SaveFileDialog, IO.Path.Combine(Folder, "two.TXT")))
            Assert.StartsWith("Sell          MSFT", IO.File.ReadAllLines(IO.Path.Combine(Folder, "two.TXT"))(1))
        Finally
            F.Close()
        End Try
    End Sub

    ' File > Save Active Symbol List and its tab's Save button write one symbol a line; File > Load
    ' Active Symbol List answers with the trial message.
    <Fact> Public Sub SaveAndLoadActiveSymbolList()
        Dim F As SQP.Form1 = Start()
        Dim Folder As String = NewFolder()
        Try
            ' The shipped symbol list holds only MSFT, so the saved list is that one line, written
            ' without quotes.
            Answer(Sub() F.MenuItem5.PerformClick(), Sub(W) Choose(F.ASLSaveFileDialog, IO.Path.Combine(Folder, "a.asl")))
            Assert.Equal({"MSFT"}, IO.File.ReadAllLines(IO.Path.Combine(Folder, "a.asl")))
            F.TC.SelectedTab = F.TabPage4
            Answer(Sub() F.Button8.PerformClick(), Sub(W) Choose(F.ASLSaveFileDialog, IO.Path.Combine(Folder, "b.asl")))
            Assert.Equal({"MSFT"}, IO.File.ReadAllLines(IO.Path.Combine(Folder, "b.asl")))
            ' Load Active Symbol List opens no file dialog here; Answer collects only the trial
            ' message.
            Assert.Equal({"In the trial version, only the symbol MSFT is activated. The Standard and Pro Versions have more than 5,000 symbols in the database."}, Answer(Sub() F.MenuItem13.PerformClick()))
        Finally
            F.Close()
        End Try
    End Sub

    ' Closing the window saves the symbol, grid lines and, when remembered, the trade settings; the
    ' next start restores them.
    <Fact> Public Sub ClosingSavesSettingsThatTheNextStartRestores()
        Dim F As SQP.Form1 = Start()
        ' The two-argument call writes a key and the one-argument call reads it; this key is what
        ' makes Close save the trade fields.
        SQP.Save_and_Config.SqpCFG("REMEMBERTRADESETTINGS", "TRUE")
        F.LV.GridLines = False
        F.XCB.Text = "3"
        F.ZCB.Text = "7"
        F.MCB1.Text = "2"
        F.DCB1.Text = "15"
        F.YCB1.Text = "1990"
        F.TradeFeeTB.Text = "9.5"
        F.MoneyCheck2.Checked = True
        F.Close()
        ' These keys are written by Close itself, as the form was not asked to save them
        ' otherwise.
        Assert.Equal("FALSE", SQP.Save_and_Config.SqpCFG("SHOWGRIDLINES"))
        Assert.Equal("MSFT", SQP.Save_and_Config.SqpCFG("SELECTEDSYMBOL"))
        ' Built without Start, so the configuration written by the close above is kept rather than
        ' replaced by the shipped copy.
        F = New SQP.Form1
        F.Show()
        Try
            Assert.Equal({"3", "7", "2", "15", "1990", "9.5"}, {F.XCB.Text, F.ZCB.Text, F.MCB1.Text, F.DCB1.Text, F.YCB1.Text, F.TradeFeeTB.Text})
            Assert.True(F.MoneyCheck2.Checked)
            Assert.False(F.MoneyCheck1.Checked)
            Assert.False(F.LV.GridLines)
            ' A day the month lacks keeps the dates saved before; the rest is still saved.
            F.MCB2.Text = "2"
            F.DCB2.Text = "30"
            F.XCB.Text = "4"
            F.Close()
            F = New SQP.Form1
            F.Show()
            ' February has no 30th, so both dates keep what the first close saved, 02/15 to 12/31,
            ' while X, changed in the same session, is still saved as 4.
            Assert.Equal({"4", "2", "15", "12", "31"}, {F.XCB.Text, F.MCB1.Text, F.DCB1.Text, F.MCB2.Text, F.DCB2.Text})
        Finally
            F.Close()
        End Try
    End Sub

    ' Options > General Options: grid lines at once, the two flags on OK, a colour from the colour
    ' dialog, the default colours, and the default symbol list.
    <Fact> Public Sub GeneralOptions()
        Dim F As SQP.Form1 = Start()
        Try
            Dim DF As SQP.DialogOptions = Nothing
            ' Two replies in order: the first fills the options window, and its GB6 click opens
            ' the colour dialog, which gets the second; ButtonOK runs only after that dialog
            ' returns.
            Answer(Sub() F.MenuItem8.PerformClick(),
                   Sub(W)
                       DF = W
                       DF.CheckShowGrid.Checked = False
                       ' Grid lines change as soon as the box is cleared, before OK is pressed.
                       Assert.False(F.LV.GridLines)
                       DF.CheckRememberTradeSettingsOnStartup.Checked = True
                       DF.CheckShowStats.Checked = True
                       DF.TabControl1.SelectedTab = DF.TradeLogTabOptions
                       DF.GB6.PerformClick()
                       DF.ButtonOK.PerformClick()
                   End Sub,
                   Sub(W)
                       DF.ColorDialog1.Color = Color.FromArgb(10, 20, 30)
                       ' The colour dialog has no public way to press OK, so Part reaches its
                       ' private okButton.
                       CType(Part(DF.ColorDialog1, "okButton"), Button).PerformClick()
                   End Sub)
            Assert.Equal("FALSE", SQP.Save_and_Config.SqpCFG("SHOWGRIDLINES"))
            Assert.Equal("TRUE", SQP.Save_and_Config.SqpCFG("REMEMBERTRADESETTINGS"))
            Assert.Equal("TRUE", SQP.Save_and_Config.SqpCFG("SHOWCRITICALSTATS"))
            Assert.Equal(Color.FromArgb(10, 20, 30).ToArgb, F.TradeLogColor6.ToArgb)
            ' The colour is saved as its ARGB integer in text.
            Assert.Equal(CStr(Color.FromArgb(10, 20, 30).ToArgb), SQP.Save_and_Config.SqpCFG("TradeLogColor6"))

            Answer(Sub() F.MenuItem8.PerformClick(),
                   Sub(W)
                       DF = W
                       DF.TabControl1.SelectedTab = DF.TradeLogTabOptions
                       DF.ColorDefault.PerformClick()
                       ' Cancel does not undo the defaults: the colour and its saved value are
                       ' already reset.
                       DF.ButtonCancel.PerformClick()
                   End Sub)
            Assert.Equal(Color.FromArgb(255, 0, 0).ToArgb, F.TradeLogColor6.ToArgb)
            Assert.Equal(Color.FromArgb(252, 252, 255), F.TradeLogColor1b)
            ' -65536 is the ARGB integer of opaque red, 0xFFFF0000 read as a signed 32-bit value.
            Assert.Equal("-65536", SQP.Save_and_Config.SqpCFG("TradeLogColor6"))

            F.TC.SelectedTab = F.TabPage4
            ' The list is emptied first so that Button1 is seen to refill it with the default
            ' symbol.
            F.ClearList.PerformClick()
            Answer(Sub() F.MenuItem8.PerformClick(),
                   Sub(W)
                       DF = W
                       DF.TabControl1.SelectedTab = DF.TabPageASL
                       DF.Button1.PerformClick()
                   End Sub)
            Assert.Equal("MSFT", F.ActiveSymbolListView.Items(0).Text)
            Assert.Equal("MSFT", F.SCB2.Text)
            ' ActiveSymbolList.txt holds the symbol in double quotes, unlike the .asl files the
            ' save buttons write.
            Assert.Equal({"""MSFT"""}, IO.File.ReadAllLines("ActiveSymbolList.txt"))
        Finally
            F.Close()
        End Try
    End Sub

    ' Hide Disclaimer: its code hides and saves, the other code shows it again at the next start,
    ' anything else changes nothing.
    <Fact> Public Sub HideDisclaimerCodes()
        Dim F As SQP.Form1 = Start()
        ' A wrong code leaves the disclaimer shown.
        Answer(Sub() F.Button5.PerformClick(), Sub(W) Reply(W, "12345"))
        Assert.True(F.Label131.Visible)
        ' Cancel on the input box leaves the button shown.
        Answer(Sub() F.Button5.PerformClick(), Sub(W) W.Controls.OfType(Of Button).Single(Function(B) B.Text = "Cancel").PerformClick())
        Assert.True(F.Button5.Visible)
        Answer(Sub() F.Button5.PerformClick(), Sub(W) Reply(W, "31415926"))
        Assert.False(F.Label131.Visible Or F.Button5.Visible)
        ' The hidden state must survive a restart, so a new form is built without Start.
        F.Close()
        F = New SQP.Form1
        F.Show()
        Assert.False(F.Label131.Visible)
        ' Button5 is hidden after the hide code, so it is shown by hand to reach the show code.
        F.Button5.Visible = True
        Answer(Sub() F.Button5.PerformClick(), Sub(W) Reply(W, "72872872872822"))
        F.Close()
        F = New SQP.Form1
        F.Show()
        Assert.True(F.Label131.Visible And F.Button5.Visible)
        F.Close()
    End Sub

    ' Help > Launch Help hands Manual/manual.html in the program folder to the desktop's opener.
    <Fact> Public Sub LaunchHelpOpensTheManual()
        Dim F As SQP.Form1 = Start()
        Dim Folder As String = NewFolder()
        Dim Opened As String = IO.Path.Combine(Folder, "opened")
        Try
            ' A script named xdg-open that writes its first argument to Opened, placed first on
            ' PATH so that it runs in place of the desktop's opener.
            IO.File.WriteAllText(IO.Path.Combine(Folder, "xdg-open"), "#!/bin/sh" & vbLf & "echo ""$1"" > " & Opened & vbLf)
            Process.Start("chmod", "+x " & IO.Path.Combine(Folder, "xdg-open")).WaitForExit()
            Environment.SetEnvironmentVariable("PATH", Folder & ":" & Environment.GetEnvironmentVariable("PATH"))
            F.MenuItem3.PerformClick()
            Dim Waited As Integer = 0
            ' The opener runs as its own process and may finish after the click returns, so the
            ' test polls up to 100 times at 100 ms, about ten seconds.
            While Not IO.File.Exists(Opened) And Waited < 100
                Threading.Thread.Sleep(100)
                Waited += 1
            End While
            Dim Manual As String = IO.File.ReadAllText(Opened).Trim
            ' The path handed over is absolute, under the program folder, not relative to the
            ' current folder.
            Assert.Equal(IO.Path.Combine(Application.StartupPath, "Manual", "manual.html"), Manual)
            Assert.Contains("<h1>SQP manual</h1>", IO.File.ReadAllText(Manual))
        Finally
            F.Close()
        End Try
    End Sub

End Class
