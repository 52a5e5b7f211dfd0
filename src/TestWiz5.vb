''' <summary>
''' A wizard step with three mutually exclusive options and Back, Continue and Cancel buttons; each
''' button reports its choice through DialogResult, which closes the form when it is shown modally.
''' Choosing the first option shows two extra checkboxes, and choosing either other option hides
''' them.
''' </summary>
Public Class TestWiz5
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

    Private Sub TestWiz5_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible = True Then
            ' Places the form so its bottom-right corner sits at (600, 400); a 450×300 form lands
            ' at (150, 100).
            Me.SetBounds(600 - Size.Width, 400 - Me.Size.Height, Size.Width, Me.Size.Height)
            ' Continue gets focus each time the step appears.
            ButtonCont.Select()
        End If
    End Sub

    Private Sub R1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles R3.CheckedChanged, R2.CheckedChanged, R1.CheckedChanged

        ' The sender is matched by vertical position, so R1–R3 must keep distinct Y values.
        ' Unchecking the others re-enters this handler with checked False, which matches no
        ' branch.
        If (sender.location.y = R1.Location.Y) And sender.checked = True Then
            R2.Checked = False
            R3.Checked = False

            MoneyCheck4.Visible = True
            MoneyCheck5.Visible = True
        End If
        If (sender.location.y = R2.Location.Y) And sender.checked = True Then
            R1.Checked = False
            R3.Checked = False

            MoneyCheck4.Visible = False
            MoneyCheck5.Visible = False
        End If
        If (sender.location.y = R3.Location.Y) And sender.checked = True Then
            R1.Checked = False
            R2.Checked = False

            MoneyCheck4.Visible = False
            MoneyCheck5.Visible = False
        End If
    End Sub

    Private Sub ButtonBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBack.Click
        ' Retry stands for going back a step.
        Me.DialogResult = DialogResult.Retry
    End Sub

    Private Sub ButtonCont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCont.Click
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub
End Class
