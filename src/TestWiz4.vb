''' <summary>
''' A wizard step dialog that returns its outcome through DialogResult: Continue gives OK, while
''' Cancel and Back both give Cancel. When the dialog is shown modally, setting DialogResult closes
''' it. Each time the form loads or becomes visible again, it is placed so its bottom-right corner
''' sits at point (600, 400).
''' </summary>
Public Class TestWiz4

#Region "Click Events"

    Private Sub ButtonCont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCont.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
#End Region


    ''' <summary>
    ''' For example, a 400x300 form gets left 200 and top 100. A form wider than 600 gets a negative
    ''' left.
    ''' </summary>
    Private Sub TestWiz4_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '**************************************************************************************************
        'Description: Sets the position of the form before showing it. 
        '**************************************************************************************************
        Me.SetBounds(600 - Me.Size.Width, 400 - Me.Size.Height, Me.Size.Width, Me.Size.Height)
    End Sub

    ''' <summary>
    ''' Reapplies the position each time the form is shown again, and selects the Continue button.
    ''' </summary>
    Private Sub TestWiz4_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged

        '**************************************************************************************************
        'Description: Sets the position of the form when visiblity changes 
        '**************************************************************************************************

        If Me.Visible Then
            'Set the form location
            Me.SetBounds(600 - Me.Size.Width, 400 - Me.Size.Height, Me.Size.Width, Me.Size.Height)
            'Set focus to the Next button
            Me.ButtonCont.Select()
        End If

    End Sub


    Private Sub ButtonBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBack.Click
        ' Back returns the same Cancel result as ButtonCancel, so DialogResult alone cannot tell
        ' the caller which of the two was clicked.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
