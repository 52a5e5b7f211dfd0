' Writes precomputed statistics into labels on the shared form held in F1. Only SetYearGrowth
' derives anything: it scans a yearly table for the best, worst and average growth. The other
' routines format the values they receive as currency, percent or counts, with dates shown as
' M/d/yy. F1 must be assigned before any routine runs, since every one writes straight to its
' labels. SetTradeInfoNA and SetFundsNA set the same labels as SetTradeInfo and SetFunds to "N/A",
' so either call in each pair replaces what the other wrote.
Imports ADODB

Module Statistics_Functions

    ''' <summary>
    ''' Shared target form for every routine in this module.
    ''' </summary>
    Public F1 As Form1

    ''' <summary>
    ''' Column 0 of each row holds the label shown for that year, and column 1 holds its growth
    ''' rate. Only rows 0 through yearcounter - 1 are read.
    ''' </summary>
    Public Sub SetYearGrowth(ByVal year(,) As Double, ByVal yearcounter As Integer)
        Dim Xyear As Integer = yearcounter
        Dim gt1 As Double, GTYEAR As Integer = yearcounter - 1
        Dim lt1 As Double, LTYEAR As Integer = yearcounter - 1

        ' Both extremes start from the last row, so the scan only replaces them on a strictly
        ' larger or smaller value. With ties, the later row is kept: for growth 0.1, 0.3, 0.3 the
        ' best year stays row 2.
        gt1 = year(yearcounter - 1, 1)
        lt1 = year(yearcounter - 1, 1)

        Dim average As Double = 0

        ' Walks backwards from the last row to row 0, reusing yearcounter as the loop variable.
        ' Xyear keeps the original count.
        For yearcounter = Xyear To 1 Step -1

            average = year(yearcounter - 1, 1) + average

            If year(yearcounter - 1, 1) > gt1 Then
                GTYEAR = yearcounter - 1
                gt1 = year(yearcounter - 1, 1)
            End If


            If year(yearcounter - 1, 1) < lt1 Then
                LTYEAR = yearcounter - 1
                lt1 = year(yearcounter - 1, 1)
            End If

        Next

        ' Plain mean over all rows. For example, growth of 0.1, 0.2 and 0.3 sums to 0.6, and 0.6 /
        ' 3 = 0.2, which displays as 20.00%.
        average = average / Xyear

        F1.Label53.Text = year(GTYEAR, 0) & ": " & FormatPercent(gt1)
        F1.Label82.Text = year(LTYEAR, 0) & ": " & FormatPercent(lt1)
        F1.Label84.Text = FormatPercent(average)

    End Sub

    Public Sub SetExtremes1(ByVal g1d As Double, ByVal g1dd As Date, ByVal l1d As Double, ByVal l1dd As Date, ByVal pg1d As Double, ByVal pg1dd As Date, ByVal pl1d As Double, ByVal pl1dd As Date)

        ' The 1-day extremes appear as currency for the amounts and percent for the rates, each
        ' followed by its date.
        F1.Label54.Text = FormatCurrency(g1d) & " (" & Format(g1dd, "M/d/yy") & ")"
        F1.Label57.Text = FormatCurrency(l1d) & " (" & Format(l1dd, "M/d/yy") & ")"
        F1.Label60.Text = FormatPercent(pg1d) & " (" & Format(pg1dd, "M/d/yy") & ")"
        F1.Label63.Text = FormatPercent(pl1d) & " (" & Format(pl1dd, "M/d/yy") & ")"

    End Sub

    Public Sub setextremes5(ByVal g5d As Double, ByVal g5dd As Date, ByVal l5d As Double, ByVal l5dd As Date, ByVal pg5d As Double, ByVal pg5dd As Date, ByVal pl5d As Double, ByVal pl5dd As Date)
        F1.Label55.Text = FormatCurrency(g5d) & " (" & Format(g5dd, "M/d/yy") & ")"
        F1.Label58.Text = FormatCurrency(l5d) & " (" & Format(l5dd, "M/d/yy") & ")"
        F1.Label61.Text = FormatPercent(pg5d) & " (" & Format(pg5dd, "M/d/yy") & ")"
        F1.Label64.Text = FormatPercent(pl5d) & " (" & Format(pl5dd, "M/d/yy") & ")"

    End Sub

    Public Sub SetDays(ByVal DaysUp As Integer, ByVal DaysDown As Integer, ByVal DaysEven As Integer, ByVal DailyAve As Double)
        F1.Label23.Text = DaysUp
        F1.Label65.Text = DaysDown
        F1.Label59.Text = DaysEven
        F1.Label87.Text = FormatPercent(DailyAve)

    End Sub

    Public Sub SetTradeInfo(ByVal BestTrade As Double, ByVal BestTradeD As Date, ByVal WorstTrade As Double, ByVal WorstTradeD As Date, ByVal PBestTrade As Double, ByVal PBestTradeD As Date, ByVal PWorstTrade As Double, ByVal PWorstTradeD As Date, ByVal TradeGains As Integer, ByVal TradeGainsAve As Double, ByVal TradeLosses As Integer, ByVal TradeLossesAve As Double, ByVal TradeTotalAve As Double, ByVal TradeTotalProfit As Double, ByVal TradeTotal As Integer)

        F1.Label68.Text = FormatCurrency(BestTrade) & " (" & Format(BestTradeD, "M/d/yy") & ")"
        F1.Label69.Text = FormatPercent(PBestTrade) & " (" & Format(PBestTradeD, "M/d/yy") & ")"

        F1.Label70.Text = FormatCurrency(WorstTrade) & " (" & Format(WorstTradeD, "M/d/yy") & ")"
        F1.Label71.Text = FormatPercent(PWorstTrade) & " (" & Format(PWorstTradeD, "M/d/yy") & ")"

        F1.Label72.Text = TradeGains
        F1.Label73.Text = FormatPercent(TradeGainsAve)

        F1.Label74.Text = TradeLosses
        F1.Label75.Text = FormatPercent(TradeLossesAve)

        ' Win/loss ratio by floating division. For example, 3 gains and 2 losses give 1.5.
        F1.Label76.Text = TradeGains / TradeLosses

        F1.Label89.Text = FormatPercent(TradeTotalAve)
        F1.Label91.Text = FormatCurrency(TradeTotalProfit)
        F1.Label93.Text = TradeTotal

    End Sub

    ''' <summary>
    ''' Resets exactly the twelve labels that SetTradeInfo fills.
    ''' </summary>
    Public Sub SetTradeInfoNA()
        F1.Label68.Text = "N/A"
        F1.Label69.Text = "N/A"

        F1.Label70.Text = "N/A"
        F1.Label71.Text = "N/A"

        F1.Label72.Text = "N/A"
        F1.Label73.Text = "N/A"

        F1.Label74.Text = "N/A"
        F1.Label75.Text = "N/A"

        F1.Label76.Text = "N/A"
        F1.Label89.Text = "N/A"
        F1.Label91.Text = "N/A"
        F1.Label93.Text = "N/A"

    End Sub

    Public Sub SetFunds(ByVal Fstart As Double, ByVal Ffinish As Double, ByVal fhigh As Double, ByVal flow As Double, ByVal faverage As Double, ByVal fhighd As Date, ByVal flowd As Date)

        F1.Label77.Text = FormatCurrency(Fstart)
        F1.Label78.Text = FormatCurrency(Ffinish)
        F1.Label79.Text = FormatCurrency(fhigh) & " (" & Format(fhighd, "M/d/yy") & ")"
        F1.Label80.Text = FormatCurrency(flow) & " (" & Format(flowd, "M/d/yy") & ")"
        F1.Label81.Text = FormatCurrency(faverage)
    End Sub

    ''' <summary>
    ''' Resets the five fund labels that SetFunds fills.
    ''' </summary>
    Public Sub SetFundsNA()
        F1.Label77.Text = "N/A"
        F1.Label78.Text = "N/A"
        F1.Label79.Text = "N/A"
        F1.Label80.Text = "N/A"
        F1.Label81.Text = "N/A"
    End Sub

End Module
