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

    ' Runs Action and answers each modal window that it opens, in turn, with the next of Replies; a
    ' message box that no reply is left for is closed with OK. Gives back the message boxes' texts.
    Function Answer(ByVal Action As Action, ByVal ParamArray Replies() As Action(Of Form)) As List(Of String)
        Dim Texts As New List(Of String)
        Dim Reply As Integer = 0
        Dim Last As Form = Nothing
        Dim Ticker As New Timer
        Ticker.Interval = 50
        AddHandler Ticker.Tick, Sub()
                                    For Each F As Form In Application.OpenForms.Cast(Of Form).ToArray
                                        If F.Modal AndAlso F.Visible AndAlso F IsNot Last Then
                                            Last = F
                                            Dim Text As Reflection.FieldInfo = F.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                            If Text IsNot Nothing Then Texts.Add(Text.GetValue(F))
                                            If Reply < Replies.Length Then
                                                Replies(Reply)(F)
                                                Reply += 1
                                            Else
                                                F.DialogResult = DialogResult.OK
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
