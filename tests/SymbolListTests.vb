''' <summary>
''' Presses the symbol-list and quote-update buttons of a form opened by Start and compares the
''' texts Answer collects with the trial's fixed messages. It then checks that the lists, files and
''' database changed only as expected. Other tests call the routines behind those buttons directly.
''' The form, the files in the working folder and the database behind SQP.Misc.DB are shared state,
''' and each test closes its form in Finally.
''' </summary>
Public Class SymbolListTests

    Const Trial As String = "In the trial version, only the symbol MSFT is activated. The Standard and Pro Versions have more than 5,000 symbols in the database."
    Const Upgrade As String = "This feature is enabled in the Standard and Pro versions. Please consider upgrading."

    ' Clear empties both lists, Default fills the list, the symbol box and ActiveSymbolList.txt.
    <Fact> Public Sub ClearAndDefault()
        Dim F As SQP.Form1 = Start()
        Try
            F.TC.SelectedTab = F.TabPage4
            ' IBM is put straight into the view so ClearList2 has something to remove.
            F.CompleteSymbolList.Items.Add("IBM")
            F.ClearList2.PerformClick()
            Assert.Equal(0, F.CompleteSymbolList.Items.Count)
            F.ClearList.PerformClick()
            Assert.Equal(0, F.ActiveSymbolListView.Items.Count)
            Assert.Equal("(blank)", F.SCB2.Text)
            ' Reading the file shows that Clear rewrites it on disk, not only the view.
            Assert.Empty(IO.File.ReadAllLines("ActiveSymbolList.txt"))
            F.DefaultSymbolButton.PerformClick()
            Assert.Equal("MSFT", F.ActiveSymbolListView.Items(0).Text)
            Assert.Equal("MSFT", F.SCB2.Text)
            Assert.Equal({"MSFT"}, IO.File.ReadAllLines("ActiveSymbolList.txt"))
            ' Both make ActiveSymbolList.txt again when it is missing; Default reads 52 lines at most.
            IO.File.Delete("ActiveSymbolList.txt")
            ' Clear must leave an empty file even when none existed.
            F.ClearList.PerformClick()
            Assert.Empty(IO.File.ReadAllLines("ActiveSymbolList.txt"))
            IO.File.Delete("ActiveSymbolList.txt")
            ' Sixty lines against the limit of 52: eight are dropped from both the view and the
            ' rewritten file.
            IO.File.WriteAllLines("DefaultSymbolList.txt", Enumerable.Repeat("MSFT", 60))
            F.DefaultSymbolButton.PerformClick()
            Assert.Equal(52, F.ActiveSymbolListView.Items.Count)
            Assert.Equal(52, IO.File.ReadAllLines("ActiveSymbolList.txt").Length)
        Finally
            F.Close()
        End Try
    End Sub

    ' A name that is no sector shows the red warning; Show Symbols lists a sector's symbols.
    <Fact> Public Sub SectorBoxAndShowSymbols()
        Dim F As SQP.Form1 = Start()
        Try
            F.TC.SelectedTab = F.TabPage4
            ' Setting Text alone triggers the check; no key press is needed.
            F.SectorBox.Text = "Bakeries"
            Assert.True(F.Label132.Visible)
            ' Show Symbols then answers nothing, rather than an empty message.
            Assert.Empty(Answer(Sub() F.Button2.PerformClick()))
            F.SectorBox.Text = "Retail"
            Assert.False(F.Label132.Visible)
            ' The Retail symbols come as one message, each followed by two spaces.
            Assert.Equal({"WMT  HD  TGT  "}, Answer(Sub() F.Button2.PerformClick()))
        Finally
            F.Close()
        End Try
    End Sub

    ' Insert Symbol, Load, ADD, DEL, the letter buttons and the Move buttons only answer.
    <Fact> Public Sub TrialButtonsOnlyAnswer()
        Dim F As SQP.Form1 = Start()
        Try
            F.TC.SelectedTab = F.TabPage4
            For Each B As Button In {F.Button1, F.Button9, F.SendLeft, F.SendRight}
                ' Each of these four buttons answers exactly the trial text, once.
                Assert.Equal({Trial}, Answer(Sub() B.PerformClick()))
            Next
            ' PerformClick runs the radio button's handler too; only the start of its long text is
            ' checked.
            Assert.StartsWith("In the Standard and Pro versions of StockQP Analytics, this provides", Answer(Sub() F.RadioQ.PerformClick()).Single)
            For Each B As Button In {F.Button3, F.MoveAllSectors}
                Assert.StartsWith("The Standard and Pro Versions have more than 5,000 symbols in the database and it is possible to move entire sectors", Answer(Sub() B.PerformClick()).Single)
            Next
            ' The symbol box still holds only MSFT, so no click changed the list.
            Assert.Equal({"MSFT"}, F.SCB2.Items.Cast(Of String).ToArray)
        Finally
            F.Close()
        End Try
    End Sub

    ' Update and Check answer; Connect leaves only MSFT in SymbolList first; Enter in each box
    ' clicks its button.
    <Fact> Public Sub UpdateQuotesTab()
        Dim F As SQP.Form1 = Start()
        Try
            F.TC.SelectedTab = F.TabPage5
            ' IBM in SymbolList gives the Check buttons a second symbol to keep or drop.
            SQP.Misc.DB.Execute("INSERT INTO SymbolList VALUES ('IBM')")
            Assert.Equal({"This Feature is enabled in the Professional Version. Please consider upgrading."}, Answer(Sub() F.UpdateQuotes.PerformClick()))
            Assert.Equal({Upgrade}, Answer(Sub() F.CheckLocalDB.PerformClick()))
            Assert.True(SQP.DB_Management.CheckDBForSymbol("IBM"))
            Assert.Equal({Upgrade}, Answer(Sub() F.CheckOnlineDB.PerformClick()))
            ' IBM is gone although the feature itself was refused.
            Assert.False(SQP.DB_Management.CheckDBForSymbol("IBM"))
            Assert.True(SQP.DB_Management.CheckDBForSymbol("MSFT"))
            ' OnKeyPress is protected, so it is reached by reflection; invoking it raises the
            ' box's KeyPress event as a typed key would.
            Dim Enter As Reflection.MethodInfo = GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            ' vbCr is Enter; each box answers like its button.
            Assert.Equal({"This Feature is enabled in the Professional Version. Please consider upgrading."}, Answer(Sub() Enter.Invoke(F.DSymbol, {New KeyPressEventArgs(vbCr)})))
            Assert.Equal({Upgrade}, Answer(Sub() Enter.Invoke(F.LocalTB, {New KeyPressEventArgs(vbCr)})))
            Assert.Equal({Upgrade}, Answer(Sub() Enter.Invoke(F.OnlineTB, {New KeyPressEventArgs(vbCr)})))
            Assert.Empty(Answer(Sub() Enter.Invoke(F.OnlineTB, {New KeyPressEventArgs("x"c)})))
        Finally
            F.Close()
        End Try
    End Sub

    ' Behind the trial: a sector's symbols that DAT holds join the list, sorted and without
    ' duplicates; missing ones are reported; the list stops at 50.
    <Fact> Public Sub AddSectorMergesSymbolsThatExist()
        Dim F As SQP.Form1 = Start()
        Try
            ' ORCL is made to exist so that one Software symbol besides MSFT can join.
            SQP.Misc.DB.Execute("INSERT INTO SymbolList VALUES ('ORCL')")
            F.SectorBox.Text = "Software"
            ' AddSector reads the sector from SectorBox.Text and runs past the trial answer.
            Dim Texts As List(Of String) = Answer(Sub() SQP.Interface_Updates.AddSector())
            ' There is one message per problem symbol, and neither stops ORCL from being added.
            Assert.Equal({"Error: ADBE does not exist in Symbol Database. Please edit Sectors.txt to remove this symbol",
                          "Error: Duplicate Symbol, No Action Taken: MSFT."}, Texts)
            Assert.Equal({"MSFT", "ORCL"}, F.ActiveSymbolListView.Items.Cast(Of ListViewItem).Select(Function(I) I.Text).ToArray)
            Assert.Equal({"MSFT", "ORCL"}, F.SCB2.Items.Cast(Of String).ToArray)
            ' The file holds each symbol in double quotes, while the view and the box show them
            ' bare.
            Assert.Equal({"""MSFT""", """ORCL"""}, IO.File.ReadAllLines("ActiveSymbolList.txt"))

            Dim Many As New Collection
            For I As Integer = 1 To 60
                Many.Add("S" & (100 + I))
            Next
            ' MSFT and ORCL leave 50 - 2 = 48 places, so S101 to S148 are added and S149 onward
            ' are refused, with a single Full message rather than one per symbol.
            Assert.Equal({"ERROR: Active Symbol List is Full (50)."}, Answer(Sub() SQP.Interface_Updates.AddToASL(True, Many)))
            Assert.Equal(50, F.ActiveSymbolListView.Items.Count)
            Assert.Equal({"MSFT", "ORCL", "S101"}, F.SCB2.Items.Cast(Of String).Take(3).ToArray)
            ' Index 49 is the fiftieth entry: S100 + 48 = S148.
            Assert.Equal("S148", F.SCB2.Items(49))
        Finally
            F.Close()
        End Try
    End Sub

    ' Behind the trial: renames in DSC.pod that OldDsc.pod does not mark done are applied to DAT
    ' once.
    <Fact> Public Sub SymbolChangesAppliedOnce()
        Dim F As SQP.Form1 = Start()
        Try
            ' Copies each Full row dated before 1986 under the symbol IBM, so IBM has rows a
            ' rename could touch.
            SQP.Misc.DB.Execute("INSERT INTO Full SELECT 'IBM', DDate, Price FROM Full WHERE DDate < '1986-01-01'")
            Dim Changes() As SQP.Misc.SymbolChange = {Change("MSFT", "MSFX", False), Change("IBM", "IBMX", False)}
            ' OldDsc.pod marks IBM to IBMX as done, so only MSFT to MSFX is pending.
            Dim Done() As SQP.Misc.SymbolChange = {Change("AAA", "BBB", True), Change("IBM", "IBMX", True)}
            Write("DSC.pod", Changes)
            Write("OldDsc.pod", Done)
            Assert.True(SQP.DB_Management.CheckDatabaseForSymbolChanges())
            Assert.True(F.SymbolChangesComplete)
            ' Every MSFT row is renamed, while IBM keeps its rows.
            Assert.Equal(4957, Count("MSFX"))
            Assert.Equal(0, Count("MSFT"))
            Assert.Equal(261, Count("IBM"))
            ' The same DSC.pod read again has nothing new, so the call returns False and IBM is
            ' unchanged.
            Assert.False(SQP.DB_Management.CheckDatabaseForSymbolChanges())
            Assert.Equal(261, Count("IBM"))
            ' A failing UPDATE raises and leaves the files closed for the next call.
            Write("DSC.pod", {Change("IBM", "IBMY", False)})
            ' With Full renamed, the UPDATE cannot find its table.
            SQP.Misc.DB.Execute("ALTER TABLE Full RENAME TO Quotes")
            Assert.ThrowsAny(Of Exception)(Function() SQP.DB_Management.CheckDatabaseForSymbolChanges())
            SQP.Misc.DB.Execute("ALTER TABLE Quotes RENAME TO Full")
            ' Once the table is back, the same change applies, so the failed call did not record
            ' it as done.
            Assert.True(SQP.DB_Management.CheckDatabaseForSymbolChanges())
            Assert.Equal(261, Count("IBMY"))
        Finally
            F.Close()
        End Try
    End Sub

    Private Function Change(ByVal OldSymbol As String, ByVal NewSymbol As String, ByVal Completed As Boolean) As SQP.Misc.SymbolChange
        Dim C As SQP.Misc.SymbolChange
        C.OldSymbol = OldSymbol
        C.NewSymbol = NewSymbol
        C.Completed = Completed
        Return C
    End Function

    ''' <summary>
    ''' Writes random-access records numbered from 1, each as long as the first, so Changes must not
    ''' be empty; file 20 is closed before the code under test reads the file.
    ''' </summary>
    Private Sub Write(ByVal Name As String, ByVal Changes() As SQP.Misc.SymbolChange)
        FileOpen(20, Name, OpenMode.Random, , , Len(Changes(0)))
        For I As Integer = 0 To Changes.Length - 1
            FilePut(20, Changes(I), I + 1)
        Next
        FileClose(20)
    End Sub

    ''' <summary>
    ''' Counts the Full rows for one symbol using a parameter; GetRows gives fields by rows, so
    ''' GetLength(1) is the row count.
    ''' </summary>
    Private Function Count(ByVal Symbol As String) As Integer
        Dim Cmd As New ADODB.Command
        Cmd.ActiveConnection = SQP.Misc.DB
        Cmd.CommandText = "SELECT Symbol FROM Full WHERE Symbol = ?"
        Cmd.Parameters.Append(Cmd.CreateParameter("Symbol", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 10, Symbol))
        Return Cmd.Execute().GetRows().GetLength(1)
    End Function

    ' Behind the trial: a file fetched over HTTP into a folder, with progress in the status bar;
    ' False and a message when no server answers or the address is not one it can ask.
    <Fact> Public Sub DownloadSingleFileFetchesOrReports()
        Dim F As SQP.Form1 = Start()
        Dim Folder As String = NewFolder()
        Dim Server As New Net.HttpListener
        Try
            ' 2500 bytes whose values run from 0 to 250 and repeat, so a dropped or shifted chunk
            ' would fail the comparison.
            Dim Body(2499) As Byte
            For I As Integer = 0 To Body.Length - 1
                Body(I) = I Mod 251
            Next
            Server.Prefixes.Add("http://127.0.0.1:18734/quotes/")
            Server.Start()
            ' BeginGetContext is called once, so the listener serves only the first request.
            Server.BeginGetContext(Sub(R)
                                       Dim Context As Net.HttpListenerContext = Server.EndGetContext(R)
                                       ' The length header gives the total that the status bar
                                       ' shows as 2500/2500.
                                       Context.Response.ContentLength64 = Body.Length
                                       Context.Response.OutputStream.Write(Body, 0, Body.Length)
                                       Context.Response.Close()
                                   End Sub, Nothing)
            Assert.True(SQP.DB_Management.DownloadSingleFile("MSFT.csv", Folder, "http://127.0.0.1:18734/quotes/"))
            Assert.Equal(Body, IO.File.ReadAllBytes(IO.Path.Combine(Folder, "MSFT.csv")))
            Assert.Equal("Download: 2500/2500 bytes", F.Panel2.Text)
            Server.Stop()
            ' Result starts True, so a False can only come from the call.
            Dim Result As Boolean = True
            Assert.Single(Answer(Sub() Result = SQP.DB_Management.DownloadSingleFile("MSFT.csv", Folder, "http://127.0.0.1:18734/quotes/")))
            Assert.False(Result)
            Result = True
            ' An unknown scheme is an address the client cannot ask; it also answers once and
            ' returns False.
            Assert.Single(Answer(Sub() Result = SQP.DB_Management.DownloadSingleFile("MSFT.csv", Folder, "nosuch://127.0.0.1/quotes/")))
            Assert.False(Result)
        Finally
            Server.Close()
            F.Close()
        End Try
    End Sub

End Class
