' A modal settings form for six trade-log colors and grid lines in a list view, reading and
' writing them on the Form1 instance held in F1. On load it copies F1's current colors into the
' preview controls. Each color button opens ColorDialog1 seeded with the current value. On OK it
' passes the new ARGB value to SqpCFG, stores it on F1 and refreshes the preview. Changes take
' effect as they are made, so the OK, Cancel and Ignore buttons only set DialogResult for the
' caller; F1 must be assigned before the form loads.
Partial Public Class DialogOptions
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Setting DialogResult on a form shown with ShowDialog hides it and returns this value to the
    ''' caller.
    ''' </summary>
    Private Sub ButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    ''' <summary>
    ''' Load and every handler dereference this without a check, so showing the form before
    ''' assigning it raises NullReferenceException.
    ''' </summary>
    Public F1 As Form1
    ''' <summary>
    ''' Colors 1 and 2 are previewed as background swatches with an "R, G, B" label, for example
    ''' "248, 248, 251". Colors 3 to 6 are previewed only as the ForeColor of their controls.
    ''' </summary>
    Private Sub DialogOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim TempC As Color

        TempC = F1.TradeLogColor1
        GColor1.BackColor = F1.TradeLogColor1
        GColor1Label.Text = TempC.R & ", " & TempC.G & ", " & TempC.B

        TempC = F1.TradeLogColor2
        GColor2.BackColor = F1.TradeLogColor2
        GColor2Label.Text = TempC.R & ", " & TempC.G & ", " & TempC.B

        GColor3.ForeColor = F1.TradeLogColor3
        GColor4.ForeColor = F1.TradeLogColor4
        GColor5.ForeColor = F1.TradeLogColor5
        GColor6.ForeColor = F1.TradeLogColor6

    End Sub

    ''' <summary>
    ''' Gives the caller a third outcome, distinct from OK and Cancel.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Me.DialogResult = Windows.Forms.DialogResult.Ignore

    End Sub

    Private Sub GB1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GB1.Click

        Dim chosenColor As Color

        ColorDialog1.Color = F1.TradeLogColor1
        ' FullOpen opens the dialog with the custom-color panel already expanded.
        ColorDialog1.FullOpen = True
        ' If the user cancels the picker, nothing is changed or written.
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            chosenColor = ColorDialog1.Color
            ' ToArgb packs alpha and RGB into one Integer, so the stored value keeps the alpha
            ' channel.
            SqpCFG("TradeLogColor1", chosenColor.ToArgb)
            F1.TradeLogColor1 = chosenColor
            GColor1.BackColor = chosenColor
            GColor1Label.Text = chosenColor.R & ", " & chosenColor.G & ", " & chosenColor.B
        End If

    End Sub

    ''' <summary>
    ''' Same flow as GB1_Click, applied to TradeLogColor2 and its swatch and label.
    ''' </summary>
    Private Sub GB2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GB2.Click

        Dim chosenColor As Color

        ColorDialog1.Color = F1.TradeLogColor2
        ColorDialog1.FullOpen = True
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            chosenColor = ColorDialog1.Color
            SqpCFG("TradeLogColor2", chosenColor.ToArgb)
            F1.TradeLogColor2 = chosenColor
            GColor2.BackColor = chosenColor
            GColor2Label.Text = chosenColor.R & ", " & chosenColor.G & ", " & chosenColor.B

        End If

    End Sub

    ''' <summary>
    ''' Same flow for color 3, which has no label, so only the ForeColor preview is updated.
    ''' </summary>
    Private Sub GB3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GB3.Click

        Dim chosenColor As Color

        ColorDialog1.Color = F1.TradeLogColor3
        ColorDialog1.FullOpen = True
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            chosenColor = ColorDialog1.Color
            SqpCFG("TradeLogColor3", chosenColor.ToArgb)
            F1.TradeLogColor3 = chosenColor
            GColor3.ForeColor = chosenColor

        End If

    End Sub

    Private Sub GB4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GB4.Click

        Dim chosenColor As Color

        ColorDialog1.Color = F1.TradeLogColor4
        ColorDialog1.FullOpen = True
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            chosenColor = ColorDialog1.Color
            SqpCFG("TradeLogColor4", chosenColor.ToArgb)
            F1.TradeLogColor4 = chosenColor
            GColor4.ForeColor = chosenColor

        End If

    End Sub

    Private Sub GB5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GB5.Click

        Dim chosenColor As Color

        ColorDialog1.Color = F1.TradeLogColor5
        ColorDialog1.FullOpen = True
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            chosenColor = ColorDialog1.Color
            SqpCFG("TradeLogColor5", chosenColor.ToArgb)
            F1.TradeLogColor5 = chosenColor
            GColor5.ForeColor = chosenColor

        End If

    End Sub

    Private Sub GB6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GB6.Click

        Dim chosenColor As Color

        ColorDialog1.Color = F1.TradeLogColor6
        ColorDialog1.FullOpen = True
        If ColorDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            chosenColor = ColorDialog1.Color
            SqpCFG("TradeLogColor6", chosenColor.ToArgb)
            F1.TradeLogColor6 = chosenColor
            GColor6.ForeColor = chosenColor

        End If

    End Sub

    ''' <summary>
    ''' Writes each default through SqpCFG, onto F1 and into the preview, in the same order as the
    ''' individual pickers use.
    ''' </summary>
    Private Sub ColorDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorDefault.Click

        Dim TempC As Color

        ' Alpha 255 makes the color fully opaque.
        TempC = Color.FromArgb(255, 248, 248, 251)
        SqpCFG("TradeLogColor1", TempC.ToArgb)
        F1.TradeLogColor1 = TempC
        ' Each component is offset by 4: 248 becomes 252 and 251 becomes 255. A sum above 255
        ' would make Color.FromArgb throw ArgumentException, and these defaults stay within range.
        ' The offset color is not stored through SqpCFG.
        F1.TradeLogColor1b = Color.FromArgb(TempC.R + 4, TempC.G + 4, TempC.B + 4)
        GColor1.BackColor = TempC
        GColor1Label.Text = TempC.R & ", " & TempC.G & ", " & TempC.B

        TempC = Color.FromArgb(255, 251, 248, 248)
        SqpCFG("TradeLogColor2", TempC.ToArgb)
        F1.TradeLogColor2 = TempC
        F1.TradeLogColor2b = Color.FromArgb(TempC.R + 4, TempC.G + 4, TempC.B + 4)
        GColor2.BackColor = TempC
        GColor2Label.Text = TempC.R & ", " & TempC.G & ", " & TempC.B

        TempC = Color.FromArgb(255, 255, 0, 0)
        SqpCFG("TradeLogColor3", TempC.ToArgb)
        F1.TradeLogColor3 = TempC
        GColor3.ForeColor = TempC

        TempC = Color.FromArgb(255, 0, 0, 255)
        SqpCFG("TradeLogColor4", TempC.ToArgb)
        F1.TradeLogColor4 = TempC
        GColor4.ForeColor = TempC

        ' Color.Green is (0, 128, 0), not pure (0, 255, 0).
        TempC = Color.Green
        SqpCFG("TradeLogColor5", TempC.ToArgb)
        F1.TradeLogColor5 = TempC
        GColor5.ForeColor = TempC

        TempC = Color.FromArgb(255, 255, 0, 0)
        SqpCFG("TradeLogColor6", TempC.ToArgb)
        F1.TradeLogColor6 = TempC
        GColor6.ForeColor = TempC


    End Sub

    ''' <summary>
    ''' The setting is stored as the string "TRUE" or "FALSE", while F1.LV.GridLines is changed at
    ''' once. Setting Checked from code also raises this event.
    ''' </summary>
    Private Sub CheckShowGrid_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckShowGrid.CheckedChanged

        If CheckShowGrid.Checked Then
            SqpCFG("SHOWGRIDLINES", "TRUE")
            F1.LV.GridLines = True
        Else
            SqpCFG("SHOWGRIDLINES", "FALSE")
            F1.LV.GridLines = False
        End If

    End Sub
End Class
