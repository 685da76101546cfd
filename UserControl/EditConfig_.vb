''' <summary>
''' One parameter row of a settings screen: caption (CName), slider over the raw limits
''' (CTrackMin-CTrackMax), number box over the shown limits (CNumMin-CNumMax, CNumPoint decimals,
''' step CNumIncrement), unit (CUnit) or in its place a view text (CView), and range text (CRange).
''' CValue is the raw register value; the box shows CValue / CNTScale (raw 2300 with CNTScale 10
''' shows 230.0). CValue always stays inside CTrackMin-CTrackMax.
''' </summary>
Public Class EditConfig_
    Inherits System.Windows.Forms.UserControl

    ''' <summary>Kinds the screens name in CViewStyle. Every kind is shown as the same value row.</summary>
    Public Enum CVType
        CView
        CView1
        CView_Delay
        CView_H
        CView_Set
        CViewNormal
        CViewStyle
        CViewTime
        X1_CView
        DView
        BoolBox
        Char5
        Char64
        CEdit
        CIntStyle
        CNum
        CNumBox
        CNumController
        CNumText
        CNumView
        CSecondStyle
        CTime
        CTimeBox
        CtlText
        CV_Integer
        CVNumeric
        CVText
        combo
        cvtNumUpDown
        cvtTrackBar
        EnumValue
        LabelTextBox
        LabelTrackBar
        Num
        NumBox
        SetTime
        [Single]
        Time
        V6Int
        V6Num
        V_Num
        V_Time
        Value
        X
        文本加旋转按钮
    End Enum

    ''' <summary>Raised whenever CValue changes, by the user or by code.</summary>
    Public Event CValueChange As EventHandler

    Private ReadOnly LblName As New Label With {.AutoSize = False, .TextAlign = ContentAlignment.MiddleLeft}
    Private ReadOnly Track As New TrackBar With {.AutoSize = False, .TickStyle = TickStyle.None}
    Private ReadOnly Num As New NumericUpDown
    Private ReadOnly LblUnit As New Label With {.AutoSize = True}
    Private ReadOnly LblRange As New Label With {.AutoSize = True}

    Private _value As Long
    Private _scale As Long = 1
    Private _trackMin As Double = 0
    Private _trackMax As Double = 100
    Private _numMin As Double = 0
    Private _numMax As Double = 100
    Private _numPoint As Double = 0
    Private _numIncrement As Double = 1
    Private _numRightMove As Long
    Private _rangeRightMove As Long
    Private _unit As String = ""
    Private _view As String = "CView"
    Private _style As CVType
    Private _busy As Boolean

    Public Sub New()
        Me.Controls.AddRange(New Control() {LblName, Track, Num, LblUnit, LblRange})
        Me.Size = New Size(675, 29)
        ShowValue()
        DoLayout()
        AddHandler Num.ValueChanged, AddressOf Num_ValueChanged
        AddHandler Track.ValueChanged, AddressOf Track_ValueChanged
        AddHandler Me.Resize, Sub() DoLayout()
    End Sub

    Public Property CName() As String
        Get
            Return LblName.Text
        End Get
        Set(ByVal value As String)
            LblName.Text = value
        End Set
    End Property

    ''' <summary>Raw value, clamped to CTrackMin-CTrackMax. A number typed into the box counts before
    ''' the box has taken it: Mono's box may not count a keystroke as typed once it was shown its value
    ''' again unchanged, and so never takes it.</summary>
    Public Property CValue() As Long
        Get
            Dim Typed As Decimal
            If Decimal.TryParse(Num.Text, Typed) AndAlso Typed <> Num.Value Then Num.Value = Math.Min(Num.Maximum, Math.Max(Num.Minimum, Typed))
            Return _value
        End Get
        Set(ByVal value As Long)
            value = CLng(Math.Min(_trackMax, Math.Max(_trackMin, value)))
            If value = _value Then ShowValue() : Exit Property   ' a number typed and not taken gives way to it
            _value = value
            ShowValue()
            RaiseEvent CValueChange(Me, EventArgs.Empty)
        End Set
    End Property

    ''' <summary>Raw units per shown unit (10 for one decimal).</summary>
    Public Property CNTScale() As Long
        Get
            Return _scale
        End Get
        Set(ByVal value As Long)
            _scale = value
            ShowValue()
        End Set
    End Property

    Public Property CTrackMin() As Double
        Get
            Return _trackMin
        End Get
        Set(ByVal value As Double)
            _trackMin = value
            ShowValue()
        End Set
    End Property

    Public Property CTrackMax() As Double
        Get
            Return _trackMax
        End Get
        Set(ByVal value As Double)
            _trackMax = value
            ShowValue()
        End Set
    End Property

    Public Property CNumMin() As Double
        Get
            Return _numMin
        End Get
        Set(ByVal value As Double)
            _numMin = value
            ShowValue()
        End Set
    End Property

    Public Property CNumMax() As Double
        Get
            Return _numMax
        End Get
        Set(ByVal value As Double)
            _numMax = value
            ShowValue()
        End Set
    End Property

    ''' <summary>Decimals shown in the number box.</summary>
    Public Property CNumPoint() As Double
        Get
            Return _numPoint
        End Get
        Set(ByVal value As Double)
            _numPoint = value
            ShowValue()
        End Set
    End Property

    Public Property CNumIncrement() As Double
        Get
            Return _numIncrement
        End Get
        Set(ByVal value As Double)
            _numIncrement = value
            ShowValue()
        End Set
    End Property

    ''' <summary>Pixels the number box and unit move right (left when negative).</summary>
    Public Property CNumRightMove() As Long
        Get
            Return _numRightMove
        End Get
        Set(ByVal value As Long)
            _numRightMove = value
            DoLayout()
        End Set
    End Property

    ''' <summary>Pixels the range text moves right (left when negative).</summary>
    Public Property CRangeRightMove() As Long
        Get
            Return _rangeRightMove
        End Get
        Set(ByVal value As Long)
            _rangeRightMove = value
            DoLayout()
        End Set
    End Property

    Public Property CUnit() As String
        Get
            Return _unit
        End Get
        Set(ByVal value As String)
            _unit = value
            ShowUnit()
        End Set
    End Property

    Public Property CRange() As String
        Get
            Return LblRange.Text
        End Get
        Set(ByVal value As String)
            LblRange.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Text shown in place of the unit, e.g. "110%(550A)". The designer's placeholder "CView" shows
    ''' the unit.
    ''' </summary>
    Public Property CView() As String
        Get
            Return _view
        End Get
        Set(ByVal value As String)
            _view = value
            ShowUnit()
        End Set
    End Property

    Private Sub ShowUnit()
        LblUnit.Text = If(_view = "CView", _unit, _view)
    End Sub

    Public Property CViewStyle() As CVType
        Get
            Return _style
        End Get
        Set(ByVal value As CVType)
            _style = value
        End Set
    End Property

    ''' <summary>Puts limits and value into the box and slider without echoing back into CValue.</summary>
    Private Sub ShowValue()
        _busy = True
        Num.DecimalPlaces = CInt(_numPoint)
        Num.Increment = CDec(_numIncrement)
        Num.Minimum = CDec(_numMin)
        Num.Maximum = CDec(_numMax)
        Dim Shown As Decimal = Math.Min(Num.Maximum, Math.Max(Num.Minimum, CDec(_value) / _scale))
        Num.Text = Shown.ToString("F" & Num.DecimalPlaces)   ' drops a number typed and not taken: Mono's box would take it
        Num.Value = Shown
        Track.SetRange(CInt(_trackMin), CInt(Math.Max(_trackMin, _trackMax)))
        Track.Value = CInt(Math.Min(Track.Maximum, Math.Max(Track.Minimum, _value)))
        _busy = False
    End Sub

    Private Sub Num_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Not _busy Then CValue = CLng(Math.Round(Num.Value * _scale))
    End Sub

    Private Sub Track_ValueChanged(ByVal sender As Object, ByVal e As EventArgs)
        If Not _busy Then CValue = Track.Value
    End Sub

    Private Sub DoLayout()
        Dim h As Integer = Me.ClientSize.Height
        ' A field sized narrower than the row is its caption and its number box, side by side.
        Dim Narrow As Boolean = Me.ClientSize.Width < 320
        For Each c As Control In {Track, LblUnit, LblRange}
            c.Visible = Not Narrow
        Next
        If Narrow Then
            Dim w As Integer = Math.Min(70, Me.ClientSize.Width \ 2)
            LblName.SetBounds(0, 0, Me.ClientSize.Width - w, h)
            Num.SetBounds(Me.ClientSize.Width - w, Math.Max(0, (h - Num.Height) \ 2), w, Num.Height)
            Return
        End If
        LblName.SetBounds(0, 0, 130, h)
        Track.SetBounds(130, Math.Max(0, (h - 24) \ 2), 180, 24)
        Num.SetBounds(320 + CInt(_numRightMove), Math.Max(0, (h - Num.Height) \ 2), 70, Num.Height)
        LblUnit.Location = New Point(Num.Right + 3, Math.Max(0, (h - LblUnit.Height) \ 2))
        LblRange.Location = New Point(500 + CInt(_rangeRightMove), Math.Max(0, (h - LblRange.Height) \ 2))
    End Sub
End Class
