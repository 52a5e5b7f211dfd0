' Handles menu, button and key events on the main form, including saving and loading the active
' symbol list, checking the sector combo box, resetting test settings, switching tabs and hiding
' the disclaimer. SectorBox_TextChanged records in the shared TextChecker flag whether the typed
' text matches one of the box's items. Button2_Click calls DisplaySector only while that flag is
' 1, so the text must be checked before the button acts. Enter in three text boxes is passed on to
' their buttons' Click handlers. Saving, loading and settings storage are left to SaveASL, LoadASL
' and SqpCFG.
Imports MSChart20Lib
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region
    ' Flag used by the sector box error checking function

#Region " Menu Functions"

    Private Sub MenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem5.Click
        SaveASL()
    End Sub


    Private Sub MenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem13.Click
        MsgBox("In the trial version, only the symbol MSFT is activated. The Standard and Pro Versions have more than 5,000 symbols in the database.")
    End Sub

#End Region

#Region " Active Symbol List Editing "
    Private Sub SectorBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SectorBox.TextChanged
        ' kk records whether any item matched during this pass, so the not-found branch cannot
        ' fire after an earlier match in the same loop.
        Dim K As Integer = 0
        Dim kk As Integer = 0
        'check if the text put into the sector box is a valid industry
        For K = 0 To Me.SectorBox.Items.Count - 1
            If Me.SectorBox.Text = Me.SectorBox.Items(K) Then
                TextChecker = 1
                kk = 1
                Me.Label132.Visible = False
            End If
            'if the text does not match any industry
            If K = Me.SectorBox.Items.Count - 1 And kk = 0 Then
                TextChecker = 0
                Me.Label132.Visible = True
            End If
        Next
    End Sub

    'Code for the default symbol button that loads the active symbol list with the default symbols
    Private Sub DefaultSymbolButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DefaultSymbolButton.Click
        LoadASL(True, "")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'function to add the symbols from a sector to the active symbol list
        If TextChecker = 1 Then
            ' TextChecker is 1 only if the latest text change matched an item, so sector text that
            ' is not recognised makes this button do nothing.
            DisplaySector()
        End If
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        MsgBox("The Standard and Pro Versions have more than 5,000 symbols in the database and it is possible to move entire sectors into and out of the Active Symbol List efficiently. Please consider upgrading.")
    End Sub
    Private Sub MoveAllSectors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoveAllSectors.Click
        MsgBox("The Standard and Pro Versions have more than 5,000 symbols in the database and it is possible to move entire sectors into and out of the Active Symbol List efficiently. Please consider upgrading.")
    End Sub

#End Region
    Private Sub DSymbol_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles DSymbol.KeyPress
        ' PerformClick runs the same handler as clicking UpdateQuotes, so the lookup code stays in
        ' one place. Other keys are typed normally.
        If e.KeyChar = vbCr Then UpdateQuotes.PerformClick()
    End Sub
    Private Sub LocalTB_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles LocalTB.KeyPress
        If e.KeyChar = vbCr Then CheckLocalDB.PerformClick()
    End Sub
    Private Sub OnlineTB_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles OnlineTB.KeyPress
        If e.KeyChar = vbCr Then CheckOnlineDB.PerformClick()
    End Sub

    Private Sub Button7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' These three buttons only navigate, each selecting a page of the TC tab control.
        Me.TC.SelectedTab = Me.TabPage6
    End Sub
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Me.TC.SelectedTab = Me.TabPage3
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Me.TC.SelectedTab = Me.TabPage2
    End Sub

    Private Sub ResetDate_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetDate.Click
        ' Numbers are assigned to Text, and 1 to Checked, through Visual Basic's implicit
        ' conversion, so each Checked becomes True. The end month, day and year follow the current
        ' date, while the start fields are fixed values.
        Me.XCB.Text = "3"
        Me.YCB.Text = "2"
        Me.ZCB.Text = "4"
        Me.MCB1.Text = 1
        Me.MCB2.Text = Date.Now.Month
        Me.DCB1.Text = 1
        Me.DCB2.Text = Date.Now.Day
        Me.YCB1.Text = 1999
        Me.YCB2.Text = Date.Now.Year
        Me.ChunkSizeTB.Text = 50000
        Me.SpreadTB.Text = 0.01
        Me.TradeFeeTB.Text = 10.0
        Me.MoneyCheck1.Checked = 1
        Me.MoneyCheck5.Checked = 1
        Me.ASLCheck.Checked = 1
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim s As String
        ' InputBox returns an empty string when cancelled, which matches neither code and changes
        ' nothing.
        s = InputBox("If you have read and understand the End User Licence Agreement provided in the StockQP install directory, and would like to hide the disclaimer at the bottom of the screen, please type the following code and click the OK button: 31415926", "Hide Disclaimer")
        ' The first code saves HIDEDISCLAIMER as True and hides the button and the disclaimer
        ' label at once. The second saves False but leaves the controls as they are, so that
        ' change only shows where the setting is next read.
        If s.CompareTo("31415926") = 0 Then
            SqpCFG("HIDEDISCLAIMER", True)
            Me.Button5.Visible = False
            Me.Label131.Visible = False
        ElseIf s.CompareTo("72872872872822") = 0 Then
            SqpCFG("HIDEDISCLAIMER", False)
        End If
    End Sub
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        ' Opens the manual in the desktop's browser through xdg-open; Process.Start throws if
        ' xdg-open is missing.
        System.Diagnostics.Process.Start("xdg-open", IO.Path.Combine(Application.StartupPath, "Manual", "manual.html"))
    End Sub

End Class
