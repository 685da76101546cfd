' Stand-in for the USB HID driver and the controller's USB HID device, which are hardware and a
' Windows driver and are not to be had here. The device is the controller stand-in's HID port on
' 127.0.0.1 (port from the HID_STANDIN_PORT variable, 5090 if unset): an output report crosses it
' as two length bytes (high first) and the report, and the device's answer comes back the same way
' as the next input report. With nothing listening there, no device is found.
Imports System.IO
Imports System.Net.Sockets

Public Module HidDevice
    Private Link As TcpClient

    ''' <summary>True when the device is present (plugged in).</summary>
    Public Function Present() As Boolean
        If Link IsNot Nothing AndAlso Link.Connected Then Return True
        Try
            Dim port As Integer = Val(Environment.GetEnvironmentVariable("HID_STANDIN_PORT"))
            Link = New TcpClient("127.0.0.1", If(port > 0, port, 5090)) With {.NoDelay = True}
            Return True
        Catch ex As SocketException
            Link = Nothing
            Return False
        End Try
    End Function

    ''' <summary>Sends Report as one output report; False when there is no device.</summary>
    Public Function WriteReport(ByVal Report() As Byte) As Boolean
        If Not Present() Then Return False
        Try
            Dim frame(Report.Length + 1) As Byte
            frame(0) = CByte(Report.Length >> 8)
            frame(1) = CByte(Report.Length And &HFF)
            Array.Copy(Report, 0, frame, 2, Report.Length)
            Link.GetStream().Write(frame, 0, frame.Length)
            Return True
        Catch ex As IOException
            Link = Nothing
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Waits up to Wait ms for the next input report: Nothing when none came, else its bytes.
    ''' </summary>
    Public Function ReadReport(ByVal Wait As Integer) As Byte()
        If Not Present() Then Return Nothing
        Try
            If Not Link.Client.Poll(Wait * 1000, SelectMode.SelectRead) Then Return Nothing
            Dim s As NetworkStream = Link.GetStream()
            Dim head() As Byte = ReadFull(s, 2)
            Dim report() As Byte = ReadFull(s, head(0) * 256 + head(1))
            Return If(report.Length = 0, Nothing, report)
        Catch ex As IOException
            Link = Nothing
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The way the program's USB_HID modules take a reply: True, with it copied into DataBuf (as
    ''' much as fits), only when a report came whose first byte is Code, the request's rolling code.
    ''' </summary>
    Public Function ReadReply(ByRef DataBuf() As Byte, ByVal Code As Byte) As Boolean
        Dim report() As Byte = ReadReport(300)
        If report Is Nothing OrElse report(0) <> Code Then Return False
        Array.Copy(report, DataBuf, Math.Min(DataBuf.Length, report.Length))
        Return True
    End Function

    Private Function ReadFull(ByVal s As Stream, ByVal count As Integer) As Byte()
        Dim buf(count - 1) As Byte
        Dim got As Integer = 0
        While got < count
            Dim n As Integer = s.Read(buf, got, count - got)
            If n <= 0 Then Throw New IOException("device unplugged")
            got += n
        End While
        Return buf
    End Function
End Module
