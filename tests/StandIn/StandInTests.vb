Imports System.IO.Ports

''' <summary>
''' The controller stand-in, reached as the program reaches a controller: Modbus RTU frames with
''' NorleNix's CRC over the serial line that stubs/start.sh makes (.ci/run starts it).
''' </summary>
Public Class StandInTests
    ''' <summary>
    ''' Resets Common's Shared CRC registers to 255, then appends the CRC low byte first.
    ''' </summary>
    Private Shared Function WithCrc(ByVal ParamArray frame() As Byte) As Byte()
        Common.CRCH = 255
        Common.CRCL = 255
        For Each b In frame
            Common.Calc_CRC(b)
        Next
        Return frame.Concat({Common.CRCL, Common.CRCH}).ToArray()
    End Function

    ''' <summary>
    ''' Old input is discarded first so a stale reply is not read as this one. Reading stops at
    ''' replyLength bytes or after 2 seconds and returns what came, so no reply gives an empty
    ''' array.
    ''' </summary>
    Private Shared Function Exchange(ByVal com As SerialPort, ByVal frame() As Byte, ByVal replyLength As Integer) As Byte()
        com.DiscardInBuffer()
        com.Write(frame, 0, frame.Length)
        Dim reply(replyLength - 1) As Byte
        Dim got = 0
        Dim until = Now.AddSeconds(2)
        Do While got < replyLength AndAlso Now < until
            If com.BytesToRead > 0 Then got += com.Read(reply, got, replyLength - got) Else Threading.Thread.Sleep(5)
        Loop
        Return reply.Take(got).ToArray()
    End Function

    <Fact>
    Public Sub WrittenRegisterIsReadBackOverTheSerialLine()
        Using com As New SerialPort(Line.StandInPort, 9600, Parity.None, 8, StopBits.One)
            com.Open()
            Dim write = WithCrc(1, 6, 0, &H31, &H12, &H34)
            ' A function 6 write is answered by an echo of the whole 8-byte request.
            Assert.Equal(write, Exchange(com, write, 8))
            ' Reading one register at 0x31 returns byte count 2 and the value just written.
            Assert.Equal(WithCrc(1, 3, 2, &H12, &H34), Exchange(com, WithCrc(1, 3, 0, &H31, 0, 1), 7))
        End Using
    End Sub

    <Fact>
    Public Sub WrongCrcGetsNoReplyAndUnknownFunctionAnException()
        Using com As New SerialPort(Line.StandInPort, 9600, Parity.None, 8, StopBits.One)
            com.Open()
            Dim bad = WithCrc(1, 3, 0, 0, 0, 1)
            ' Flipping every bit of the CRC high byte makes the CRC wrong.
            bad(7) = bad(7) Xor &HFF
            Assert.Empty(Exchange(com, bad, 7))
            ' Function 0x41 comes back as 0x41 Or 0x80 = 0xC1 with exception code 1.
            Assert.Equal(WithCrc(1, &HC1, 1), Exchange(com, WithCrc(1, &H41, 0, 0, 0, 1), 5))
        End Using
    End Sub
End Class
