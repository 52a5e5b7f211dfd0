''' <summary>
''' Runs Perform Test through LoadStock2 on the shipped MSFT quotes and checks trade log rows, their
''' colours, statistics labels, the chart and the status against each other and against figures
''' recomputed here. Each test first presses Button6, which shows Panel4 with the run settings, then
''' changes only the fields it needs. Failed checks are read through the messages Answer collects,
''' and the Critical Statistics window through a reply Answer hands to it.
''' </summary>
Public Class PerformTestTests

    ' Main > Manual > Perform Test with the default settings on the shipped MSFT quotes.
    <Fact> Public Sub PerformTestFillsTradeLogStatisticsChartAndStatus()
        Dim F As SQP.Form1 = Start()
        Try
            F.Button6.PerformClick()
            Assert.True(F.Panel4.Visible)
            ' An empty list means the run opened no message box.
            Assert.Empty(Answer(Sub() F.LoadStock2.PerformClick()))
            ' The status gives the elapsed time with three decimals, so only its form is matched.
            Assert.Matches("^Status: Complete: \d+\.\d{3} Seconds$", F.Panel2.Text)
            Dim Buy As ListViewItem = F.LV.Items(0), Sell As ListViewItem = F.LV.Items(1)
            Assert.Equal("Buy", Buy.Text)
            Assert.Equal("MSFT", Buy.SubItems(1).Text)
            Assert.True(CDbl(Buy.SubItems(4).Text.TrimEnd("%"c)) <= -5)
            ' Shares are the chunk divided by the buy price, rounded down: 50000 / 24.19 gives
            ' 2066.
            Assert.Equal(Int(50000 / CDbl(Buy.SubItems(3).Text)), CInt(Buy.SubItems(5).Text))
            Assert.Equal(F.TradeLogColor3, Buy.SubItems(4).ForeColor)
            Assert.Equal("Sell", Sell.Text)
            ' The sale closes exactly the shares the buy opened.
            Assert.Equal(Buy.SubItems(5).Text, Sell.SubItems(6).Text)
            Assert.Equal(F.TradeLogColor2, Sell.SubItems(0).BackColor)
            Assert.Equal(F.TradeLogColor4, Sell.SubItems(4).ForeColor)
            ' Profit: shares times (sale price - spread - buy price), less the fee twice.
            Dim Profit As Double = CInt(Buy.SubItems(5).Text) * (CDbl(Sell.SubItems(3).Text) - 0.02 - CDbl(Buy.SubItems(3).Text)) - 14
            ' The third argument turns off parentheses, so a loss shows with a minus sign.
            Assert.Equal(FormatCurrency(Profit, , , TriState.False), Sell.SubItems(7).Text)
            ' A profit of exactly zero takes the gain colour.
            Assert.Equal(If(Profit >= 0, F.TradeLogColor5, F.TradeLogColor6), Sell.SubItems(7).ForeColor)
            Dim Sells As Integer = F.LV.Items.Cast(Of ListViewItem).Count(Function(I) I.Text = "Sell")
            Assert.Equal(CStr(Sells), F.Label93.Text)
            ' Every sale counts once as a win or a loss, and the profit rate is wins over sales.
            Assert.Equal(Sells, CInt(F.Label72.Text) + CInt(F.Label74.Text))
            Assert.Equal(FormatPercent(CInt(F.Label72.Text) / Sells), F.Label102.Text)
            ' The funds start at $1,000,000 on the first quote date, the first price being $25.00.
            Assert.StartsWith("$1,000,000.00 (01/01/85)", F.Label77.Text)
            Assert.Equal("MSFT", F.StatMid.Text)
            Assert.StartsWith("$25.00 (01/01/85)", F.Label48.Text)
            Assert.Equal(300, F.C1.RowCount)
            Assert.Equal("      Stock Price vs. Funds       ", F.C1.TitleText)
            Assert.Equal("01/01/85 - 12/30/03", F.C1.Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdX).AxisTitle.Text)
            F.Panel4GoBack.PerformClick()
            Assert.True(F.Panel3.Visible)
        Finally
            F.Close()
        End Try
    End Sub

    ' The three money managements, and the whole Active Symbol List with a second symbol that a copy
    ' of DAT holds, whose statistics the left and right buttons cycle through with ALL*.
    <Fact> Public Sub MoneyManagementAndAllSymbolsWithStatisticsCycling()
        Dim F As SQP.Form1 = Start()
        Try
            F.Button6.PerformClick()
            F.MoneyCheck2.Checked = True
            F.LoadStock2.PerformClick()
            ' MoneyCheck2 buys a fixed 10000 shares whatever the price.
            Assert.Equal("10000", F.LV.Items(0).SubItems(5).Text)
            F.MoneyCheck3.Checked = True
            F.LoadStock2.PerformClick()
            ' MoneyCheck3 puts the whole million into one trade, the shares rounded down, and the
            ' funds label starts at $0.00.
            Assert.Equal(Int(1000000 / CDbl(F.LV.Items(0).SubItems(3).Text)), CInt(F.LV.Items(0).SubItems(5).Text))
            Assert.StartsWith("$0.00", F.Label77.Text)

            ' Adds IBM quotes to the shared database at twice MSFT's price from 1990 on; dates are
            ' stored as yyyy-MM-dd text, so the text comparison keeps date order.
            SQP.Misc.DB.Execute("INSERT INTO Full SELECT 'IBM', DDate, Price * 2 FROM Full WHERE DDate >= '1990-01-01'")
            F.ActiveSymbolListView.Items.Add("IBM")
            ' The symbol goes into both the list view and SCB2, as the run and the statistics read
            ' from them.
            F.SCB2.Items.Add("IBM")
            F.MoneyCheck1.Checked = True
            F.ASLCheck.Checked = True
            F.LoadStock2.PerformClick()
            Assert.Contains(F.LV.Items.Cast(Of ListViewItem), Function(I) I.SubItems(1).Text = "IBM")
            Assert.Contains(F.LV.Items.Cast(Of ListViewItem), Function(I) I.SubItems(1).Text = "MSFT")
            ' After a whole-list run the middle shows ALL*, with IBM and MSFT as its neighbours.
            Assert.Equal("ALL*", F.StatMid.Text)
            Assert.Equal("IBM", F.StatLeft.Text)
            Assert.Equal("MSFT", F.StatRight.Text)
            F.Button10.PerformClick()
            F.StatRight.PerformClick()
            Assert.Equal("MSFT", F.Label47.Text)
            Assert.StartsWith("$25.00 (01/01/85)", F.Label48.Text)
            F.StatRight.PerformClick()
            Assert.Equal("IBM", F.Label47.Text)
            Assert.StartsWith("$", F.Label48.Text)
            ' IBM's rows start in 1990, so its first price is dated 01/01/90.
            Assert.EndsWith("(01/01/90)", F.Label48.Text)
            F.StatRight.PerformClick()
            Assert.Equal("ALL*", F.Label47.Text)
            F.StatLeft.PerformClick()
            Assert.Equal("IBM", F.Label47.Text)
            ' Going left from ALL* shows IBM, whose left neighbour is MSFT, so the buttons wrap
            ' round the three entries.
            Assert.Equal("MSFT", F.StatLeft.Text)
        Finally
            F.Close()
        End Try
    End Sub

    ' Each check stops the run with its message, and the trade log stays empty.
    <Fact> Public Sub ChecksStopTheRunWithTheirMessage()
        Dim F As SQP.Form1 = Start()
        Try
            F.Button6.PerformClick()
            ' Each case gives the box, the bad value and the message expected; 1984 and 2004 fall
            ' outside the years the quotes allow, the second after the end year.
            Dim Cases()() As Object = {
                New Object() {F.XCB, "", "Days Down error (X) - Must be >= 1"},
                New Object() {F.YCB, "0", "Days Hold error (Y) - Must be >= 1"},
                New Object() {F.ZCB, "0", "Percent Down error (Z) - Must be > 0"},
                New Object() {F.DCB1, "", "Select a Start Day"},
                New Object() {F.MCB2, "13", "Error: Select a month to Finish on."},
                New Object() {F.YCB1, "1984", "Error: Select a year to start on."},
                New Object() {F.YCB1, "2004", "Starting Date must come before Finish Date!"},
                New Object() {F.ChunkSizeTB, "0.001", "Chunk size must be greater than 0 and less than 1,000,000"},
                New Object() {F.ChunkSizeTB, "", "Chunk size must be greater than 0 and less than 1,000,000"},
                New Object() {F.TradeFeeTB, "seven", "Error interpreting Trade Fee. Please enter a valid number."},
                New Object() {F.SpreadTB, "", "Error interpreting Spread. Please enter a valid number."}}
            For Each C() As Object In Cases
                ' The old value is put back after each case, so only one check fails at a time.
                Dim Box As Control = C(0), Was As String = Box.Text
                Box.Text = C(1)
                Dim Texts As List(Of String) = Answer(Sub() F.LoadStock2.PerformClick())
                Assert.Contains(CStr(C(2)), Texts)
                Assert.Equal(0, F.LV.Items.Count)
                Assert.Equal("Status: Incomplete - Fix Errors", F.Panel2.Text)
                ' A failed check puts the cursor back to the arrow.
                Assert.Equal(Cursors.Arrow, F.Cursor)
                Box.Text = Was
            Next
            F.TC.SelectedTab = F.TabPage6
            Assert.True(F.LV.Visible)
            F.TC.SelectedTab = F.TabPage0
            ' A Saturday to a Sunday holds no quotes.
            F.DCB1.Text = "5"
            F.MCB2.Text = "1"
            F.DCB2.Text = "6"
            F.YCB2.Text = "1985"
            Assert.Equal({"Error - No quotes for the selected symbols in this time span. Please select another time span."}, Answer(Sub() F.LoadStock2.PerformClick()))
            Assert.Equal("Status: Incomplete - Fix Errors", F.Panel2.Text)
            F.XCB.Text = ""
            ' A failing check after a failed run leaves the same status.
            Answer(Sub() F.LoadStock2.PerformClick())
            Assert.Equal("Status: Incomplete - Fix Errors", F.Panel2.Text)
            F.XCB.Text = "1"
            F.Button4.PerformClick()
            ' Button4 opens the symbol tab, whose list is emptied to reach the empty-list check.
            F.ClearList.PerformClick()
            F.TC.SelectedTab = F.TabPage0
            Assert.Equal({"Please insert at least 1 symbol into the Active Symbol List. It is currently empty."}, Answer(Sub() F.LoadStock2.PerformClick()))
        Finally
            F.Close()
        End Try
    End Sub

    ' Two weeks of 1985: the first day, the highest, counts in the price statistics, and the trade
    ' bought on 01/09 and still open at the end is sold at the last price, $24.51 less the spread:
    ' 2066 shares * (24.49 - 24.19) - 14 = $605.80.
    <Fact> Public Sub FirstDayCountsAndOpenTradeIsSoldAtTheLastPrice()
        Dim F As SQP.Form1 = Start()
        Try
            F.Button6.PerformClick()
            ' Z 1 and Y 5 over 1 to 15 January give two trades, the second still open when the
            ' quotes end on 01/14/85.
            F.ZCB.Text = "1"
            F.YCB.Text = "5"
            F.MCB2.Text = "1"
            F.DCB2.Text = "15"
            F.YCB2.Text = "1985"
            F.LoadStock2.PerformClick()
            Assert.Equal("2", F.Label93.Text)
            Assert.Equal(2, CInt(F.Label72.Text) + CInt(F.Label74.Text))
            Assert.StartsWith("$605.80 (01/14/85)", F.Label68.Text)
            ' The highest price is on the first day, which counts in this statistic.
            Assert.Equal("$25.00 (01/01/85)", F.Label51.Text)
        Finally
            F.Close()
        End Try
    End Sub

    ' With SHOWCRITICALSTATS TRUE the Critical Statistics window follows the run; clearing its box
    ' saves FALSE, so the next run shows none.
    <Fact> Public Sub CriticalStatisticsAfterTheRunUntilItsBoxIsCleared()
        Dim F As SQP.Form1 = Start()
        Try
            ' Written before the run, since the run reads it to decide whether to open the window.
            SQP.Save_and_Config.SqpCFG("SHOWCRITICALSTATS", "TRUE")
            F.Button6.PerformClick()
            Dim Shown As SQP.Profit = Nothing
            ' The reply clears the box and closes the window with Button1, which writes FALSE.
            Answer(Sub() F.LoadStock2.PerformClick(), Sub(W)
                                                          Shown = W
                                                          Shown.ShowStats.Checked = False
                                                          Shown.Button1.PerformClick()
                                                      End Sub)
            ' The window's title carries the profit rate shown on the main form.
            Assert.StartsWith("Critical Statistics - " & F.Label102.Text & " Profit Rate", Shown.Text)
            Assert.Equal("Average Gain when a trade results in a profit: " & F.Label73.Text, Shown.GainAmount.Text)
            Assert.Equal("FALSE", SQP.Save_and_Config.SqpCFG("SHOWCRITICALSTATS"))
            ' Reset so that the next assertion proves no window opened: a reply runs only when a
            ' modal window appears.
            Shown = Nothing
            Answer(Sub() F.LoadStock2.PerformClick(), Sub(W) Shown = W)
            Assert.Null(Shown)
        Finally
            F.Close()
        End Try
    End Sub

End Class
