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
        Dim Before() As Form = Application.OpenForms.Cast(Of Form).ToArray
        Dim Ticker As New Timer
        Ticker.Interval = 50
        AddHandler Ticker.Tick, Sub()
                                    For Each W As Form In Application.OpenForms.Cast(Of Form).ToArray
                                        If W.Modal AndAlso W.Visible AndAlso W IsNot Last AndAlso Not Before.Contains(W) Then
                                            Last = W
                                            Dim Message As Reflection.FieldInfo = W.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                            If Message IsNot Nothing Then
                                                Texts.Add(Message.GetValue(W))
                                                W.DialogResult = DialogResult.OK
                                            ElseIf Reply < Replies.Length Then
                                                ' Posted, so that a window the reply opens runs its
                                                ' own loop outside this tick.
                                                W.BeginInvoke(Replies(Reply), W)
                                                Reply += 1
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

    ' The private field Name of a common dialog, which draws its own window here.
    Function Part(ByVal Dialog As CommonDialog, ByVal Name As String) As Object
        Dim T As Type = Dialog.GetType
        While T.GetField(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) Is Nothing
            T = T.BaseType
        End While
        Return T.GetField(Name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Dialog)
    End Function

    ' Types Name into an open file dialog and presses its Save or Open button.
    Sub Choose(ByVal Dialog As FileDialog, ByVal Name As String)
        CType(Part(Dialog, "fileNameComboBox"), ComboBox).Text = Name
        CType(Part(Dialog, "openSaveButton"), Button).PerformClick()
    End Sub

    ' Types Reply into an open input box and presses OK.
    Sub Reply(ByVal Box As Form, ByVal Text As String)
        Box.Controls.OfType(Of TextBox).Single.Text = Text
        Box.Controls.OfType(Of Button).Single(Function(B) B.Text = "OK").PerformClick()
    End Sub

    ' A new empty folder for the files that a test saves.
    Function NewFolder() As String
        Dim Folder As String = IO.Path.Combine(IO.Path.GetTempPath, "sqp-" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(Folder)
        Return Folder
    End Function

End Module
