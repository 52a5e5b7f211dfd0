' Stand-in for the MSChart ActiveX control (MSChart20Lib and its Windows Forms wrapper
' AxMSChart20Lib), a COM renderer that does not exist off Windows. It keeps what SQP gives it and
' paints the grid's data columns as plain lines scaled to the left axis, with the title: nothing more.
Namespace MSChart20Lib

    Public Enum VtChAxisId
        VtChAxisIdX = 0
        VtChAxisIdY = 1
        VtChAxisIdY2 = 2
    End Enum

    ' Rows and columns count from 1, as in the control.
    Public Class DataGrid
        Friend Data(0, 0) As Double
        Friend Labels(0) As String

        Friend Sub Resize(ByVal Rows As Integer, ByVal Columns As Integer)
            Dim NewData(Rows, Columns) As Double
            For R As Integer = 1 To Math.Min(Rows, Data.GetUpperBound(0))
                For C As Integer = 1 To Math.Min(Columns, Data.GetUpperBound(1))
                    NewData(R, C) = Data(R, C)
                Next
            Next
            Data = NewData
            ReDim Preserve Labels(Rows)
        End Sub

        ''' <summary>
        ''' NullFlag is ignored here, so a point the caller marks as null is stored and drawn as its
        ''' value, where the control leaves such a point out.
        ''' </summary>
        Public Sub SetData(ByVal Row As Integer, ByVal Column As Integer, ByVal DataPoint As Double, ByVal NullFlag As Integer)
            Data(Row, Column) = DataPoint
        End Sub

        ''' <summary>
        ''' LabelIndex is ignored, so each row keeps a single label, where the control keeps one
        ''' label per label level.
        ''' </summary>
        Public Property RowLabel(ByVal Row As Integer, ByVal LabelIndex As Integer) As String
            Get
                Return Labels(Row)
            End Get
            Set(ByVal Value As String)
                Labels(Row) = Value
            End Set
        End Property

        Public Sub InitializeLabels()
            Labels = New String(Data.GetUpperBound(0)) {}
        End Sub

        Public Sub RandomDataFill()
            Dim Rnd As New Random
            For R As Integer = 1 To Data.GetUpperBound(0)
                For C As Integer = 1 To Data.GetUpperBound(1)
                    Data(R, C) = Rnd.NextDouble * 100
                Next
            Next
        End Sub
    End Class

    Public Class VtColor
        Public Red, Green, Blue As Integer

        Public Sub [Set](ByVal R As Integer, ByVal G As Integer, ByVal B As Integer)
            Red = R : Green = G : Blue = B
        End Sub
    End Class

    Public Class Pen
        Public VtColor As New VtColor
    End Class

    Public Class SeriesPosition
        Public Hidden As Boolean
    End Class

    Public Class Series
        Public Position As New SeriesPosition
        Public Pen As New Pen
        Public LegendText As String
    End Class

    Public Class CategoryScale
        Public DivisionsPerTick, DivisionsPerLabel As Integer
    End Class

    Public Class ValueScale
        Public Maximum As Double = 100
        Public Minimum As Double
        Public MajorDivision As Integer
    End Class

    Public Class AxisTitle
        Public Text As String
    End Class

    Public Class Axis
        Public CategoryScale As New CategoryScale
        Public ValueScale As New ValueScale
        Public AxisTitle As New AxisTitle
    End Class

    Public Class Plot
        Private AllSeries As New Dictionary(Of Integer, Series)
        Private Axes As New Dictionary(Of VtChAxisId, Axis)

        Public ReadOnly Property SeriesCollection(ByVal Index As Integer) As Series
            Get
                If Not AllSeries.ContainsKey(Index) Then AllSeries(Index) = New Series
                Return AllSeries(Index)
            End Get
        End Property

        Public ReadOnly Property Axis(ByVal AxisId As VtChAxisId) As Axis
            Get
                If Not Axes.ContainsKey(AxisId) Then Axes(AxisId) = New Axis
                Return Axes(AxisId)
            End Get
        End Property
    End Class

End Namespace

Namespace AxMSChart20Lib

    Public Class AxMSChart
        Inherits Control
        Implements ComponentModel.ISupportInitialize

        Public ContainingControl As ContainerControl
        Public DataSource As Object
        Public OcxState As AxHost.State
        Public ShowLegend As Boolean
        Public TitleText As String
        Public ReadOnly DataGrid As New MSChart20Lib.DataGrid
        Public ReadOnly Plot As New MSChart20Lib.Plot
        Private Rows, Columns As Integer

        Public Property RowCount() As Integer
            Get
                Return Rows
            End Get
            Set(ByVal Value As Integer)
                Rows = Value
                DataGrid.Resize(Rows, Columns)
            End Set
        End Property

        Public Property ColumnCount() As Integer
            Get
                Return Columns
            End Get
            Set(ByVal Value As Integer)
                Columns = Value
                DataGrid.Resize(Rows, Columns)
            End Set
        End Property

        Public Sub BeginInit() Implements ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ComponentModel.ISupportInitialize.EndInit
        End Sub

        ' Each data column is one line across the rows; the left axis gives the vertical scale.
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            ' Only the data lines and the title are painted: series pen colours, hidden series,
            ' ShowLegend, axis titles and row labels are stored but never drawn, unlike the
            ' control; lines alternate black and blue by column.
            Dim Colours() As Color = {Color.Black, Color.Blue}
            Dim Scale As MSChart20Lib.ValueScale = Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdY).ValueScale
            Dim Top As Integer = Font.Height + 8
            Dim High As Integer = Height - Top - 4
            e.Graphics.Clear(Color.White)
            e.Graphics.DrawString(TitleText, Font, Brushes.Black, 4, 4)
            If Rows < 2 Or Scale.Maximum <= Scale.Minimum Then Return
            For C As Integer = 1 To Columns
                Dim Points(Rows - 1) As PointF
                For R As Integer = 1 To Rows
                    Points(R - 1) = New PointF(4 + (R - 1) * (Width - 8) / (Rows - 1), Top + High - CSng((DataGrid.Data(R, C) - Scale.Minimum) / (Scale.Maximum - Scale.Minimum) * High))
                Next
                e.Graphics.DrawLines(New System.Drawing.Pen(Colours((C - 1) Mod Colours.Length)), Points)
            Next
        End Sub

    End Class

End Namespace
