''' <summary>
''' An IPv4 address in four boxes. Addr1-Addr4 are the four parts (each kept in 0-255) and
''' IpAddress is the same address as "a.b.c.d". IpAddr_ValueChange is raised when the address
''' changes, by the user or by code.
''' </summary>
Public Class IpAddr
    Inherits System.Windows.Forms.UserControl

    Public Event IpAddr_ValueChange As EventHandler

    Private ReadOnly _addr(3) As Long
    Private ReadOnly Boxes(3) As TextBox
    Private _busy As Boolean

    Public Sub New()
        Me.Size = New Size(151, 21)
        For i As Integer = 0 To 3
            Boxes(i) = New TextBox With {.BorderStyle = BorderStyle.None, .MaxLength = 3, .Text = "0",
                                         .TextAlign = HorizontalAlignment.Center, .Bounds = New Rectangle(3 + i * 37, 3, 28, 15)}
            AddHandler Boxes(i).KeyPress, AddressOf Box_KeyPress
            AddHandler Boxes(i).TextChanged, AddressOf Box_TextChanged
            Me.Controls.Add(Boxes(i))
            If i < 3 Then Me.Controls.Add(New Label With {.Text = ".", .AutoSize = False, .Bounds = New Rectangle(31 + i * 37, 3, 9, 15)})
        Next
        Me.BorderStyle = BorderStyle.Fixed3D
    End Sub

    Public Property Addr1() As Long
        Get
            Return _addr(0)
        End Get
        Set(ByVal value As Long)
            SetAddr(0, value)
        End Set
    End Property

    Public Property Addr2() As Long
        Get
            Return _addr(1)
        End Get
        Set(ByVal value As Long)
            SetAddr(1, value)
        End Set
    End Property

    Public Property Addr3() As Long
        Get
            Return _addr(2)
        End Get
        Set(ByVal value As Long)
            SetAddr(2, value)
        End Set
    End Property

    Public Property Addr4() As Long
        Get
            Return _addr(3)
        End Get
        Set(ByVal value As Long)
            SetAddr(3, value)
        End Set
    End Property

    ''' <summary>"a.b.c.d"; a missing or empty part reads as 0, a part above 255 as 255.</summary>
    Public Property IpAddress() As String
        Get
            Return String.Join(".", _addr)
        End Get
        Set(ByVal value As String)
            Dim parts() As String = value.Split("."c)
            Dim changed As Boolean = False
            For i As Integer = 0 To 3
                changed = Store(i, If(i < parts.Length, CLng(Val(parts(i))), 0)) Or changed
            Next
            If changed Then RaiseEvent IpAddr_ValueChange(Me, EventArgs.Empty)
        End Set
    End Property

    Private Sub SetAddr(ByVal i As Integer, ByVal value As Long)
        If Store(i, value) Then RaiseEvent IpAddr_ValueChange(Me, EventArgs.Empty)
    End Sub

    ''' <summary>Keeps one part in 0-255 and shows it; True when it changed.</summary>
    Private Function Store(ByVal i As Integer, ByVal value As Long) As Boolean
        value = Math.Min(255, Math.Max(0, value))
        Dim changed As Boolean = value <> _addr(i)
        _addr(i) = value
        _busy = True
        If Boxes(i).Text <> CStr(value) Then
            Boxes(i).Text = CStr(value)
            Boxes(i).SelectionStart = Boxes(i).TextLength
        End If
        _busy = False
        Return changed
    End Function

    Private Sub Box_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        ' "." jumps to the next box; only digits and editing keys are typed.
        If e.KeyChar = "."c Then
            Me.SelectNextControl(DirectCast(sender, Control), True, True, False, False)
            e.Handled = True
        ElseIf Not Char.IsDigit(e.KeyChar) AndAlso Not Char.IsControl(e.KeyChar) Then
            e.Handled = True
        End If
    End Sub

    Private Sub Box_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        If _busy Then Exit Sub
        Dim box As TextBox = DirectCast(sender, TextBox)
        Dim i As Integer = Array.IndexOf(Boxes, box)
        ' An emptied box stays empty while typing and counts as 0.
        Dim changed As Boolean
        If box.Text = "" Then
            changed = _addr(i) <> 0
            _addr(i) = 0
        Else
            changed = Store(i, CLng(Val(box.Text)))
        End If
        If changed Then RaiseEvent IpAddr_ValueChange(Me, EventArgs.Empty)
    End Sub
End Class
