''' <summary>The control library's jobs: a value field, an address field and the adjust button.</summary>
Public Class ControlTests

    <Fact>
    Public Sub EditConfig_ClampsItsValueAndRaisesTheChangeOnce()
        Dim field As New Global.UserControl.EditConfig_()
        field.CTrackMin = 0
        field.CTrackMax = 200
        Dim changes = 0
        AddHandler field.CValueChange, Sub(s, e) changes += 1
        field.CValue = 1140
        Assert.Equal(200L, field.CValue)
        field.CValue = 200
        Assert.Equal(1, changes)
        field.CTrackMax = 100
        Assert.Equal(200L, field.CValue)
        Assert.Equal(1, changes)
    End Sub

    ''' <summary>A number typed into the box counts before the box has taken it (the tool strip's
    ''' write takes no focus), also once the box was shown its value again unchanged; a read that
    ''' gives the field the value it holds drops a number typed and not written.</summary>
    <Fact>
    Public Sub EditConfig_GivesANumberTypedAndNotYetTaken()
        Dim field As New Global.UserControl.EditConfig_() With {.CTrackMax = 200, .CNumMax = 200, .CValue = 6, .CNTScale = 1}
        Dim Box = field.Controls.OfType(Of NumericUpDown)().Single().Controls.OfType(Of TextBox)().Single()
        Box.Text = "8"
        Assert.Equal(8L, field.CValue)
        Box.Text = "55"
        field.CValue = 8
        Assert.Equal(8L, field.CValue)
        Assert.Equal("8", Box.Text)
    End Sub

    <Fact>
    Public Sub IpAddr_ParsesClampsAndGivesBackTheAddress()
        Dim ip As New Global.UserControl.IpAddr()
        Dim changes = 0
        AddHandler ip.IpAddr_ValueChange, Sub(s, e) changes += 1
        ip.IpAddress = "127.0.999"
        Assert.Equal("127.0.255.0", ip.IpAddress)
        Assert.Equal(255L, ip.Addr3)
        ip.IpAddress = "127.0.255.0"
        Assert.Equal(1, changes)
    End Sub

    <Fact>
    Public Sub MyConAdjust_ButtonRaisesItsClickWithTheControl()
        Dim adjust As New Global.UserControl.MyConAdjust()
        adjust.Name = "Adjust1"
        Dim sender As Object = Nothing
        AddHandler adjust.myButton1_Click, Sub(s, e) sender = s
        adjust.Controls.OfType(Of Button)().Single().PerformClick()
        Assert.Same(adjust, sender)
    End Sub
End Class
