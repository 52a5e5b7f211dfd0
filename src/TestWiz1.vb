''' <summary>
''' A dialog step that reports the user's choice through DialogResult: continue gives OK, cancel
''' gives Cancel, back gives Retry and Button1 gives Yes, and setting the result closes the form
''' when it is shown modally. On load and each time it becomes visible, the form moves so that its
''' bottom-right corner is at point (600, 400). For a 400 by 300 form, that puts its left edge at
''' 200 and its top at 100. Each time it is shown, the continue button takes focus.
''' </summary>
Public Class TestWiz1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    Private Sub ButtonCont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCont.Click
        Me.DialogResult = DialogResult.OK

    End Sub

    Private Sub ButtonCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub ButtonBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ButtonBack.Click
        Me.DialogResult = DialogResult.Retry
    End Sub

    Private Sub TestWiz1_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible = True Then
            Me.SetBounds(600 - Me.Size.Width, 400 - Me.Size.Height, Me.Size.Width, Me.Size.Height)
            Me.ButtonCont.Select()
        End If
    End Sub

    Private Sub TestWiz1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.SetBounds(600 - Me.Size.Width, 400 - Me.Size.Height, Me.Size.Width, Me.Size.Height)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        DialogResult = DialogResult.Yes
    End Sub
End Class
