''' <summary>
''' Lays out and fills the form's tabs at startup through the shared F1 reference, which must be set
''' before any routine here runs. SetupMainTab seeds the symbol list, then fills the trade settings
''' from saved config values or from fixed defaults, as the REMEMBERTRADESETTINGS entry decides, and
''' resizes last. InitSectors loads sector definitions from a file into F1.Sectors, and the
''' trade-log routines read colours and the grid-line option from config. The layout routines place
''' each control relative to controls already placed, so statement order matters.
''' </summary>
Module Initialization


    Public F1 As Form1

    '********************************************************************************************************************************************************************
    Public Sub SetupStatTab()
        ' Panel7 is made as wide as Label1 and Label49 together plus 16 px, then placed 16 px
        ' below Label127.
        F1.Panel7.Width = F1.Label1.Width + F1.Label49.Width + 16
        F1.Panel7.SetBounds(24, F1.Label127.Location.Y + F1.Label127.Height + 16, F1.Panel7.Width, F1.Panel7.Height)
        ' GroupBox14 goes 24 px right of Panel7, so Panel7's bounds must be final first. Label126
        ' and Panel8 then chain off GroupBox14 in turn.
        F1.GroupBox14.SetBounds(F1.Panel7.Location.X + F1.Panel7.Width + 24, F1.GroupBox14.Location.Y, F1.GroupBox14.Width, F1.GroupBox14.Height)
        F1.Label126.SetBounds(F1.GroupBox14.Left + F1.GroupBox14.Width + 16, F1.Label127.Top, F1.Label126.Width, F1.Label126.Height)

        ' GroupBox12 is centred on the midpoint of the space left of GroupBox14. For example, Left
        ' = 400 and Width = 200 give x = 200 - 100 = 100, placed 24 px below Panel7.
        F1.GroupBox12.SetBounds((F1.GroupBox14.Left / 2) - (F1.GroupBox12.Width / 2), F1.Panel7.Top + F1.Panel7.Height + 24, F1.GroupBox12.Width, F1.GroupBox12.Height)

        F1.Panel8.SetBounds(F1.GroupBox14.Left + F1.GroupBox14.Width + 24, F1.Label126.Location.Y + F1.Label126.Height + 16, F1.Panel8.Width, F1.Panel8.Height)

        ' The three Stat buttons start disabled.
        F1.StatLeft.Enabled = False
        F1.StatMid.Enabled = False
        F1.StatRight.Enabled = False

    End Sub


    '********************************************************************************************************************************************************************
    Public Sub SetupMainTab()

        ' These checkbox and panel states are the baseline that Init_RememberTradeSettings may
        ' override afterwards.
        F1.MoneyCheck1.Checked = True
        F1.SingleCheck.Checked = True
        F1.Panel3.Visible = True
        F1.Panel4.Visible = False


        ' Init_ASL runs first, so SCB2 already holds and shows MSFT before any trade settings are
        ' applied.
        Init_ASL()

        ' The value is upper-cased, so "true" and "True" both select the saved settings. Any other
        ' value selects the defaults.
        If (Save_and_Config.SqpCFG("REMEMBERTRADESETTINGS").ToUpper = "TRUE") Then
            Init_RememberTradeSettings()
        Else
            Init_DefaultTradeSettings()
        End If

        ' The disclaimer is hidden only on TRUE. Otherwise its visibility is left as designed.
        If (Save_and_Config.SqpCFG("HIDEDISCLAIMER").ToUpper = "TRUE") Then
            F1.Label131.Visible = False
            F1.Button5.Visible = False
        End If


        ' Resizing comes after every value has been filled in.
        ResizeMaintab()
    End Sub

    '********************************************************************************************************************************************************************


    Public Sub InitSectors()
        Dim HT As New Stoken
        Dim S As Sector
        Dim line As String
        Dim T As Integer

        ' A fresh collection replaces the old one, so calling this again does not pile up sectors.
        F1.Sectors = New Collection
        ' The file uses fixed file number 1 and a relative name, so it is read from the current
        ' directory.
        FileOpen(1, "Sectors.dat", OpenMode.Input)
        Do While (EOF(1) = False)
            S = New Sector
            S.Symbols = New Collection
            line = LineInput(1)
            ' The line is loaded into HT with a space separator. Token 1 becomes the sector name
            ' and tokens 2 through GetTotal become its symbols.
            HT.load(line, " ")
            S.Name = HT.GetToken(1)
            For T = 2 To HT.GetTotal
                S.Symbols.Add(HT.GetToken(T))
            Next
            ' The sector name is the collection key, so a repeated name in the file raises an
            ' error on Add.
            F1.Sectors.Add(S, S.Name)
        Loop
        FileClose(1)

        ' The sector box is filled only after every sector has been read.
        SetSectorBox()

    End Sub

    '********************************************************************************************************************************************************************
    Public Sub Setup_ASL_Tab()

    End Sub


    '********************************************************************************************************************************************************************
    Public Sub Init_ASL()
        Dim data As New Stoken

        ' MSFT is added to both lists and selected, so SymbolOK succeeds on a fresh start.
        F1.ActiveSymbolListView.Items.Add("MSFT")
        F1.SCB2.Items.Add("MSFT")
        F1.SCB2.Text = "MSFT"


    End Sub

    '********************************************************************************************************************************************************************
    Public Sub Init_DefaultTradeSettings()

        ' The defaults span days 1–31, months 1–12 and years 1985–2003. X = 1, Y = 1 and Z = 5 all
        ' pass TestForError's minimums.
        F1.DCB1.Text = "1"
        F1.DCB2.Text = "31"
        F1.MCB1.Text = "1"
        F1.MCB2.Text = "12"
        F1.YCB1.Text = "1985"
        F1.YCB2.Text = "2003"
        F1.XCB.Text = "1"
        F1.YCB.Text = "1"
        F1.ZCB.Text = "5"
        ' TestNum = 1000 is non-negative, so it passes TestForError's silent check.
        F1.TestNum = 1000
        F1.FundNum = 2


    End Sub

    '********************************************************************************************************************************************************************
    Public Sub Init_RememberTradeSettings()

        Dim LastStart, LastFinish As Date
        Dim temp As String

        ' Each saved setting is applied only when its value is non-empty, so missing entries keep
        ' the values SetupMainTab set. The start date is split into separate year, month and day
        ' combos.
        temp = Save_and_Config.SqpCFG("RTSSTARTDATE")
        If temp <> "" Then
            LastStart = CDate("#" & temp & "#")
            F1.YCB1.Text = LastStart.Year
            F1.MCB1.Text = LastStart.Month
            F1.DCB1.Text = LastStart.Day
        End If

        ' The finish date fills YCB2, MCB2 and DCB2 the same way as the start date.
        temp = Save_and_Config.SqpCFG("RTSFINISHDATE")
        If temp <> "" Then
            LastFinish = CDate("#" & temp & "#")
            F1.YCB2.Text = LastFinish.Year
            F1.MCB2.Text = LastFinish.Month
            F1.DCB2.Text = LastFinish.Day
        End If

        temp = Save_and_Config.SqpCFG("XCB")
        If temp <> "" Then
            ' The X, Y and Z values are upper-cased before display.
            F1.XCB.Text = temp.ToUpper
        End If

        temp = Save_and_Config.SqpCFG("YCB")
        If temp <> "" Then
            F1.YCB.Text = temp.ToUpper
        End If

        temp = Save_and_Config.SqpCFG("ZCB")
        If temp <> "" Then
            F1.ZCB.Text = temp.ToUpper
        End If

        temp = Save_and_Config.SqpCFG("CHUNK")
        If temp <> "" Then
            F1.ChunkSizeTB.Text = temp
        End If

        temp = Save_and_Config.SqpCFG("TRADEFEE")
        If temp <> "" Then
            F1.TradeFeeTB.Text = temp
        End If

        temp = Save_and_Config.SqpCFG("SPREAD")
        If temp <> "" Then
            F1.SpreadTB.Text = temp
        End If

        temp = Save_and_Config.SqpCFG("SINGLECHECK")
        If temp <> "" Then
            ' CBool accepts "True"/"False" or numeric text. Any other text throws an
            ' InvalidCastException and stops the routine partway.
            F1.SingleCheck.Checked = CBool(temp)
        End If

        temp = Save_and_Config.SqpCFG("ASLCHECK")
        If temp <> "" Then
            F1.ASLCheck.Checked = CBool(temp)
        End If

        temp = Save_and_Config.SqpCFG("MONEYCHECK1")
        If temp <> "" Then
            F1.MoneyCheck1.Checked = CBool(temp)
        End If

        temp = Save_and_Config.SqpCFG("MONEYCHECK2")
        If temp <> "" Then
            F1.MoneyCheck2.Checked = CBool(temp)
        End If

        temp = Save_and_Config.SqpCFG("MONEYCHECK3")
        If temp <> "" Then
            F1.MoneyCheck3.Checked = CBool(temp)
        End If

        temp = Save_and_Config.SqpCFG("MONEYCHECK4")
        If temp <> "" Then
            F1.MoneyCheck4.Checked = CBool(temp)
        End If

        temp = Save_and_Config.SqpCFG("MONEYCHECK5")
        If temp <> "" Then
            F1.MoneyCheck5.Checked = CBool(temp)
        End If

        ' The sector box text is restored as saved, without checking it against the loaded
        ' sectors.
        temp = Save_and_Config.SqpCFG("SECTORBOX")
        If temp <> "" Then
            F1.SectorBox.Text = temp
        End If


    End Sub


