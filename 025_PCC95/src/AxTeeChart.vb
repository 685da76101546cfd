' Plain stand-in for the chart ActiveX control the running-data screen hosts (its COM component is
' not to be had here): it takes the designer's settings, keeps the points its series are given and
' the axis ranges, and draws nothing. Only the members Frm_RunData uses are here.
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

        Public Sub Clear()
            Values.Clear()
        End Sub

        Public Sub Add(ByVal AValue As Double, ByVal ALabel As String, ByVal Value As Integer)
            Values.Add(AValue)
        End Sub

        Public Sub AddArray(ByVal ArraySize As Integer, ByVal YArray As Object, ByVal XArray As Object)
            For i As Integer = 0 To ArraySize - 1
                Values.Add(CDbl(YArray(i)))
            Next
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
                SeriesList.Add(New ChartSeries)
            Next
            Axis.Bottom.Owner = Me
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
