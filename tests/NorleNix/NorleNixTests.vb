Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>The shared base: CRC, conversions, the CAN sequence rule, texts and the Modbus TCP client.</summary>
Public Class NorleNixTests

    ''' <summary>
    ''' Calc_CRC works on Common's Shared CRCH and CRCL, so both are set to 255 first. Without that,
    ''' a value left over from an earlier frame would become the start of this one.
    ''' </summary>
    Private Shared Function Crc(ByVal frame() As Byte) As Byte()
        Common.CRCH = 255
        Common.CRCL = 255
        For Each b In frame
            Common.Calc_CRC(b)
        Next
        ' Returned low byte first, the order a Modbus RTU frame carries its CRC, so the pair can
        ' be compared with a frame's last two bytes.
        Return {Common.CRCL, Common.CRCH}
    End Function

    <Fact>
    Public Sub Calc_CRC_GivesTheModbusCrcOfAKnownFrame()
        ' For the read frame 01 03 0000 000A, the expected pair is C5 then CD, that is a CRC of
        ' 0xCDC5 written low byte first.
        Assert.Equal(New Byte() {&HC5, &HCD}, Crc({1, 3, 0, 0, 0, 10}))
        Assert.Equal(New Byte() {&HD5, &HCA}, Crc({1, 3, 0, 1, 0, 1}))
    End Sub

    <Fact>
    Public Sub SignedConversions_ReinterpretTheBits()
        ' Cint16 keeps the 16 bits as they are: 0xFFFF reads as -1, 0x8000 as the lowest Int16,
        ' and 0x7FFF stays the highest; Cuint16 turns -1 back into 65535.
        Assert.Equal(CShort(-1), SharedFun.Cint16(&HFFFFUS))
        Assert.Equal(CShort(-32768), SharedFun.Cint16(&H8000US))
        Assert.Equal(CShort(32767), SharedFun.Cint16(&H7FFFUS))
        Assert.Equal(65535US, SharedFun.Cuint16(-1S))
        ' The 32-bit pair works the same way: 0xFFFFFFFE is -2 and back again.
        Assert.Equal(-2, SharedFun.Cint32(&HFFFFFFFEUI))
        Assert.Equal(4294967294UI, SharedFun.CUint32(-2))
        ' The first argument becomes the high word, so 0x1234 and 0x5678 give 0x12345678.
        Assert.Equal(&H12345678UI, SharedFun.CU16toUInt32(&H1234US, &H5678US))
    End Sub

    <Fact>
    Public Sub GetDoubleNum_RoundsUpOrCuts()
        ' With one decimal, 3.14159 becomes 3.2 when rounded up with 进位 and 3.1 when cut with 截取.
        Assert.Equal("3.2", SharedFun.GetDoubleNum(3.14159, 1, SharedFun.Add_Cut.进位))
        Assert.Equal("3.1", SharedFun.GetDoubleNum(3.14159, 1, SharedFun.Add_Cut.截取))
        ' With no mode given, two decimals give 3.15 rather than 3.14, so the default moves the
        ' last digit up here as 进位 does.
        Assert.Equal("3.15", SharedFun.GetDoubleNum(3.14159, 2))
        ' 2.5 to no decimals gives 3 by default; the next line cuts it to 2.
        Assert.Equal("3", SharedFun.GetDoubleNum(2.5, 0))
        Assert.Equal("2", SharedFun.GetDoubleNum(2.5, 0, SharedFun.Add_Cut.截取))
        ' A negative remainder is never positive, so a negative number is not moved.
        Assert.Equal("-3.1", SharedFun.GetDoubleNum(-3.14159, 1))
    End Sub

    <Fact>
    Public Sub BitSet_SetsAndClearsOneBitOfFifteen()
        ' Setting bit 3 in 1 gives 9 (binary 1001), and clearing bit 3 of 0xFFFF gives 0xFFF7.
        Assert.Equal(9US, SharedFun.BitSet(True, 1, 3))
        Assert.Equal(&HFFF7US, SharedFun.BitSet(False, &HFFFFUS, 3))
        ' An index of 19 gives the same 9 as index 3, so the index wraps at 16 here (19 = 16 + 3).
        Assert.Equal(9US, SharedFun.BitSet(True, 1, 19))
        ' Bit 15 of 0x8000 reads as set, so bits are counted from 0 at the least significant end.
        Assert.True(SharedFun.BitUshortN(&H8000US, 15))
    End Sub

    <Fact>
    Public Sub GetStrByByteNum_CountsChineseAsTwoBytes()
        ' Each Chinese character counts as two bytes: "ab中文" cut at 4 bytes keeps "ab中" (1 + 1 +
        ' 2).
        Assert.Equal("ab中", SharedFun.GetStrByByteNum("ab中文", 4))
        ' At 3 bytes the next character would need bytes 3 and 4, so it is dropped rather than
        ' split.
        Assert.Equal("ab", SharedFun.GetStrByByteNum("ab中文", 3))
        ' With True as the third argument, a short string is padded with spaces up to the byte
        ' count: "ab" plus two spaces.
        Assert.Equal("ab  ", SharedFun.GetStrByByteNum("ab", 4, True))
        Assert.Equal(6, SharedFun.GetStrByteNums("ab中文"))
    End Sub

    ''' <summary>
    ''' Only ID and data0 are set, because CheckData reads the sequence number from data0.
    ''' </summary>
    Private Shared Function Frame(ByVal id As UInteger, ByVal seq As Byte) As CAN.VCI_CAN_OBJ
        Dim f As New CAN.VCI_CAN_OBJ
        f.ID = id
        f.data0 = seq
        Return f
    End Function

    <Fact>
    Public Sub CheckData_KeepsFramesOfTheIdInSequence()
        Dim list As New List(Of CAN.VCI_CAN_OBJ)
        ' Frames of id 0x18030101 with data0 4 then 5 follow on; the frame of id 1 between them is
        ' passed over, so two frames land in list and the check gives True.
        Assert.True(CAN_BOOT.CheckData({Frame(&H18030101, 4), Frame(&H1, 9), Frame(&H18030101, 5)}, &H18030101, list))
        Assert.Equal(2, list.Count)
        ' Sequence 0 followed by 2 leaves a gap, so the check fails.
        Assert.False(CAN_BOOT.CheckData({Frame(&H18030101, 0), Frame(&H18030101, 2)}, &H18030101, New List(Of CAN.VCI_CAN_OBJ)))
        ' A frame list with no frame of the id at all also fails.
        Assert.False(CAN_BOOT.CheckData({Frame(&H1, 0)}, &H18030101, New List(Of CAN.VCI_CAN_OBJ)))
    End Sub

    <Fact>
    Public Sub Info_FollowsTheLanguage()
        ' Language is Shared, so it is saved here and restored in Finally; otherwise later tests
        ' would run in whichever language was set last.
        Dim was = Common.Language
        Try
            Common.Language = Common._Language.简体中文
            Assert.Equal("提示", Mod_Define.Info(Mod_Define.info_Text.提示))
            Common.Language = Common._Language.英文
            Assert.Equal("The communication failure!", Mod_Define.Info(Mod_Define.info_Text.通讯失败))
            ' TW gives the traditional-character form of the same text.
            Common.Language = Common._Language.TW
            Assert.Equal("通訊失敗!", Mod_Define.Info(Mod_Define.info_Text.通讯失败))
        Finally
            Common.Language = was
        End Try
    End Sub

    ''' <summary>
    ''' Polls every 10 ms for up to 5 seconds while the client works in the background. The final
    ''' call reports the state at the deadline, so a condition met during the last sleep still
    ''' counts.
    ''' </summary>
    Private Shared Function WaitFor(ByVal cond As Func(Of Boolean)) As Boolean
        Dim until = Now.AddSeconds(5)
        Do Until cond() OrElse Now > until
            Thread.Sleep(10)
        Loop
        Return cond()
    End Function

    <Fact>
    Public Sub ModbusTCP_ReadsAndWritesRegistersOverALocalListener()
        ' Port 0 lets the system pick a free port, which is read back from LocalEndpoint, so the
        ' tests never clash on a fixed port.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port = CType(listener.LocalEndpoint, IPEndPoint).Port
        Dim client As New ModbusTCP("127.0.0.1", port)
        client.Connect()
        Using peer = listener.AcceptTcpClient(), s = peer.GetStream()
            ' Connected can turn True only after Connect has returned, so it is polled.
            Assert.True(WaitFor(Function() client.Connected))
            ' Read two holding registers from 0x0102.
            client.WriteAsyncData(&H102, 2, 3)
            Dim req(11) As Byte
            ' A read request is 12 bytes: a 7-byte header of transaction, protocol, length and
            ' unit, then function, a two-byte address and a two-byte count.
            Assert.Equal(12, s.Read(req, 0, 12))
            ' The first byte is skipped. The rest fixes transaction low byte 3, protocol 0, length
            ' 6, unit 0, function 3, address 0x0102 and count 2.
            Assert.Equal(New Byte() {3, 0, 0, 0, 6, 0, 3, 1, 2, 0, 2}, req.Skip(1).ToArray())
            ' The reply carries transaction 3 and length 7 (unit, function, byte count and four
            ' data bytes), then function 3, byte count 4 and the data.
            Dim reply() As Byte = {0, 3, 0, 0, 0, 7, 0, 3, 4, &H12, &H34, &H56, &H78}
            s.Write(reply, 0, reply.Length)
            Assert.True(WaitFor(Function() client.ReadSuccess))
            ' ReadData holds only the data bytes that follow the byte count.
            Assert.Equal(New Byte() {&H12, &H34, &H56, &H78}, client.ReadData)
            ' Write two registers: the request carries the byte count and the data.
            client.WriteAsyncData(&H10, 2, 16, {1, 2, 3, 4})
            ' 17 bytes = 7 of header + function 1 + address 2 + count 2 + byte count 1 + 4 data
            ' bytes.
            Dim wreq(16) As Byte
            Dim got = 0
            ' Read can return fewer bytes than asked for, so it is repeated until all 17 have
            ' come.
            Do While got < 17
                got += s.Read(wreq, got, 17 - got)
            Loop
            ' The low length byte, 11, counts from the unit id through the data: 1 + 1 + 2 + 2 + 1
            ' + 4.
            Assert.Equal(11, wreq(5))
            ' From the function code on, the request is function 16, address 0x0010, count 2, byte
            ' count 4 and the data 1, 2, 3, 4.
            Assert.Equal(New Byte() {16, 0, &H10, 0, 2, 4, 1, 2, 3, 4}, wreq.Skip(7).ToArray())
            ' A write reply echoes the function, address and count, with length 6.
            Dim wreply() As Byte = {0, 16, 0, 0, 0, 6, 0, 16, 0, &H10, 0, 2}
            s.Write(wreply, 0, wreply.Length)
            Assert.True(WaitFor(Function() client.ReadSuccess))
            ' For a write, ReadData holds the four bytes after the function code: the echoed
            ' address and count.
            Assert.Equal(New Byte() {0, &H10, 0, 2}, client.ReadData)
        End Using
        client.DisConnect()
        Assert.False(client.Connected)
        listener.Stop()
    End Sub

    <Fact>
    Public Sub ModbusTCP_ReportsABadAddressAndARefusedConnection()
        Dim infos As New List(Of Byte)
        ' A host that cannot be parsed fails at once: Connect returns False and the event reports
        ' info 1.
        Dim bad As New ModbusTCP("not an address", 502)
        AddHandler bad.OnRetrunInfo, Sub(id, fun, info) infos.Add(info)
        Assert.False(bad.Connect())
        Assert.Equal(New Byte() {1}, infos.ToArray())
        ' Starting and then stopping a listener yields a port with nothing listening on it, so the
        ' connection is refused.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        Dim refused As New ModbusTCP("127.0.0.1", port)
        AddHandler refused.OnRetrunInfo, Sub(id, fun, info) infos.Add(info)
        refused.Connect()
        ' This failure is reported after Connect returns, so the test waits for the second report,
        ' which must be info 3.
        Assert.True(WaitFor(Function() infos.Count = 2))
        Assert.Equal(3, infos(1))
        Assert.False(refused.Connected)
    End Sub

    ''' <summary>
    ''' A read of 125 registers, the most function 3 takes, whose reply comes in two segments
    ''' gives all 250 data bytes.
    ''' </summary>
    <Fact>
    Public Sub ModbusTCP_ReadsAFullReplyThatComesInTwoParts()
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim client As New ModbusTCP("127.0.0.1", CType(listener.LocalEndpoint, IPEndPoint).Port)
        client.Connect()
        Using peer = listener.AcceptTcpClient(), s = peer.GetStream()
            Assert.True(WaitFor(Function() client.Connected))
            client.WriteAsyncData(0, 125, 3)
            Dim req(11) As Byte
            Assert.Equal(12, s.Read(req, 0, 12))
            ' 259 bytes = 9 for header, function and byte count, plus 250 data bytes; the length
            ' field 253 counts unit, function, byte count and the 250 bytes.
            Dim reply(258) As Byte
            reply(1) = 3 : reply(5) = 253 : reply(7) = 3 : reply(8) = 250
            For i = 9 To 258
                ' Each data byte is its index And 255, so bytes that are lost, doubled or out of
                ' order change the result.
                reply(i) = CByte(i And &HFF)
            Next
            ' Only the first 100 bytes are sent. After 200 ms ReadSuccess must still be False,
            ' since the reply is not complete.
            s.Write(reply, 0, 100)
            s.Flush()
            Thread.Sleep(200)
            Assert.False(client.ReadSuccess)
            ' The other 159 bytes complete the reply (100 + 159 = 259).
            s.Write(reply, 100, 159)
            Assert.True(WaitFor(Function() client.ReadSuccess))
            Assert.Equal(reply.Skip(9).ToArray(), client.ReadData)
        End Using
        client.DisConnect()
        listener.Stop()
    End Sub

    ''' <summary>
    ''' The controller closes the connection before it answers: the read does not succeed.
    ''' </summary>
    <Fact>
    Public Sub ModbusTCP_AClosedConnectionIsNoReply()
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim client As New ModbusTCP("127.0.0.1", CType(listener.LocalEndpoint, IPEndPoint).Port)
        Dim infos As New List(Of Byte)
        ' The handler may be raised away from the test thread, so the list is locked both where it
        ' is added to and where it is read.
        AddHandler client.OnRetrunInfo, Sub(id, fun, info)
                                            SyncLock infos
                                                infos.Add(info)
                                            End SyncLock
                                        End Sub
        client.Connect()
        ' The Using ends right after the request is read, so the peer closes without ever
        ' replying.
        Using peer = listener.AcceptTcpClient(), s = peer.GetStream()
            Assert.True(WaitFor(Function() client.Connected))
            client.WriteAsyncData(&H102, 2, 3)
            Dim req(11) As Byte
            Assert.Equal(12, s.Read(req, 0, 12))
        End Using
        ' Info 5 is the report the test expects for the closed connection.
        Assert.True(WaitFor(Function()
                                SyncLock infos
                                    Return infos.Contains(5)
                                End SyncLock
                            End Function))
        Assert.False(client.ReadSuccess)
        client.DisConnect()
        listener.Stop()
    End Sub

    ''' <summary>
    ''' A request made again before the reply to the first one came (the caller's wait ran out):
    ''' the late reply is not taken as the answer to it, and the next request is answered.
    ''' </summary>
    <Fact>
    Public Sub ModbusTCP_ALateReplyIsNotTheAnswerToTheNextRequest()
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim client As New ModbusTCP("127.0.0.1", CType(listener.LocalEndpoint, IPEndPoint).Port)
        client.Connect()
        Using peer = listener.AcceptTcpClient(), s = peer.GetStream()
            Assert.True(WaitFor(Function() client.Connected))
            client.WriteAsyncData(&H102, 2, 3)
            Dim req(11) As Byte
            Assert.Equal(12, s.Read(req, 0, 12))
            ' A second request goes out before any reply to the first.
            client.WriteAsyncData(&H200, 1, 3)
            ' The late reply may meet a connection the client has already dropped, so an
            ' IOException from the write is ignored.
            Try
                Dim late() As Byte = {0, 3, 0, 0, 0, 7, 0, 3, 4, &H12, &H34, &H56, &H78}
                s.Write(late, 0, late.Length)
            Catch ex As IO.IOException
            End Try
            ' 300 ms gives the client time to act on any late reply before ReadSuccess is checked.
            Thread.Sleep(300)
            Assert.False(client.ReadSuccess)
        End Using
        ' A second accept: the test expects the client to open a new connection for the request
        ' that follows.
        Using peer = listener.AcceptTcpClient(), s = peer.GetStream()
            Assert.True(WaitFor(Function() client.Connected))
            client.WriteAsyncData(&H200, 1, 3)
            Dim req(11) As Byte
            Assert.Equal(12, s.Read(req, 0, 12))
            ' Transaction 3, length 5 (unit, function, byte count and two data bytes), then byte
            ' count 2 and the data.
            Dim reply() As Byte = {0, 3, 0, 0, 0, 5, 0, 3, 2, &HAB, &HCD}
            s.Write(reply, 0, reply.Length)
            Assert.True(WaitFor(Function() client.ReadSuccess))
            Assert.Equal(New Byte() {&HAB, &HCD}, client.ReadData)
        End Using
        client.DisConnect()
        listener.Stop()
    End Sub

    ''' <summary>
    ''' A live register list (015's monitoring list, refreshed every second) refreshes in place: the
    ''' row scrolled to stays the first shown, the selected row stays, and shows the new value.
    ''' </summary>
    <Fact>
    Public Sub LiveRegisterListKeepsItsPlaceAsItRefreshes()
        Dim contr As New HGM7100N.HGM7100N("HGM7120N", True)
        Using f As New HGM7100N.Frm_LiveRegs With {.ClientSize = New Size(300, 300)}
            f.Show()
            Dim Grid = f.Controls.OfType(Of DataGridView)().First()
            ' Row 40 is scrolled to the top and row 45 selected before one monitored value changes
            ' and the list reloads.
            Grid.FirstDisplayedScrollingRowIndex = 40
            Grid.CurrentCell = Grid.Rows(45).Cells(1)
            Dim Monitor = HGM7100N.Define_7100N.BigConfig_Monitor.ConfigList
            Monitor(5).IndataValue = 777
            f.LoadValues()
            ' DoEvents lets the grid handle pending messages before its scroll position is read.
            Application.DoEvents()
            Assert.Equal(40, Grid.FirstDisplayedScrollingRowIndex)
            Assert.Equal(45, Grid.CurrentCell.RowIndex)
            ' The monitored entries fill the last Monitor.Count rows of the grid, so entry 5 sits
            ' at Rows.Count - Monitor.Count + 5.
            Assert.Equal(777US, Grid.Rows(Grid.Rows.Count - Monitor.Count + 5).Cells(1).Value)
        End Using
    End Sub
End Class
