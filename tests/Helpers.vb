' What every test needs: a fresh copy of the shipped files, the main window as the program opens it,
' and answers to the modal windows that a job opens.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Module Helpers

    ' Puts the shipped DAT, SQP.cfg and symbol lists back into the test folder, which is also the
    ' program folder and the current folder, as when the program is started from its output folder.
    Sub Fresh()
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        For Each Shipped As String In IO.Directory.GetFiles("Shipped")
            IO.File.Copy(Shipped, IO.Path.GetFileName(Shipped), True)
        Next
    End Sub

    ' Opens the main window on the fresh files, as Sub Main does.
    Function Start() As SQP.Form1
        Fresh()
        Dim F As New SQP.Form1
        F.Show()
        Application.DoEvents()
        Return F
    End Function

    ' Runs Action and answers each modal window that it opens: a message box with OK, any other
    ' window with the next of Replies, or Cancel when none is left. Gives back the messages shown.
    Function Answer(ByVal Action As Action, ByVal ParamArray Replies() As Action(Of Form)) As List(Of String)
        Dim Texts As New List(Of String)
        Dim Reply As Integer = 0
        Dim Last As Form = Nothing
        Dim Ticker As New Timer
        Ticker.Interval = 50
        AddHandler Ticker.Tick, Sub()
                                    For Each W As Form In Application.OpenForms.Cast(Of Form).ToArray
                                        If W.Modal AndAlso W.Visible AndAlso W IsNot Last Then
                                            Last = W
                                            Dim Message As Reflection.FieldInfo = W.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                            If Message IsNot Nothing Then
                                                Texts.Add(Message.GetValue(W))
                                                W.DialogResult = DialogResult.OK
                                            ElseIf Reply < Replies.Length Then
                                                Reply += 1
                                                Replies(Reply - 1)(W)
                                            Else
                                                W.DialogResult = DialogResult.Cancel
                                            End If
                                        End If
                                    Next
                                End Sub
        Ticker.Start()
        Try
            Action()
        Finally
            Ticker.Dispose()
        End Try
        Return Texts
    End Function

End Module
