Imports MSChart20Lib

Module Interface_Updates
    ''' <summary>
    ''' Must be set to the running form before any routine here is called, since every one of them
    ''' dereferences it.
    ''' </summary>
    Public F1 As Form1 'Form1

    ''' <summary>
    ''' ProgressBar.Value throws ArgumentException outside Minimum..Maximum.
    ''' </summary>
    Sub Bar(ByVal i As Long)
        'Purpose: Increment %Progress bar on form1
        F1.Progress.Value = i
    End Sub

    ''' <summary>
    ''' percent is appended with no space, so callers end Text with a space.
    ''' </summary>
    Sub pan(ByVal Text As String, ByVal percent As Long)
        'Purpose: Change F1.Panel2.text (status bar) to the standard SQP format: "STATUS TEXT INPUT" + " 100%"
        F1.Panel2.Text = Text & percent & "%"
    End Sub

    Sub AILV(ByVal ss As String)
        'Purpose: Used to add a list view item.
        'Usage: called by load_news() in Misc.vb
        'Preconditions: ListView2 in use
        'Postconditions: Item Added
        F1.LV.Items.Add(ss)
    End Sub

    Sub ASILV(ByVal ii As Integer, ByVal ss As String)
        'Purpose: Used to add a list view subitem.
        'Preconditions: ListView2 item added
        'Post-conditions: item substituted
        F1.LV.Items(ii).SubItems.Add(ss)
    End Sub
    ''' <summary>
    ''' SubItems(0) is the item's own text, so iii = 1 is the first extra column.
    ''' </summary>
    Sub ASILV2(ByVal ii As Integer, ByVal iii As Integer, ByVal ss As String)
        'preconditions: listview has item at ii
        'Postconditions: updated the subitem at iii to ss
        F1.LV.Items(ii).SubItems(iii).Text = ss
    End Sub

    Sub SetPanel1(ByVal str As String)
        F1.Panel1.Text = str
    End Sub
    ''' <summary>
    ''' Draws price only. An upper bound of 300 or more is downsampled to 300 rows; fewer points are
    ''' plotted one per row.
    ''' </summary>
    Public Sub SetChart(ByVal Parr() As Double, ByVal Darr() As Date)
        'Purpose: To draw a chart of 0-> max(0) along the ordinate axis.
        'Preconditions: Parr(): array of price data, Darr() array of dates
        'Postconditions: Hides chart 'c1, draws the first line number (min 300) days onto the chart
        F1.C1.Hide()
        Dim percent As Integer
        Dim PriceHigh As Double
        Dim CurrentDay As Integer
        Dim ch As Integer
        Dim i As Integer
        Dim Daypercentage As Double
        Dim max As Long = Parr.GetUpperBound(0)

        ' Series 3 carries the funds overlay. The plain price chart hides it, and SetChart1 and
        ' SetChart2 show it again.
        F1.C1.Plot.SeriesCollection(3).Position.Hidden = True
        ' CDbl throws if Label51 does not hold a number.
        PriceHigh = CDbl(F1.Label51.Text)
        If max >= 300 Then 'to display max of 300 data points
            F1.Panel2.Text = "Status: Loading Chart" : F1.C1.RowCount = 300
            Daypercentage = max / 300 : F1.Panel2.Text = "Status: Populating Chart"
            F1.C1.ColumnCount = 2 : F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdX).CategoryScale.DivisionsPerTick = 30
            F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdX).CategoryScale.DivisionsPerLabel = 1 : F1.C1.ShowLegend = True
            F1.C1.Plot.SeriesCollection(2).LegendText = "Price"
            percent = 1 : i = 1 : ch = 0 : F1.C1.DataGrid.InitializeLabels()
            CurrentDay = 0 : Dim Marr(11) As String ' max/30
            While i <= 300
                ' Downsamples to 300 rows: a row is written only when ch reaches its bucket. ch
                ' advances on every pass, but i advances only when a row was filled.
                If Int(ch / Daypercentage) + 1 >= i Then
                    F1.C1.DataGrid.SetData(i, 1, Parr(ch), 0)
                    ' Rows 1, 30, 60 ... 300 store their dates in Marr(0) to Marr(10) and keep a
                    ' blank label for now.
                    If Int(i / 30) >= CurrentDay Then ' i = max label - trust me
                        Marr(CurrentDay) = Darr(ch) : CurrentDay += 1 : F1.C1.DataGrid.RowLabel(i, 1) = "" 'cdbl(column label)  i did change this
                    Else : F1.C1.DataGrid.RowLabel(i, 1) = ""
                    End If
                    If ch / max * 100 >= percent Then Bar(percent) : pan("Status: Populating Chart ", percent) : percent += 1
                    i += 1 : End If : ch += 1
            End While
            ' Labels sit 5 rows before each sampled row: Marr(1) to Marr(10) go to rows 25, 55 ...
            ' 295, and Marr(0) is not shown.
            i = 1 : ch = 25 ' main code for labels
            While i <= 10
                F1.C1.DataGrid.RowLabel(ch, 1) = Marr(i) : ch += 30        'change column label
                i += 1
            End While
            ' After the loop ch is 325, so this replaces the label on row 295 with the final date.
            F1.C1.DataGrid.RowLabel(ch - 30, 1) = Darr(Darr.GetUpperBound(0))
        Else
            F1.Panel2.Text = "Status: Preparing CHart" : F1.C1.DataGrid.RandomDataFill()
            F1.Panel2.Text = "Status: Loading Chart" : F1.C1.RowCount = max + 1
            F1.Panel2.Text = "Status: Populating Chart"
            F1.C1.ColumnCount = 2
            F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdX).CategoryScale.DivisionsPerTick = max / 10
            F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdX).CategoryScale.DivisionsPerLabel = max / 10
            F1.C1.ShowLegend = True : F1.C1.Plot.SeriesCollection(2).LegendText = "Price" : i = 1 : ch = 0 : F1.C1.DataGrid.InitializeLabels()
            While ch <= max
                F1.C1.DataGrid.SetData(ch + 1, 1, Parr(ch), 0)
                F1.C1.DataGrid.RowLabel(ch + 1, 1) = Darr(ch)
                ' Below 300 points every point gets its own row and date label. Rows are 1-based,
                ' so index ch goes to row ch+1.
                If ch / max * 100 >= ch Then Bar(i) : pan("Status: Populating Chart ", i) : i += 1
                ch += 1
            End While
        End If

        'NOW SET Y AXIS
        Dim Yinterval As Double = setyaxis(PriceHigh)
        F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdX).AxisTitle.Text = Darr(0) & " - " & Darr(Darr.GetUpperBound(0))
        ' Mirrors the left price axis onto the right axis. This must follow setyaxis, which sets
        ' the left maximum.
        F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdY2).ValueScale.MajorDivision = F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdY).ValueScale.MajorDivision
        F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdY2).ValueScale.Maximum = F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdY).ValueScale.Maximum
        F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdY2).ValueScale.Minimum = F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdY).ValueScale.Minimum

        F1.C1.Show()
    End Sub
    ''' <summary>
    ''' Same layout as SetChart, with funds added in data column 2 and scaled into price units.
    ''' </summary>
    Public Sub SetChart2(ByVal Parr() As Double, ByVal Darr() As Date, ByVal Tarr() As Double, ByVal Fhigh As Double, ByVal Flow As Double)
        'purpose: draws chart with Total funds overlay
        'preconditions: Parr is the price vector, Darr is the data vector, Tarr is the total funds vector, funds high, funds low
        'post conditions: chart is drawn
        F1.C1.Hide()
        Dim percent As Integer
        Dim PriceHigh As Double
        Dim CurrentDay As Integer
        Dim ch As Integer
        Dim dhpoints(300) As Long 'key arr is of size 300
        Dim i As Integer
        Dim Yinterval As Double
        Dim max As Long = Parr.GetUpperBound(0)
        PriceHigh = CDbl(F1.Label51.Text)
        Dim Daypercentage As Double
        Dim y As Integer : Dim onepos As Integer
        '--- create Fundsymax as 5% higher than the max/low, but divisible by 5000----
        Dim fundperp As Double
        Dim FundsLimit, minfundsdiff As Double
        ' FundsLimit is the larger distance of the funds high or low from 1,000,000, so the
        ' overlay is symmetric around that level. Example: high 1,230,000 and low 900,000 give
        ' 230,000.
        If Fhigh - 1000000 > abs(Flow - 1000000) Then
            FundsLimit = Fhigh - 1000000
        Else : FundsLimit = abs(Flow - 1000000)
        End If
        Yinterval = (setyaxis(PriceHigh) / 2)
        FundsLimit += (FundsLimit * 0.05) 'increment by 5%
        ' Rounds FundsLimit up to the next multiple of 5000, working in thousands. Example:
        ' 241,500 -> 241.5 Mod 5 = 1.5, plus 3.5 -> 245 -> 245,000. An exact multiple stays
        ' unchanged.
        minfundsdiff = (FundsLimit / 1000) Mod 5
        If minfundsdiff <> 0 Then minfundsdiff = 0 - (minfundsdiff - 5)
        FundsLimit = FundsLimit / 1000
        FundsLimit += minfundsdiff
        FundsLimit *= 1000
        If FundsLimit = Fhigh Or FundsLimit = abs(Flow) Then FundsLimit += 5000
        ' Guards the division below: when funds never move from 1,000,000 the scale factor falls
        ' back to 1.
        If FundsLimit = 0 Then
            fundperp = 1
        Else
            ' Yinterval is half the price axis maximum, so plus or minus FundsLimit spans the
            ' whole axis from 0 to its top.
            fundperp = Yinterval / FundsLimit 'conv funds to fundperp
        End If
        If max >= 300 Then 'to display max of 300 data points
            F1.Panel2.Text = "Status: Loading Chart"
            F1.C1.RowCount = 300
            Daypercentage = max / 300 : F1.Panel2.Text = "Status: Populating Chart"
            F1.C1.ColumnCount = 2 'CHART WONT TAKE MORE THAN 5 data FIELDS - ALTER DATA SO THAT ONLY 4 IN FORMS DATABASE CAN BE USED
            F1.C1.Plot.SeriesCollection(3).Position.Hidden = False 'makes the chart visible
            F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdX).CategoryScale.DivisionsPerTick = 30
            F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdX).CategoryScale.DivisionsPerLabel = 1
            F1.C1.ShowLegend = True
            F1.C1.Plot.SeriesCollection(2).LegendText = "Price"
            i = 1 : ch = 1 : y = 0 : F1.C1.DataGrid.InitializeLabels()
            CurrentDay = 0 : Dim Marr(11) As String 'key arr
            While i < 301
                ' For each of the 300 rows, picks the first source index whose scaled position
                ' reaches that row. Example: 600 points (max 599) give Daypercentage of about 2,
                ' so rows take indexes 0, 2, 4, and so on. The index for the last row stays below
                ' max, so the Parr, Darr and Tarr lookups stay in range. dhpoints(300) is never
                ' filled.
                If Int(y / Daypercentage) + 1 >= i Then
                    dhpoints(i - 1) = y 'FILLS KEY ARRAY
                    i += 1
                End If
                y += 1
            End While
            i = 0
            While i < 300
                ' Maps funds onto the price axis: the deviation from 1,000,000 times fundperp,
                ' shifted up by Yinterval so 1,000,000 sits mid-axis. With Yinterval 25 and
                ' FundsLimit 245,000, a total of 1,230,000 gives 230,000*25/245,000+25, about
                ' 48.5, which is stored as 48 in the Integer onepos.
                onepos = ((Tarr(dhpoints(i)) - 1000000) * fundperp) + Yinterval
                ' Negative positions are clamped so the overlay never drops below the axis.
                If onepos < 0 Then onepos = 0
                F1.C1.DataGrid.SetData(i + 1, 1, Parr(dhpoints(i)), 0)
                F1.C1.DataGrid.SetData(i + 1, 2, onepos, 0)
                If Int(i / 30) >= CurrentDay Then
                    Marr(CurrentDay) = Darr(dhpoints(i)) : CurrentDay += 1 : F1.C1.DataGrid.RowLabel(i + 1, 1) = "" 'cdbl(column label)  i did change this
                Else : F1.C1.DataGrid.RowLabel(i + 1, 1) = ""

                End If
                If dhpoints(i) / max * 100 >= percent Then Bar(percent) : pan("Status: Populating Chart ", percent) : percent += 1
                i += 1
            End While
            ' Same label layout as SetChart: Marr(1) to Marr(10) go to rows 25, 55 ... 295.
            i = 1 : y = 25 ' main code for labels
            While i <= 10
                F1.C1.DataGrid.RowLabel(y, 1) = Marr(i) : y += 30
                i += 1
            End While
            ' y ends at 325, so row 295 takes the final date.
            F1.C1.DataGrid.RowLabel(y - 30, 1) = Darr(Darr.GetUpperBound(0))
            '----end point plotting----------
            '---begin plotting of every point
        Else
            F1.Panel2.Text = "Status: Loading Chart" : F1.C1.RowCount = max + 1
            F1.Panel2.Text = "Status: Populating Chart"
            F1.C1.ColumnCount = 2  'CHART WONT TAKE MORE THAN 5 data FIELDS - ALTER DATA SO THAT ONLY 4 IN FORMS DATABASE CAN BE USED
            F1.C1.Plot.SeriesCollection(3).Position.Hidden = False 'makes the chart visible
            F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdX).CategoryScale.DivisionsPerTick = max / 10
            F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdX).CategoryScale.DivisionsPerLabel = max / 10
            F1.C1.ShowLegend = True
            F1.C1.Plot.SeriesCollection(2).LegendText = "Price"
            i = 1 : ch = 0 : F1.C1.DataGrid.InitializeLabels()
            While ch <= max
                onepos = ((Tarr(ch) - 1000000) * fundperp) + Yinterval
                If onepos < 0 Then onepos = 0
                F1.C1.DataGrid.SetData(ch + 1, 2, onepos, 0) : F1.C1.DataGrid.SetData(ch + 1, 1, Parr(ch), 0) : F1.C1.DataGrid.RowLabel(ch + 1, 1) = Darr(ch)
                If ch / max * 100 >= ch Then Bar(i) : pan("Status: Populating Chart ", i) : i += 1
                ch += 1
            End While
        End If


        '-----------------
        F1.C1.Plot.SeriesCollection(3).Pen.VtColor.Set(0, 0, 255)
        F1.C1.TitleText = "      Stock Price With Total Funds Overlay       "
        F1.C1.Plot.SeriesCollection(3).LegendText = "Total Funds" : F1.C1.Plot.SeriesCollection(2).LegendText = "Stock Price"
        ' Darr needs at least max+1 entries, one for each price.
        F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdX).AxisTitle.Text = Darr(0) & " - " & Darr(max)
        F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdY2).ValueScale.MajorDivision = F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdY).ValueScale.MajorDivision
        ' The right axis is labelled in thousands and centred on 1000, which stands for 1,000,000
        ' in funds. Example: FundsLimit 245,000 gives 755 to 1245.
        F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdY2).ValueScale.Maximum = ((FundsLimit / 1000) + 1000)
        F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdY2).ValueScale.Minimum = (((FundsLimit / 1000)) * -1) + 1000
        F1.C1.Show()
    End Sub
    ''' <summary>
    ''' Sets the left axis maximum to the smallest step in the list that is at least max, and
    ''' returns that step. The funds charts halve it to centre the overlay.
    ''' </summary>
    Private Function setyaxis(ByVal max As Double) As Double
        F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdY).ValueScale.MajorDivision = 10
        If max <= 5 Then
            setyaxis = 5 : F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdY).ValueScale.Maximum = 5
        ElseIf max <= 10 Then
            setyaxis = 10 : F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdY).ValueScale.Maximum = 10
        ElseIf max <= 20 Then
            setyaxis = 20 : F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdY).ValueScale.Maximum = 20
        ElseIf max <= 30 Then
            setyaxis = 30 : F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdY).ValueScale.Maximum = 30
        ElseIf max <= 40 Then
            setyaxis = 40 : F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdY).ValueScale.Maximum = 40
        ElseIf max <= 50 Then
            setyaxis = 50 : F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdY).ValueScale.Maximum = 50
        ElseIf max <= 75 Then
            setyaxis = 75 : F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdY).ValueScale.Maximum = 75
        ElseIf max <= 100 Then
            setyaxis = 100 : F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdY).ValueScale.Maximum = 100
        ElseIf max <= 125 Then
            setyaxis = 125 : F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdY).ValueScale.Maximum = 125
        ElseIf max <= 150 Then
            setyaxis = 150 : F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdY).ValueScale.Maximum = 150
        ElseIf max <= 200 Then
            setyaxis = 200 : F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdY).ValueScale.Maximum = 200
        ElseIf max <= 250 Then
            setyaxis = 250 : F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdY).ValueScale.Maximum = 250
        ElseIf max <= 300 Then
            setyaxis = 300 : F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdY).ValueScale.Maximum = 300
        ElseIf max <= 500 Then
            setyaxis = 500 : F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdY).ValueScale.Maximum = 500

        Else : setyaxis = max : F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdY).ValueScale.Maximum = max
        End If
        Return setyaxis
    End Function
    ''' <summary>
    ''' Same as SetChart2, but PriceHigh is passed in, progress is shown only in the status bar, and
    ''' the right axis shows the deviation from 1,000,000.
    ''' </summary>
    Public Sub SetChart1(ByRef Parr() As Double, ByRef Darr() As Date, ByRef Tarr() As Double, ByVal Fhigh As Double, ByVal Flow As Double, ByVal Pricelow As Double, ByVal PriceHigh As Double)
        'purpose: draws chart with Total funds overlay
        'preconditions: Parr is the price vector, Darr is the data vector, Tarr is the total funds vector, funds high, funds low,price low, price high
        'post conditions: chart is drawn
        F1.C1.Hide()
        Dim percent As Integer
        Dim CurrentDay As Integer
        Dim ch As Integer
        Dim dhpoints(300) As Long 'key arr is of size 300
        Dim i As Integer
        Dim Yinterval As Double
        Dim max As Long = Parr.GetUpperBound(0)
        Dim Daypercentage As Double
        Dim y As Integer : Dim onepos As Integer
        '--- create Fundsymax as 5% higher than the max/low, but divisible by 5000----
        Dim fundperp As Double
        Dim FundsLimit, minfundsdiff As Double
        If Fhigh - 1000000 > abs(Flow - 1000000) Then
            FundsLimit = Fhigh - 1000000
        Else : FundsLimit = abs(Flow - 1000000)
        End If
        Yinterval = (setyaxis(PriceHigh) / 2)
        FundsLimit += (FundsLimit * 0.05) 'increment by 5%
        minfundsdiff = (FundsLimit / 1000) Mod 5
        If minfundsdiff <> 0 Then minfundsdiff = 0 - (minfundsdiff - 5)
        FundsLimit = FundsLimit / 1000
        FundsLimit += minfundsdiff
        FundsLimit *= 1000
        If FundsLimit = Fhigh Or FundsLimit = abs(Flow) Then FundsLimit += 5000
        If FundsLimit = 0 Then
            fundperp = 1
        Else
            fundperp = Yinterval / FundsLimit 'conv funds to fundperp
        End If
        If max >= 300 Then 'to display max of 300 data points
            F1.Panel2.Text = "Status: Loading Chart"
            F1.C1.RowCount = 300
            Daypercentage = max / 300 : F1.Panel2.Text = "Status: Populating Chart"
            F1.C1.ColumnCount = 2 'CHART WONT TAKE MORE THAN 5 data FIELDS - ALTER DATA SO THAT ONLY 4 IN FORMS DATABASE CAN BE USED
            F1.C1.Plot.SeriesCollection(3).Position.Hidden = False 'makes the chart visible
            F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdX).CategoryScale.DivisionsPerTick = 30
            F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdX).CategoryScale.DivisionsPerLabel = 1
            F1.C1.ShowLegend = True
            F1.C1.Plot.SeriesCollection(2).LegendText = "Price"
            i = 1 : ch = 1 : y = 0 : F1.C1.DataGrid.InitializeLabels()
            CurrentDay = 0 : Dim Marr(11) As String 'key arr
            While i < 301
                If Int(y / Daypercentage) + 1 >= i Then
                    dhpoints(i - 1) = y 'FILLS KEY ARRAY
                    i += 1
                End If
                y += 1
            End While
            i = 0
            While i < 300
                onepos = ((Tarr(dhpoints(i)) - 1000000) * fundperp) + Yinterval
                If onepos < 0 Then onepos = 0
                F1.C1.DataGrid.SetData(i + 1, 1, Parr(dhpoints(i)), 0)
                F1.C1.DataGrid.SetData(i + 1, 2, onepos, 0)
                If Int(i / 30) >= CurrentDay Then
                    Marr(CurrentDay) = Darr(dhpoints(i)) : CurrentDay += 1 : F1.C1.DataGrid.RowLabel(i + 1, 1) = "" 'cdbl(column label)  i did change this
                Else : F1.C1.DataGrid.RowLabel(i + 1, 1) = ""

                End If
                If dhpoints(i) / max * 100 >= percent Then pan("Status: Populating Chart ", percent) : percent += 1
                i += 1
            End While
            i = 1 : y = 25 ' main code for labels
            While i <= 10
                F1.C1.DataGrid.RowLabel(y, 1) = Marr(i) : y += 30
                i += 1
            End While
            F1.C1.DataGrid.RowLabel(y - 30, 1) = Darr(Darr.GetUpperBound(0))
            '----end point plotting----------
            '---begin plotting of every point
        Else
            F1.Panel2.Text = "Status: Loading Chart" : F1.C1.RowCount = max + 1
            F1.Panel2.Text = "Status: Populating Chart"
            F1.C1.ColumnCount = 2  'CHART WONT TAKE MORE THAN 5 data FIELDS - ALTER DATA SO THAT ONLY 4 IN FORMS DATABASE CAN BE USED
            F1.C1.Plot.SeriesCollection(3).Position.Hidden = False 'makes the chart visible
            F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdX).CategoryScale.DivisionsPerTick = max / 10
            F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdX).CategoryScale.DivisionsPerLabel = max / 10
            F1.C1.ShowLegend = True
            F1.C1.Plot.SeriesCollection(2).LegendText = "Price"
            i = 1 : ch = 0 : F1.C1.DataGrid.InitializeLabels()
            While ch <= max
                onepos = ((Tarr(ch) - 1000000) * fundperp) + Yinterval
                If onepos < 0 Then onepos = 0
                F1.C1.DataGrid.SetData(ch + 1, 2, onepos, 0)
                F1.C1.DataGrid.SetData(ch + 1, 1, Parr(ch), 0)
                F1.C1.DataGrid.RowLabel(ch + 1, 1) = Darr(ch)
                If ch / max * 100 >= ch Then pan("Status: Populating Chart ", i) : i += 1
                ch += 1
            End While
        End If


        '-----------------
        F1.C1.Plot.SeriesCollection(3).Pen.VtColor.Set(0, 0, 255)
        F1.C1.TitleText = "      Stock Price vs. Funds       "
        F1.C1.Plot.SeriesCollection(3).LegendText = "Funds" : F1.C1.Plot.SeriesCollection(2).LegendText = "Stock Price"
        F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdX).AxisTitle.Text = Darr(0).ToString("MM/dd/yy") & " - " & Darr(max).ToString("MM/dd/yy")
        F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdY2).ValueScale.MajorDivision = F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdY).ValueScale.MajorDivision
        ' Unlike SetChart2, the right axis shows the deviation from 1,000,000 in thousands,
        ' centred on 0. FundsLimit 245,000 gives -245 to 245.
        F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdY2).ValueScale.Maximum = ((FundsLimit / 1000))
        F1.C1.Plot.Axis(VtChAxisId.VtChAxisIdY2).ValueScale.Minimum = ((FundsLimit / 1000)) * -1
        F1.C1.Show()
    End Sub
    ''' <summary>
    ''' Merges new symbols into ActiveSymbolList.txt and refreshes ActiveSymbolListView and SCB2.
    ''' File number 1 is used for both reading and writing. The result is always True.
    ''' </summary>
    Public Function AddToASL(ByVal UseStringCollection As Boolean, Optional ByRef TheCollection As Collection = Nothing, Optional ByVal Report As Boolean = True) As Boolean
        'Purpose: To add new symbols to adjusted symbols list (Freeze removed)
        'preconditions: TheCollection or Select_ symbols is used for symbol
        'post conditions: new symbol is added, duplicate warning flag thrown if encountered
        'The way this works is that the show_results button puts the symbols into theCollection, which is then re-read by this function
        'uses: activesymbollist.txt to store symbols, and activesymbollistview for listview
        'parameters:   UseStringCollection: decides whether or not use use Theactivesymbollist or the manual method
        '             TheCollection: string collection of symbols
        Const maxsl = 51 'maximum number of symbols held in symbollist
        FileOpen(1, "ActiveSymbolList.txt", OpenMode.Input)
        'flag: spool out after checking for empty first symbol: warms up form with blanks as first chart symbol
        Dim WasEmpty As Boolean = False 'OLD BOOL FOR sortedlist.aspx
        Dim q As Integer
        Dim MyItem As System.Windows.Forms.ListViewItem
        Dim s As String 'use for multiple 1 time instances.
        Dim ff As Scripting.FileSystemObject
        Dim j As Integer = 0 'count variable
        Dim Symbols(maxsl) As String 'collect symbols in as symbol array
        Dim Tokens As New HelperClasses.Stoken  'used for filtering symbols
        'first load the preexisting symblist into Symbols
        While Not EOF(1)
            Symbols(j) = LineInput(1)
            ' WriteLine below wraps each symbol in double quotes, so each line is split on the
            ' quote to recover the bare symbol.
            Tokens.load(Symbols(j), """")  '"PASS NAME : SYMBOLS" requires "
            Symbols(j) = Tokens.GetToken(1)
            j += 1
        End While
        FileClose(1)
        If F1.SCB2.Items.Count = 0 Then WasEmpty = True
        q = 0
        If UseStringCollection Then
            For Each s In TheCollection
                ' Stops once 50 symbols are stored, leaving spare slots in Symbols. The message and
                ' Exit For both run only when the list is full.
                If j = maxsl - 1 Then MsgBox("ERROR: Active Symbol List is Full (50).", MsgBoxStyle.Critical, "Error") : Exit For
                Symbols(j) = s : q = 0 '+1 req for window like qcl
                While q < j
                    ' In a single-line If, everything after Then runs only on a match. A
                    ' duplicate, compared without case, blanks the new slot and lowers j, so the
                    ' next symbol reuses that slot.
                    If Symbols(q).ToUpper = Symbols(j).ToUpper Then _
                        Symbols(j) = "" : j -= 1 : If Report Then MsgBox("Error: Duplicate Symbol, No Action Taken: " & Symbols(q) & ".", MsgBoxStyle.Exclamation, "Duplicate Symbol")
                    q += 1
                End While
                j += 1
            Next
        Else
            For Each MyItem In F1.CompleteSymbolList.SelectedItems
                If j = maxsl - 1 Then MsgBox("ERROR: Active Symbol List is Full (50)", MsgBoxStyle.Critical, "Error") : Exit For
                Symbols(j) = MyItem.Text : q = 0
                While q < j
                    If Symbols(q).ToUpper = Symbols(j).ToUpper Then _
                            Symbols(j) = "" : j -= 1 : If Report Then MsgBox("Error: Duplicate Symbol, No Action Taken: " & Symbols(q) & ".", MsgBoxStyle.Exclamation, "Duplicate Symbol")
                    q += 1
                End While
                j += 1 ' remove old symbollist recreate app with new symbols (remove "")
            Next
        End If
        ' Unused slots are Nothing, which sorts ahead of any symbol.
        Array.Sort(Symbols)
        ' j becomes the last index, so SortedSymbols holds exactly the stored symbols.
        j -= 1 : Dim SortedSymbols(j) As String
        q = maxsl
        ' Copies entries from the top down into SortedSymbols, keeping the sorted order. VB treats
        ' Nothing as equal to "", so both unused and blanked slots are skipped.
        While q >= 0 'get rid of empty entries - but sort them first
            If Symbols(q) <> "" Then SortedSymbols(j) = Symbols(q) : j -= 1
            q -= 1
        End While
        ''add sorted to listview
        F1.ActiveSymbolListView.Clear()
        F1.ActiveSymbolListView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {F1.ActiveSymbolColumn})
        F1.SCB2.Items.Clear()
        For q = 0 To SortedSymbols.Length - 1
            F1.ActiveSymbolListView.Items.Add(SortedSymbols(q)) : F1.SCB2.Items.Add(SortedSymbols(q))
        Next
        ' "(blank)" remains only when the list ends up empty. Otherwise the next line shows the
        ' first symbol.
        If WasEmpty Then F1.SCB2.Text = "(blank)"
        If F1.SCB2.Items.Count > 0 Then F1.SCB2.Text = F1.SCB2.Items(0)
        'remove old symbollist recreate app with new symbols (remove "")
        ff = New Scripting.FileSystemObjectClass
        ' The file is deleted and then rewritten in sorted order.
        ff.DeleteFile("ActiveSymbolList.txt", False)
        FileOpen(1, "ActiveSymbolList.txt", OpenMode.Output)
        For q = 0 To SortedSymbols.Length - 1
            WriteLine(1, SortedSymbols(q))
        Next
        FileClose(1)
        Return True
    End Function
    Public Sub SetSectorBox()
        'Purpose: Sets sector cb (database used: sectors class)
        'Preconditions: sectors class exists and is filled (populated form library.aspx)
        Dim s As HelperClasses.Sector
        F1.SectorBox.Items.Clear()
        For Each s In F1.Sectors
            F1.SectorBox.Items.Add(s.Name)
        Next
        F1.SectorBox.Text = F1.Sectors(1).Name
    End Sub
    Public Sub DisplaySector()
        'Purpose: just for verification purposes, eg. when the tp3 questionable items come up
        'Preconditions: sectorbox
        Dim x As String = ""
        Dim S As String
        ' The sector is looked up by the text in SectorBox, so that text must match a key of
        ' F1.Sectors.
        For Each S In F1.Sectors.Item(F1.SectorBox.Text).Symbols
            x += S & "  "
        Next
        MsgBox(x)
    End Sub
    Public Sub AddSector(Optional ByVal Report As Boolean = True)
        'preconditions: FORM1.SectorBox, SectorBoxItems exist and filled
        'Purpose: Add the sector found in form1.sectors to the activesymbollistview. 
        Dim s As String : Dim sc As New Collection
        ' This checks only the current count. AddToASL still stops at 50 if the sector would
        ' overflow the list.
        If F1.ActiveSymbolListView.Items.Count >= 50 Then
            MsgBox("Active Symbol List is full (50)", MsgBoxStyle.Exclamation, "Full Active Symbol List")
            Return
        End If
        For Each s In F1.Sectors.Item(F1.SectorBox.Text).Symbols
            ' Symbols missing from the database are reported and left out. The rest go to
            ' AddToASL, which also drops duplicates.
            If CheckDBForSymbol(s.ToUpper) = False Then _
             MsgBox("Error: " & s.ToUpper & " does not exist in Symbol Database. Please edit " & _
            "Sectors.txt to remove this symbol", MsgBoxStyle.Exclamation, "ERROR") _
                 Else sc.Add(s)
        Next
        AddToASL(True, sc, Report)
    End Sub

End Module
