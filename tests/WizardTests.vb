''' <summary>
''' Runs the test wizard from the main form, answering each of its windows through handlers passed
''' to Answer, and then checks the main form. One test carries valid values to a finished run and
''' checks them on the form and in LV. The other steps through every check, Back, Cancel and the
''' Manage Active Symbol List exit, and checks the messages and that LV stays empty.
''' </summary>
Public Class WizardTests

    ' Main > Wizard: the values of its four steps go to the form and the test runs with them.
    <Fact> Public Sub WizardValuesGoToTheFormAndTheTestRuns()
        Dim F As SQP.Form1 = Start()
        Try
            ' The handlers after the first receive, in turn, the windows the wizard opens, so
            ' their order must match the steps: TestWiz4, TestWiz2, TestWiz5, TestWiz1.
            Answer(Sub() F.TestWiz2.PerformClick(),
                   Sub(W)
                       Dim TW4 As SQP.TestWiz4 = W
                       TW4.XCB.Text = "2"
                       TW4.YCB.Text = "3"
                       TW4.ZCB.Text = "4"
                       TW4.TradeFeeTB.Text = "5"
                       TW4.ButtonCont.PerformClick()
                   End Sub,
                   Sub(W) CType(W, SQP.TestWiz2).ButtonCont.PerformClick(),
                   Sub(W)
                       Dim TW5 As SQP.TestWiz5 = W
                       ' R2 on TestWiz5 comes back as MoneyCheck2 on the form.
                       TW5.R2.Checked = True
                       TW5.ButtonCont.PerformClick()
                   End Sub,
                   Sub(W) CType(W, SQP.TestWiz1).ButtonCont.PerformClick())
            Assert.Equal({"2", "3", "4", "5"}, {F.XCB.Text, F.YCB.Text, F.ZCB.Text, F.TradeFeeTB.Text})
            Assert.True(F.MoneyCheck2.Checked)
            ' The first LV row shows the run took place: a Buy with 10000 in its sixth column.
            Assert.Equal("Buy", F.LV.Items(0).Text)
            Assert.Equal("10000", F.LV.Items(0).SubItems(5).Text)
            Assert.StartsWith("Status: Complete: ", F.Panel2.Text)
        Finally
            F.Close()
        End Try
    End Sub

    ' Each step's checks show their message and the step again; Back goes one step back; Cancel and
    ' Manage Active Symbol List end the wizard without a test.
    <Fact> Public Sub WizardChecksBackCancelAndManageList()
        Dim F As SQP.Form1 = Start()
        Try
            ' Each builder returns a handler that fills a step and presses ButtonCont, so a step
            ' can be retried with new values; Z keeps whatever the window holds.
            Dim Step4 As Func(Of String, String, String, Action(Of Form)) =
                Function(X, Y, Fee) Sub(W)
                                        Dim TW4 As SQP.TestWiz4 = W
                                        TW4.XCB.Text = X
                                        TW4.YCB.Text = Y
                                        TW4.TradeFeeTB.Text = Fee
                                        TW4.ButtonCont.PerformClick()
                                    End Sub
            Dim Step2 As Func(Of String, String, Action(Of Form)) =
                Function(Month, Year) Sub(W)
                                          Dim TW2 As SQP.TestWiz2 = W
                                          TW2.MCB1.Text = Month
                                          TW2.YCB1.Text = Year
                                          TW2.ButtonCont.PerformClick()
                                      End Sub
            ' TestWiz4 appears five times because each failed check shows it again; only the
            ' fifth, valid entry moves on.
            Dim Texts As List(Of String) = Answer(Sub() F.TestWiz2.PerformClick(),
                Step4("0", "1", "7"), Step4("1", "6", "7"), Step4("1", "1", "seven"), Step4("x", "1", "7"), Step4("1", "1", "7"),
                Step2("2", "2004"), Step2("13", "1985"), Sub(W) CType(W, SQP.TestWiz2).ButtonBack.PerformClick(),
                Step4("1", "1", "7"), Step2("1", "1985"),
                Sub(W)
                    ' A chunk size that is not a number fails the last check, and the same window
                    ' comes back for Cancel.
                    Dim TW5 As SQP.TestWiz5 = W
                    TW5.ChunkSizeTB.Text = "lots"
                    TW5.ButtonCont.PerformClick()
                End Sub,
                Sub(W) CType(W, SQP.TestWiz5).ButtonCancel.PerformClick())
            ' Seven failed steps give seven messages in order; Back, the valid steps and Cancel
            ' add none.
            Assert.Equal({"X, Y, and Z must be positive, please select valid X, Y, and Z values",
                          "Y must be between 1 and 5. Please choose another value or hit cancel. (Contact support if you think this should change)",
                          "Error interpreting the Trade Fee. Please enter a valid number",
                          "There was an error interpreting your X, Y, and Z values. Please try again or hit cancel.",
                          "Start Date must come before the Finish Date. Please choose again or hit cancel.",
                          "There was an error interpreting your Date selections. Please choose again or hit cancel.",
                          "There was an error interpreting your selection. Please try again, restart the program, or hit cancel"}, Texts)
            Assert.Equal(0, F.LV.Items.Count)
            ' A valid run goes up to TestWiz1, where Button1 is pressed instead of ButtonCont.
            Answer(Sub() F.TestWiz2.PerformClick(), Step4("1", "1", "7"), Step2("1", "1985"),
                   Sub(W) CType(W, SQP.TestWiz5).ButtonCont.PerformClick(),
                   Sub(W) CType(W, SQP.TestWiz1).Button1.PerformClick())
            ' That exit selects TabPage4 and lists nothing in LV.
            Assert.Same(F.TabPage4, F.TC.SelectedTab)
            Assert.Equal(0, F.LV.Items.Count)
        Finally
            F.Close()
        End Try
    End Sub

End Class
