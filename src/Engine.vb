''' <summary>
''' Runs a trading test from three entry points that all end in the same test routines: a batch run
''' driven by a settings file, a run driven by the controls of the form held in F1, and a
''' step-by-step wizard. Each path gathers the same parameters (X, Y, Z, start and finish dates,
''' money-management type, trade fee, spread, chunk size) and builds two Collections for the
''' symbols. The first is keyed by symbol; the second maps each symbol to its zero-based index and
''' back. F1 is the shared state: results are read back from its labels, and the wizard passes its
''' answers to PerformTest by writing them into F1's controls first.
''' </summary>
Module Engine

    ''' <summary>
    ''' Every method here reads and writes controls through this field, and nothing in this module
    ''' assigns it, so it must hold a live Form1 before any call.
    ''' </summary>
    Public F1 As Form1

    ''' <summary>
    ''' Batch entry point. It reads one setting per line from the file at CommandLineArgs(1), runs
    ''' RunTestCL, then writes one "label:value" line per statistic to the file at
    ''' CommandLineArgs(2). The array therefore needs at least three elements.
    ''' </summary>
    Public Sub CommandLine(ByRef CommandLineArgs() As String)

        Dim bagTemp As New Collection
        Dim SymVarConvert As New Collection
        Dim strContent As String
        Dim tokens() As String
        Dim strSCBItem As String
        Dim strSettings As String = CommandLineArgs(1)
        Dim strOut As String = CommandLineArgs(2)
        Dim TMT As HelperClasses.MoneyManagementType
        Dim SymCount As Integer

        ' File numbers 9 and 10 are fixed, so both must be free when this runs; they are closed
        ' only at the end.
        FileOpen(9, strSettings, OpenMode.Input)
        FileOpen(10, strOut, OpenMode.Output)

        ' Settings are positional: each line is "label:value" in exactly this order, and only the
        ' text between the first and second colon is used.
        strContent = LineInput(9)                   'X
        tokens = Split(strContent, ":")
        ' The value converts implicitly to the declared type; text that cannot convert raises an
        ' exception that this method does not catch.
        Dim XI As Integer = tokens(1)

        strContent = LineInput(9)                   'Y
        tokens = Split(strContent, ":")
        Dim YI As Integer = tokens(1)

        strContent = LineInput(9)                   'Z
        tokens = Split(strContent, ":")
        Dim ZI As Double = tokens(1)

        strContent = LineInput(9)                   'Test Start Date
        tokens = Split(strContent, ":")
        Dim TSD As Date = tokens(1)

        strContent = LineInput(9)                   'Test End Date
        tokens = Split(strContent, ":")
        Dim TED As Date = tokens(1)

        strContent = LineInput(9)                   'Trade Fee
        tokens = Split(strContent, ":")
        Dim TradeFee As Double = tokens(1)

        strContent = LineInput(9)                   'Money Management STR TMT
        tokens = Split(strContent, ":")
        'Type of money Management chosen
        If tokens(1).ToUpper.CompareTo("10KPERTRADE") = 0 Then
            TMT = HelperClasses.MoneyManagementType.TenKPer
        End If
        If tokens(1).ToUpper.CompareTo("1MILLIONPERTRADE") = 0 Then
            TMT = HelperClasses.MoneyManagementType.MillionPer
        End If
        If tokens(1).ToUpper.CompareTo("1MILLION") = 0 Then
            TMT = HelperClasses.MoneyManagementType.Million
        End If

        'ASL inside settings file
        strContent = LineInput(9)                   'ASL in settings file
        tokens = Split(strContent, ":")
        ' The loop below reads F1.SCB2.Items only after LoadASL has been called with this value.
        LoadASL(False, tokens(1))
        strContent = LineInput(9)                   'Maxout
        tokens = Split(strContent, ":")
        Dim maxout As Boolean = tokens(1)
        strContent = LineInput(9)                   'Spread Value
        tokens = Split(strContent, ":")
        Dim SV As Double = tokens(1)
        strContent = LineInput(9)                   'Chunk Size
        tokens = Split(strContent, ":")
        Dim CS As Double = tokens(1)

        ' Each symbol gets two entries in SymVarConvert. For "ABC" at index 0, key "ABC" holds 0
        ' and key "0" holds "ABC", so lookups work both ways. A repeated symbol fails on the
        ' duplicate key.
        For Each strSCBItem In F1.SCB2.Items
            bagTemp.Add(strSCBItem, strSCBItem)
            SymVarConvert.Add(SymCount, strSCBItem)
            SymVarConvert.Add(strSCBItem, CStr(SymCount))
            SymCount = SymCount + 1
        Next

        ' The engine reads the chunk size from the form, as for a test run from the window.
        F1.ChunkSizeTB.Text = CS
        RunTestCL(XI, YI, ZI, TSD, TED, TMT, bagTemp, SymVarConvert, TradeFee, SV)

        ' Statistics are copied as text from the form's labels after the run, one "name:value"
        ' line each.
        PrintLine(10, "Total Trades:" & F1.Label93.Text)
        PrintLine(10, "Best Trade (Profit):" & F1.Label68.Text)
        PrintLine(10, "Best Trade (Percent):" & F1.Label69.Text)
        PrintLine(10, "Trades Resulting in Gains:" & F1.Label72.Text)
        ' Unlike PerformTest, this method does not recompute Label102 or Label106 before writing
        ' them.
        PrintLine(10, "Chance of Gain next trade:" & F1.Label102.Text)
        PrintLine(10, "Ave Gain Percent:" & F1.Label73.Text)
        PrintLine(10, "Worst Trade (profit):" & F1.Label70.Text)
        PrintLine(10, "Worst Trade (percent):" & F1.Label71.Text)
        PrintLine(10, "Trades Resulting in Losses:" & F1.Label74.Text)
        PrintLine(10, "Chance of Loss Next Trade:" & F1.Label106.Text)
        PrintLine(10, "Average Loss (percent):" & F1.Label75.Text)
        PrintLine(10, "Ave Profit Per Trade (%):" & F1.Label89.Text)
        PrintLine(10, "Ave Profit Per Trade ($):" & F1.Label91.Text)
        PrintLine(10, "Trade Ratio (Gains:Losses):" & F1.Label76.Text)
        PrintLine(10, "Funds Start Value:" & F1.Label77.Text)
        PrintLine(10, "Funds Finish Value:" & F1.Label78.Text)
        PrintLine(10, "Funds High Value:" & F1.Label79.Text)
        PrintLine(10, "Funds Low Value:" & F1.Label80.Text)
        PrintLine(10, "Funds Average Value:" & F1.Label81.Text)
        PrintLine(10, "Longest Up Streak:" & F1.Label66.Text)
        PrintLine(10, "Longest Down Streak:" & F1.Label67.Text)

        FileClose(9)
        FileClose(10)


    End Sub
    ''' <summary>
    ''' Interactive run. It validates the form's inputs, builds the symbol collections, calls
    ''' RunTest and shows timing and gain/loss rates. Any validation failure or a False result from
    ''' RunTest ends at the INCOMPLETE label.
    ''' </summary>
    Public Sub PerformTest(ByVal sender As System.Object)
        If F1.ActiveSymbolListView.Items.Count = 0 Then
            MsgBox("Please insert at least 1 symbol into the Active Symbol List. It is currently empty.", MsgBoxStyle.Exclamation, "Empty Active Symbol List")
            Exit Sub
        End If
        F1.Cursor = Cursors.WaitCursor
        F1.LV.Items.Clear()
        Dim SCBTemp As New Collection
        Dim XI, YI, DayF As Integer, TradeFee, ZI, SV As Double, TSD, TED As Date, YearS, YearF, DayS, MonthS, MonthF As Integer
        Dim TMT As HelperClasses.MoneyManagementType
        Dim SymVarConvert As New Collection
        Dim SymCount As Integer
        Dim ET As Double

        SymCount = 0
        ' ASLCheck takes every item in SCB2, while SingleCheck takes only SCB2's current text.
        ' With neither checked, the run stops before the cursor or list change further.
        If F1.ASLCheck.Checked = True Then
            Dim strSCBItem As String
            For Each strSCBItem In F1.SCB2.Items
                SCBTemp.Add(strSCBItem, strSCBItem)
                SymVarConvert.Add(SymCount, strSCBItem)
                SymVarConvert.Add(strSCBItem, CStr(SymCount))
                SymCount = SymCount + 1
            Next
        ElseIf F1.SingleCheck.Checked = True Then
            SCBTemp.Add(F1.SCB2.Text, F1.SCB2.Text)
            SymVarConvert.Add(SymCount, F1.SCB2.Text)
            SymVarConvert.Add(F1.SCB2.Text, CStr(SymCount))
            SymCount = SymCount + 1
        Else
            MsgBox("Please select the symbols to trade with in Step 4. (Entire Active Symbol List or Single Symbol)")
            F1.Cursor = Cursors.Arrow
            Exit Sub
        End If


        ' MillionPer is the fallback whenever neither of the first two options is checked.
        If F1.MoneyCheck1.Checked = True Then
            TMT = HelperClasses.MoneyManagementType.Million
        ElseIf F1.MoneyCheck2.Checked = True Then
            TMT = HelperClasses.MoneyManagementType.TenKPer
        Else
            TMT = HelperClasses.MoneyManagementType.MillionPer
        End If

        ' Timer counts seconds since midnight, so elapsed time is the difference between two
        ' readings taken around the run.
        ET = DateAndTime.Timer
        F1.LV.Hide()
        F1.go = True
        XI = getXnum()

        YI = getYnum()
        ZI = getZnum()
        YearS = getYearS()
        YearF = getYearF()
        DayS = getDayS()
        DayF = getDayF()
        MonthS = getMonthS()
        MonthF = getMonthF()


        ' Dates are built only when TestForError returns True; otherwise control falls through to
        ' INCOMPLETE.
        If TestForError(YearS, YearF, DayS, DayF, MonthS, MonthF, XI, YI, ZI) = True Then

            ' The month, day and year are joined with spaces and parsed by CDate under the current
            ' culture, for example "3 15 2020".
            TSD = CDate(MonthS & " " & DayS & " " & YearS)

            TED = CDate(MonthF & " " & DayF & " " & YearF)


            If TSD >= TED Then
                MsgBox("Starting Date must come before Finish Date!")
            ElseIf Not IsNumeric(F1.ChunkSizeTB.Text) OrElse (CDbl(F1.ChunkSizeTB.Text) < 0.01 Or CDbl(F1.ChunkSizeTB.Text) > 1000000) Then
                MsgBox("Chunk size must be greater than 0 and less than 1,000,000")
            Else

                Try
                    TradeFee = CDbl(F1.TradeFeeTB.Text)
                Catch o As Exception
                    MsgBox("Error interpreting Trade Fee. Please enter a valid number.")
                    GoTo INCOMPLETE
                End Try

                Try
                    SV = CDbl(F1.SpreadTB.Text)
                Catch p As Exception
                    MsgBox("Error interpreting Spread. Please enter a valid number.")
                    GoTo INCOMPLETE
                End Try

                ' A False result from RunTest is treated like an input error and leaves the
                ' "Incomplete" status.
                If Not RunTest(XI, YI, ZI, TSD, TED, TMT, SCBTemp, SymVarConvert, TradeFee, SV) Then GoTo INCOMPLETE
                F1.Cursor = Cursors.Arrow
                ' For example, readings of 100.0 and 112.3456 give 12.3456, which the format shows
                ' as "12.346".
                ET = DateAndTime.Timer - ET
                F1.Panel2.Text = "Status: Complete: " & Format(ET, "##0.000") & " Seconds"
                ' The gain rate is gains divided by total trades. For example, 30 of 40 trades
                ' gives 0.75, shown as a percent; Label106 does the same with losses.
                F1.Label102.Text = FormatPercent(CDbl(F1.Label72.Text) / CDbl(F1.Label93.Text))
                F1.Label106.Text = FormatPercent(CDbl(F1.Label74.Text) / CDbl(F1.Label93.Text))
                ' The summary dialog appears only while the setting reads "TRUE".
                If SqpCFG("SHOWCRITICALSTATS") = "TRUE" Then
                    Dim ShowCriticalTest As New Profit
                    ShowCriticalTest.ShowStats.Checked = True
                    ShowCriticalTest.Text = ("Critical Statistics - " & FormatPercent(CDbl(F1.Label72.Text) / CDbl(F1.Label93.Text)) & " Profit Rate - " & FormatPercent(CDbl(F1.Label74.Text) / CDbl(F1.Label93.Text)) & " Loss Rate")
                    ShowCriticalTest.GainLabel.Text = "Estimated " & FormatPercent(CDbl(F1.Label72.Text) / CDbl(F1.Label93.Text)) & " chance of making a profit the next time these conditions are met."
                    ShowCriticalTest.GainAmount.Text = "Average Gain when a trade results in a profit: " & F1.Label73.Text
                    ShowCriticalTest.LossLabel.Text = "Estimated " & FormatPercent(CDbl(F1.Label74.Text) / CDbl(F1.Label93.Text)) & " chance of making a loss the next time these conditions are met."
                    ShowCriticalTest.LossAmount.Text = "Average Loss when a trade fails to result in a profit: " & F1.Label75.Text
                    ShowCriticalTest.ShowDialog()
                    ' Unticking ShowStats stores "FALSE" under that key, so later runs skip the
                    ' dialog.
                    If ShowCriticalTest.ShowStats.Checked = False Then
                        SqpCFG("SHOWCRITICALSTATS", "FALSE")
                    End If
                End If
                F1.LV.Show()
                ' The run succeeded, so this exit skips the "Incomplete" status below. That status
                ' is reached when validation fails or the run finds nothing to test.
                Exit Sub

            End If
        End If

' Shared exit for every failed path: it restores the hidden control and the cursor.
INCOMPLETE:
        F1.LV.Show()
        F1.Cursor = Cursors.Arrow
        F1.Panel2.Text = "Status: Incomplete - Fix Errors"

    End Sub


    ''' <summary>
    ''' Guided run over four dialogs in the order TW4, TW2, TW5, TW1. Cancel always exits, and Retry
    ''' goes back one step. Bad input shows a message and reopens the same dialog, which keeps what
    ''' was typed because each dialog object is reused.
    ''' </summary>
    Public Sub RunWizard()

        Dim ZI, CS As Double, XI As Integer, YI As Integer, TradeFee As Double, _
        TSD As Date, TED As Date, TMT As HelperClasses.MoneyManagementType, IsMaxout As Boolean, _
        SV As Double

        Dim TW4 As New TestWiz4, TW2 As New TestWiz2, TW5 As New TestWiz5, TW1 As New TestWiz1


        ' Each dialog is prefilled from F1's current controls.
        TW4.XCB.Text = F1.XCB.Text
        TW4.YCB.Text = F1.YCB.Text
        TW4.ZCB.Text = F1.ZCB.Text

        TW2.MCB1.Text = F1.MCB1.Text
        TW2.MCB2.Text = F1.MCB2.Text
        TW2.YCB1.Text = F1.YCB1.Text
        TW2.YCB2.Text = F1.YCB2.Text
        TW2.DCB1.Text = F1.DCB1.Text
        TW2.DCB2.Text = F1.DCB2.Text

        TW5.R1.Checked = True
        TW5.R1.Checked = F1.MoneyCheck1.Checked
        TW5.ChunkSizeTB.Visible = F1.ChunkSizeTB.Visible
        TW5.ChunkSizeTB.Enabled = F1.ChunkSizeTB.Enabled
        TW5.MoneyCheck4.Checked = F1.MoneyCheck4.Checked
        TW5.MoneyCheck5.Checked = F1.MoneyCheck5.Checked
        If TW5.R1.Checked = True Then
            TW5.MoneyCheck4.Visible = True
            TW5.MoneyCheck5.Visible = True
        End If
        TW5.ChunkSizeTB.Text = F1.ChunkSizeTB.Text
        Dim strSCBItem As String
        For Each strSCBItem In F1.SCB2.Items
            TW1.SCB2Copy.Items.Add(strSCBItem)
        Next
        TW1.SCB2Copy.Text = F1.SCB2.Text
' Retry on the first step has no earlier step to go back to, so it exits like Cancel.
STEPONE:
        TW4.ShowDialog()
        Try
            If TW4.DialogResult = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            If TW4.DialogResult = Windows.Forms.DialogResult.Retry Then
                Exit Sub
            End If
            ' Non-numeric text fails this implicit conversion and is caught by the outer handler
            ' with the X, Y and Z message.
            XI = TW4.XCB.Text
            YI = TW4.YCB.Text

            ZI = TW4.ZCB.Text
            ' Accepted values are X and Y of at least 1 and Z of at least 0. Y is further limited
            ' to 1 through 5, so Y = 6 reopens this step.
            If XI <= 0 Or YI <= 0 Or ZI < 0 Then
                MsgBox("X, Y, and Z must be positive, please select valid X, Y, and Z values")
                GoTo STEPONE
            End If
            If YI >= 6 Then
                MsgBox("Y must be between 1 and 5. Please choose another value or hit cancel. (Contact support if you think this should change)")
                GoTo STEPONE
            End If
            Try
                TradeFee = CDbl(TW4.TradeFeeTB.Text)
            Catch Ex1 As Exception
                MsgBox("Error interpreting the Trade Fee. Please enter a valid number")
                GoTo STEPONE
            End Try

            Try
                SV = CDbl(TW4.SpreadTB.Text)
            Catch Ex4 As Exception
                MsgBox("Error interpreting the Spread Value. Please enter a vlid number")
                GoTo STEPONE
            End Try
        Catch ex As Exception
            MsgBox("There was an error interpreting your X, Y, and Z values. Please try again or hit cancel.")
            GoTo STEPONE
        End Try

STEPTWO:
        TW2.ShowDialog()
        Try
            If TW2.DialogResult = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            If TW2.DialogResult = Windows.Forms.DialogResult.Retry Then
                GoTo STEPONE
            End If

            'Determine Test Start/Finish Date
            TSD = CDate(TW2.MCB1.Text & " " & TW2.DCB1.Text & " " & TW2.YCB1.Text)
            TED = CDate(TW2.MCB2.Text & " " & TW2.DCB2.Text & " " & TW2.YCB2.Text)

            If TSD >= TED Then
                MsgBox("Start Date must come before the Finish Date. Please choose again or hit cancel.")
                GoTo STEPTWO
            End If
        Catch x As Exception
            MsgBox("There was an error interpreting your Date selections. Please choose again or hit cancel.")
            GoTo STEPTWO
        End Try

STEPTHREE:
        TW5.ShowDialog()
        Try
            If TW5.DialogResult = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            If TW5.DialogResult = Windows.Forms.DialogResult.Retry Then
                GoTo STEPTWO
            End If

            ' Later checks win if several are set; with none checked, TMT keeps its previous
            ' value.
            If TW5.R1.Checked = True Then TMT = HelperClasses.MoneyManagementType.Million
            If TW5.R2.Checked = True Then TMT = HelperClasses.MoneyManagementType.TenKPer
            If TW5.R3.Checked = True Then TMT = HelperClasses.MoneyManagementType.MillionPer
            If TW5.MoneyCheck5.Checked = True Then
                IsMaxout = True
            Else
                IsMaxout = False
            End If
            ' Chunk size is only parsed here. The range check happens later in PerformTest.
            CS = CDbl(TW5.ChunkSizeTB.Text)
        Catch f As Exception
            MsgBox("There was an error interpreting your selection. Please try again, restart the program, or hit cancel")
            GoTo STEPTHREE
        End Try

        TW1.ShowDialog()

        Try
            If TW1.DialogResult = Windows.Forms.DialogResult.Cancel Then Exit Sub
            If TW1.DialogResult = Windows.Forms.DialogResult.Retry Then
                GoTo STEPTHREE
            End If
            ' Yes opens the Active Symbol List tab and ends the wizard without running a test.
            If TW1.DialogResult = Windows.Forms.DialogResult.Yes Then
                F1.TC.SelectedTab = F1.TabPage4
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox("There was an error on this form. Please restart program and try again.")
            Exit Sub
        End Try

        ' PerformTest reads the money-management choice, chunk size, trade fee and spread from
        ' these controls. The wizard's answers must therefore be written back before the call.
        ' Dates are stored as numbers, for example month 3 rather than a name.
        With F1

            .XCB.Text = XI
            .YCB.Text = YI
            .ZCB.Text = ZI
            .MCB1.Text = TSD.Month
            .MCB2.Text = TED.Month
            .DCB1.Text = TSD.Day
            .DCB2.Text = TED.Day
            .YCB1.Text = TSD.Year
            .YCB2.Text = TED.Year

            If TMT = HelperClasses.MoneyManagementType.Million Then
                F1.MoneyCheck1.Checked = True
            End If
            If TMT = HelperClasses.MoneyManagementType.TenKPer Then
                F1.MoneyCheck2.Checked = True
            End If
            If TMT = HelperClasses.MoneyManagementType.MillionPer Then
                F1.MoneyCheck3.Checked = True
            End If
            F1.ChunkSizeTB.Text = CS
            ' IsMaxout maps to MoneyCheck5 when True and MoneyCheck4 otherwise, mirroring how TW5
            ' was prefilled.
            If IsMaxout = True Then
                F1.MoneyCheck5.Checked = True
            Else
                F1.MoneyCheck4.Checked = True
            End If
            .TradeFeeTB.Text = TradeFee
            .SpreadTB.Text = SV
        End With

        ' The symbol-source choice (ASLCheck or SingleCheck) is not touched by the wizard, so
        ' PerformTest uses whatever F1 already has selected.
        PerformTest(Nothing)

    End Sub

End Module
