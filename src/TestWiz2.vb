''' <summary>
''' One step of a wizard dialog: Continue, Cancel and Back set DialogResult to OK, Cancel and Retry,
''' so the caller can tell the three apart. On load and each time it becomes visible, the form moves
''' so its bottom-right corner sits at screen point (600, 400), and when shown, Continue takes
''' focus.
''' </summary>
Public Class TestWiz2
    Inherits System.Windows.Forms.Form
    Public StartDate As Date
    Public FinishDate As Date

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

    Private Sub TestWiz2_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Me.Visible = True Then
            ' Left is 600 minus the width and top is 400 minus the height, so a 400 by 300 form
            ' lands at (200, 100).
            Me.SetBounds(600 - Me.Size.Width, 400 - Me.Size.Height, Width, Height)
            ButtonCont.Select()
        End If
    End Sub

    Private Sub TestWiz2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.SetBounds(600 - Me.Size.Width, 400 - Me.Size.Height, Width, Height)
    End Sub

    Private Sub ButtonBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBack.Click
        DialogResult = System.Windows.Forms.DialogResult.Retry
    End Sub
End Class
