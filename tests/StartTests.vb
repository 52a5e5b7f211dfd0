''' <summary>
''' Checks the state the form opens with after Start: Panel3 visible, four sectors in order, MSFT in
''' the symbol box, the active list and the database, and grid lines on in LV.
''' </summary>
Public Class StartTests

    <Fact> Public Sub StartOpensDatabaseSettingsSectorsAndSymbol()
        Dim F As SQP.Form1 = Start()
        Try
            Assert.True(F.Panel3.Visible)
            Assert.Equal(New String() {"Software", "Hardware", "Semiconductors", "Retail"}, F.SectorBox.Items.Cast(Of String).ToArray)
            Assert.Equal("MSFT", F.SCB2.Text)
            Assert.Equal("MSFT", F.ActiveSymbolListView.Items(0).Text)
            Assert.True(F.LV.GridLines)
            Assert.True(SQP.DB_Management.CheckDBForSymbol("MSFT"))
        Finally
            F.Close()
        End Try
    End Sub

End Class
