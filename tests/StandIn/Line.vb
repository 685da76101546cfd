Imports System.IO.Ports

' The tests run one at a time: they share the program's Shared state and the stand-in's line.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Opens NorleNix.Common.COM on the stand-in's serial line, as FrmMain's connect does.</summary>
Public Module Line
    Public Const StandInPort As String = "/dev/ttyUSB9"

    Public Sub UseStandIn()
        If Common.COM Is Nothing OrElse Not Common.COM.IsOpen Then
            Common.COM = New SerialPort(StandInPort, 9600, Parity.None, 8, StopBits.One)
            Common.COM.Open()
        End If
        Common.ComStyle = Common._ComType.COM
        Common.ModAddr = 1
        Common.Com_Err = False
    End Sub

    ''' <summary>Connects NorleNix.Common.TCPClient to the stand-in on 127.0.0.1:502, as FrmMain's TCP/IP connect does.</summary>
    Public Sub UseStandInTcp()
        If Common.TCPClient Is Nothing OrElse Not Common.TCPClient.Connected Then
            Common.TCPClient = New ModbusTCP("127.0.0.1", 502)
            Common.TCPClient.Connect()
            Dim until = Now.AddSeconds(5)
            Do Until Common.TCPClient.Connected OrElse Now > until
                Threading.Thread.Sleep(10)
            Loop
        End If
        Common.ComStyle = Common._ComType.TCP_IP
        Common.ModAddr = 1
        Common.Com_Err = False
    End Sub
End Module
