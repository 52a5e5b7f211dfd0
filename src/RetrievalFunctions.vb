Option Explicit On 
Option Strict On

Module RetrievalFunctions
    ''' <summary>
    ''' Every getter reads from this form, so it must be assigned before any of them is called; each
    ''' getter reads only the Text of one control.
    ''' </summary>
    Public F1 As Form1

    ''' <summary>
    ''' Returns the year, or -1 if the box is empty or -2 if outside 1985 to 3000, after telling the
    ''' user; callers must check for negatives.
    ''' </summary>
    Public Function getYearS() As Short
        Dim temp As Int32
        If F1.YCB1.Text = "" Then
            temp = -1
        ElseIf CShort(F1.YCB1.Text) >= 1985 And CShort(F1.YCB1.Text) <= 3000 Then
            temp = CShort(F1.YCB1.Text)
        Else
            temp = -2
        End If

        ' Messages are shown before returning, so a caller receives only the code; a valid year
        ' shows no message.
        If temp = -1 Then
            MsgBox("Select a Start Year.")
        ElseIf temp = -2 Then
            MsgBox("Error: Select a year to start on.")
        End If
        Return CShort(temp)
    End Function

    ''' <summary>
    ''' Same rules as getYearS, applied to YCB2 with finish wording in the messages.
    ''' </summary>
    Public Function getYearF() As Short
        Dim temp As Int32
        If F1.YCB2.Text = "" Then
            temp = -1
        ElseIf CShort(F1.YCB2.Text) >= 1985 And CShort(F1.YCB2.Text) <= 3000 Then
            temp = CShort(F1.YCB2.Text)
        Else
            temp = -2
        End If

        If temp = -1 Then
            MsgBox("Select a Finish Year.")
        ElseIf temp = -2 Then
            MsgBox("Error: Select a Year to finish on.")
        End If
        Return CShort(temp)
    End Function

    Public Function getDayS() As Short
        Dim temp As Int32
        If F1.DCB1.Text = "" Then
            temp = -1
        ElseIf CShort(F1.DCB1.Text) >= 1 And CShort(F1.DCB1.Text) <= 31 Then
            temp = CShort(F1.DCB1.Text)
        Else
            temp = -2
        End If

        If temp = -1 Then
            MsgBox("Select a Start Day")
        ElseIf temp = -2 Then
            MsgBox("Error: Select a Day to start on.")
        End If
        Return CShort(temp)
    End Function

    ''' <summary>
    ''' Returns -1 for an empty box with no message and no range check, so an entered -1 looks the
    ''' same.
    ''' </summary>
    Public Function getYnum() As Integer
        Dim temp As Integer
        If F1.YCB.Text = "" Then
            temp = -1
        Else
            temp = CInt(F1.YCB.Text)
        End If
        Return temp
    End Function

    ''' <summary>
    ''' Like getYnum but for XCB: an empty box gives -1 and non-numeric text throws from CInt.
    ''' </summary>
    Public Function getXnum() As Integer
        Dim temp As Integer
        If F1.XCB.Text = "" Then
            temp = -1
        Else
            temp = CInt(F1.XCB.Text)
        End If
        Return temp
    End Function

    Public Function getZnum() As Double
        If F1.ZCB.Text = "" Then
            Return -1
        Else
            ' As with the other settings, -1 means empty and text that is not a number throws.
            Return CDbl(F1.ZCB.Text)
        End If
    End Function

    ''' <summary>
    ''' Same rules as getDayS, applied to DCB2 for the finishing day.
    ''' </summary>
    Public Function getDayF() As Short
        Dim temp As Int32
        If F1.DCB2.Text = "" Then
            temp = -1
        ElseIf CShort(F1.DCB2.Text) >= 1 And CShort(F1.DCB2.Text) <= 31 Then
            temp = CShort(F1.DCB2.Text)
        Else
            temp = -2
        End If

        If temp = -1 Then
            MsgBox("Select a Finish Day.")
        ElseIf temp = -2 Then
            MsgBox("Error: Select a Day to finish on.")
        End If
        Return CShort(temp)
    End Function
    ''' <summary>
    ''' Returns Integer rather than Short, with the same -1 for empty and -2 for invalid as the
    ''' other start getters.
    ''' </summary>
    Public Function getMonthS() As Integer
        Dim temp As Int32

        If F1.MCB1.Text = "" Then
            temp = -1
        ElseIf F1.MCB1.Text = "1" Or F1.MCB1.Text = "2" Or F1.MCB1.Text = "3" Or F1.MCB1.Text = "4" Or F1.MCB1.Text = "5" Or F1.MCB1.Text = "6" Or F1.MCB1.Text = "7" Or F1.MCB1.Text = "8" Or F1.MCB1.Text = "9" Or F1.MCB1.Text = "10" Or F1.MCB1.Text = "11" Or F1.MCB1.Text = "12" Then
            temp = CInt(F1.MCB1.Text)
        Else
            temp = -2
        End If

        If temp = -1 Then
            MsgBox("Select a Starting Month.")
        ElseIf temp = -2 Then
            MsgBox("Error: Select a month to Start on.")
        End If

        Return temp
    End Function
    ''' <summary>
    ''' Mirrors getMonthS for MCB2; the returned month is not compared with the start month.
    ''' </summary>
    Public Function getMonthF() As Integer
        Dim temp As Int32
        If F1.MCB2.Text = "" Then
            temp = -1
        ElseIf F1.MCB2.Text = "1" Or F1.MCB2.Text = "2" Or F1.MCB2.Text = "3" Or F1.MCB2.Text = "4" Or F1.MCB2.Text = "5" Or F1.MCB2.Text = "6" Or F1.MCB2.Text = "7" Or F1.MCB2.Text = "8" Or F1.MCB2.Text = "9" Or F1.MCB2.Text = "10" Or F1.MCB2.Text = "11" Or F1.MCB2.Text = "12" Then
            temp = CInt(F1.MCB2.Text)
        Else
            temp = -2
        End If

        If temp = -1 Then
            MsgBox("Select a Finishing Month.")
        ElseIf temp = -2 Then
            MsgBox("Error: Select a month to Finish on.")
        End If
        Return temp
    End Function

End Module