#Region "ASLTAB"
    Public Sub Init_ASL_TAB()

        F1.Label94.SetBounds(4, 4, F1.Label94.Width, F1.Label94.Height)
        ' The list is centred under Label94, whose centre is at (Width + 4) / 2. Its height is
        ' GroupBox1 plus Label97 minus ClearList, so the list and the ClearList button below it
        ' together match the right-hand label-and-group column.
        F1.ActiveSymbolListView.SetBounds(((F1.Label94.Width + 4) / 2) - F1.ActiveSymbolListView.Width / 2, 4 + F1.Label94.Height + 4, F1.ActiveSymbolListView.Width, F1.GroupBox1.Height + F1.Label97.Height - F1.ClearList.Height)


        ' The complete list starts after ClearList and SendRight plus two 4 px gaps, leaving a
        ' column for the arrow buttons.
        F1.CompleteSymbolList.SetBounds(F1.ClearList.Location.X + F1.ClearList.Width + 4 + F1.SendRight.Width + 4, F1.ActiveSymbolListView.Location.Y, F1.CompleteSymbolList.Width, F1.GroupBox1.Height + F1.Label97.Height - F1.ClearList.Height)

        F1.Label97.SetBounds(F1.CompleteSymbolList.Location.X + 4 + F1.CompleteSymbolList.Width, F1.CompleteSymbolList.Location.Y, F1.Label97.Width, F1.Label97.Height)
        ' GroupBox1 is centred under Label97, 4 px below it.
        F1.GroupBox1.SetBounds((F1.Label97.Location.X + F1.Label97.Width / 2) - (F1.GroupBox1.Size.Width / 2), F1.Label97.Location.Y + 4 + F1.Label97.Height, F1.GroupBox1.Width, F1.GroupBox1.Height)

        ' Each Clear button sits directly under its list's bottom edge.
        F1.ClearList.SetBounds(F1.ActiveSymbolListView.Location.X, F1.ActiveSymbolListView.Location.Y + F1.ActiveSymbolListView.Height, F1.ClearList.Width, F1.ClearList.Height)

        F1.ClearList2.SetBounds(F1.CompleteSymbolList.Location.X, F1.CompleteSymbolList.Location.Y + F1.CompleteSymbolList.Height, F1.ClearList2.Width, F1.ClearList2.Height)

        F1.Label95.SetBounds(F1.CompleteSymbolList.Location.X + (F1.CompleteSymbolList.Width / 2) - (F1.Label95.Width / 2), F1.Label94.Location.Y, F1.Label95.Width, F1.Label95.Height)

        ' SendRight is placed at half the active list's height, and SendLeft is stacked 4 px above
        ' it.
        F1.SendRight.SetBounds(F1.ClearList.Location.X + F1.ClearList.Size.Width + 4, (F1.ActiveSymbolListView.Height / 2), F1.SendRight.Width, F1.SendRight.Height)

        F1.SendLeft.SetBounds(F1.SendRight.Location.X, F1.SendRight.Location.Y - 4 - F1.SendLeft.Height, F1.SendLeft.Width, F1.SendLeft.Height)

        ' GroupBox5 leaves 16 px gaps on both sides of Label98. Label98 is then vertically centred
        ' on GroupBox5, so GroupBox5 must be placed first.
        F1.GroupBox5.SetBounds(F1.GroupBox1.Location.X + F1.GroupBox1.Width + 32 + F1.Label98.Width, F1.GroupBox1.Location.Y, F1.GroupBox5.Width, F1.GroupBox5.Height)

        F1.Label98.SetBounds(F1.GroupBox1.Location.X + F1.GroupBox1.Width + 16, F1.GroupBox5.Location.Y + (F1.GroupBox5.Size.Height / 2) - (F1.Label98.Height / 2), F1.Label98.Width, F1.Label98.Height)


    End Sub

