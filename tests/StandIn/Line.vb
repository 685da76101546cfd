Imports System.IO.Ports

' The tests run one at a time: they share the program's Shared state and the stand-in's line.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
<Assembly: NoScreenLeftOpen>

''' <summary>
''' Each test starts with a plain form as the open screen, as FrmMain has before a node is picked:
''' a screen an earlier test closed must not answer the Enabled toggles of this one.
''' </summary>
<AttributeUsage(AttributeTargets.Assembly Or AttributeTargets.Class Or AttributeTargets.Method)>
Public Class NoScreenLeftOpenAttribute
    Inherits Xunit.Sdk.BeforeAfterTestAttribute

    Public Overrides Sub Before(ByVal methodUnderTest As Reflection.MethodInfo)
        Common.fr = New Form
    End Sub
End Class

''' <summary>Opens NorleNix.Common.COM on the stand-in's serial line, as FrmMain's connect does.</summary>
Public Module Line
    ' stubs/start.sh's defaults, or the same variables it reads.
    Public ReadOnly StandInPort As String = If(Environment.GetEnvironmentVariable("STANDIN_LINK"), "/dev/ttyUSB9")
    Public ReadOnly StandInTcpPort As Integer = If(Val(Environment.GetEnvironmentVariable("STANDIN_PORT")) > 0, Val(Environment.GetEnvironmentVariable("STANDIN_PORT")), 502)
    Public ReadOnly StandInCloud As String = "http://127.0.0.1:" & If(Environment.GetEnvironmentVariable("STANDIN_HTTP"), "5080") & "/"

    Public Sub UseStandIn()
        If Common.COM Is Nothing OrElse Not Common.COM.IsOpen Then
            Common.COM = New SerialPort(StandInPort, 9600, Parity.None, 8, StopBits.One)
            Common.COM.Open()
        End If
        Common.ComStyle = Common._ComType.COM
        Common.ModAddr = 1
        Common.Com_Err = False
        Common.USB_Com = False
    End Sub

    ''' <summary>
    ''' Runs Work while closing each message box it shows, and each form of the Dialogs types;
    ''' returns the boxes' texts and the dialogs' type names, in the order they came.
    ''' </summary>
    Public Function Closing(ByVal Work As Action, ByVal ParamArray Dialogs() As Type) As List(Of String)
        Dim Shown As New List(Of String)
        Using Closer As New Timer With {.Interval = 50}
            AddHandler Closer.Tick, Sub()
                                        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                            If f.GetType().Name = "MessageBoxForm" Then
                                                Shown.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                                f.Close()
                                            ElseIf Dialogs.Contains(f.GetType()) Then
                                                Shown.Add(f.GetType().Name)
                                                f.Close()
                                            End If
                                        Next
                                    End Sub
            Closer.Start()
            Work()
        End Using
        Return Shown
    End Function

    ''' <summary>Connects NorleNix.Common.TCPClient to the stand-in on the stand-in, as FrmMain's TCP/IP connect does.</summary>
    Public Sub UseStandInTcp()
        If Common.TCPClient Is Nothing OrElse Not Common.TCPClient.Connected Then
            Common.TCPClient = New ModbusTCP("127.0.0.1", StandInTcpPort)
            Common.TCPClient.Connect()
            Dim until = Now.AddSeconds(5)
            Do Until Common.TCPClient.Connected OrElse Now > until
                Threading.Thread.Sleep(10)
            Loop
        End If
        Common.ComStyle = Common._ComType.TCP_IP
        Common.ModAddr = 1
        Common.Com_Err = False
        Common.USB_Com = False
    End Sub
End Module
