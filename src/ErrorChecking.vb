''' <summary>
''' Validates the trade-test inputs and the chosen symbol through the shared form reference F1,
''' which must be assigned before either function is called. TestForError runs every check without
''' stopping early, so each failing field shows its own message box, and it returns False if any
''' check failed. SymbolOK reports whether the symbol combo's current text matches one of its list
''' items.
''' </summary>
Module ErrorChecking
    Public F1 As Form1

    Public Function TestForError(ByVal sy As Integer, ByVal fy As Integer, ByVal sd As Integer, ByVal fd As Integer, ByVal sm As Integer, ByVal fm As Integer, ByVal X As Integer, ByVal Y As Integer, ByVal Z As Integer) As Boolean
        Dim BC1 As Boolean = True
        ' A negative TestNum fails validation silently, with no message box.
        If F1.TestNum < 0 Then
            BC1 = False
        End If
        ' The date parts are tested with < 0, so zero passes even though the messages say "greater
        ' than 0".
        If sy < 0 Then
            MsgBox("Start year must be greater than 0")
            BC1 = False
        End If
        If fy < 0 Then
            MsgBox("Finish Year must be greater than 0")
            BC1 = False
        End If
        If sd < 0 Then
            MsgBox("Start Day must be greater than 0")
            BC1 = False
        End If
        If fd < 0 Then
            MsgBox("Finish Day must be greater than 0")
            BC1 = False
        End If
        If sm < 0 Then
            MsgBox("Start Month must be greater than 0")
            BC1 = False
        End If
        If fm < 0 Then
            MsgBox("Finish Month must be greater than 0")
            BC1 = False
        End If
        If X < 1 Then
            MsgBox("Days Down error (X) - Must be >= 1")
            BC1 = False
        End If
        If Y < 1 Then
            MsgBox("Days Hold error (Y) - Must be >= 1")
            BC1 = False
        End If
        ' Z must be strictly positive, so zero fails here, while X and Y only need to be at least
        ' 1.
        If Z <= 0 Then
            MsgBox("Percent Down error (Z) - Must be > 0")
            BC1 = False
        End If

        TestForError = BC1

    End Function


    Public Function SymbolOK() As Boolean
        Dim r As Integer
        Dim n As Integer = F1.SCB2.Items.Count
        r = 0

        Dim BOOL As Boolean = False

        ' Both sides are upper-cased, so "msft" matches "MSFT". The loop keeps going after a
        ' match, and an empty list returns False.
        For r = 0 To n - 1
            If (F1.SCB2.Items(r).toupper = F1.SCB2.Text.ToUpper) Then
                BOOL = True
            End If
        Next

        SymbolOK = BOOL

    End Function

End Module
