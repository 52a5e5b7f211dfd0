Imports System.io
Imports System.Data.OleDb
Imports System.Net.Sockets
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports AxMSChart20Lib

Partial Public Class Form1
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

#End Region

End Class
