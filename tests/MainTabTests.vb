''' <summary>
''' Drives the Main tab by setting its controls and clicking its buttons directly, then reads back
''' the form's state. The MoneyCheck, ASLCheck and SingleCheck steps build on one another, so each
''' asserted checked or enabled state holds only in this order.
''' </summary>
Public Class MainTabTests

    ' Reset Analysis Settings, the check box rules and the buttons that open the other tabs.
    <Fact> Public Sub ResetCheckBoxRulesAndShowButtons()
        Dim F As SQP.Form1 = Start()
        Try
            F.Button6.PerformClick()
            F.MoneyCheck3.Checked = True
            Assert.False(F.MoneyCheck1.Checked Or F.MoneyCheck2.Checked Or F.MoneyCheck4.Enabled Or F.MoneyCheck5.Enabled Or F.ChunkSizeTB.Enabled)
            ' Clearing the checked box of a group does not uncheck it; only checking a rival moves
            ' the choice, which the following steps then do.
            F.MoneyCheck3.Checked = False
            Assert.True(F.MoneyCheck3.Checked)
            F.MoneyCheck1.Checked = True
            Assert.False(F.MoneyCheck3.Checked)
            Assert.True(F.MoneyCheck4.Enabled And F.MoneyCheck5.Enabled)
            F.MoneyCheck4.Checked = True
            Assert.False(F.MoneyCheck5.Checked Or F.ChunkSizeTB.Enabled)
            F.MoneyCheck4.Checked = False
            Assert.True(F.MoneyCheck4.Checked)
            F.ASLCheck.Checked = True
            Assert.False(F.SingleCheck.Checked)
            F.ASLCheck.Checked = False
            Assert.True(F.ASLCheck.Checked)

            F.ResetDate.PerformClick()
            Assert.Equal({"3", "2", "4", "1", "1", "1999", "50000", "0.01", "10"}, {F.XCB.Text, F.YCB.Text, F.ZCB.Text, F.MCB1.Text, F.DCB1.Text, F.YCB1.Text, F.ChunkSizeTB.Text, F.SpreadTB.Text, F.TradeFeeTB.Text})
            ' The end year follows the clock, so it is compared with today's year rather than a
            ' fixed one.
            Assert.Equal(CStr(Date.Now.Year), F.YCB2.Text)
            Assert.True(F.MoneyCheck1.Checked And F.MoneyCheck5.Checked And F.ASLCheck.Checked And F.ChunkSizeTB.Enabled)

            F.Button7.PerformClick()
            Assert.Same(F.TabPage6, F.TC.SelectedTab)
            ' Returning to TabPage0 before each button means each assertion proves that the click
            ' itself moved the selection.
            F.TC.SelectedTab = F.TabPage0
            F.Button10.PerformClick()
            Assert.Same(F.TabPage3, F.TC.SelectedTab)
            F.TC.SelectedTab = F.TabPage0
            F.Button11.PerformClick()
            Assert.Same(F.TabPage2, F.TC.SelectedTab)
            F.TC.SelectedTab = F.TabPage0
            F.Button4.PerformClick()
            Assert.Same(F.TabPage4, F.TC.SelectedTab)
        Finally
            F.Close()
        End Try
    End Sub

End Class
