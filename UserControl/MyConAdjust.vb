''' <summary>
''' A value row like EditConfig_ (its kinds are EditConfig_.CVType) with the controller's present
''' value beside it (CShow) and a button (CBtnText) that raises myButton1_Click with this control as
''' sender, so the screen sends CTrackValue to the controller.
''' </summary>
Public Class MyConAdjust
    Inherits EditConfig_

    ''' <summary>Raised when the button is clicked; sender is this MyConAdjust.</summary>
    Public Event myButton1_Click As EventHandler

    Private ReadOnly LblShow As New Label With {.AutoSize = False, .TextAlign = ContentAlignment.MiddleRight}
    Private ReadOnly myButton1 As New Button

    Public Sub New()
        Me.Size = New Size(782, 30)
        LblShow.SetBounds(625, 0, 80, 30)
        myButton1.SetBounds(708, 3, 70, 24)
        LblShow.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        myButton1.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Me.Controls.AddRange(New Control() {LblShow, myButton1})
        AddHandler myButton1.Click, Sub(sender As Object, e As EventArgs) RaiseEvent myButton1_Click(Me, e)
    End Sub

    ''' <summary>The raw value to send, the same as CValue (kept inside CTrackMin-CTrackMax).</summary>
    Public Property CTrackValue() As Long
        Get
            Return CValue
        End Get
        Set(ByVal value As Long)
            CValue = value
        End Set
    End Property

    ''' <summary>Readout of the value the controller holds now.</summary>
    Public Property CShow() As String
        Get
            Return LblShow.Text
        End Get
        Set(ByVal value As String)
            LblShow.Text = value
        End Set
    End Property

    Public Property CBtnText() As String
        Get
            Return myButton1.Text
        End Get
        Set(ByVal value As String)
            myButton1.Text = value
        End Set
    End Property
End Class
