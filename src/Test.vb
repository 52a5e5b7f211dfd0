Imports SQP.HelperClasses

''' <summary>
''' Module-level fields carry all state between the steps of a run, so the steps must run in the
''' order RunTest uses, and a new run must pass through InitializeStuff and InitStocks before the
''' fields are reused.
''' </summary>
Module Test
  ''' <summary>
  ''' Count of days processed so far; UpdateInterface compares it with TotalDays to draw progress.
  ''' </summary>
  Private DayCounter As Integer
  Private TotalDays As Integer
  '********************************
  ' Front End Values
  '********************************
  Private DownDays As Integer
  Private HoldDays As Integer
  Private DownPercent As Double
  Private StartDate As Date
  Private FinishDate As Date
  Private MoneyType As MoneyManagementType
  Private NumOfSymbols As Integer
  Private Symbols() As String
  ''' <summary>
  ''' Its values index Stocks directly, so each must be the 0-based position of that symbol in the
  ''' collection passed to FillSymbolArray.
  ''' </summary>
  Private SymbolNumbers As Collection ' Converts symbol to int no.
  '********************************
  ' Global Values
  '********************************
  Private Stocks() As StockInfo
  ''' <summary>
  ''' Quote days in ascending date order, one StockDay per date that has at least one quote;
  ''' FillQuoteArray builds it and SendChartData reads it again after the run.
  ''' </summary>
  Private TheData As Queue
  ''' <summary>
  ''' Current day of the main loop. For Each assigns it, and the buy, sell, log and stats helpers
  ''' read its date, so after the loop it still holds the last processed day.
  ''' </summary>
  Private SD As StockDay
  ''' <summary>
  ''' Open positions, keyed by each trade's GetID string.
  ''' </summary>
  Private Trades As Collection
  ''' <summary>
  ''' Uninvested money. In MillionPer and TenKPer modes it starts at zero and goes below zero as
  ''' buys are paid for.
  ''' </summary>
  Private Cash As Double
  ''' <summary>
  ''' Money allotted to one buy in Million and MillionPer modes; the share count is this divided by
  ''' the price, rounded down.
  ''' </summary>
  Private ChunkSize As Double
  ''' <summary>
  ''' Cash plus open trades at cost. UpdateFundStats resets it each day, and SellStocks adjusts it
  ''' so the sell log shows the value after the sale.
  ''' </summary>
  Private NetWorth As Double
  ''' <summary>
  ''' IDs of trades closed today, collected so they can be removed from Trades after the enumeration
  ''' ends.
  ''' </summary>
  Private RCollection As Collection
  ''' <summary>
  ''' One StockStats per symbol plus an optional "ALL*" row, keyed by symbol; each item's position
  ''' equals its ID.
  ''' </summary>
  Private SymbolStats As Collection
  '********************************
  ' Main Form
  '********************************
  Public F1 As Form1
  '********************************
  ' Misc Statistic Values - Main Interface Screen
  '********************************
  Private EvenTrades As Integer
  Private PositiveTrades As Integer
  Private NegativeTrades As Integer
  Private PositiveTradeTotalPercent As Double
  Private NegativeTradeTotalPercent As Double
  Private PositiveTradeTotalProfit As Double
  Private NegativeTradeTotalProfit As Double
  '********************************
  ' Best And Worst Trades
  '********************************
  Private BestTradeProfit As Double
  Private BestTradePercent As Double
  Private WorstTradeProfit As Double
  Private WorstTradePercent As Double
  Private BestTradeProfitSym As String
  Private BestTradePercentSym As String
  Private WorstTradeProfitSym As String
  Private WorstTradePercentSym As String
  Private BestTradeProfitDate As Date
  Private BestTradePercentDate As Date
  Private WorstTradeProfitDate As Date
  Private WorstTradePercentDate As Date
  '********************************
  ' Fund/Equity Curve Stats
  '********************************
  Private FundDays As Integer
  Private FundHigh As Double
  Private FundLow As Double
  Private FundStart As Double
  Private FundFinish As Double
  Private FundAve As Double
  Private FundHighDate As Date
  Private FundLowDate As Date
  Private FundStartDate As Date
  Private FundFinishDate As Date
  '********************************
  ' Up/Down streaks
  '********************************
  Private UpStreak As Integer
  Private DownStreak As Integer
  Private UpStreakDate As Date
  Private DownStreakDate As Date
  Private UpStreakSym As String
  Private DownStreakSym As String
  Private UpStreakPercent As Double
  Private DownStreakPercent As Double
  '********************************
  ' Overall average price
  '********************************
  Private StatCurrent As String
  ''' <summary>
  ''' StatCurrent, StatPrev and StatNext hold symbol keys into SymbolStats for the stats pager;
  ''' previous and next wrap around the ends.
  ''' </summary>
  Private StatPrev As String
  Private StatNext As String
  ''' <summary>
  ''' Sum of all symbols' current prices on a day, tracked by UpdateMiscStats as a high, a low and a
  ''' running total.
  ''' </summary>
  Private TotalPriceHigh As Double
  Private TotalPriceLow As Double
  Private TotalPrice As Double
  Private TotalPriceHighDate As Date
  Private TotalPriceLowDate As Date
  Private TotalPriceDays As Integer
  Private ChartDays As Collection
  ''' <summary>
  ''' Bounds of the normalized price series that SendChartData builds.
  ''' </summary>
  Private ChartPriceHigh As Double
  Private ChartPriceLow As Double
  ''' <summary>
  ''' Spread is taken off each share's sale price, and Fee is deducted twice on every sale.
  ''' </summary>
  Private Spread As Double
  Private Fee As Double
  '********************************
  ' Support Classes
  '********************************
  Public Class Year
    ''' <summary>
    ''' One calendar year's growth for a symbol, stored in StockInfo.Years and keyed by the year.
    ''' </summary>
    Public TheYear As Integer
    ''' <summary>
    ''' A fraction, not a percent: from the year's first quote to the first quote of the next year,
    ''' or to the last quote for the final year.
    ''' </summary>
    Public GrowthPercent As Double
  End Class
  Public Class StockDay
    ''' <summary>
    ''' Maps symbol to price for each symbol quoted on TheDate; a symbol with no quote that day is
    ''' absent.
    ''' </summary>
    Public Quotes As Hashtable
    Public TheDate As Date
    ''' <summary>
    ''' Cash plus open trades at cost at the end of the day, written by UpdateFundStats and charted
    ''' by SendChartData.
    ''' </summary>
    Public CurrentFunds As Double
  End Class
  Public Class ChartDay
    Public Price As Double
    Public TheDate As Double
    Public Funds As Double
  End Class
  ''' <summary>
  ''' Running state for one symbol, indexed like Symbols; UpdateStockInfo sets every field on the
  ''' symbol's first quote.
  ''' </summary>
  Public Class StockInfo
    Public Initialized As Boolean
    Public ReadyForFirst As Boolean
    ''' <summary>
    ''' True only on days the symbol has a quote; MarkStocks, BuyStocks, ProcessTrades and
    ''' CalcStreaks skip the symbol otherwise.
    ''' </summary>
    Public Consider As Boolean
    ''' <summary>
    ''' Set by MarkStocks when the down trigger is met; BuyStocks reads it the same day.
    ''' </summary>
    Public TradeNow As Boolean
    Public PrevPrice As Double
    Public CurPrice As Double
    Public DownStartPrice As Double
    Public UpStartPrice As Double
    Public StartPrice As Double
    ''' <summary>
    ''' Size of the current decline in percent units (5 means 5%), compared against DownPercent.
    ''' </summary>
    Public Down_Percent As Double
    Public YDown_Percent As Double
    Public FinishPrice As Double
    Public DownStreakStart As Double
    Public UpStreakStart As Double
    Public UpStreakFinish As Double
    Public DownStreakFinish As Double
    ''' <summary>
    ''' Consecutive falling or rising quotes ending today; each resets to zero when the direction
    ''' changes or the price is flat.
    ''' </summary>
    Public DaysDown As Integer
    Public DaysUp As Integer
    Public DownStreak As Integer
    Public UpStreak As Integer
    Public UpStreakDate As Date
    Public DownStreakDate As Date
    Public TotalDaysDown As Integer
    Public TotalDaysUp As Integer
    Public TotalDaysUnchanged As Integer
    Public PriceDays As Integer
    ''' <summary>
    ''' ADVDays counts quotes that had an earlier quote; ADVTotal sums the absolute fractional daily
    ''' moves over those quotes.
    ''' </summary>
    Public ADVDays As Integer
    Public HighPrice As Double
    Public LowPrice As Double
    Public PriceTotal As Double
    Public ADVTotal As Double
    Public HighPriceDate As Date
    Public LowPriceDate As Date
    Public StartDate As Date
    Public FinishDate As Date
    Public Years As Collection
    Public Year As Integer
    Public YearStartPrice As Double
    ''' <summary>
    ''' Prices one to five quotes back, shifted on each new quote; -1 means that many earlier quotes
    ''' do not exist yet.
    ''' </summary>
    Public DOne As Double
    Public DTwo As Double
    Public DThree As Double
    Public DFour As Double
    Public DFive As Double
    ''' <summary>
    ''' Largest five-quote and one-quote moves, in money and as fractions, with the date of each.
    ''' The best values start at 0, so only gains count as best and only losses count as worst.
    ''' </summary>
    Public FiveBestPercent As Double
    Public FiveBestMoney As Double
    Public FiveWorstPercent As Double
    Public FiveWorstMoney As Double
    Public OneBestPercent As Double
    Public OneBestMoney As Double
    Public OneWorstPercent As Double
    Public OneWorstMoney As Double
    Public FiveBestPercentDate As Date
    Public FiveBestMoneyDate As Date
    Public FiveWorstPercentDate As Date
    Public FiveWorstMoneyDate As Date
    Public OneBestPercentDate As Date
    Public OneBestMoneyDate As Date
    Public OneWorstPercentDate As Date
    Public OneWorstMoneyDate As Date
  End Class
  ''' <summary>
  ''' Display strings for one row of the stats pager; ID is the row's 1-based position in
  ''' SymbolStats.
  ''' </summary>
  Public Class StockStats
    Public ID As Integer
    Public Symbol As String
    Public StartPrice As String
    Public FinishPrice As String
    Public AveragePrice As String
    Public HighPrice As String
    Public LowPrice As String
    Public DaysUp As String
    Public DaysDown As String
    Public DaysUnchanged As String
    Public ADV As String
    Public AveYearlyGrowth As String
    Public BestYearlyGrowth As String
    Public WorstYearlyGrowth As String
    Public OverallGrowth As String
    Public OneDayUp As String
    Public OneDayUpPerc As String
    Public FiveDayUp As String
    Public FiveDayUpPerc As String
    Public OneDayDown As String
    Public OneDayDownPerc As String
    Public FiveDayDown As String
    Public FiveDayDownPerc As String
  End Class
  ''' <summary>
  ''' Returns False, after its message, when there are no symbols or no quotes to test.
  ''' </summary>
  Public Function RunTest(ByVal pDownDays As Integer, ByVal pHoldDays As Integer, ByVal pDownPercent As Double, ByVal pStartDate As Date, ByVal pFinishDate As Date, ByVal pMoneyType As MoneyManagementType, ByRef pSymbols As Collection, ByRef pSymbolNumbers As Collection, ByVal pFee As Double, ByVal pSpread As Double) As Boolean
    ' Parameters are copied into module fields because every helper reads them from there.
    SymbolNumbers = pSymbolNumbers
    DownDays = pDownDays
    HoldDays = pHoldDays
    DownPercent = pDownPercent
    StartDate = pStartDate
    FinishDate = pFinishDate
    MoneyType = pMoneyType
    Fee = pFee
    Spread = pSpread
    FillSymbolArray(pSymbols)
    If NumOfSymbols = 0 Then Return False
    ' MoneyType must already be set here, because the starting cash and ChunkSize depend on it.
    InitializeStuff()
    InitStocks()
    FillQuoteArray()
    If TheData.Count = 0 Then Return False
    TotalDays = TheData.Count
    SetPanel1("Performing Analysis")
    ' Step order each day matters. Prices and counters are updated first, triggers are marked from
    ' the new prices, existing trades are advanced, due trades are sold so their cash is free, and
    ' only then are new trades bought. A trade bought today is not advanced until its symbol's
    ' next quote day.
    For Each SD In TheData
      UpdateInterface()
      UpdateStockInfo(SD)
      MarkStocks()
      ProcessTrades()
      SellStocks()
      BuyStocks()
      CalcStreaks()
      UpdateFundStats()
      UpdateMiscStats()
    Next
    ' After the loop, per-symbol streaks are merged and open trades are closed at each symbol's
    ' last price. SellAll must come before SetStats so the closed trades are counted.
    FinalizeStreaks()
    SellAll()
    SetStats()
    ' GenerateSymbolStats must run before SetStatsLeft, which reads the StatCurrent key that
    ' GenerateSymbolStats sets.
    GenerateSymbolStats()
    SetStatsLeft()
    SendChartData()
    SetPanel1("Analysis Complete")
    F1.StatLeft.Enabled = True
    F1.StatMid.Enabled = True
    F1.StatRight.Enabled = True
    Return True
  End Function
  ''' <summary>
  ''' Runs the same sequence as RunTest but draws no chart and does not enable the pager controls.
  ''' It reports empty input only through the messages from FillSymbolArray and FillQuoteArray.
  ''' </summary>
  Public Sub RunTestCL(ByVal pDownDays As Integer, ByVal pHoldDays As Integer, ByVal pDownPercent As Double, ByVal pStartDate As Date, ByVal pFinishDate As Date, ByVal pMoneyType As MoneyManagementType, ByRef pSymbols As Collection, ByRef pSymbolNumbers As Collection, ByVal pFee As Double, ByVal pSpread As Double)
    SymbolNumbers = pSymbolNumbers
    DownDays = pDownDays
    HoldDays = pHoldDays
    DownPercent = pDownPercent
    StartDate = pStartDate
    FinishDate = pFinishDate
    MoneyType = pMoneyType
    Fee = pFee
    Spread = pSpread
    FillSymbolArray(pSymbols)
    If NumOfSymbols = 0 Then Exit Sub
    InitializeStuff()
    InitStocks()
    FillQuoteArray()
    If TheData.Count = 0 Then Exit Sub
    TotalDays = TheData.Count
    SetPanel1("Performing Analysis")
    For Each SD In TheData
      UpdateInterface()
      UpdateStockInfo(SD)
      MarkStocks()
      ProcessTrades()
      SellStocks()
      BuyStocks()
      CalcStreaks()
      UpdateFundStats()
      UpdateMiscStats()
    Next
    FinalizeStreaks()
    SellAll()
    SetStats()
    GenerateSymbolStats()
    SetStatsLeft()
    SetPanel1("Analysis Complete")
  End Sub
  ''' <summary>
  ''' On the first day a symbol is quoted, its state is initialized. On later quoted days, the
  ''' window of past prices rolls forward and the counters update. On days without a quote, only
  ''' Consider is cleared, so later steps ignore the symbol.
  ''' </summary>
  Public Sub UpdateStockInfo(ByRef SD As StockDay)
    For I As Integer = 0 To NumOfSymbols - 1
      If Stocks(I).Initialized = False And SD.Quotes.Contains(Symbols(I)) = True Then
        ' Initialize with first data point
        With Stocks(I)
          .Initialized = True
          .CurPrice = SD.Quotes.Item(Symbols(I))
          .PrevPrice = SD.Quotes.Item(Symbols(I))
          .DaysDown = 0
          ' Info is ready for first buy/sell trigger
          .ReadyForFirst = True
          .Consider = True
          .StartPrice = .CurPrice
          .FinishPrice = .CurPrice
          .Down_Percent = 0
          .UpStreak = 0
          .DownStreak = 0
          .UpStreakDate = SD.TheDate
          .DownStreakDate = SD.TheDate
          .DownStreakStart = 0
          .DownStreakFinish = 0
          .UpStreakStart = 0
          .UpStreakFinish = 0
          .TotalDaysDown = 0
          .TotalDaysUp = 0
          .TotalDaysUnchanged = 0
          .HighPrice = .CurPrice
          .LowPrice = .CurPrice
          .PriceTotal = .CurPrice
          .PriceDays = 1
          .LowPriceDate = SD.TheDate
          .HighPriceDate = SD.TheDate
          .StartDate = SD.TheDate
          .FinishDate = SD.TheDate
          .ADVTotal = 0
          .ADVDays = 0
          .Year = SD.TheDate.Year
          .YearStartPrice = .CurPrice
          .Years = New Collection
          ' -1 marks each past slot as empty until enough quotes arrive; CheckSymbolStreaks tests
          ' DOne and DFive against it.
          .DOne = -1
          .DTwo = -1
          .DThree = -1
          .DFour = -1
          .DFive = -1
          .FiveBestMoney = 0
          .FiveBestPercent = 0
          .FiveWorstMoney = 0
          .FiveWorstPercent = 0
          .OneBestPercent = 0
          .OneBestMoney = 0
          .OneWorstPercent = 0
          .OneWorstMoney = 0
          .FiveBestMoneyDate = Nothing
          .FiveBestPercentDate = Nothing
          .FiveWorstMoneyDate = Nothing
          .FiveWorstPercentDate = Nothing
          .OneWorstMoneyDate = Nothing
          .OneWorstPercentDate = Nothing
          .OneBestMoneyDate = Nothing
          .OneBestPercentDate = Nothing
        End With
      ElseIf Stocks(I).Initialized = True And SD.Quotes.Contains(Symbols(I)) = True Then
        ' Update with current data
        Stocks(I).PrevPrice = Stocks(I).CurPrice
        Stocks(I).CurPrice = SD.Quotes.Item(Symbols(I))
        Stocks(I).FinishPrice = Stocks(I).CurPrice
        Stocks(I).PriceDays += 1
        Stocks(I).PriceTotal += Stocks(I).CurPrice
        Stocks(I).FinishDate = SD.TheDate
        ' The shift runs oldest slot first, so each slot takes its neighbour's value before that
        ' value is overwritten. Example: after quotes 100, 98, 97, DOne is 98, DTwo is 100 and
        ' DThree is still -1.
        Stocks(I).DFive = Stocks(I).DFour
        Stocks(I).DFour = Stocks(I).DThree
        Stocks(I).DThree = Stocks(I).DTwo
        Stocks(I).DTwo = Stocks(I).DOne
        Stocks(I).DOne = Stocks(I).PrevPrice
        ' On a year change, the finished year is closed with today's price, the first quote of the
        ' new year, before the new start price is set. Example: a year that started at 50,
        ' followed by a first quote of 55, records 0.1.
        If Stocks(I).Year <> SD.TheDate.Year Then
          AddYearInfo(Stocks(I))
          Stocks(I).Year = SD.TheDate.Year
          Stocks(I).YearStartPrice = Stocks(I).CurPrice
        End If
        ' Runs after the shift, so DFive and PrevPrice already describe the quotes before today.
        CheckSymbolStreaks(Stocks(I))
        If Stocks(I).CurPrice < Stocks(I).LowPrice Then
          Stocks(I).LowPrice = Stocks(I).CurPrice
          Stocks(I).LowPriceDate = SD.TheDate
        End If
        If Stocks(I).CurPrice > Stocks(I).HighPrice Then
          Stocks(I).HighPrice = Stocks(I).CurPrice
          Stocks(I).HighPriceDate = SD.TheDate
        End If
        ' On a fall, DownStartPrice keeps the price from before the first fall in the run.
        ' Example: 100, 98, 97 gives DownStartPrice 100 and DaysDown 2. UpdateDownPercent needs
        ' DaysDown incremented first.
        If Stocks(I).CurPrice < Stocks(I).PrevPrice Then
          If Stocks(I).DaysDown = 0 Then
            Stocks(I).DownStartPrice = Stocks(I).PrevPrice
          End If
          Stocks(I).DaysDown += 1
          UpdateDownPercent(Stocks(I))
          Stocks(I).DaysUp = 0
          Stocks(I).TotalDaysDown += 1
          ' Both branches add a positive fraction, so the average measures the size of daily moves
          ' whatever their direction; a move from 100 to 98 adds 0.02.
          Stocks(I).ADVTotal += abs((Stocks(I).CurPrice - Stocks(I).PrevPrice) / Stocks(I).PrevPrice)
        ElseIf Stocks(I).CurPrice > Stocks(I).PrevPrice Then
          If Stocks(I).DaysUp = 0 Then
            Stocks(I).UpStartPrice = Stocks(I).PrevPrice
          End If
          Stocks(I).DaysUp += 1
          Stocks(I).DaysDown = 0
          ' A rise ends the decline, so the trigger percentage starts again from zero.
          Stocks(I).Down_Percent = 0
          Stocks(I).TotalDaysUp += 1
          Stocks(I).ADVTotal += (Stocks(I).CurPrice - Stocks(I).PrevPrice) / Stocks(I).PrevPrice
        Else
          ' A flat quote ends both runs and adds nothing to ADVTotal, but it still counts in
          ' ADVDays.
          Stocks(I).DaysUp = 0
          Stocks(I).DaysDown = 0
          Stocks(I).TotalDaysUnchanged += 1
        End If
        Stocks(I).ADVDays += 1
        Stocks(I).Consider = True
      Else
        Stocks(I).Consider = False
      End If
    Next
  End Sub
  ''' <summary>
  ''' Calls Bump only on trades whose symbol was quoted today, so whatever Bump advances is advanced
  ''' only on that symbol's quote days.
  ''' </summary>
  Public Sub ProcessTrades()
    Dim T As Trade2
    For Each T In Trades
      If Stocks(SymbolNumbers.Item(T.getSymbol)).Consider = True Then
        T.Bump()
      End If
    Next
  End Sub
  ''' <summary>
  ''' Example with DownDays 3 and DownPercent 4: quotes 100, 98, 97, 95 give DaysDown 3 and
  ''' Down_Percent 5, so TradeNow is set. A symbol not quoted today keeps its old TradeNow, but
  ''' BuyStocks also requires Consider.
  ''' </summary>
  Public Sub MarkStocks()
    For I As Integer = 0 To NumOfSymbols - 1
      If Stocks(I).Consider = True Then
        If Stocks(I).DaysDown >= DownDays And Stocks(I).Down_Percent >= DownPercent Then
          Stocks(I).TradeNow = True
        Else
          Stocks(I).TradeNow = False
        End If
      End If
    Next
  End Sub
  ''' <summary>
  ''' Opens one trade for each triggered symbol each day. A symbol still down the next day triggers
  ''' again and opens another trade, because open positions are not checked.
  ''' </summary>
  Public Sub BuyStocks()
    Dim TSize As Integer, TTrade As Trade2
    For I As Integer = 0 To NumOfSymbols - 1
      If Stocks(I).Consider = True AndAlso Stocks(I).TradeNow = True Then
        TTrade = New Trade2
        If MoneyType = MoneyManagementType.Million Then 'Does not buy unless price is low enough
          ' Buys only while Cash exceeds one chunk. Example: a ChunkSize of 50000 at price 30 buys
          ' Int(1666.67) = 1666 shares and takes 49980 from Cash.
          If Cash > ChunkSize Then
            TSize = Int(ChunkSize / Stocks(I).CurPrice)
            Cash -= TSize * Stocks(I).CurPrice
            UpdateTradeLogBuy(I, TSize)
            ' HoldDays goes to the trade, and SellStocks closes the trade once getDaysToHold
            ' returns 0. The last argument joins the symbol and the buy date.
            TTrade.Buy(Stocks(I).CurPrice, TSize, Symbols(I), HoldDays, Symbols(I) & SD.TheDate.ToString("MM/dd/yy"))
            Trades.Add(TTrade, TTrade.GetID)
          End If
        ElseIf MoneyType = MoneyManagementType.MillionPer Then
          ' There is no cash check here: each trigger buys up to 1,000,000 worth of shares,
          ' letting Cash go below zero.
          TSize = Int(ChunkSize / Stocks(I).CurPrice)
          Cash -= TSize * Stocks(I).CurPrice
          UpdateTradeLogBuy(I, TSize)
          TTrade.Buy(Stocks(I).CurPrice, TSize, Symbols(I), HoldDays, Symbols(I) & SD.TheDate.ToString("MM/dd/yy"))
          Trades.Add(TTrade, TTrade.GetID)
        ElseIf MoneyType = MoneyManagementType.TenKPer Then
          ' A fixed 10000 shares, whatever the price.
          TSize = 10000
          Cash -= TSize * Stocks(I).CurPrice
          UpdateTradeLogBuy(I, TSize)
          TTrade.Buy(Stocks(I).CurPrice, TSize, Symbols(I), HoldDays, Symbols(I) & SD.TheDate.ToString("MM/dd/yy"))
          Trades.Add(TTrade, TTrade.GetID)
        End If
      End If
    Next
  End Sub
  ''' <summary>
  ''' Closes the trades that are due at today's price, crediting Cash and updating the trade
  ''' statistics and the log.
  ''' </summary>
  Public Sub SellStocks()
    RCollection = New Collection
    Dim TSaleAmount As Double, ID As String, T As Trade2
    For Each T In Trades
      If T.getDaysToHold = 0 Then
        ' Example: 1666 shares at 32 with Spread 0.05 and Fee 10 give 1666 × 31.95 − 20 =
        ' 53208.70.
        TSaleAmount = T.getShares * (Stocks(SymbolNumbers.Item(T.getSymbol)).CurPrice - Spread) - (Fee * 2)
        Cash += TSaleAmount
        UpdateTradeStats(TSaleAmount, T)
        RCollection.Add(T.GetID)
        ' NetWorth swaps the trade's cost for the proceeds, so it changes by the realized profit
        ' before the log row is written.
        NetWorth -= T.getShares * T.getBuy
        NetWorth += TSaleAmount
        UpdateTradeLogSell(T, TSaleAmount)
      End If
    Next
    ' Removal waits until the enumeration of Trades has finished.
    For Each ID In RCollection
      Trades.Remove(ID)
    Next
  End Sub
  ''' <summary>
  ''' Closes every open trade at its symbol's last known price, using the same spread and fee rule
  ''' as SellStocks, and counts it in the trade statistics, but writes no log row. The dates
  ''' recorded for best and worst trades come from SD, which is the last processed day.
  ''' </summary>
  Public Sub SellAll()
    Dim TSaleAmount As Double, T As Trade2
    For Each T In Trades
      TSaleAmount = T.getShares * (Stocks(SymbolNumbers.Item(T.getSymbol)).CurPrice - Spread) - (Fee * 2)
      Cash += TSaleAmount
      UpdateTradeStats(TSaleAmount, T)
    Next
    Trades = New Collection
  End Sub
  ''' <summary>
  ''' Loads the quotes with one parameterized query and groups the rows by date into StockDay
  ''' objects. It then puts the days in order by walking the calendar, since a Hashtable keeps no
  ''' order.
  ''' </summary>
  Public Sub FillQuoteArray()
    Dim Query As String
    Dim TDateKey As String, TDate As Date, TPrice As Double, TSym As String
    Dim TDataSet As ADODB.Recordset, Results As Object(,)
    Dim Cmd As New ADODB.Command
    Dim RAllData As New Hashtable, RAllDays As New Hashtable
    Dim TStockDay As StockDay
    Dim T As String
    SetPanel1("Retrieving Specified Quote Data")
    ' Builds "( Symbol = ? OR Symbol = ? ...", one placeholder per symbol. ADODB binds parameters
    ' by position, so the symbol parameters are appended in this order and the two dates last,
    ' matching the placeholders in the SQL.
    T = "( Symbol = ?"
    Cmd.Parameters.Append(Cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, Symbols.GetValue(0)))
    For I As Integer = 1 To NumOfSymbols - 1
      T = T & " OR Symbol = ?"
      Cmd.Parameters.Append(Cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, Symbols.GetValue(I)))
    Next
    ' The range includes StartDate and excludes FinishDate, matching the calendar walk below.
    Query = "SELECT Symbol,DDate, Price FROM Full WHERE " & T & " ) And DDate >= ? And DDate < ? ORDER BY Symbol, DDate"
    Cmd.Parameters.Append(Cmd.CreateParameter("", ADODB.DataTypeEnum.adDate, ADODB.ParameterDirectionEnum.adParamInput, 0, StartDate))
    Cmd.Parameters.Append(Cmd.CreateParameter("", ADODB.DataTypeEnum.adDate, ADODB.ParameterDirectionEnum.adParamInput, 0, FinishDate))
    Cmd.ActiveConnection = DB
    Cmd.CommandText = Query
    Cmd.CommandType = ADODB.CommandTypeEnum.adCmdText
    TDataSet = Cmd.Execute()
    ' BOF right after Execute means no rows; the empty queue makes both callers stop.
    If TDataSet.BOF Then
      MsgBox("Error - No quotes for the selected symbols in this time span. Please select another time span.")
      TheData = New Queue
      Exit Sub
    End If
    ' GetRows returns a fields-by-rows array, so with three selected fields Length / 3 is the row
    ' count and GetValue(field, row) reads one cell. Example: 600 rows give a Length of 1800.
    Results = TDataSet.GetRows
    Bar(0)
    For I As Integer = 0 To (Results.Length / 3) - 1
      Bar((100 * I) / (Results.Length / 3))
      TSym = Results.GetValue(0, I)
      TDate = Results.GetValue(1, I)
      TDateKey = TDate.ToString
      TPrice = Results.GetValue(2, I)
      ' Rows are grouped by the date's string form. The code expects at most one row per symbol
      ' and date, since Hashtable.Add throws on a repeated key.
      If RAllDays.Contains(TDateKey) = True Then
        RAllData.Item(TDateKey).Quotes.Add(TSym, TPrice)
      Else
        TStockDay = New StockDay
        ' The string key converts back to a Date on assignment.
        TStockDay.TheDate = TDateKey
        TStockDay.Quotes = New Hashtable
        TStockDay.Quotes.Add(TSym, TPrice)
        RAllData.Add(TDateKey, TStockDay)
        RAllDays.Add(TDateKey, TDateKey)
      End If
    Next
    TheData = New Queue
    ' Walks each calendar day from StartDate up to FinishDate and queues only the days that have
    ' quotes, which gives ascending date order; days with no quotes add no entry.
    TDate = StartDate
    While TDate < FinishDate
      If RAllData.Contains(TDate.ToString) Then
        TheData.Enqueue(RAllData.Item(TDate.ToString))
      End If
      TDate = TDate.AddDays(1)
    End While
  End Sub
  ''' <summary>
  ''' Fills symbol array from symbol collection.
  ''' Shows an error message if number of symbols = 0
  ''' </summary>
  Public Sub FillSymbolArray(ByRef pSymbols As Collection)
    Dim I As Integer, TSym As String
    NumOfSymbols = pSymbols.Count
    ReDim Symbols(NumOfSymbols)
    ' Copies the symbols in enumeration order, so Symbols(I) lines up with the 0-based numbers
    ' that SymbolNumbers must use.
    For Each TSym In pSymbols
      Symbols(I) = TSym
      I += 1
    Next
    If NumOfSymbols = 0 Then MsgBox("Error - No Symbols selected for analysis. Please select atleast 1 symbol.")
  End Sub
  Public Sub UpdateInterface()
    ' Progress is drawn before the increment, so the first day shows 0 and the last day shows just
    ' under 100.
    Bar((100 * DayCounter) / TotalDays)
    DayCounter += 1
  End Sub
  ''' <summary>
  ''' Resets the counters and extremes so a repeated run starts fresh. Best and worst values start
  ''' at 0, and the price low starts at a large value so the first real sum replaces it.
  ''' </summary>
  Public Sub InitializeStuff()
    Trades = New Collection
    RCollection = New Collection
    DayCounter = 0
    '********************************
    ' Init stats
    '********************************
    EvenTrades = 0
    PositiveTrades = 0
    NegativeTrades = 0
    BestTradePercent = 0
    BestTradeProfit = 0
    BestTradePercentDate = Nothing
    BestTradeProfitDate = Nothing
    WorstTradePercent = 0
    WorstTradeProfit = 0
    WorstTradePercentDate = Nothing
    WorstTradeProfitDate = Nothing
    PositiveTradeTotalProfit = 0
    PositiveTradeTotalPercent = 0
    NegativeTradeTotalProfit = 0
    NegativeTradeTotalPercent = 0
    UpStreak = 0
    DownStreak = 0
    UpStreakDate = Nothing
    DownStreakDate = Nothing
    TotalPrice = 0
    TotalPriceLow = 9999999999
    TotalPriceHigh = 0
    TotalPriceDays = 0
    TotalPriceLowDate = Nothing
    TotalPriceHighDate = Nothing
    ' Million mode starts with 1,000,000 and buys in limited chunks; the per-trade modes start
    ' with no cash and record their spending as negative cash.
    If MoneyType = MoneyManagementType.Million Then
      Cash = 1000000
    ElseIf MoneyType = MoneyManagementType.MillionPer Then
      Cash = 0
    ElseIf MoneyType = MoneyManagementType.TenKPer Then
      Cash = 0
    End If
    If MoneyType = MoneyManagementType.Million Then
      ' ChunkSize is the text box value converted to a number. TenKPer leaves ChunkSize unchanged
      ' because it buys a fixed share count.
      ChunkSize = F1.ChunkSizeTB.Text
    ElseIf MoneyType = MoneyManagementType.MillionPer Then
      ChunkSize = 1000000
    End If
    ' The fund extremes start at the starting cash, so the first day is compared against it.
    FundHigh = Cash
    FundLow = Cash
    FundStart = Cash
    FundFinish = 0
    FundDays = 0
    FundAve = 0
    FundHighDate = Nothing
    FundLowDate = Nothing
    FundStartDate = Nothing
    FundFinishDate = Nothing
  End Sub
  ''' <summary>
  ''' Creates a fresh StockInfo per symbol; with Initialized set to False, UpdateStockInfo fills it
  ''' on the symbol's first quote.
  ''' </summary>
  Public Sub InitStocks()
    ReDim Stocks(NumOfSymbols)
    For I As Integer = 0 To NumOfSymbols - 1
      Stocks(I) = New StockInfo
      Stocks(I).Initialized = False
    Next
  End Sub
  ''' <summary>
  ''' Builds one point per queued day: the average, over the symbols quoted that day, of price
  ''' divided by that symbol's period high, times 100. Example: two symbols at 50 (high 100) and 90
  ''' (high 90) give (0.5 + 1.0) × 100 / 2 = 75.
  ''' </summary>
  Public Sub SendChartData()
    Dim PriceArray(TheData.Count - 1) As Double, TSD As StockDay, FundsArray(TheData.Count - 1) As Double
    Dim DateArray(TheData.Count - 1) As Date
    Dim I As Int32 = 0, SymCount As Int32
    ChartPriceHigh = 0
    ChartPriceLow = 99999999
    For Each TSD In TheData
      PriceArray(I) = 0
      SymCount = 0
      For J As Int32 = 0 To NumOfSymbols - 1
        If TSD.Quotes.Contains(Symbols(J)) = True Then
          PriceArray(I) += TSD.Quotes.Item(Symbols(J)) / Stocks(J).HighPrice
          SymCount += 1
        End If
      Next
      PriceArray(I) = PriceArray(I) * 100
      PriceArray(I) = PriceArray(I) / SymCount
      If PriceArray(I) < ChartPriceLow Then
        ChartPriceLow = PriceArray(I)
      End If
      If PriceArray(I) > ChartPriceHigh Then
        ChartPriceHigh = PriceArray(I)
      End If
      DateArray(I) = TSD.TheDate
      FundsArray(I) = TSD.CurrentFunds
      I += 1
    Next
    ' If the first day's fund value is zero, it is replaced by the second day's value; this
    ' happens in the per-trade modes, where cash starts at zero.
    If FundsArray(0) = 0 Then FundsArray(0) = FundsArray(1)
    SetChart1(PriceArray, DateArray, FundsArray, FundHigh, FundLow, ChartPriceLow, ChartPriceHigh)
  End Sub
  ''' <summary>
  ''' Adds a "Buy" row whose subitems are symbol, date, price, change from the price DownDays quotes
  ''' back, shares, two blanks, cash and net worth. It is called after Cash is debited but before
  ''' the trade joins Trades.
  ''' </summary>
  Public Sub UpdateTradeLogBuy(ByVal i As Integer, ByVal Shares As Integer)
    Dim TSubItem As System.Windows.Forms.ListViewItem.ListViewSubItem
    AILV("Buy")
    ASILV(F1.LV.Items.Count - 1, Symbols(i))
    ASILV(F1.LV.Items.Count - 1, SD.TheDate.ToString("MM/dd/yy"))
    ASILV(F1.LV.Items.Count - 1, FormatCurrency(Stocks(i).CurPrice))
    ' Only DownDays values 1 to 5 add the change column; any other value leaves it out, and the
    ' later columns move left.
    Select Case DownDays
      Case Is = 1
        ' Example: price 95 with DThree at 100 shows -5%.
        ASILV(F1.LV.Items.Count - 1, FormatPercent((Stocks(i).CurPrice - Stocks(i).DOne) / Stocks(i).DOne, , , TriState.False))
      Case Is = 2
        ASILV(F1.LV.Items.Count - 1, FormatPercent((Stocks(i).CurPrice - Stocks(i).DTwo) / Stocks(i).DTwo, , , TriState.False))
      Case Is = 3
        ASILV(F1.LV.Items.Count - 1, FormatPercent((Stocks(i).CurPrice - Stocks(i).DThree) / Stocks(i).DThree, , , TriState.False))
      Case Is = 4
        ASILV(F1.LV.Items.Count - 1, FormatPercent((Stocks(i).CurPrice - Stocks(i).DFour) / Stocks(i).DFour, , , TriState.False))
      Case Is = 5
        ASILV(F1.LV.Items.Count - 1, FormatPercent((Stocks(i).CurPrice - Stocks(i).DFive) / Stocks(i).DFive, , , TriState.False))
    End Select
    ASILV(F1.LV.Items.Count - 1, Shares)
    ASILV(F1.LV.Items.Count - 1, " ")
    ASILV(F1.LV.Items.Count - 1, " ")
    ASILV(F1.LV.Items.Count - 1, FormatCurrency(Cash))
    ASILV(F1.LV.Items.Count - 1, FormatCurrency(NetWorth))
    ' Colors set on individual subitems show only when item style is turned off for subitems.
    F1.LV.Items(F1.LV.Items.Count - 1).UseItemStyleForSubItems = False
    ' Rows alternate background by index parity; subitem 4 is the percentage column.
    If (F1.LV.Items.Count - 1) Mod 2 = 1 Then
      ' Odd trade
      For Each TSubItem In F1.LV.Items(F1.LV.Items.Count - 1).SubItems
        TSubItem.BackColor = F1.TradeLogColor1
      Next
      F1.LV.Items(F1.LV.Items.Count - 1).SubItems(4).ForeColor = F1.TradeLogColor3
    Else
      ' Even trade
      For Each TSubItem In F1.LV.Items(F1.LV.Items.Count - 1).SubItems
        TSubItem.BackColor = F1.TradeLogColor1b
      Next
      F1.LV.Items(F1.LV.Items.Count - 1).SubItems(4).ForeColor = F1.TradeLogColor3
    End If
  End Sub
  ''' <summary>
  ''' Adds a "Sell" row laid out like the buy rows, with shares one column later and the net profit
  ''' in subitem 7, colored by its sign. Difference includes spread and fees, while the percentage
  ''' compares raw prices only.
  ''' </summary>
  Public Sub UpdateTradeLogSell(ByRef TT As Trade2, ByVal SaleAmount As Double)
    Dim TSubItem As System.Windows.Forms.ListViewItem.ListViewSubItem
    Dim TSymNumVal As Integer
    TSymNumVal = SymbolNumbers.Item(TT.getSymbol)
    Dim BuyTotal As Double
    BuyTotal = TT.getShares * TT.getBuy
    Dim Difference As Double
    Difference = SaleAmount - BuyTotal
    AILV("Sell")
    With F1.LV.Items
      ASILV(.Count - 1, TT.getSymbol)
      ASILV(.Count - 1, SD.TheDate.ToString("MM/dd/yy"))
      ASILV(.Count - 1, FormatCurrency(Stocks(TSymNumVal).CurPrice))
      ' Example: bought at 30 and priced at 32 now shows 6.67%.
      ASILV(.Count - 1, FormatPercent((Stocks(TSymNumVal).CurPrice - TT.getBuy) / TT.getBuy, , , TriState.False))
      ASILV(.Count - 1, " ")
      ASILV(.Count - 1, TT.getShares)
      ASILV(.Count - 1, FormatCurrency(Difference, , , TriState.False))
      If Difference >= 0 Then
        F1.LV.Items.Item(.Count - 1).SubItems(7).ForeColor = F1.TradeLogColor5
      Else
        F1.LV.Items.Item(.Count - 1).SubItems(7).ForeColor = F1.TradeLogColor6
      End If
      ' Cash and NetWorth already include this sale, since SellStocks updates them before calling
      ' here.
      ASILV(F1.LV.Items.Count - 1, FormatCurrency(Cash))
      ASILV(F1.LV.Items.Count - 1, FormatCurrency(NetWorth))
      F1.LV.Items(F1.LV.Items.Count - 1).UseItemStyleForSubItems = False
      If (F1.LV.Items.Count - 1) Mod 2 = 1 Then
        ' Odd trade
        For Each TSubItem In F1.LV.Items(F1.LV.Items.Count - 1).SubItems
          TSubItem.BackColor = F1.TradeLogColor2
        Next
        F1.LV.Items(F1.LV.Items.Count - 1).SubItems(4).ForeColor = F1.TradeLogColor4
      Else
        ' Even trade
        For Each TSubItem In F1.LV.Items(F1.LV.Items.Count - 1).SubItems
          TSubItem.BackColor = F1.TradeLogColor2b
        Next
        F1.LV.Items(F1.LV.Items.Count - 1).SubItems(4).ForeColor = F1.TradeLogColor4
      End If
    End With
  End Sub
  ''' <summary>
  ''' Once the run reaches DownDays, the decline is measured from the price exactly DownDays quotes
  ''' back; before that, from the price before the run began. Example with DownDays 3: quotes 100,
  ''' 98, 97, 95 use DThree 100 and give 5; on the day of 98 the run is shorter, so DownStartPrice
  ''' 100 gives 2.
  ''' </summary>
  Public Sub UpdateDownPercent(ByRef SI As StockInfo)
    Dim TbaseLine As Double
    If SI.DaysDown >= DownDays Then
      Select Case DownDays
        Case Is = 1
          TbaseLine = SI.DOne
        Case Is = 2
          TbaseLine = SI.DTwo
        Case Is = 3
          TbaseLine = SI.DThree
        Case Is = 4
          TbaseLine = SI.DFour
        Case Is = 5
          TbaseLine = SI.DFive
      End Select
      ' A run longer than DownDays still uses a window of DownDays quotes, not the run start. With
      ' DownDays 2 and quotes 100, 98, 97, 95, the baseline is 98, giving about 3.06.
      SI.Down_Percent = abs((SI.CurPrice - TbaseLine) / TbaseLine * 100)
    Else
      SI.Down_Percent = abs((SI.CurPrice - SI.DownStartPrice) / SI.DownStartPrice * 100)
    End If
  End Sub
  ''' <summary>
  ''' Builds a display row per symbol, plus an "ALL*" row when there is more than one symbol, then
  ''' points the pager at the last row with wrap-around neighbours.
  ''' </summary>
  Public Sub GenerateSymbolStats()
    SymbolStats = New Collection
    Dim T As StockStats, TGrowth As Double, AveY As Double, IWorstY As Integer, IBestY As Integer
    Dim BestY As Double, WorstY As Double, TT As Year
    Dim i As Integer, a As Integer
    Dim TDaysDown As Integer, TDaysUp As Integer, TADVTotal As Double
    Dim TDaysUnchanged As Integer, TFinishTotal As Double, TStartTotal As Double, TADVDays As Integer
    For i = 0 To NumOfSymbols - 1
      T = New StockStats
      T.Symbol = Symbols(i)
      If Stocks(i).Initialized = True Then
        T.DaysDown = Stocks(i).TotalDaysDown
        T.DaysUp = Stocks(i).TotalDaysUp
        T.DaysUnchanged = Stocks(i).TotalDaysUnchanged
        T.StartPrice = FormatCurrency(Stocks(i).StartPrice) & " (" & Stocks(i).StartDate.ToString("MM/dd/yy") & ")"
        T.FinishPrice = FormatCurrency(Stocks(i).FinishPrice) & " (" & Stocks(i).FinishDate.ToString("MM/dd/yy") & ")"
        T.HighPrice = FormatCurrency(Stocks(i).HighPrice) & " (" & Stocks(i).HighPriceDate.ToString("MM/dd/yy") & ")"
        T.LowPrice = FormatCurrency(Stocks(i).LowPrice) & " (" & Stocks(i).LowPriceDate.ToString("MM/dd/yy") & ")"
        ' Average price over the symbol's quote days; ADV is the mean absolute daily move.
        T.AveragePrice = FormatCurrency(Stocks(i).PriceTotal / Stocks(i).PriceDays)
        T.ADV = FormatPercent(Stocks(i).ADVTotal / Stocks(i).ADVDays)
      Else
        T.DaysDown = 0
        T.DaysUp = 0
        T.DaysUnchanged = 0
        T.StartPrice = "N/A"
        T.FinishPrice = "N/A"
        T.HighPrice = "N/A"
        T.LowPrice = "N/A"
        T.AveragePrice = "N/A"
        T.ADV = 0
      End If
      T.ID = i + 1
      BestY = -99999999
      IBestY = 0
      WorstY = 99999999
      IWorstY = 0
      AveY = 0
      If Stocks(i).Initialized = True Then
        ' With no year change, growth over the whole span stands in for the average, best and
        ' worst yearly figures, labelled with the start year.
        If Stocks(i).Years.Count = 0 Then
          TGrowth = (Stocks(i).FinishPrice - Stocks(i).StartPrice) / Stocks(i).StartPrice
          T.AveYearlyGrowth = FormatPercent(TGrowth)
          T.BestYearlyGrowth = FormatPercent(TGrowth) & " (" & Stocks(i).StartDate.Year & ")"
          T.WorstYearlyGrowth = FormatPercent(TGrowth) & " (" & Stocks(i).StartDate.Year & ")"
          T.OverallGrowth = FormatPercent(TGrowth)
        Else
          ' The last year has no new year after it, so it is added here.
          AddYearInfo(Stocks(i))
          ' Best and worst use strict comparisons, so ties keep the earlier year; the average is a
          ' plain mean of the yearly fractions. Example: 0.10 and -0.04 give 3%.
          For Each TT In Stocks(i).Years
            If TT.GrowthPercent > BestY Then
              BestY = TT.GrowthPercent
              IBestY = TT.TheYear
            End If
            If TT.GrowthPercent < WorstY Then
              WorstY = TT.GrowthPercent
              IWorstY = TT.TheYear
            End If
            AveY += TT.GrowthPercent
          Next
          T.AveYearlyGrowth = FormatPercent(AveY / Stocks(i).Years.Count)
          T.BestYearlyGrowth = FormatPercent(BestY) & " (" & IBestY & ")"
          T.WorstYearlyGrowth = FormatPercent(WorstY) & " (" & IWorstY & ")"
          T.OverallGrowth = FormatPercent((Stocks(i).FinishPrice - Stocks(i).StartPrice) / Stocks(i).StartPrice)
        End If
      Else
        T.AveYearlyGrowth = "N/A"
        T.BestYearlyGrowth = "N/A"
        T.WorstYearlyGrowth = "N/A"
        T.OverallGrowth = "N/A"
      End If
      If Stocks(i).Initialized = True Then
        T.OneDayDown = FormatCurrency(Stocks(i).OneWorstMoney, , , TriState.False) & " (" & Stocks(i).OneWorstMoneyDate.ToString("MM/dd/yy") & ")"
        T.OneDayUp = FormatCurrency(Stocks(i).OneBestMoney, , , TriState.False) & " (" & Stocks(i).OneBestMoneyDate.ToString("MM/dd/yy") & ")"
        T.OneDayDownPerc = FormatPercent(Stocks(i).OneWorstPercent) & " (" & Stocks(i).OneWorstPercentDate.ToString("MM/dd/yy") & ")"
        T.OneDayUpPerc = FormatPercent(Stocks(i).OneBestPercent) & " (" & Stocks(i).OneBestPercentDate.ToString("MM/dd/yy") & ")"
        T.FiveDayDown = FormatCurrency(Stocks(i).FiveWorstMoney, , , TriState.False) & " (" & Stocks(i).FiveWorstMoneyDate.ToString("MM/dd/yy") & ")"
        T.FiveDayUp = FormatCurrency(Stocks(i).FiveBestMoney, , , TriState.False) & " (" & Stocks(i).FiveBestMoneyDate.ToString("MM/dd/yy") & ")"
        T.FiveDayDownPerc = FormatPercent(Stocks(i).FiveWorstPercent) & " (" & Stocks(i).FiveWorstPercentDate.ToString("MM/dd/yy") & ")"
        T.FiveDayUpPerc = FormatPercent(Stocks(i).FiveBestPercent) & " (" & Stocks(i).FiveBestPercentDate.ToString("MM/dd/yy") & ")"
      Else
        T.OneDayDown = "N/A"
        T.OneDayUp = "N/A"
        T.OneDayUpPerc = "N/A"
        T.OneDayDownPerc = "N/A"
        T.FiveDayDown = "N/A"
        T.FiveDayUp = "N/A"
        T.FiveDayDownPerc = "N/A"
        T.FiveDayUpPerc = "N/A"
      End If
      SymbolStats.Add(T, T.Symbol)
    Next
    If SymbolStats.Count > 1 Then
      T = New StockStats
      T.Symbol = "ALL*"
      TDaysDown = 0
      TDaysUp = 0
      TDaysUnchanged = 0
      TStartTotal = 0
      TFinishTotal = 0
      TADVTotal = 0
      TADVDays = 0
      For a = 0 To NumOfSymbols - 1
        ' Sums the start and finish prices over all symbols; a symbol never quoted adds 0.
        TStartTotal += Stocks(a).StartPrice
        TFinishTotal += Stocks(a).FinishPrice
        TDaysDown += Stocks(a).TotalDaysDown
        TDaysUp += Stocks(a).TotalDaysUp
        TADVTotal += Stocks(a).ADVTotal
        TADVDays += Stocks(a).ADVDays
        TDaysUnchanged += Stocks(a).TotalDaysUnchanged
      Next
      T.ID = SymbolStats.Count + 1
      T.DaysDown = TDaysDown
      T.DaysUp = TDaysUp
      T.DaysUnchanged = TDaysUnchanged
      ' Stored unformatted so CDbl can read them back below. Example: starts 50 + 100 = 150 and
      ' finishes 60 + 105 = 165, an overall growth of 10%.
      T.StartPrice = TStartTotal
      T.FinishPrice = TFinishTotal
      T.HighPrice = FormatCurrency(TotalPriceHigh) & " (" & TotalPriceHighDate.ToString("MM/dd/yy") & ")"
      T.LowPrice = FormatCurrency(TotalPriceLow) & " (" & TotalPriceLowDate.ToString("MM/dd/yy") & ")"
      T.AveragePrice = FormatCurrency(TotalPrice / TotalPriceDays)
      T.ADV = FormatPercent(TADVTotal / TADVDays)
      T.OverallGrowth = FormatPercent((CDbl(T.FinishPrice) - CDbl(T.StartPrice)) / CDbl(T.StartPrice))
      SymbolStats.Add(T, T.Symbol)
    End If
    ' The pager opens on the last row, which is ALL* when present; with only one row, previous,
    ' current and next are all that row.
    StatCurrent = SymbolStats.Item(SymbolStats.Count).Symbol
    If SymbolStats.Count > 1 Then
      StatPrev = SymbolStats.Item(SymbolStats.Count - 1).Symbol
    Else
      StatPrev = SymbolStats.Item(SymbolStats.Count).Symbol
    End If
    ' Next wraps around to the first row.
    StatNext = SymbolStats.Item(1).Symbol
  End Sub
  ''' <summary>
  ''' Sums the current prices of all symbols, not only those quoted today, so an unquoted symbol
  ''' counts at its last price and a symbol not yet seen counts as 0.
  ''' </summary>
  Public Sub UpdateMiscStats()
    Dim TotalPriceSingle As Double = 0
    For I As Integer = 0 To NumOfSymbols - 1
      TotalPriceSingle += Stocks(I).CurPrice
    Next
    If TotalPriceSingle > TotalPriceHigh Then
      TotalPriceHigh = TotalPriceSingle
      TotalPriceHighDate = SD.TheDate
    End If
    If TotalPriceSingle < TotalPriceLow Then
      TotalPriceLow = TotalPriceSingle
      TotalPriceLowDate = SD.TheDate
    End If
    TotalPrice += TotalPriceSingle
    TotalPriceDays += 1
  End Sub
  ''' <summary>
  ''' Shows the pager's three keys on the buttons and fills the labels from the current row; for the
  ''' ALL* row, the yearly growth and day-move fields are unset.
  ''' </summary>
  Public Sub SetStatsLeft()
    Dim RObject As Object
    F1.StatMid.Text = StatCurrent
    F1.StatLeft.Text = StatPrev
    F1.StatRight.Text = StatNext
    F1.Label47.Text = StatCurrent
    F1.Label23.Text = SymbolStats.Item(StatCurrent).DaysUp
    F1.Label65.Text = SymbolStats.Item(StatCurrent).DaysDown
    F1.Label59.Text = SymbolStats.Item(StatCurrent).DaysUnchanged
    F1.Label48.Text = SymbolStats.Item(StatCurrent).StartPrice
    F1.Label49.Text = SymbolStats.Item(StatCurrent).FinishPrice
    F1.Label51.Text = SymbolStats.Item(StatCurrent).HighPrice
    F1.Label52.Text = SymbolStats.Item(StatCurrent).LowPrice
    F1.Label50.Text = SymbolStats.Item(StatCurrent).AveragePrice
    F1.Label87.Text = SymbolStats.Item(StatCurrent).ADV
    F1.Label53.Text = SymbolStats.Item(StatCurrent).BestYearlyGrowth
    F1.Label82.Text = SymbolStats.Item(StatCurrent).WorstYearlyGrowth
    F1.Label84.Text = SymbolStats.Item(StatCurrent).AveYearlyGrowth
    F1.Label9.Text = SymbolStats.Item(StatCurrent).OverallGrowth
    RObject = SymbolStats.Item(StatCurrent)
    F1.Label54.Text = RObject.OneDayUp
    F1.Label60.Text = RObject.OneDayUpPerc
    F1.Label55.Text = RObject.FiveDayUp
    F1.Label61.Text = RObject.FiveDayUpPerc
    F1.Label57.Text = RObject.OneDayDown
    F1.Label63.Text = RObject.OneDayDownPerc
    F1.Label58.Text = RObject.FiveDayDown
    F1.Label64.Text = RObject.FiveDayDownPerc
  End Sub
  ''' <summary>
  ''' Moves one row forward. The new next row is found from the new current row's ID, which works
  ''' because IDs equal collection positions. Example with rows A, B, C, ALL*: from ALL*, current
  ''' becomes A, previous becomes ALL* and next becomes B.
  ''' </summary>
  Public Sub RightStatClick()
    Dim I As Integer
    StatPrev = StatCurrent
    StatCurrent = StatNext
    I = SymbolStats.Item(StatNext).ID
    If I = SymbolStats.Count Then
      StatNext = SymbolStats.Item(1).Symbol
    Else
      StatNext = SymbolStats.Item(I + 1).Symbol
    End If
    SetStatsLeft()
  End Sub
  ''' <summary>
  ''' Moves one row back, mirroring RightStatClick. Example with rows A, B, C, ALL*: from ALL*,
  ''' current becomes C, next becomes ALL* and previous becomes B.
  ''' </summary>
  Public Sub LeftStatClick()
    Dim I As Integer
    StatNext = StatCurrent
    StatCurrent = StatPrev
    I = SymbolStats.Item(StatPrev).ID
    If I = 1 Then
      StatPrev = SymbolStats.Item(SymbolStats.Count).Symbol
    Else
      StatPrev = SymbolStats.Item(I - 1).Symbol
    End If
    SetStatsLeft()
  End Sub
  ''' <summary>
  ''' Writes the trade summary labels. Negative totals hold loss magnitudes, so average profit per
  ''' trade is the positive total minus the negative total, divided by all trades: three wins
  ''' totalling 300 and one loss of 100 give (300 − 100) / 4 = 50.
  ''' </summary>
  Public Sub SetStats()
    Dim TotalTrades As Integer
    TotalTrades = PositiveTrades + NegativeTrades + EvenTrades
    F1.Label72.Text = PositiveTrades
    F1.Label102.Text = FormatPercent(PositiveTrades / TotalTrades)
    F1.Label74.Text = NegativeTrades
    F1.Label106.Text = FormatPercent(NegativeTrades / TotalTrades)
    F1.Label93.Text = PositiveTrades + NegativeTrades + EvenTrades
    ' Ratio of the count of winning trades to losing trades, shown with two decimals.
    F1.Label76.Text = FormatNumber(PositiveTrades / NegativeTrades, 2, TriState.True, TriState.False)
    F1.Label73.Text = FormatPercent(PositiveTradeTotalPercent / PositiveTrades)
    F1.Label75.Text = FormatPercent(NegativeTradeTotalPercent / NegativeTrades)
    F1.Label68.Text = FormatCurrency(BestTradeProfit) & " (" & BestTradeProfitDate.ToString("MM/dd/yy") & ") " & BestTradeProfitSym
    F1.Label69.Text = FormatPercent(BestTradePercent) & " (" & BestTradePercentDate.ToString("MM/dd/yy") & ") " & BestTradePercentSym
    F1.Label70.Text = FormatCurrency(WorstTradeProfit) & " (" & WorstTradeProfitDate.ToString("MM/dd/yy") & ") " & WorstTradeProfitSym
    F1.Label71.Text = FormatPercent(WorstTradePercent) & " (" & WorstTradePercentDate.ToString("MM/dd/yy") & ") " & WorstTradePercentSym
    F1.Label91.Text = FormatCurrency((PositiveTradeTotalProfit - NegativeTradeTotalProfit) / TotalTrades)
    F1.Label89.Text = FormatPercent((PositiveTradeTotalPercent - NegativeTradeTotalPercent) / TotalTrades)
    ' Mean of the daily fund values collected by UpdateFundStats.
    F1.Label81.Text = FormatCurrency(FundAve / FundDays)
    F1.Label80.Text = FormatCurrency(FundLow) & " (" & FundLowDate.ToString("MM/dd/yy") & ")"
    F1.Label79.Text = FormatCurrency(FundHigh) & " (" & FundHighDate.ToString("MM/dd/yy") & ")"
    F1.Label77.Text = FormatCurrency(FundStart) & " (" & FundStartDate.ToString("MM/dd/yy") & ")"
    F1.Label78.Text = FormatCurrency(FundFinish) & " (" & FundFinishDate.ToString("MM/dd/yy") & ")"
    ' Streak percentages are fractions from the price before the run to the price where the run
    ' reached its record length.
    F1.Label66.Text = UpStreak & " days @ " & FormatPercent(UpStreakPercent) & " ending (" & UpStreakDate.ToString("MM/dd/yy") & ") " & UpStreakSym
    F1.Label67.Text = DownStreak & " days @ " & FormatPercent(DownStreakPercent) & " ending (" & DownStreakDate.ToString("MM/dd/yy") & ") " & DownStreakSym
  End Sub
  ''' <summary>
  ''' A trade wins or loses by comparing its proceeds, after spread and fees, with shares × buy
  ''' price. Equal amounts count as even and affect neither best nor worst.
  ''' </summary>
  Public Sub UpdateTradeStats(ByVal SaleTotal As Double, ByRef T As Trade2)
    Dim BuyTotal As Double, Difference As Double
    BuyTotal = T.getShares * T.getBuy
    Difference = SaleTotal - BuyTotal
    If SaleTotal > BuyTotal Then
      PositiveTrades += 1
      PositiveTradeTotalPercent += (Difference / BuyTotal)
      PositiveTradeTotalProfit += Difference
      CalcBestTrades(Difference, BuyTotal, T)
    ElseIf SaleTotal < BuyTotal Then
      NegativeTrades += 1
      ' The loss is stored as a positive magnitude. Example: a cost of 10000 and proceeds of 9500
      ' add 0.05 and 500.
      NegativeTradeTotalPercent += abs(Difference) / BuyTotal
      NegativeTradeTotalProfit += abs(Difference)
      CalcWorstTrades(Difference, BuyTotal, T)
    Else
      EvenTrades += 1
    End If
  End Sub
  ''' <summary>
  ''' Money and percentage bests are tracked separately, so they can come from different trades.
  ''' Dates come from the day being processed, and the strict comparison keeps the first of equal
  ''' trades.
  ''' </summary>
  Public Sub CalcBestTrades(ByRef Diff As Double, ByRef BuyTotal As Double, ByRef T As Trade2)
    If Diff > BestTradeProfit Then
      BestTradeProfit = Diff
      BestTradeProfitDate = SD.TheDate
      BestTradeProfitSym = T.getSymbol
    End If
    If (Diff / BuyTotal) > BestTradePercent Then
      BestTradePercent = (Diff / BuyTotal)
      BestTradePercentDate = SD.TheDate
      BestTradePercentSym = T.getSymbol
    End If
  End Sub
  ''' <summary>
  ''' Works like the best-trade tracking but on loss magnitudes, so the largest loss is the highest
  ''' positive value.
  ''' </summary>
  Public Sub CalcWorstTrades(ByRef Diff As Double, ByRef BuyTotal As Double, ByRef T As Trade2)
    If abs(Diff) > WorstTradeProfit Then
      WorstTradeProfit = abs(Diff)
      WorstTradeProfitDate = SD.TheDate
      WorstTradeProfitSym = T.getSymbol
    End If
    If (abs(Diff) / BuyTotal) > WorstTradePercent Then
      WorstTradePercent = abs(Diff) / BuyTotal
      WorstTradePercentDate = SD.TheDate
      WorstTradePercentSym = T.getSymbol
    End If
  End Sub
  ''' <summary>
  ''' Values open trades at shares × buy price rather than today's price, so a buy leaves the fund
  ''' value unchanged and only closed trades move it.
  ''' </summary>
  Public Sub UpdateFundStats()
    ' Nothing for a Date is its default value, so the first processed day sets the start date.
    If FundStartDate = Nothing Then
      FundStartDate = SD.TheDate
    End If
    FundDays += 1
    Dim TotalInFunds As Double = 0, T As Trade2
    TotalInFunds += Cash
    For Each T In Trades 'Add the value of the trade.
      TotalInFunds += T.getShares * T.getBuy
    Next
    If TotalInFunds > FundHigh Then
      FundHigh = TotalInFunds
      FundHighDate = SD.TheDate
    End If
    If TotalInFunds < FundLow Then
      FundLow = TotalInFunds
      FundLowDate = SD.TheDate
    End If
    FundAve += TotalInFunds
    FundFinish = TotalInFunds
    FundFinishDate = SD.TheDate
    ' Stored on the day so SendChartData can chart it.
    SD.CurrentFunds = TotalInFunds
    NetWorth = TotalInFunds
  End Sub
  ''' <summary>
  ''' Keeps each symbol's longest down and up runs. It runs daily with a strict comparison, so the
  ''' record follows the earliest run of greatest length to its last day, along with its start and
  ''' end prices.
  ''' </summary>
  Public Sub CalcStreaks()
    For I As Integer = 0 To NumOfSymbols - 1
      If Stocks(I).Consider = True Then
        If Stocks(I).DaysDown > Stocks(I).DownStreak Then
          Stocks(I).DownStreak = Stocks(I).DaysDown
          Stocks(I).DownStreakDate = SD.TheDate
          Stocks(I).DownStreakStart = Stocks(I).DownStartPrice
          Stocks(I).DownStreakFinish = Stocks(I).CurPrice
        End If
        If Stocks(I).DaysUp > Stocks(I).UpStreak Then
          Stocks(I).UpStreak = Stocks(I).DaysUp
          Stocks(I).UpStreakDate = SD.TheDate
          Stocks(I).UpStreakStart = Stocks(I).UpStartPrice
          Stocks(I).UpStreakFinish = Stocks(I).CurPrice
        End If
      End If
    Next
  End Sub
  ''' <summary>
  ''' Picks the longest run across all symbols; ties keep the earlier symbol. Example: a run from
  ''' 100 down to 90 records -0.1.
  ''' </summary>
  Public Sub FinalizeStreaks()
    For I As Integer = 0 To NumOfSymbols - 1
      If Stocks(I).DownStreak > DownStreak Then
        DownStreak = Stocks(I).DownStreak
        DownStreakDate = Stocks(I).DownStreakDate
        DownStreakSym = Symbols(I)
        DownStreakPercent = (Stocks(I).DownStreakFinish - Stocks(I).DownStreakStart) / Stocks(I).DownStreakStart
      End If
      If Stocks(I).UpStreak > UpStreak Then
        UpStreak = Stocks(I).UpStreak
        UpStreakDate = Stocks(I).UpStreakDate
        UpStreakSym = Symbols(I)
        UpStreakPercent = (Stocks(I).UpStreakFinish - Stocks(I).UpStreakStart) / Stocks(I).UpStreakStart
      End If
    Next
  End Sub
  ''' <summary>
  ''' Year and YearStartPrice must still describe the year being closed when this is called; the
  ''' entry is keyed by the year number.
  ''' </summary>
  Public Sub AddYearInfo(ByRef SI As StockInfo)
    Dim TY As New Year
    TY.TheYear = SI.Year
    TY.GrowthPercent = (SI.CurPrice - SI.YearStartPrice) / SI.YearStartPrice
    SI.Years.Add(TY, TY.TheYear)
  End Sub
  ''' <summary>
  ''' Compares today with one and five quotes back. Both divisions run even while a slot holds -1,
  ''' but their results are used only once the slot is filled. Example: DFive 100 and today 92 give
  ''' −8 and −0.08 as candidate worst values.
  ''' </summary>
  Public Sub CheckSymbolStreaks(ByRef S As StockInfo)
    Dim TFiveMoney As Double, TOneMoney As Double, TFivePercent As Double, TOnePercent As Double
    TFiveMoney = S.CurPrice - S.DFive
    TOneMoney = S.CurPrice - S.PrevPrice
    TFivePercent = TFiveMoney / S.DFive
    TOnePercent = TOneMoney / S.PrevPrice
    If S.DFive <> -1 Then
      If TFiveMoney > S.FiveBestMoney Then
        S.FiveBestMoney = TFiveMoney
        S.FiveBestMoneyDate = SD.TheDate
      End If
      If TFiveMoney < S.FiveWorstMoney Then
        S.FiveWorstMoney = TFiveMoney
        S.FiveWorstMoneyDate = SD.TheDate
      End If
      If TFivePercent > S.FiveBestPercent Then
        S.FiveBestPercent = TFivePercent
        S.FiveBestPercentDate = SD.TheDate
      End If
      If TFivePercent < S.FiveWorstPercent Then
        S.FiveWorstPercent = TFivePercent
        S.FiveWorstPercentDate = SD.TheDate
      End If
    End If ' Day back end of range has not yet been established
    If S.DOne <> -1 Then
      If TOneMoney > S.OneBestMoney Then
        S.OneBestMoney = TOneMoney
        S.OneBestMoneyDate = SD.TheDate
      End If
      If TOneMoney < S.OneWorstMoney Then
        S.OneWorstMoney = TOneMoney
        S.OneWorstMoneyDate = SD.TheDate
      End If
      If TOnePercent > S.OneBestPercent Then
        S.OneBestPercent = TOnePercent
        S.OneBestPercentDate = SD.TheDate
      End If
      If TOnePercent < S.OneWorstPercent Then
        S.OneWorstPercent = TOnePercent
        S.OneWorstPercentDate = SD.TheDate
      End If
    End If
  End Sub
End Module
