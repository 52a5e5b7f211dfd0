' Moves the main form's state to and from disk: a symbol list, a settings file read back line by
' line in a fixed order, fixed-width results tables, and a random-access config file of ID/value
' records. Every routine reads or writes controls through F1, so F1 must be assigned before any of
' them is called. SQPSave and FileOpen_ share one line layout, and each write there must keep its
' matching read in step. LoadASL also copies whatever it loads into ActiveSymbolList.txt.
Imports system.io
Module Save_and_Config
    ''' <summary>
    ''' Shared form reference. Every routine here uses it without a null check.
    ''' </summary>
    Public F1 As Form1
#Region " ASL (Active Symbol List) s"
    ''' <summary>
    ''' Picks the source in this order: a non-empty InString wins, even when LoadDefault is True.
    ''' Next comes DefaultSymbolList.txt in the current directory when LoadDefault is True.
    ''' Otherwise the user picks a file, and a cancel or empty name returns with the form unchanged.
    ''' </summary>
    Public Sub LoadASL(ByVal LoadDefault As Boolean, Optional ByVal InString As String = "")
        Dim R As DialogResult
        If Not LoadDefault And InString = "" Then
            With F1.ASLOpenFileDialog
                R = .ShowDialog
                If Not .FileName = "" And R = DialogResult.OK Then
                    FileOpen(2, .FileName, OpenMode.Input)
                Else : Exit Sub
                End If
            End With
        Else
            If Not InString = "" Then
                FileOpen(2, InString, OpenMode.Input)
            Else
                FileOpen(2, "DefaultSymbolList.txt", OpenMode.Input)
            End If
        End If
        Dim X As Integer = 0
        ' Holds at most 52 lines, indices 0 to 51; lines after those are not read.
        Dim Strings(51) As String
        ' Stops at end of file or after 52 lines, whichever comes first. X ends as the number of
        ' lines actually stored.
        While Not EOF(2) And X < 52
            Strings(X) = LineInput(2)
            X = X + 1
        End While
        FileClose(2)

        Dim C As Integer = 0
        ' ListView.Clear drops the columns as well as the items, so the single column has to be
        ' added back before items go in.
        F1.ActiveSymbolListView.Clear()
        F1.ActiveSymbolListView.Columns.AddRange(New ColumnHeader() {F1.ActiveSymbolColumn})
        F1.SCB2.Items.Clear()
        While C < X
            F1.SCB2.Items.Add(Strings(C))
            F1.ActiveSymbolListView.Items.Add(Strings(C))
            C = C + 1
        End While
        ' With zero lines read, the combo shows the "(blank)" placeholder instead of indexing an
        ' empty list.
        If Not C <= 0 Then
            F1.SCB2.Text = F1.SCB2.Items(0)
        Else : F1.SCB2.Text = "(blank)"
        End If
        Dim FSO As New Scripting.FileSystemObject
        ' The old copy is removed, then rewritten with exactly the lines just loaded.
        ' ActiveSymbolList.txt therefore always mirrors the current list, capped at 52 entries.
        If FSO.FileExists("ActiveSymbolList.txt") Then FSO.DeleteFile("ActiveSymbolList.txt", False)
        FileOpen(1, "ActiveSymbolList.txt", OpenMode.Output)
        C = 0
        While C < X
            PrintLine(1, Strings(C))
            C = C + 1
        End While
        FileClose(1)
    End Sub
    ''' <summary>
    ''' Writes one line per list item, in display order. This is the one-symbol-per-line format that
    ''' LoadASL reads back. Cancelling the dialog writes nothing.
    ''' </summary>
    Public Sub SaveASL()
        Dim SFD As SaveFileDialog = Save_and_Config.F1.ASLSaveFileDialog
        Dim R As DialogResult
        Dim Line As String
        With SFD
            R = .ShowDialog
            If Not .FileName = "" And R = DialogResult.OK Then
                FileOpen(13, .FileName, OpenMode.Output, OpenAccess.Write)
                Dim I As Integer = 0
                For I = 0 To Save_and_Config.F1.ActiveSymbolListView.Items.Count - 1
                    Line = Save_and_Config.F1.ActiveSymbolListView.Items(I).Text
                    PrintLine(13, Line)
                Next
                FileClose(13)
            End If
        End With
    End Sub
