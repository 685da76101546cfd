' Plain stand-in for the chart ActiveX control that 025's running-data screen and 027's oscilloscope
' host (its COM component is not to be had here): it takes the designer's settings, keeps the points
' its series are given and the axis ranges, and draws the active series as lines. Only the members
' the screens use are here.
Namespace AxTeeChart
    Public Class ITChartEvents_OnMouseDownEvent
        Public x As Integer
        Public y As Integer
    End Class

    Public Class ITChartEvents_OnMouseUpEvent
        Public x As Integer
        Public y As Integer
    End Class

    ''' <summary>One curve: whether it shows, its title and its points.</summary>
    Public Class ChartSeries
        Public Property Active As Boolean = True
        Public Property Title As String = ""
        Public ReadOnly Property Marks As New ChartMarks
        Public ReadOnly Property Values As New List(Of Double)
        ''' <summary>The chart that redraws when the points change.</summary>
        Friend Owner As Control

        Public Sub Clear()
            Values.Clear()
            Owner?.Invalidate()
        End Sub

        Public Sub Add(ByVal AValue As Double, ByVal ALabel As String, ByVal Value As Integer)
            Values.Add(AValue)
            Owner?.Invalidate()
        End Sub

        Public Sub AddArray(ByVal ArraySize As Integer, ByVal YArray As Object, ByVal XArray As Object)
            For i As Integer = 0 To ArraySize - 1
                Values.Add(CDbl(YArray(i)))
            Next
            Owner?.Invalidate()
        End Sub
    End Class

    Public Class ChartMarks
        Public Property Visible As Boolean
    End Class

    Public Class ChartLegend
        Public Property Visible As Boolean
    End Class

    ''' <summary>One axis: its range; Scroll moves both ends by Offset.</summary>
    Public Class ChartAxis
        Public Property Minimum As Double
        Public Property Maximum As Double = 100
        ''' <summary>The width in pixels CalcPosPoint maps onto the range.</summary>
        Friend Owner As Control

        Public Sub SetMinMax(ByVal AMin As Double, ByVal AMax As Double)
            Minimum = AMin
            Maximum = AMax
        End Sub

        Public Sub Scroll(ByVal Offset As Double, ByVal CheckLimits As Boolean)
            Minimum += Offset
            Maximum += Offset
        End Sub

        Public Function CalcPosPoint(ByVal Value As Integer) As Double
            Dim W As Integer = If(Owner Is Nothing OrElse Owner.Width <= 0, 1, Owner.Width)
            Return Minimum + Value * (Maximum - Minimum) / W
        End Function
    End Class

    Public Class ChartAxes
        Public ReadOnly Property Left As New ChartAxis
        Public ReadOnly Property Bottom As New ChartAxis
    End Class

    Public Class ChartZoom
        Public Sub Undo()
        End Sub
    End Class

    Public Class AxTChart
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Private ReadOnly SeriesList As New List(Of ChartSeries)

        Public Event OnUndoZoom As EventHandler
        Public Event OnZoom As EventHandler
        Public Shadows Event OnMouseDown(ByVal sender As Object, ByVal e As ITChartEvents_OnMouseDownEvent)
        Public Shadows Event OnMouseUp(ByVal sender As Object, ByVal e As ITChartEvents_OnMouseUpEvent)

        ''' <summary>The screen's ten curves, one a channel combo box.</summary>
        Public Sub New()
            For i As Integer = 0 To 9
                SeriesList.Add(New ChartSeries With {.Owner = Me})
            Next
            Axis.Bottom.Owner = Me
            DoubleBuffered = True
        End Sub

        ''' <summary>Each active series as a line: point i at x = i on the bottom axis, its value on the left axis.</summary>
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim B As ChartAxis = Axis.Bottom, L As ChartAxis = Axis.Left
            If B.Maximum <= B.Minimum OrElse L.Maximum <= L.Minimum Then Exit Sub
            Dim Colors() As Color = {Color.Red, Color.Lime, Color.Yellow, Color.Cyan, Color.Magenta, Color.Orange, Color.White, Color.DodgerBlue, Color.Pink, Color.GreenYellow}
            For s As Integer = 0 To SeriesList.Count - 1
                Dim V As List(Of Double) = SeriesList(s).Values
                If Not SeriesList(s).Active OrElse V.Count = 0 Then Continue For
                Dim Pts(V.Count - 1) As PointF
                For i As Integer = 0 To V.Count - 1
                    Pts(i) = New PointF(CSng((i - B.Minimum) * Width / (B.Maximum - B.Minimum)), CSng(Height - (V(i) - L.Minimum) * Height / (L.Maximum - L.Minimum)))
                Next
                Using P As New Pen(Colors(s Mod Colors.Length), 2)
                    If Pts.Length = 1 Then e.Graphics.DrawEllipse(P, Pts(0).X - 2, Pts(0).Y - 2, 4, 4) Else e.Graphics.DrawLines(P, Pts)
                End Using
            Next
        End Sub

        Public Property OcxState As AxHost.State
        Public ReadOnly Property Axis As New ChartAxes
        Public ReadOnly Property Legend As New ChartLegend
        Public ReadOnly Property Zoom As New ChartZoom

        Public ReadOnly Property SeriesCount As Integer
            Get
                Return SeriesList.Count
            End Get
        End Property

        Public Function Series(ByVal SeriesIndex As Integer) As ChartSeries
            Return SeriesList(SeriesIndex)
        End Function

        Private Sub AxTChart_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseDown
            RaiseEvent OnMouseDown(Me, New ITChartEvents_OnMouseDownEvent With {.x = e.X, .y = e.Y})
        End Sub

        Private Sub AxTChart_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseUp
            RaiseEvent OnMouseUp(Me, New ITChartEvents_OnMouseUpEvent With {.x = e.X, .y = e.Y})
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
