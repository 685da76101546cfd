Namespace AxTeeChart
    ''' <summary>
    ''' Stand-in for the chart ActiveX control the oscilloscope screen hosts (its COM component is
    ''' not to be had here): an empty control that takes the designer's settings.
    ''' </summary>
    Public Class AxTChart
        Inherits Control
        Implements System.ComponentModel.ISupportInitialize

        Public Property OcxState As AxHost.State

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