#End Region
    ''' <summary>
    ''' Reads a file in the SQPSave layout: 20 "name:value" lines in fixed order, then a count line,
    ''' then that many symbol lines. Only element 1 of each split is used, which is the text between
    ''' the first and second colon. The name before the colon is not checked, so only position
    ''' matters.
    ''' </summary>
    Public Sub FileOpen_(ByVal FileName As String)
        With F1
            Dim T As New IO.StreamReader(New IO.FileStream(FileName, IO.FileMode.Open))
            Dim I As Integer
            Dim S1() As String = Split(T.ReadLine(), ":")
            .SCB2.Text = S1(1)
            S1 = Split(T.ReadLine(), ":")
            .MCB1.Text = S1(1)
            S1 = Split(T.ReadLine(), ":")
            .DCB1.Text = S1(1)
            S1 = Split(T.ReadLine(), ":")
            .YCB1.Text = S1(1)
            S1 = Split(T.ReadLine(), ":")
            .MCB2.Text = S1(1)
            S1 = Split(T.ReadLine(), ":")
            .DCB2.Text = S1(1)
            S1 = Split(T.ReadLine(), ":")
            .YCB2.Text = S1(1)
            S1 = Split(T.ReadLine(), ":")
            .XCB.Text = S1(1)
            S1 = Split(T.ReadLine(), ":")
            .YCB.Text = S1(1)
            S1 = Split(T.ReadLine(), ":")
            .ZCB.Text = S1(1)
            S1 = Split(T.ReadLine(), ":")
            ' CBool accepts the "True"/"False" text that CStr produced when SQPSave wrote this
            ' file.
            .MoneyCheck1.Checked = CBool(S1(1))
            S1 = Split(T.ReadLine(), ":")
            .MoneyCheck2.Checked = CBool(S1(1))
            S1 = Split(T.ReadLine(), ":")
            .MoneyCheck3.Checked = CBool(S1(1))
            S1 = Split(T.ReadLine(), ":")
            .MoneyCheck4.Checked = CBool(S1(1))
            S1 = Split(T.ReadLine(), ":")
            .MoneyCheck5.Checked = CBool(S1(1))
            S1 = Split(T.ReadLine(), ":")
            .TradeFeeTB.Text = S1(1)
            S1 = Split(T.ReadLine(), ":")
            .SpreadTB.Text = S1(1)
            S1 = Split(T.ReadLine(), ":")
            .ChunkSizeTB.Text = S1(1)
            S1 = Split(T.ReadLine(), ":")
            .ASLCheck.Checked = CBool(S1(1))
            S1 = Split(T.ReadLine(), ":")
            .SingleCheck.Checked = CBool(S1(1))
            S1 = Split(T.ReadLine(), ":")
            Dim SCBC As Integer = CInt(S1(1))

            Dim STR As String

            ' The symbol list is emptied first. Each saved symbol is then put into SymbolText and
            ' added through Button1_Click, the same handler as manual entry. For example, a count
            ' of 3 replays the handler three times.
            .ClearList.PerformClick()
            For I = 1 To SCBC
                STR = T.ReadLine
                .SymbolText.Text = STR
                .Button1_Click(Nothing, EventArgs.Empty)
            Next
            T.Close()

        End With
        ' Runs only after every control has been restored, so the test sees the loaded settings.
        Engine.PerformTest(Nothing)
    End Sub
    ''' <summary>
    ''' Config values come back upper-cased, so SHOWGRIDLINES stored as "true" arrives as "TRUE" and
    ''' CBool still parses it. The saved symbol is applied only when the combo already has items.
    ''' </summary>
    Public Sub SetCFG()
        If Not SqpCFG("SELECTEDSYMBOL") = "" And F1.SCB2.Items.Count > 0 Then
            F1.SCB2.Text = SqpCFG("SELECTEDSYMBOL")
        Else : F1.SCB2.Text = "(blank)"
        End If
        If Not SqpCFG("SHOWGRIDLINES") = "" Then F1.LV.GridLines = CBool(SqpCFG("SHOWGRIDLINES"))
    End Sub