#End Region

#Region "TRADELOG TAB"
    Public Sub SetupTradeLogColors()
        Dim temp As String
        temp = Save_and_Config.SqpCFG("TradeLogColor1")
        ' Each colour is stored as an integer ARGB value. Text that CInt cannot convert throws and
        ' leaves the remaining colours unset.
        F1.TradeLogColor1 = Color.FromArgb(CInt(temp))

        temp = Save_and_Config.SqpCFG("TradeLogColor2")
        F1.TradeLogColor2 = Color.FromArgb(CInt(temp))

        temp = Save_and_Config.SqpCFG("TradeLogColor3")
        F1.TradeLogColor3 = Color.FromArgb(CInt(temp))

        temp = Save_and_Config.SqpCFG("TradeLogColor4")
        F1.TradeLogColor4 = Color.FromArgb(CInt(temp))

        temp = Save_and_Config.SqpCFG("TradeLogColor5")
        F1.TradeLogColor5 = Color.FromArgb(CInt(temp))

        temp = Save_and_Config.SqpCFG("TradeLogColor6")
        F1.TradeLogColor6 = Color.FromArgb(CInt(temp))

    End Sub


    Public Sub SetupTradeLogTab()

        ' CBool throws if SHOWGRIDLINES holds text that is neither boolean nor numeric.
        If CBool(Save_and_Config.SqpCFG("SHOWGRIDLINES")) = True Then
            F1.LV.GridLines = True
        Else
            F1.LV.GridLines = False
        End If

    End Sub
#End Region


End Module
