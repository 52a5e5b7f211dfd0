' Runs the app with this form as its main window; the constructor sets TextChecker, c and
' FileIsSavedAs before building controls, and disposal releases the designer components.
#Region " Code Windows "

Imports System
Imports System.Drawing.Printing
Imports System.Drawing.Design
Imports System.ComponentModel
Imports Microsoft.VisualBasic
Imports System.Math
Imports DateTime = System.DateTime
Imports System.Drawing
Imports System.Drawing.Font
Imports System.Drawing.Pen


#End Region

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment for the clipboard and common dialogs.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(New Form1())
    End Sub

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        TextChecker = 0
        c = New tests()
        FileIsSavedAs = False
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is released only on an explicit Dispose, and may be Nothing.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