#Region "Config File I/O"
    ''' <summary>
    ''' Linear scan of SQP.cfg beside the executable, using fixed-length records the size of
    ''' CFGRecord, numbered from 1. IDs match on their first space-separated token, ignoring case.
    ''' The result is the upper-cased first token of the stored value, or "" when no record matches.
    ''' </summary>
    Public Function SqpCFG(ByVal ID As String) As String
        Dim NewRecord As Misc.CFGRecord
        NewRecord.SetID(ID)
        Dim CurrentRecordNumber As Integer = 1
        Dim Token As New HelperClasses.Stoken
        Dim Custom As New HelperClasses.Stoken
        Dim D As Misc.CFGRecord
        ' Seeded so the loop condition has a token to compare before the first record is read.
        D.ID = "x"
        D.Value = "x"
        Token.load(D.ID, " ")
        Custom.load(NewRecord.ID, " ")
        FileOpen(1, Application.StartupPath & "\" & "SQP.cfg", OpenMode.Random, , , Len(D))
        ' Ends on a match or at end of file. D then holds the last record read.
        Do Until Token.GetToken(1).ToUpper = Custom.GetToken(1).ToUpper Or EOF(1)
            FileGet(1, D, CurrentRecordNumber)
            Token.load(D.ID, " ")
            CurrentRecordNumber = CurrentRecordNumber + 1
        Loop
        FileClose(1)
        Token.load(D.ID, " ")
        Custom.load(NewRecord.ID, " ")
        If Token.GetToken(1).ToUpper = Custom.GetToken(1).ToUpper Then
            Token.load(D.Value, " ")
            SqpCFG = Token.GetToken(1).ToUpper
        Else : SqpCFG = "" : Exit Function
        End If
    End Function
    ''' <summary>
    ''' Same scan as the reader. On a match, the record is overwritten in place; otherwise a new
    ''' record is appended.
    ''' </summary>
    Public Sub SqpCFG(ByVal ID As String, ByVal NewValue As String)
        Dim NewRecord As Misc.CFGRecord
        Dim CfgLine As New Misc.CFGRecord
        CfgLine.ID = ID
        Dim Token As New HelperClasses.Stoken, Custom As New HelperClasses.Stoken
        Dim RCurrent As Integer = 1
        Dim CfgID As Misc.CFGRecord
        Dim Value_Current As String
        CfgID.ID = "x"
        CfgID.Value = "x"
        Dim ID_Current As String = ""
        NewRecord.ID = ID
        NewRecord.Value = NewValue
        Token.load(CfgID.ID, " ")
        Custom.load(CfgLine.ID, " ")
        FileOpen(1, Application.StartupPath & "\" & "SQP.cfg", OpenMode.Random, , , Len(CfgID))
        Do Until Token.GetToken(1).ToUpper = Custom.GetToken(1).ToUpper Or EOF(1)
            FileGet(1, CfgID, RCurrent)
            Token.load(CfgID.ID, " ")
            RCurrent = RCurrent + 1
        Loop
        Token.load(CfgID.ID, " ")
        Custom.load(CfgLine.ID, " ")
        ' ID_Current stays "" unless the record just read matches. That value is what chooses
        ' between overwrite and append.
        If Token.GetToken(1).ToUpper = Custom.GetToken(1).ToUpper Then
            ID_Current = Token.GetToken(1).ToUpper
            Value_Current = NewValue.ToUpper
        End If
        If Not ID_Current = "" Then
            ' RCurrent was incremented after the matching read, so the match sits at RCurrent - 1.
            ' For example, a match at record 3 leaves RCurrent at 4 and writes to 3.
            FilePut(1, NewRecord, RCurrent - 1) 'change value if record exists
        Else
            ' A failed scan already ended at end of file, so RCurrent is one past the last record.
            ' With 5 records it is 6, and the new entry becomes record 6. An empty file writes
            ' record 1.
            While Not EOF(1) 'increment record pointer to end of file if record dose not exists
                FileGet(1, CfgID, RCurrent)
                RCurrent = RCurrent + 1
            End While
            FilePut(1, NewRecord, RCurrent) 'add record to the end as a new entry
        End If
        FileClose(1)
    End Sub
#End Region
    ''' <summary>
    ''' Six 14-character header columns, then one line per list row with every cell right-padded to
    ''' 14. Empty cells become 14 spaces so later columns stay aligned. PadRight never truncates, so
    ''' longer text pushes the rest of its row right.
    ''' </summary>
    Public Function BuildStringForSave() As String
        Dim K As Integer
        Dim I As Integer = 1
        Dim Q As Integer = F1.LV.Items.Count
        ' The column count is taken from row 1, so the list needs at least two rows. Row 0 is
        ' skipped.
        Dim W As Integer = F1.LV.Items(1).SubItems.Count
        Dim S As String = "Date".PadRight(14, " ") + "Price".PadRight(14, " ") + _
        "Change".PadRight(14, " ") + "Bought".PadRight(14, " ") + "Sold".PadRight(14, " ") + "Profit".PadRight(14, " ") + vbCrLf
        While I < Q
            K = 0
            While K < W
                If Not F1.LV.Items(I).SubItems(K).Text = "" Then
                    S = S + F1.LV.Items(I).SubItems(K).Text.PadRight(14, " ")
                Else
                    S &= " ".PadRight(14, " ")
                End If
                K = K + 1
            End While
            S = S + vbCrLf
            I = I + 1
        End While
        Return S
    End Function
    ''' <summary>
    ''' Same layout as BuildStringForSave, but written straight to the file line by line. CreateText
    ''' replaces any existing file, and the same two-row minimum applies.
    ''' </summary>
    Public Sub StringSave(ByVal filenames As String)
        Dim T As IO.StreamWriter
        T = IO.File.CreateText(filenames)
        Dim I As Integer = 1
        Dim Q As Integer = F1.LV.Items.Count
        Dim W As Integer = F1.LV.Items(1).SubItems.Count
        Dim K As Integer
        Dim S As String
        T.WriteLine("Date".PadRight(14, " ") + "Price".PadRight(14, " ") + "Change".PadRight(14, " ") + "Bought".PadRight(14, " ") + "Sold".PadRight(14, " ") + "Profit".PadRight(14, " "))
        While I < Q
            K = 0
            S = ""
            While K < W
                If Not F1.LV.Items(I).SubItems(K).Text = "" Then
                    S = S + F1.LV.Items(I).SubItems(K).Text.PadRight(14, " ")
                Else
                    S &= " ".PadRight(14, " ")
                End If
                K = K + 1
            End While
            T.WriteLine(S)
            I = I + 1
        End While
        T.Close()
    End Sub
    ''' <summary>
    ''' Produces the layout FileOpen_ reads. Any line added, removed or reordered here must change
    ''' there too, because reading goes by position, not by name.
    ''' </summary>
    Public Sub SQPSave(ByVal FileName As String)
        Dim T As IO.StreamWriter
        T = IO.File.CreateText(FileName)
        T.WriteLine("SCB:" + F1.SCB2.Text)
        T.WriteLine("MCB1:" + F1.MCB1.Text)
        T.WriteLine("DCB1:" + F1.DCB1.Text)
        T.WriteLine("YCB1:" + F1.YCB1.Text)
        T.WriteLine("MCB2:" + F1.MCB2.Text)
        T.WriteLine("DCB2:" + F1.DCB2.Text)
        T.WriteLine("YCB2:" + F1.YCB2.Text)
        T.WriteLine("XCB:" + F1.XCB.Text)
        T.WriteLine("YCB:" + F1.YCB.Text)
        T.WriteLine("ZCB:" + F1.ZCB.Text)
        T.WriteLine("MC1:" + CStr(F1.MoneyCheck1.Checked))
        T.WriteLine("MC2:" + CStr(F1.MoneyCheck2.Checked))
        T.WriteLine("MC3:" + CStr(F1.MoneyCheck3.Checked))
        T.WriteLine("MC4:" + CStr(F1.MoneyCheck4.Checked))
        T.WriteLine("MC5:" + CStr(F1.MoneyCheck5.Checked))
        T.WriteLine("FEE:" + F1.TradeFeeTB.Text)
        T.WriteLine("Spread:" + F1.SpreadTB.Text)
        T.WriteLine("Chunk:" + F1.ChunkSizeTB.Text)
        T.WriteLine("ASLCheck:" + CStr(F1.ASLCheck.Checked))
        T.WriteLine("SingleCheck:" + CStr(F1.SingleCheck.Checked))


        ' The count goes before the symbols so the reader knows how many trailing lines to replay.
        T.WriteLine("SCBCount:" + CStr(F1.SCB2.Items.Count))
        Dim I As String
        For Each I In F1.SCB2.Items
            T.WriteLine(I)
        Next
        T.Close()

    End Sub

End Module
