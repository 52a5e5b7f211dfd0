''' <summary>
''' Positions controls on the shared Form1 instance F1, centring panels in its client area and
''' fitting other controls to the selected tab of TC, with one Sub per tab. F1 must be assigned
''' before any Sub is called. ResizeMaintab wraps each assignment in its own Try, so one failure
''' leaves the other placements intact, then pumps pending messages. The other Subs have no such
''' guard and throw on failure.
''' </summary>
Module ResizeFunctions
    Public F1 As Form1


    Public Sub ResizeMaintab()
        Try
            F1.Panel3.Left = (F1.ClientSize.Width - F1.Panel3.Width) / 2
        Catch ex As Exception

        End Try
        Try
            ' Dividing the spare height by 4 puts Panel3 above centre: client height 600 and panel
            ' height 200 give top 100.
            F1.Panel3.Top = (F1.ClientSize.Height - F1.Panel3.Height) / 4
        Catch ex As Exception

        End Try
        Try
            F1.Panel4.Left = (F1.ClientSize.Width - F1.Panel4.Width) / 2
        Catch ex As Exception

        End Try
        Try
            F1.Panel4.Top = (F1.ClientSize.Height - F1.Panel4.Height) / 5
        Catch ex As Exception

        End Try

        Try
            ' The progress bar sits on the tab's bottom edge. Label131 and Button5 are placed from
            ' its Top, so this step must come before theirs.
            F1.Progress.Top = F1.TC.SelectedTab.Height - F1.Progress.Height
        Catch ex As Exception

        End Try
        Try
            F1.Progress.Left = 0
        Catch ex As Exception

        End Try
        Try
            F1.Progress.Width = F1.TC.SelectedTab.Width
        Catch ex As Exception

        End Try
        Try
            F1.Label131.Top = F1.Progress.Top - F1.Label131.Height
        Catch ex As Exception

        End Try
        Try
            F1.Label131.Left = F1.Progress.Left
        Catch ex As Exception

        End Try
        Try
            F1.Button5.Top = F1.Progress.Top - F1.Button5.Height - 4
        Catch ex As Exception

        End Try
        Try
            F1.Button5.Left = F1.Label131.Left + F1.Label131.Width + 2
        Catch ex As Exception

        End Try

        Try
            Application.DoEvents()
        Catch ex As Exception

        End Try

    End Sub

    Public Sub ResizeTradeLogTab()
        F1.LV.Left = 0
        F1.LV.Top = 0
        ' The list fills the tab except a strip at the bottom, which GroupBox13 occupies.
        F1.LV.Height = F1.TC.SelectedTab.Height - F1.GroupBox13.Height
        F1.GroupBox13.Top = F1.TC.SelectedTab.Height - F1.GroupBox13.Height
        F1.GroupBox13.Left = 0
    End Sub

    Public Sub ResizeChartTab()
        F1.C1.Left = 0
        F1.C1.Top = 0
        F1.C1.Width = F1.TC.SelectedTab.Width
        F1.C1.Height = F1.TC.SelectedTab.Height
    End Sub
    Public Sub ResizeStatTab()

    End Sub
End Module
