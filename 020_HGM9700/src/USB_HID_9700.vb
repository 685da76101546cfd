Imports System.IO
Imports System.Threading.Tasks

''' <summary>
''' The controller's USB HID link (ComStyle 2) through the Linux hidraw device: a request goes out
''' as one 65-byte output report (report ID 0 first), a reply comes back as one input report whose
''' first byte echoes the rolling address (Common.YzCode). The device is the one named by the
''' HGM9700_HID environment variable, else the first /dev/hidraw*.
''' </summary>
Module USB_HID_9700
    Private Const ReportLength As Integer = 64
    Private Dev As FileStream
    Private Pending As Task(Of Integer)
    Private InBuf(ReportLength - 1) As Byte

    Private Function Opened() As Boolean
        If Dev IsNot Nothing Then Return True
        Try
            Dim path As String = Environment.GetEnvironmentVariable("HGM9700_HID")
            If String.IsNullOrEmpty(path) Then
                Dim found() As String = If(Directory.Exists("/dev"), Directory.GetFiles("/dev", "hidraw*"), New String() {})
                If found.Length = 0 Then Return False
                path = found(0)
            End If
            Dev = New FileStream(path, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1, True)
            Pending = Nothing
            Return True
        Catch ex As Exception
            CloseUsb()
            Return False
        End Try
    End Function

    Sub CloseUsb()
        If Dev IsNot Nothing Then Dev.Dispose()
        Dev = Nothing
        Pending = Nothing
    End Sub

    ''' <summary>Sends OutData (at most 64 bytes) as one report: 255 when sent, 0 otherwise.</summary>
    Public Function WriteReport(ByVal OutData() As Byte) As Byte
        If Not Opened() Then Return 0
        Try
            Dim report(ReportLength) As Byte
            System.Buffer.BlockCopy(OutData, 0, report, 1, OutData.Length)
            Dev.Write(report, 0, report.Length)
            Dev.Flush()
            Return 255
        Catch ex As Exception
            CloseUsb()
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Waits up to 300 ms for one report. True, with DataBuf.Length bytes of it copied, only when
    ''' its first byte equals Common.YzCode; a read still running is picked up by the next call.
    ''' </summary>
    Public Function ReadReport(ByRef DataBuf() As Byte) As Boolean
        If Not Opened() Then Return False
        Try
            If Pending Is Nothing Then Pending = Dev.ReadAsync(InBuf, 0, InBuf.Length)
            If Not Pending.Wait(300) Then Return False
            Dim n As Integer = Pending.Result
            Pending = Nothing
            If n = 0 OrElse InBuf(0) <> Common.YzCode Then Return False
            System.Buffer.BlockCopy(InBuf, 0, DataBuf, 0, Math.Min(DataBuf.Length, n))
            Return True
        Catch ex As Exception
            CloseUsb()
            Return False
        End Try
    End Function
End Module
