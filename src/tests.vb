' Declares a class made only of private fields, with no methods, so nothing here reads or writes
' them.
Imports System
Imports VB = Microsoft.VisualBasic
Imports System.Array
Imports System.Math
Imports System.Collections
Imports System.Windows.Forms
Imports ADODB
Imports HelperClasses


Public Class tests
    ''' <summary>
    ''' Dim at class level makes each field Private, and every field starts at its type default:
    ''' False, 0 or the minimum Date.
    ''' </summary>
    Dim up As Boolean
    Dim TradeHappened As Boolean
    'This class is for Testing Algorythms
    Dim total As Double, CurrentNum, StackHead As Integer
    Dim DownDays, x, y, z As Integer


    Dim DownDaysHighD As Date
    Dim UpDaysHighD As Date
    Dim UpDaysHigh, UpDays, DownDaysHigh As Integer

    Dim fhighd, flowd As Date
    Dim Fhigh, Flow, Fstart, Ffinish, FAverage As Double

    Dim tradetotalave, TradeTotalProfit As Double
    Dim TradeTotal, TradeGains As Integer
    Dim TradeGainsAve, TradeGainsAvePerc As Double
    Dim TradeLosses As Integer
    Dim TradeLossesAve, TradeLossesAvePerc As Double
    Dim PBestTrade As Double
    Dim PBestTradeD As Date
    Dim PWorstTrade As Double
    Dim PWorstTradeD As Date

    Dim BestTrade As Double
    Dim BestTradeD As Date
    Dim WorstTrade As Double
    Dim WorstTradeD As Date

    Dim DailyAve As Double
    Dim DaysUp, DaysDown, DaysEven As Integer

    ''' <summary>
    ''' Upper bounds are inclusive, so this array is 21 rows (0 to 20) by 3 columns (0 to 2).
    ''' </summary>
    Dim year(20, 2) As Double
    Dim yearcounter As Integer
    Dim yearchanged As Boolean

    Dim g1d As Double, g1dd As Date
    Dim l1d As Double, l1dd As Date
    Dim pg1d As Double, pg1dd As Date
    Dim pl1d As Double, pl1dd As Date
    Dim distance As Integer
    Dim ExPrev As Double
    Dim ExCurr As Double
    Dim g5d As Double, g5dd As Date

    Dim l5d As Double, l5dd As Date
    Dim pl5d As Double, pl5dd As Date
    Dim pg5d As Double, pg5dd As Date

    Dim testnum As Integer
    ''' <summary>
    ''' No New is applied, so stack is Nothing until assigned.
    ''' </summary>
    Dim stack As stk
    Dim max As Integer


    Dim Percent As Double
    Dim Symb As String
    Dim Change As Double
    Dim PreviousPrice, CurrentPrice As Double, Kounter1, kounter2 As Integer
    Dim Down, Ready As Boolean

    Dim shares As Integer
    Dim CurrentSellPrice, ccc As Double

End Class
