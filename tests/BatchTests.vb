Public Class BatchTests

    ' SQP.exe SETTINGS OUT as Form1_Load hands it on: the results file equals what Perform Test shows
    ' in the window for the same settings, with the fee, spread and chunk size from the file.
    <Fact> Public Sub BatchRunWritesTheWindowsResults()
        Dim F As SQP.Form1 = Start()
        Dim Folder As String = NewFolder()
        Try
            Dim Settings As String = IO.Path.Combine(Folder, "settings.txt"), Results As String = IO.Path.Combine(Folder, "results.txt")
            IO.File.WriteAllLines(IO.Path.Combine(Folder, "symbols.txt"), {"MSFT"})
            IO.File.WriteAllLines(Settings, {"X:2", "Y:3", "Z:6", "Test Start Date:1/1/1990", "Test End Date:12/31/2000", "Trade Fee:25",
                                             "Money Management:1MILLION", "ASL:" & IO.Path.Combine(Folder, "symbols.txt"), "Maxout:False", "Spread:0.25", "Chunk Size:20000"})
            SQP.Engine.CommandLine({"SQP.exe", Settings, Results})
            Dim Lines() As String = IO.File.ReadAllLines(Results)

            F.Button6.PerformClick()
            F.XCB.Text = "2"
            F.YCB.Text = "3"
            F.ZCB.Text = "6"
            F.YCB1.Text = "1990"
            F.YCB2.Text = "2000"
            F.TradeFeeTB.Text = "25"
            F.SpreadTB.Text = "0.25"
            F.ChunkSizeTB.Text = "20000"
            F.LoadStock2.PerformClick()
            Assert.Equal("Total Trades:" & F.Label93.Text, Lines(0))
            Assert.Equal("Best Trade (Profit):" & F.Label68.Text, Lines(1))
            Assert.Equal("Worst Trade (profit):" & F.Label70.Text, Lines(6))
            Assert.Equal("Funds Finish Value:" & F.Label78.Text, Lines(15))
            Assert.Equal(21, Lines.Length)
            ' An empty symbol list stops the run after its message.
            IO.File.WriteAllText(IO.Path.Combine(Folder, "symbols.txt"), "")
            Assert.Equal({"Error - No Symbols selected for analysis. Please select atleast 1 symbol."}, Answer(Sub() SQP.Engine.CommandLine({"SQP.exe", Settings, Results})))
        Finally
            F.Close()
        End Try
    End Sub

End Class
