' Provides the shared plumbing of the configuration tool. It opens the main and second device
' channels (USB HID, serial port, TCP client or cloud relay), frames register reads and writes
' with a CRC-16 over whichever transport is active, and packs the replies into InData at fixed
' offsets. ReadModConfig drives ReadWriteData through a list of register blocks chosen by the type
' code in RealTimeData(170) and the value in RealTimeData(171), and CalcPYAdr places each block so
' that consecutive blocks sit end to end. ReadWriteZiKu moves glyph data to and from the device
' over USB, while WriteZiKu, GetSensorName, CheckZK and NewZK_Write encode, decode and verify text
' that uses those glyphs. The callers share module-level state such as ComStyle, Com_Err,
' Com_Hold, the Tmr_Rxd timeout flag and the CRCH/CRCL pair, so transfers have to run one at a
' time, each waiting in a DoEvents loop.
Imports System.IO.File
Imports System.Data.OleDb
Imports HGM8510
Imports NorleNix
Imports NorleNix.Mod_HTTP
Imports NorleNix.WriteWordAndStr


Module Common

    ''' <summary>
    ''' PDQX sends one of these values as the second byte of its two-byte request to the cloud
    ''' client.
    ''' </summary>
    Public Enum _QXLX 'Read and write configurations
        读配置 = 0
        写配置 = 1
        控制 = 2
    End Enum

    ''' <summary>
    ''' Opens the main channel named by InitValue(2) and records it in ComStyle. "USB" gives 2,
    ''' "TCP/IP" or "TCP/IP/ID" gives 3, "Cloud" gives 4, and any other text is taken as a serial
    ''' port name and gives 1. Each branch first closes the transports it does not use, so at most
    ''' one of COM and TCPClient is left active. It returns True when the channel is in place, and
    ''' False on an exception or while a TCP connect is still pending. An exception sets Com_Err,
    ''' which makes ReadWriteData stop at once until Com_Err is cleared, as a successful OpenCom
    ''' does.
    ''' </summary>
    Public Function OpenCom() As Boolean
        Try
            ' USB needs no handle here. USB_Com is set both in this module and in NorleNix.Common
            ' so that the two copies agree, and ReadWriteZiKu refuses to run while USB_Com is
            ' False.
            If InitValue(2) = "USB" Then
                If COM.IsOpen Then
                    COM.Close()
                End If
                ComStyle = 2
                USB_Com = True
                NorleNix.Common.USB_Com = True

                ' Any TCP client is disconnected and released, so ReadWriteData's TCP checks
                ' cannot find a stale client after a switch to USB.
                If TCPClient IsNot Nothing Then
                    If TCPClient.Connected = True Then
                        TCPClient.DisConnect()
                    End If
                    TCPClient = Nothing
                End If
            ElseIf InitValue(2) = "TCP/IP" Or InitValue(2) = "TCP/IP/ID" Then
                If COM.IsOpen Then
                    COM.Close()
                End If
                ComStyle = 3
                USB_Com = False
                NorleNix.Common.USB_Com = False
                ' A client that is already connected is reused. One that is still connecting makes
                ' the call return False, so repeated calls during a connect do not pile up new
                ' clients. Only an idle, unconnected client is dropped and rebuilt below.
                If TCPClient IsNot Nothing Then
                    If TCPClient.Connected = True Then
                        Com_Err = False
                        Return True
                    ElseIf TCPClient.AsynConnecting = True Then
                        Return False
                    Else
                        TCPClient.DisConnect()
                        TCPClient = Nothing
                    End If
                End If
                Dim IP As String
                ' "TCP/IP/ID" takes the address from NorleNix.Common.MainIP, and plain "TCP/IP"
                ' takes it from IpAddr1; 502 is the standard Modbus TCP port. The outcome of
                ' Connect shows later through TCPClient.Connected, which ReadWriteData tests.
                If InitValue(2) = "TCP/IP/ID" Then
                    IP = NorleNix.Common.MainIP
                Else
                    IP = FrmMain.IpAddr1.IpAddress

                End If
                TCPClient = New NorleNix.ModbusTCP(IP, 502)
                TCPClient.Connect()

            ElseIf InitValue(2) = "Cloud" Then
                ' The cloud branch only closes the serial port and clears both USB flags. It
                ' leaves any TCP client as it is.
                If COM.IsOpen Then
                    COM.Close()
                End If
                ComStyle = 4
                USB_Com = False
                NorleNix.Common.USB_Com = False
            ElseIf ComStyle = _ComType.None Then
                If COM.IsOpen Then
                    COM.Close()
                End If
                If TCPClient IsNot Nothing Then
                    If TCPClient.Connected = True Then
                        TCPClient.DisConnect()
                    End If
                    TCPClient = Nothing
                End If
            Else
                ' Serial branch: any TCP client is dropped first, so that only the serial port
                ' remains.
                If TCPClient IsNot Nothing Then
                    If TCPClient.Connected = True Then
                        TCPClient.DisConnect()
                    End If
                    TCPClient = Nothing
                End If
                ComStyle = 1
                USB_Com = False
                NorleNix.Common.USB_Com = False
                ' An open port with the same name is kept and reported as ready. A closed port
                ' whose last open under that same name failed (Com_Err still set) is not tried
                ' again and returns False without a message. Changing the port name, or clearing
                ' Com_Err, allows a new attempt.
                If COM.IsOpen Then
                    If COM.PortName <> InitValue(2) Then
                        COM.Close()
                    Else
                        Com_Err = False
                        Return True
                    End If
                Else
                    If Com_Err = True And COM.PortName = InitValue(2) Then
                        Return False
                    End If
                End If
                ' Open can throw, for example on a busy or missing port. The Catch then records
                ' Com_Err, which the check above uses to skip the next attempt on the same name.
                COM.PortName = InitValue(2)
                COM.Open()
            End If
            Com_Err = False
            Return True
        Catch ex As System.Exception
            Com_Err = True
            MsgBox(Err.Description, MsgBoxStyle.Exclamation)
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Does what OpenCom does for the second channel, using PortShowSelectItemStr, COMShow and
    ''' TCPClientShow. Unlike OpenCom, TCP always drops any existing client and connects afresh,
    ''' with the address from IpAddr2 or NorleNix.Common.ShowIP.
    ''' </summary>
    Public Function OpenComShow() As Boolean
        Try
            ' The second channel has no USB flag of its own. Only ComStyleShow changes, and any
            ' second TCP client is dropped.
            If PortShowSelectItemStr = "USB" Then
                If COMShow.IsOpen Then
                    COMShow.Close()
                End If

                ComStyleShow = _ComType.Usb
                If TCPClientShow IsNot Nothing Then
                    If TCPClientShow.Connected = True Then
                        TCPClientShow.DisConnect()
                    End If
                    TCPClientShow = Nothing
                End If
            ElseIf PortShowSelectItemStr = "TCP/IP" Or PortShowSelectItemStr = "TCP/IP/ID" Then
                If COMShow.IsOpen Then
                    COMShow.Close()
                End If

                ComStyleShow = 3
                ' Unlike OpenCom, an existing second client is always disconnected and replaced
                ' here, even when it is connected or still connecting.
                If TCPClientShow IsNot Nothing Then
                    TCPClientShow.DisConnect()
                    TCPClientShow = Nothing
                End If
                Dim IP As String
                If PortShowSelectItemStr = "TCP/IP/ID" Then
                    IP = NorleNix.Common.ShowIP
                Else
                    IP = FrmMain.IpAddr2.IpAddress
                End If
                TCPClientShow = New NorleNix.ModbusTCP(IP, 502)
                TCPClientShow.Connect()

            ElseIf ComStyleShow = _ComType.None Then
                If COMShow.IsOpen Then
                    COMShow.Close()
                End If
                If TCPClientShow IsNot Nothing Then
                    If TCPClientShow.Connected = True Then
                        TCPClientShow.DisConnect()
                    End If
                    TCPClientShow = Nothing
                End If
            Else
                If TCPClientShow IsNot Nothing Then
                    If TCPClientShow.Connected = True Then
                        TCPClientShow.DisConnect()
                    End If
                    TCPClientShow = Nothing
                End If
                ComStyleShow = 1
                ' Same port-reuse rule as OpenCom, but it uses Com_ErrShow, so a failure on the
                ' second channel never blocks a retry on the main one.
                If COMShow.IsOpen Then
                    If COMShow.PortName <> PortShowSelectItemStr Then
                        COMShow.Close()
                    Else
                        Com_ErrShow = False
                        Return True
                    End If
                Else
                    If Com_ErrShow = True And COMShow.PortName = PortShowSelectItemStr Then
                        Return False
                    End If
                End If
                COMShow.PortName = PortShowSelectItemStr
                COMShow.Open()
            End If
            Com_ErrShow = False
            Return True
        Catch ex As System.Exception
            Com_ErrShow = True
            MsgBox(Err.Description, MsgBoxStyle.Exclamation)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reinterprets a 16-bit register value as two's-complement signed. 65535 gives -1, 32768 gives
    ''' -32768, and 0 to 32767 pass through unchanged.
    ''' </summary>
    Public Function Cint16(ByVal Data As UInt16) As Int16
        If Data >= 32768 Then
            Return CType(Data - 65536, Int16)
        Else
            Return CType(Data, Int16)
        End If
    End Function

    ''' <summary>
    ''' Inverse of Cint16. -1 gives 65535 and -32768 gives 32768; the sum is formed in a wider
    ''' integer type before the narrowing CType.
    ''' </summary>
    Public Function Cuint16(ByVal Data As Int16) As UInt16
        If Data < 0 Then
            Return CType(65536 + Data, UInt16)
        Else
            Return CType(Data, UInt16)
        End If
    End Function

    ''' <summary>
    ''' 32-bit counterpart of Cuint16. The literal 4294967296 is a Long, so -1 becomes 4294967295
    ''' without overflow.
    ''' </summary>
    Public Function Cuint32(ByVal Data As Int32) As UInt32
        If Data < 0 Then
            Return CType(4294967296 + Data, UInt32)
        Else
            Return CType(Data, UInt32)
        End If
    End Function

    ''' <summary>
    ''' 32-bit counterpart of Cint16. 4294967295 gives -1, and 2147483648 gives -2147483648.
    ''' </summary>
    Public Function Cint32(ByVal Data As UInt32) As Int32
        If Data >= 2147483648 Then
            Return CType(Data - 4294967296, Int32)
        Else
            Return CType(Data, Int32)
        End If
    End Function
    ''' <summary>
    ''' Joins a high and a low register into one signed 32-bit value. Convert.ToUInt32 makes the
    ''' product UInt32, so H16 = &amp;HFFFF and L16 = &amp;HFFFE give 4294967294, which Cint32 turns
    ''' into -2. H16 = 1 with L16 = 0 gives 65536.
    ''' </summary>
    Public Function CU16toInt32(ByVal H16 As UInt16, ByVal L16 As UInt16) As Int32
        Return Cint32(H16 * Convert.ToUInt32(65536) + L16)
    End Function
    ''' <summary>
    ''' Reads the whole configuration image with function 3, block by block in a fixed order. Each
    ''' ReadWriteData call stores its block into InData at the offset CalcPYAdr gives the block's
    ''' start address. Block lengths and optional blocks depend on RealTimeData(170) and
    ''' RealTimeData(171), so both must already hold the device's values. Any failed read stops the
    ''' sequence, and Return Nothing in a Boolean function yields False.
    ''' </summary>
    Public Function ReadModConfig() As Boolean
        Dim result As Boolean = False



        ' Without an open channel nothing is read and False is returned. No error flag is set here
        ' beyond what OpenCom itself sets.
        If (OpenCom() = False) Then
            Return result
        End If

        ' The first block, at 1000, lands at InData(0), and the next blocks follow it end to end.
        ' This is why CalcPYAdr's offsets are running sums of the lengths read here: 1000 with 26
        ' words puts 1100 at 26, and 1100 with 13 words puts 1200 at 39.
        If Not (ReadWriteData(ModAddr, 3, 1000, 26)) Then
            Return Nothing
        End If
        ' ComCmd.WConfig switches the progress bar to a coarse scale from 1 to 15, updated after
        ' fewer blocks. A plain read moves the bar from 10 up toward 99 after almost every block.
        If ComCmd.WConfig = False Then
            FrmMain.ToolStripProgressBar1.Value = 10
        Else
            FrmMain.ToolStripProgressBar1.Value = 1
        End If
        If ReadWriteData(ModAddr, 3, 1100, 13) Then
            If ComCmd.WConfig = False Then
                FrmMain.ToolStripProgressBar1.Value = 15
            End If

        Else
            Return Nothing
        End If

        ' For the 9510, 9520, 9530 and 9540 codes, the 1200 block grows with RealTimeData(171). It
        ' is 44 words at 90 and above, 41 at 87 to 89 and 40 at 86. Lower values and all other
        ' codes read 38. CalcPYAdr reserves the largest size, 44, so 1300 starts at 83 in every
        ' case.
        If (RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540) And RealTimeData(171) >= 90 Then
            If Not (ReadWriteData(ModAddr, 3, 1200, 44)) Then
                Return Nothing
            End If
            If ComCmd.WConfig = False Then
                FrmMain.ToolStripProgressBar1.Value = 20
            End If

        ElseIf (RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540) And RealTimeData(171) >= 87 Then
            If Not (ReadWriteData(ModAddr, 3, 1200, 41)) Then
                Return Nothing
            End If
            If ComCmd.WConfig = False Then
                FrmMain.ToolStripProgressBar1.Value = 20
            End If

        ElseIf (RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540) And RealTimeData(171) >= 86 Then
            If Not (ReadWriteData(ModAddr, 3, 1200, 40)) Then
                Return Nothing
            End If
            If ComCmd.WConfig = False Then
                FrmMain.ToolStripProgressBar1.Value = 20
            End If

        Else
            If Not (ReadWriteData(ModAddr, 3, 1200, 38)) Then
                Return Nothing
            End If
            If ComCmd.WConfig = False Then
                FrmMain.ToolStripProgressBar1.Value = 20
            End If

        End If

        ' 1300 (39 words) fills offsets 83 to 121. 1400 then starts at 122, and its 19 words end
        ' at 140, so the next block starts at 141.
        If Not (ReadWriteData(ModAddr, 3, 1300, 39)) Then
            Return Nothing
        Else
            If ComCmd.WConfig = False Then
                FrmMain.ToolStripProgressBar1.Value = 25
            Else
                FrmMain.ToolStripProgressBar1.Value = 2
            End If

        End If

        If Not (ReadWriteData(ModAddr, 3, 1400, 19)) Then
            Return Nothing
        Else
            If ComCmd.WConfig = False Then
                FrmMain.ToolStripProgressBar1.Value = 30
            End If
        End If

        ' And binds tighter than Or in this condition. Codes 9510, 9520 and 9530 therefore always
        ' take the 8-word read, 9540 takes it only when RealTimeData(171) is 86 or more, and 9560
        ' only at 34 or more. Every other case reads 7 words. Eight words from offset 141 end at
        ' 148, and 149 is where CalcPYAdr starts 1600.
        If RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 And RealTimeData(171) >= 86 Or RealTimeData(170) = 9560 And RealTimeData(171) >= 34 Then
            If Not (ReadWriteData(ModAddr, 3, 1500, 8)) Then
                Return Nothing
            Else
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 35
                Else
                    FrmMain.ToolStripProgressBar1.Value = 3
                End If

            End If
        Else
            If Not (ReadWriteData(ModAddr, 3, 1500, 7)) Then
                Return Nothing
            Else
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 35
                Else
                    FrmMain.ToolStripProgressBar1.Value = 3
                End If

            End If

        End If

        ' 1600 (10 words, offsets 149 to 158), 1700 (107 words, 159 to 265), 1900 (18 words, 266
        ' to 283) and 2000 (227 words, 284 to 510) follow back to back. ReadWriteData splits
        ' blocks longer than one frame, so 2000 goes out as 120 + 107 words over serial or TCP,
        ' and as 93 + 93 + 41 over USB or cloud.
        If Not (ReadWriteData(ModAddr, 3, 1600, 10)) Then
            Return Nothing
        Else
            If ComCmd.WConfig = False Then
                FrmMain.ToolStripProgressBar1.Value = 40
            End If
        End If

        If Not (ReadWriteData(ModAddr, 3, 1700, 107)) Then
            Return Nothing
        Else
            If ComCmd.WConfig = False Then
                FrmMain.ToolStripProgressBar1.Value = 50
            Else
                FrmMain.ToolStripProgressBar1.Value = 4
            End If

        End If


        If Not (ReadWriteData(ModAddr, 3, 1900, 18)) Then
            Return Nothing
        Else
            If ComCmd.WConfig = False Then
                FrmMain.ToolStripProgressBar1.Value = 55
            End If
        End If

        If Not (ReadWriteData(ModAddr, 3, 2000, 227)) Then
            Return Nothing
        Else
            If ComCmd.WConfig = False Then
                FrmMain.ToolStripProgressBar1.Value = 65
            Else
                FrmMain.ToolStripProgressBar1.Value = 5
            End If
        End If

        ' add trims the 2500 block from its full 195 words. add stays 0 (195 words) for 9530 and
        ' 9540 when RealTimeData(171) is 64 or above or is 0, and for 9510 and 9520 when it is
        ' above 63 or is 0. It is 75 (120 words) for 9610, 9620, 9560, 9311, 9321, lower-valued
        ' 9530/9540 and lower-valued 9520. It is 90 (105 words) for lower-valued 9510 and every
        ' other code. Offset 511 plus the full 195 gives 706, the start of 3000.
        Dim add As Int16 = 0

        If RealTimeData(170) = 9610 Or RealTimeData(170) = 9620 Or _
            RealTimeData(170) = 9560 Or RealTimeData(170) = 9311 Or _
            RealTimeData(170) = 9321 Or RealTimeData(170) = 9530 Or _
            RealTimeData(170) = 9540 Then
            add = 75
            If RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
                If RealTimeData(171) >= 64 Or RealTimeData(171) = 0 Then
                    add = 0
                End If
            End If
        ElseIf RealTimeData(170) = 9510 Then
            If RealTimeData(171) > 63 Or RealTimeData(171) = 0 Then
                add = 0
            Else
                add = 90

            End If
        ElseIf RealTimeData(170) = 9520 Then
            If RealTimeData(171) > 63 Or RealTimeData(171) = 0 Then
                add = 0
            Else
                add = 75

            End If
        Else
            add = 90

        End If

        If Not (ReadWriteData(ModAddr, 3, 2500, 195 - add)) Then
            Return Nothing
        Else
            If ComCmd.WConfig = False Then
                FrmMain.ToolStripProgressBar1.Value = 70
            Else
                FrmMain.ToolStripProgressBar1.Value = 6
            End If
        End If

        ' 3000 (186 words, offsets 706 to 891) and the three 10-word blocks at 4000, 4100 and 4200
        ' (892 to 921) are read for every type code.
        If Not (ReadWriteData(ModAddr, 3, 3000, 186)) Then
            Return Nothing
        Else
            If ComCmd.WConfig = False Then
                FrmMain.ToolStripProgressBar1.Value = 75
            Else
                FrmMain.ToolStripProgressBar1.Value = 7
            End If
        End If

        If Not (ReadWriteData(ModAddr, 3, 4000, 10)) Then
            Return Nothing
        Else
            If ComCmd.WConfig = False Then
                FrmMain.ToolStripProgressBar1.Value = 76
            End If
        End If

        If Not (ReadWriteData(ModAddr, 3, 4100, 10)) Then
            Return Nothing
        Else
            If ComCmd.WConfig = False Then
                FrmMain.ToolStripProgressBar1.Value = 77
            End If
        End If

        If Not (ReadWriteData(ModAddr, 3, 4200, 10)) Then
            Return Nothing
        Else
            If ComCmd.WConfig = False Then
                FrmMain.ToolStripProgressBar1.Value = 78
            Else
                FrmMain.ToolStripProgressBar1.Value = 8
            End If
        End If

        ' Visual Basic compares the quoted literals, such as "9510", numerically, just like the
        ' bare numbers in the same test. Inside this group, 1026 is read with 27 words for 9560 at
        ' 30 or above and with 19 otherwise. CalcPYAdr starts 1026 at 922 and 1419 at 949, which
        ' leaves room for the larger size.
        If RealTimeData(170) = "9510" Or RealTimeData(170) = "9520" Or RealTimeData(170) = "9610" Or _
          RealTimeData(170) = "9620" Or RealTimeData(170) = "9560" Or _
          RealTimeData(170) = "9580" Or RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Or _
          RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
            If RealTimeData(170) = "9560" And RealTimeData(171) >= 30 Then
                If Not (ReadWriteData(ModAddr, 3, 1026, 27)) Then
                    Return Nothing
                Else
                    If ComCmd.WConfig = False Then
                        FrmMain.ToolStripProgressBar1.Value = 80
                    End If
                End If
            Else
                If Not (ReadWriteData(ModAddr, 3, 1026, 19)) Then
                    Return Nothing
                Else
                    If ComCmd.WConfig = False Then
                        FrmMain.ToolStripProgressBar1.Value = 80
                    End If
                End If

            End If

            ' 1419 (15 words, offsets 949 to 963) and 1610 (24 words, 964 to 987) follow. 4300
            ' then reads 104 words, or 105 for 9560 at 36 or above, from 988, so 1093 is the first
            ' free slot after it.
            If Not (ReadWriteData(ModAddr, 3, 1419, 15)) Then
                Return Nothing
            Else
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 81
                Else
                    FrmMain.ToolStripProgressBar1.Value = 9
                End If
            End If

            If Not (ReadWriteData(ModAddr, 3, 1610, 24)) Then
                Return Nothing
            Else
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 82
                End If
            End If
            Dim mg_istartaddr As Integer = 104
            If RealTimeData(171) >= 36 And RealTimeData(170) = "9560" Then
                mg_istartaddr = 105
            End If
            If Not (ReadWriteData(ModAddr, 3, 4300, mg_istartaddr)) Then
                Return Nothing
            Else
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 84
                Else
                    FrmMain.ToolStripProgressBar1.Value = 10
                End If
            End If
        End If

        ' Code 9120 reuses start address 1419 with only 6 words. CalcPYAdr sends that case to
        ' 1093, right after the 4300 region, instead of 949. 2227 (90 words) then fills 1099 to
        ' 1188.
        If RealTimeData(170) = 9120 Then
            If Not (ReadWriteData(ModAddr, 3, 1419, 6)) Then
                Return Nothing
            Else
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 96
                End If
            End If
            If Not (ReadWriteData(ModAddr, 3, 2227, 90)) Then
                Return Nothing
            Else
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 99
                End If
            End If
        End If


        ' Blocks for codes 9311 and 9321: 1634 (25 words at 1189) and 1918 (64 words at 1214).
        ' Next comes 4600, with 81 or 60 words by the 75 threshold, at 1278. Then, when
        ' RealTimeData(171) is 13 or more, 5000 (242 words at 1359) and 6000 (34 words at 1601)
        ' follow.
        If RealTimeData(170) = 9311 Or RealTimeData(170) = 9321 Then
            If Not (ReadWriteData(ModAddr, 3, 1634, 25)) Then
                Return Nothing
            Else
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 85
                Else
                    FrmMain.ToolStripProgressBar1.Value = 12
                End If
            End If


            If Not (ReadWriteData(ModAddr, 3, 1918, 64)) Then
                Return Nothing
            Else
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 86
                End If
            End If
            If RealTimeData(171) >= 75 Then
                If Not (ReadWriteData(ModAddr, 3, 4600, 81)) Then
                    Return Nothing
                Else
                    If ComCmd.WConfig = False Then
                        FrmMain.ToolStripProgressBar1.Value = 87
                    End If
                End If

            Else
                If Not (ReadWriteData(ModAddr, 3, 4600, 60)) Then
                    Return Nothing
                Else
                    If ComCmd.WConfig = False Then
                        FrmMain.ToolStripProgressBar1.Value = 87
                    End If
                End If
            End If
            If RealTimeData(171) >= 13 Then
                If Not (ReadWriteData(ModAddr, 3, 5000, 242)) Then
                    Return Nothing
                Else
                    If ComCmd.WConfig = False Then
                        FrmMain.ToolStripProgressBar1.Value = 88
                    End If
                End If
                If Not (ReadWriteData(ModAddr, 3, 6000, 34)) Then
                    Return Nothing
                Else
                    If ComCmd.WConfig = False Then
                        FrmMain.ToolStripProgressBar1.Value = 89
                    End If
                End If
            End If
            ' 7000 and 7438 are two 438-word halves of one 876-word range, stored at 1635 to 2072
            ' and 2073 to 2510 in InData. ReadWriteData splits each half into frames of its own.
            If RealTimeData(171) >= 13 Then
                If Not (ReadWriteData(ModAddr, 3, 7000, 438)) Then
                    Return Nothing
                Else
                    If ComCmd.WConfig = False Then
                        FrmMain.ToolStripProgressBar1.Value = 90
                    End If
                    If Not (ReadWriteData(ModAddr, 3, 7438, 438)) Then
                        Return Nothing
                    Else
                        If ComCmd.WConfig = False Then
                            FrmMain.ToolStripProgressBar1.Value = 91
                        Else
                            FrmMain.ToolStripProgressBar1.Value = 14
                        End If

                    End If

                End If
            End If

        End If


        ' Code 9560 from 25, and the 9510 to 9540 codes from 97, read the same 1918 block that the
        ' 9311/9321 branch reads, into the same slot at 1214.
        If RealTimeData(170) = 9560 And RealTimeData(171) >= 25 Then
            If Not (ReadWriteData(ModAddr, 3, 1918, 64)) Then
                Return Nothing
            Else
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 86
                End If
            End If
        End If

        If (RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540) _
                    AndAlso 97 <= RealTimeData(171) Then
            If Not (ReadWriteData(ModAddr, 3, 1918, 64)) Then
                Return Nothing
            Else
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 86
                End If
            End If
        End If
        ' The 9510 to 9540 codes read 5000 and 6000 into 1359 and 1601 whatever RealTimeData(171)
        ' holds. Only 9530 and 9540 add the 7000/7438 pair below.
        If RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170) = 9530 Or _
            RealTimeData(170) = 9540 Then
            If Not (ReadWriteData(ModAddr, 3, 5000, 242)) Then
                Return Nothing
            Else
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 93
                End If
            End If
        End If
        If RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170) = 9530 Or _
            RealTimeData(170) = 9540 Then
            If Not (ReadWriteData(ModAddr, 3, 6000, 34)) Then
                Return Nothing
            Else
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 95
                End If
            End If
        End If

        ' Only 9530 and 9540 read the 876-word 7000/7438 range here, into 1635 to 2510. The bar
        ' ends at 98, or at 14 on the coarse scale.
        If RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then
            If Not (ReadWriteData(ModAddr, 3, 7000, 438)) Then
                Return Nothing
            Else
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 96
                End If
                If Not (ReadWriteData(ModAddr, 3, 7438, 438)) Then
                    Return Nothing
                Else
                    If ComCmd.WConfig = False Then
                        FrmMain.ToolStripProgressBar1.Value = 98
                    Else
                        FrmMain.ToolStripProgressBar1.Value = 14
                    End If

                End If

            End If
        End If

        ' This check and the next go by the configured model name in InitValue(0), not by
        ' RealTimeData(170). The 1113 block is 5 words from a threshold of 75 and 4 words from 34,
        ' placed at 2511 up to 2515. Below 34 it is not read at all.
        If InitValue(0) = "HGM9510" Or InitValue(0) = "HGM9520" Or InitValue(0) = "HGM9530" Or InitValue(0) = "HGM9540" Then

            If RealTimeData(171) >= 75 Then
                If Not (ReadWriteData(ModAddr, 3, 1113, 5)) Then
                    Return Nothing
                End If
            ElseIf RealTimeData(171) >= 34 Then
                If Not (ReadWriteData(ModAddr, 3, 1113, 4)) Then
                    Return Nothing
                End If
            End If

        End If

        ' For the two CAN model names, the thresholds are 73 for 5 words and 25 for 4 words.
        If InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
            If RealTimeData(171) >= 73 Then
                If Not (ReadWriteData(ModAddr, 3, 1113, 5)) Then
                    Return Nothing
                End If
            ElseIf RealTimeData(171) >= 25 Then
                If Not (ReadWriteData(ModAddr, 3, 1113, 4)) Then
                    Return Nothing
                End If
            End If
        End If

        ' 6800 is read as 100 words for 9311/9321 from 41 and for 9560 above 36, and as 99 words
        ' for the 9510 to 9540 codes from 44. All of these go into 2516 to 2615.
        If (RealTimeData(170) = 9311 Or RealTimeData(170) = 9321) And RealTimeData(171) >= 41 Then
            If Not (ReadWriteData(ModAddr, 3, 6800, 100)) Then
                Return Nothing
            Else
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 91
                End If
            End If
        End If


        If (RealTimeData(170) = 9510 Or RealTimeData(170) = 9520 Or RealTimeData(170) = 9530 Or RealTimeData(170) = 9540) And RealTimeData(171) >= 44 Then
            If Not (ReadWriteData(ModAddr, 3, 6800, 99)) Then
                Return Nothing
            End If
        End If

        If RealTimeData(170) = 9560 And RealTimeData(171) > 36 Then
            If Not (ReadWriteData(ModAddr, 3, 6800, 100)) Then
                Return Nothing
            End If
        End If

        ' Start address 32768 is shared. 9311/9321 at 47 or above read 360 words into 2616 to
        ' 2975, while 9530/9540 at 52 or above read 346 words into 2976 to 3321. CalcPYAdr gives
        ' the two layouts separate ranges in InData.
        If (RealTimeData(170) = 9311 Or RealTimeData(170) = 9321) And RealTimeData(171) >= 47 Then
            If Not (ReadWriteData(ModAddr, 3, 32768, 360)) Then
                Return Nothing
            Else
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 97
                Else
                    FrmMain.ToolStripProgressBar1.Value = 15
                End If
            End If
        End If

        If (RealTimeData(170) = 9530 Or RealTimeData(170) = 9540) And RealTimeData(171) >= 52 Then
            If Not (ReadWriteData(ModAddr, 3, 32768, 346)) Then
                Return Nothing
            Else
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 97
                Else
                    FrmMain.ToolStripProgressBar1.Value = 15
                End If
            End If
        End If

        ' 34048 (434 words) is the last block. Starting at 3322, it ends at 3755, the top index to
        ' which ReadWriteData sizes InData.
        If (RealTimeData(170) = 9311 Or RealTimeData(170) = 9321) And RealTimeData(171) >= 84 Then
            If Not (ReadWriteData(ModAddr, 3, 34048, 434)) Then
                Return Nothing
            Else
                If ComCmd.WConfig = False Then
                    FrmMain.ToolStripProgressBar1.Value = 97
                Else
                    FrmMain.ToolStripProgressBar1.Value = 15
                End If
            End If
        End If

        ' PLC data is read last, and only for a plain configuration read (ComCmd.RConfig): for
        ' 9311/9321 from 12, and for 9510 to 9540 from 26. A failed PLC read makes the whole call
        ' return False.
        If ComCmd.RConfig = True Then
            If (RealTimeData(170) = 9311 Or RealTimeData(170) = 9321) _
                     And RealTimeData(171) >= 12 Then
                If Not ReadPLCData() Then
                    Return Nothing
                End If
            End If

            If (RealTimeData(170) = 9510 Or RealTimeData(170) = 9520) And RealTimeData(171) >= 26 Then
                If Not ReadPLCData() Then
                    Return Nothing
                End If
            End If

            If (RealTimeData(170) = 9530 Or RealTimeData(170) = 9540) And RealTimeData(171) >= 26 Then
                If Not ReadPLCData() Then
                    Return Nothing
                End If
            End If
        End If
        Return True
    End Function

    ''' <summary>
    ''' Sends one request over the transport in ComStyle, framed as address, function, start, count
    ''' and CRC-16. For reads, it stores the returned 16-bit words big-endian into InData at
    ''' CalcPYAdr's offset plus their position inside the block. Function 3 requests longer than one
    ''' frame are split, with StartIndex advancing per frame. The whole call gets three failed
    ''' attempts in total. ByteNum, when given, is the full expected reply length; left at 0, it is
    ''' derived from the function number. Com_Hold is set while the call runs, and ComData_Err
    ''' mirrors the outcome.
    ''' </summary>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0) As Boolean
        ' SndByte holds the 8-byte request: address, function, start high and low, count high and
        ' low, then CRC low and high.
        Dim SndByte(7) As Byte
        Dim RevBuff() As Byte
        Dim DataLengCount As UInt16
        Dim ReadDataNum As UInt16
        Dim i As UShort
        Dim DataOK As Boolean
        Dim TotalCrc As UInt16 = 0
        Dim HPFlag As UInt16
        Dim RetryControl As UInt16
        ' Attempts left for the whole call, shared by all frames. It is set once here and never
        ' restored between frames.
        Dim RetryControl_INTPCX As Byte = 3
        Dim StartIndex As UInt16 = 0
        ' RNUM is the index of the first data byte in a reply; it changes with the function number
        ' below.
        Dim RNUM As Byte = 3
        HPFlag = 0
        ' Any runtime error, such as a failed port write or an index beyond RevBuff, jumps to
        ' CommErrorExit, which reports the current DataOK.
        On Error GoTo CommErrorExit
        Com_Hold = True
        ' Outer loop: one pass per frame of a split read.
        Do
            ' USB replaces the address byte with a rolling sequence number: YzCode wraps from 255
            ' back to 1. A USB frame carries at most 93 words.
            If ComStyle = _ComType.Usb Then
                ReadDataNum = 93
                If YzCode = 255 Then
                    YzCode = 0
                End If
                YzCode += 1
                Addr = YzCode

            ElseIf ComStyle = _ComType.YunMao Then
                If YunMaoID = "" Then
                    Com_Hold = False
                    Return False
                End If
                If TCPYzCode = 250 Then
                    TCPYzCode = 0
                End If
                TCPYzCode += 1
                ReadDataNum = 93

            Else
                ' Serial and TCP frames carry up to 120 words.
                ReadDataNum = 120
            End If



            ' Only function 3 is split. A function 3 read of 250 words over serial becomes frames
            ' of 120, 120 and 10.
            If DataLeng > ReadDataNum And FunNum = 3 Then
                DataLengCount = ReadDataNum
            Else
                DataLengCount = DataLeng
            End If

            ' Inner loop: retries of the current frame.
            Do
                DataOK = False
                If Com_Err = True Then
                    GoTo CommErrorExit
                End If
                ' A TCP client that has lost its connection ends the transfer at once, without
                ' using up attempts.
                If ComStyle = _ComType.Tcp Then
                    If Not TCPClient Is Nothing Then
                        If TCPClient.Connected = False Then
                            GoTo CommErrorExit
                        End If
                    End If
                End If

                ' A read of N words is answered with address, function, byte count, 2N data bytes
                ' and two CRC bytes. So 10 words expect 25 bytes, with data starting at RNUM = 3.
                ' Functions 5 and 6 are answered with an 8-byte echo. RetryControl becomes the
                ' number of data bytes to copy: 2N for reads, 2 for functions 5 and 6.
                If ByteNum = 0 Then
                    If FunNum = 3 Or FunNum = 4 Then        '读
                        ByteNum = DataLengCount * 2 + 5          '高低字节
                        RetryControl = ByteNum - 5
                        RNUM = 3

                    ElseIf FunNum = 5 Then       '只发送、返回同发送
                        ByteNum = 8
                        RetryControl = ByteNum - 6
                        RNUM = 4

                    ElseIf FunNum = 6 Then
                        ByteNum = 8
                        RetryControl = ByteNum - 6
                        RNUM = 3

                    End If
                Else
                    ' A ByteNum given by the caller is taken as the full reply length. Function 12
                    ' has its data at offset 2 with four framing bytes; the other functions have
                    ' it at offset 3 with five.
                    If FunNum = 12 Then      '发送/返回不同
                        RetryControl = ByteNum - 4
                        RNUM = 2
                    Else      '发送/返回不同
                        RetryControl = ByteNum - 5
                        RNUM = 3
                    End If
                End If
                '发送采样命令帧
                If ComStyle <> _ComType.Tcp Then
                    ' TCP builds its own frame inside NorleNix.ModbusTCP, so only the other
                    ' transports get this 8-byte frame. CRCH and CRCL are module-level and are set
                    ' to &HFF before each CRC.
                    ReDim SndByte(7)
                    SndByte(0) = Addr          '地址
                    SndByte(1) = FunNum               '功能号
                    ' The start address includes StartIndex, so the second 120-word frame of a
                    ' read at 2000 asks for address 2120.
                    SndByte(2) = CType((StartAddr + StartIndex) >> 8, Byte)           '起始地址
                    SndByte(3) = CType((StartAddr + StartIndex) And &HFFS, Byte)

                    SndByte(4) = CType(DataLengCount >> 8, Byte)
                    SndByte(5) = CType(DataLengCount And &HFFS, Byte)

                    CRCH = 255
                    CRCL = 255
                    Calc_CRC(SndByte(0))
                    Calc_CRC(SndByte(1))
                    Calc_CRC(SndByte(2))
                    Calc_CRC(SndByte(3))
                    Calc_CRC(SndByte(4))
                    Calc_CRC(SndByte(5))
                    ' The CRC goes low byte first, the same order the receive check compares in.
                    SndByte(6) = CRCL
                    SndByte(7) = CRCH
                End If
                Select Case ComStyle
                    Case _ComType.Usb
                        If ReadDataNum > 93 Then
                            GoTo CommErrorExit
                        End If
                        ' A WriteReport result of 0 counts as a failed send. There are up to five
                        ' attempts, with pauses of 15, 15, 15 and 30 ms, before the call gives up.
                        Dim result As Integer = USB_HID.WriteReport(SndByte)
                        If result = 0 Then
                            Threading.Thread.Sleep(15)
                            result = USB_HID.WriteReport(SndByte)
                            If result = 0 Then
                                Threading.Thread.Sleep(15)
                                result = USB_HID.WriteReport(SndByte)
                                If result = 0 Then
                                    Threading.Thread.Sleep(15)
                                    result = USB_HID.WriteReport(SndByte)

                                    If result = 0 Then
                                        Threading.Thread.Sleep(30)
                                        result = USB_HID.WriteReport(SndByte)
                                        If result = 0 Then
                                            GoTo CommErrorExit
                                        End If
                                    End If
                                End If

                            End If
                        End If
                    Case _ComType.Com
                        ' Stale bytes in both directions are discarded, so the byte count awaited
                        ' below belongs to this request.
                        COM.WriteTimeout = 1000
                        COM.ReadTimeout = 1000
                        COM.DiscardOutBuffer()
                        COM.DiscardInBuffer()

                        COM.Write(SndByte, 0, 8)
                End Select


                '接收采样数据帧
                If ByteNum = 0 Then
                    ' With ByteNum still 0 (a function other than 3 to 6 and no value from the
                    ' caller), no reply is awaited and the call returns DataOK, which is False
                    ' here.
                    Return DataOK
                End If
                ' ByteArr is only the frame handed to the cloud request below.
                Dim ByteArr() As Byte = SndByte

                ' RevBuff is sized to the exact reply length. Tmr_Rxd is a one-shot timeout: 2 s
                ' normally, CloudRequstTimeOut for cloud and 5 s for TCP. Its Tick sets
                ' Tmr_Rxd_Flag, and the wait loops call DoEvents so that the Tick can run.
                ReDim RevBuff(ByteNum - 1)
                Tmr_Rxd_Flag = False
                If ComStyle = _ComType.YunMao Then
                    Tmr_Rxd.Interval = CloudRequstTimeOut
                Else
                    Tmr_Rxd.Interval = 2000
                End If
                Tmr_Rxd.Enabled = True

                Select Case ComStyle
                    Case _ComType.Usb

                        ' ReadReport fills RevBuff in place. The loop ends on a report or on the
                        ' timeout, and on a timeout the checks below judge whatever RevBuff holds.
                        While Tmr_Rxd_Flag = False
                            Application.DoEvents()
                            If USB_HID.ReadReport(RevBuff) Then
                                Exit While
                            End If
                            Threading.Thread.Sleep(5)
                            Application.DoEvents()
                        End While

                        Tmr_Rxd.Enabled = False
                    Case _ComType.Tcp
                        If TCPClient Is Nothing Then
                            GoTo CommErrorExit
                        End If
                        ' The TCP request is sent here, not above. ModbusTCP sets ReadSuccess and
                        ' ReadData when its reply arrives. A timeout costs one of the three
                        ' attempts and repeats the frame through Continue Do.
                        Tmr_Rxd.Interval = 5000
                        TCPClient.WriteAsyncData(StartAddr + StartIndex, DataLengCount, FunNum, Nothing)
                        While Tmr_Rxd_Flag = False
                            If Not TCPClient Is Nothing AndAlso TCPClient.ReadSuccess = True Then
                                RevBuff = TCPClient.ReadData
                                Exit While
                            End If
                            Application.DoEvents()
                        End While
                        If Tmr_Rxd_Flag = True Then
                            RetryControl_INTPCX -= 1
                            If RetryControl_INTPCX <= 0 Then
                                GoTo CommErrorExit
                            Else
                                Continue Do
                            End If
                        End If
                        Tmr_Rxd.Enabled = False

                    Case _ComType.Com
                        ' Waits until exactly ByteNum bytes are buffered. On a timeout, whatever
                        ' is buffered is read, up to ByteNum bytes, and the CRC check decides;
                        ' DiscardInBuffer then drops any surplus.
                        While Tmr_Rxd_Flag = False
                            If (COM.BytesToRead = ByteNum) Then
                                Exit While
                            End If
                            Application.DoEvents()
                        End While
                        Tmr_Rxd.Enabled = False

                        If COM.BytesToRead Then
                            COM.Read(RevBuff, 0, ByteNum)
                        End If
                        COM.DiscardInBuffer()
                    ' Cloud replies come back through Cloud_RetrunData. A short ReadDataBuf is
                    ' padded with ReDim Preserve to ByteNum, so the fixed-position CRC check below
                    ' stays inside the array.
                    Case _ComType.YunMao
                        Request_CloudData(ByteArr, TCPYzCode)
                        Cloud_RetrunData.ReadData_SuccessFlag = False
                        Cloud_RetrunData.Retrun_SuccessFlag = False
                        While Tmr_Rxd_Flag = False
                            If Cloud_RetrunData.Retrun_SuccessFlag = True Then
                                If Cloud_RetrunData.ReadData_SuccessFlag Then
                                    RevBuff = Cloud_RetrunData.ReadDataBuf
                                    If RevBuff.Length < ByteNum Then
                                        ReDim Preserve RevBuff(ByteNum - 1)
                                    End If
                                End If
                                Exit While
                            End If
                            Application.DoEvents()
                        End While
                        Tmr_Rxd.Enabled = False
                End Select

                ' Function 4 replies are screened first. &H84 in byte 1 is the exception reply to
                ' function 4; it sets ErrorFunNumFlag but still returns True, so callers such as
                ' ReadMoudleInfo test the flag. A zero in byte 1 means no reply arrived. With
                ' OtherContr set, that case first uses up attempts and then ends the same way.
                If FunNum = 4 Then
                    ErrorFunNumFlag = False
                    If RevBuff(1) = &H84 Then
                        ErrorFunNumFlag = True
                        Com_Hold = False
                        Return True
                    ElseIf RevBuff(1) = &H0 Then
                        If OtherContr Then
                            RetryControl_INTPCX -= 1
                            If RetryControl_INTPCX > 0 Then
                                Continue Do
                            Else
                                ErrorFunNumFlag = True
                                Com_Hold = False
                                Return True
                            End If

                        Else
                            ErrorFunNumFlag = True
                            Com_Hold = False
                            Return True
                        End If
                    End If
                End If


                ' TCP data is taken without a CRC check here.
                If ComStyle <> _ComType.Tcp Then

                    CRCH = 255
                    CRCL = 255
                    ' The loop stops at ByteNum - 3, so the two CRC bytes themselves stay out of
                    ' the sum.
                    For i = 0 To ByteNum - 3
                        Calc_CRC(RevBuff(i))
                    Next i
                End If
                HPFlag = 0
                ' InData holds 3756 words, enough for the highest block CalcPYAdr places: 34048,
                ' 434 words from 3322, ending at 3755.
                ReDim Preserve InData(3755)

                ' Words are built big-endian, so bytes &H01 and &H2C become 300. TCP data starts
                ' at RevBuff(0); the other transports start at RNUM.
                If ComStyle = _ComType.Tcp Then
                    CalcPYAdr(StartAddr, HPFlag)
                    ' i steps over byte pairs, so i \ 2 is the word index inside the frame. For
                    ' the second frame of a 227-word read at 2000, offset 284 plus StartIndex 120
                    ' puts its first word at InData(404).
                    For i = 0 To RetryControl - 1 Step 2
                        InData(HPFlag + i \ 2 + StartIndex) = RevBuff(i)
                        InData(HPFlag + i \ 2 + StartIndex) = (InData(HPFlag + i \ 2 + StartIndex) << 8) + RevBuff(i + 1)
                    Next i
                    DataOK = True
                Else
                    ' Only a reply whose last two bytes match the CRC of the rest is stored;
                    ' otherwise this frame leaves InData untouched.
                    If (RevBuff(ByteNum - 2) = CRCL) And (RevBuff(ByteNum - 1) = CRCH) Then
                        CalcPYAdr(StartAddr, HPFlag)
                        For i = 0 To RetryControl - 1 Step 2
                            InData(HPFlag + i \ 2 + StartIndex) = RevBuff(i + RNUM)
                            InData(HPFlag + i \ 2 + StartIndex) = (InData(HPFlag + i \ 2 + StartIndex) << 8) + RevBuff(i + RNUM + 1)
                        Next i
                        DataOK = True

                    End If
                End If

                ' A good frame leaves the retry loop. A bad one uses one of the three attempts
                ' shared by the call, then waits 5 ms and sends again.
                If DataOK = True Then
                    Exit Do
                End If
                RetryControl_INTPCX -= 1
                If RetryControl_INTPCX <= 0 Then
                    GoTo CommErrorExit
                End If
                Threading.Thread.Sleep(5)
            Loop

            ' Moves on to the next frame. For 227 words over TCP, StartIndex becomes 120 and
            ' DataLeng 107, which fits in one frame, so the loop ends after it. ByteNum is cleared
            ' so that the next reply length is recomputed.
            If (DataLeng > ReadDataNum) And (FunNum <> 1) And (FunNum <> 5) And (FunNum <> 6) Then
                StartIndex += ReadDataNum
                DataLeng -= ReadDataNum
                ByteNum = 0
                Threading.Thread.Sleep(5)
            Else
                Exit Do
            End If
        Loop


' Every error path arrives here. DataOK reflects the last frame only, and frames already written
' to InData stay there.
CommErrorExit:
        If Not DataOK Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        Return DataOK
    End Function

    ''' <summary>
    ''' Formats bytes as two-digit upper-case hex, each preceded by a space. {1, 171} gives " 01
    ''' AB"; Nothing or an empty array gives an empty string.
    ''' </summary>
    Function ByteArray2HexString(ByVal data() As Byte) As String
        Dim bytestr As String = ""
        Dim bytehex As String = ""
        If data IsNot Nothing AndAlso data.Length > 0 Then
            For Each b As Byte In data
                bytehex = Hex(b)
                If (bytehex.Length = 1) Then
                    bytehex = "0" + bytehex
                End If
                bytestr += " " + bytehex
            Next
        End If
        Return bytestr
    End Function


    ''' <summary>
    ''' Maps a block's start address to its word offset in InData. The offsets are running sums of
    ''' the largest length ReadModConfig reads for each block, in its read order, so blocks sit end
    ''' to end. For example, 2000 is at 284 and holds 227 words, which gives 511 for 2500. Offsets
    ''' are set only while one of the listed read flags is on. Otherwise, and for an address not
    ''' listed, HGM7200_PY keeps the caller's value, which ReadWriteData sets to 0.
    ''' </summary>
    Public Sub CalcPYAdr(ByRef StartAddr As UInt16, ByRef HGM7200_PY As UInt16) '计算采样偏移地址
        If ComCmd.RConfig Or ComCmd.RModeConfig Or ReadSyncFlag Or ReadAIN24Flag Or ReadAIN24Flag Or ReadAIN8Flag Then
            Select Case StartAddr
                ' 0, JianKongAddr and 1000 all map to offset 0, so those reads share the start of
                ' InData.
                Case 0, JianKongAddr, 1000
                    HGM7200_PY = 0
                Case 1100
                    HGM7200_PY = 26
                Case 1200
                    HGM7200_PY = 39
                Case 1300
                    HGM7200_PY = 83
                Case 1400
                    HGM7200_PY = 122
                Case 1500
                    HGM7200_PY = 141
                Case 1600
                    HGM7200_PY = 149
                Case 1700
                    HGM7200_PY = 159
                Case 1900
                    HGM7200_PY = 266
                Case 2000
                    HGM7200_PY = 284
                Case 2500
                    HGM7200_PY = 511
                Case 3000
                    HGM7200_PY = 706
                Case 4000
                    HGM7200_PY = 892
                Case 4100
                    HGM7200_PY = 902
                Case 4200
                    HGM7200_PY = 912
                Case 1026
                    HGM7200_PY = 922
                ' 1419 is read with two layouts: 6 words right after 4300 for code 9120, or 15
                ' words right after 1026 for the other codes.
                Case 1419
                    If RealTimeData(170) = 9120 Then
                        HGM7200_PY = 1093
                    Else
                        HGM7200_PY = 949
                    End If

                Case 1610
                    HGM7200_PY = 964

                Case 4300
                    HGM7200_PY = 988

                Case 2227
                    HGM7200_PY = 1099
                Case 1634
                    HGM7200_PY = 1189
                Case 1918
                    HGM7200_PY = 1214
                Case 4600
                    HGM7200_PY = 1278
                Case 5000
                    HGM7200_PY = 1359
                Case 6000
                    HGM7200_PY = 1601
                Case 7000
                    HGM7200_PY = 1635
                Case 7438
                    HGM7200_PY = 2073
                Case 1113
                    HGM7200_PY = 2511
                Case 6800
                    HGM7200_PY = 2516
                ' 32768 has two placements, so the 9311/9321 layout (360 words from 2616) and the
                ' 9530/9540 layout (346 words from 2976) each keep their own range. 34048 follows
                ' both at 3322.
                Case 32768
                    If RealTimeData(170) = 9530 Or RealTimeData(170) = 9540 Then

                        HGM7200_PY = 2976
                    Else
                        HGM7200_PY = 2616
                    End If
                Case 34048
                    HGM7200_PY = 3322
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Transfers font data over USB with the function codes 9, 10 and 11. Function 9 sends
    ''' StartAddr and the chunk length. Function 10 writes bytes parsed from the hex text in
    ''' ByteNum. Function 11 reads bytes back into readzkList. DataLeng and the chunk size (320 with
    ''' PD_ZK_NewMethod, 104 otherwise) count hex characters, two per byte, and TotalCrc counts the
    ''' characters already handled, so each frame addresses StartAddr + TotalCrc / 2. It returns
    ''' True only after every chunk is acknowledged.
    ''' </summary>
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As Int32, Optional ByVal ByteNum As String = "0") As Boolean
        Dim SndByte(0) As Byte
        Dim RevBuff() As Byte
        Dim ReadDataNum As UInt16
        Dim DataLengCount As UInt16

        Dim ReadLeng As UInt16
        Dim i As UInt16
        Dim DataOK As Boolean
        Dim TotalCrc As UInt32
        Dim HPFlag As UInt16
        Dim INTPCX As UInt16
        Dim RetryControl As Byte
        Dim RetryControl_INTPCX As Byte
        ReadLeng = 0
        RetryControl = 3
        RetryControl_INTPCX = 3
        INTPCX = 0
        TotalCrc = 0
        Dim DataLengtemp As Int32 = DataLeng
        ReDim RevBuff(9)
        ' Font transfers run only over USB. On any other transport the function returns the
        ' initial False without touching Com_Hold.
        If USB_Com = False Then
            ReadWriteZiKu = DataOK
            Exit Function
        End If
        On Error GoTo CommErrorExit
        Com_Hold = True


        Do
            ' Each chunk gets its own three resends, unlike the single budget shared by a whole
            ' ReadWriteData call.
            RetryControl_INTPCX = 3

            ' During a picture write, the bar moves by 1 per chunk and wraps from 97 back to 2.
            If ComCmd.WritePicture Then
                If FrmMain.ToolStripProgressBar1.Value < 97 Then
                    FrmMain.ToolStripProgressBar1.Value += 1
                Else
                    FrmMain.ToolStripProgressBar1.Value = 2
                End If
            End If

            ' The address byte is replaced by the rolling YzCode, the same counter ReadWriteData's
            ' USB path uses.
            If YzCode = 255 Then
                YzCode = 0
            End If
            YzCode += 1
            Addr = YzCode

            If PD_ZK_NewMethod Then
                ReadDataNum = 320
            Else
                ReadDataNum = 104
            End If

            ' Worked example for function 10, old method, with DataLeng 250. Chunks of 104, 104
            ' and 42 characters write 52, 52 and 21 bytes at StartAddr, StartAddr + 52 and
            ' StartAddr + 104.
            If DataLeng > ReadDataNum Then
                DataLengCount = ReadDataNum
            Else
                DataLengCount = DataLeng
            End If
            Do
                DataOK = False
                If Com_Err = True Then
                    GoTo CommErrorExit
                End If

                ' Function 9 frame: address, function, StartAddr as four bytes high first, the
                ' chunk length as two bytes, then CRC low and high, ten bytes in all.
                If FunNum = 9 Then
                    ReDim SndByte(9)
                    SndByte(0) = Addr
                    SndByte(1) = FunNum
                    SndByte(2) = CType(StartAddr >> 24, Byte)
                    SndByte(3) = CType((StartAddr >> 16) And &HFFS, Byte)
                    SndByte(4) = CType((StartAddr >> 8) And &HFFS, Byte)
                    SndByte(5) = CType((StartAddr) And &HFFS, Byte)
                    SndByte(6) = CType(DataLengCount >> 8, Byte)
                    SndByte(7) = CType(DataLengCount And &HFFS, Byte)

                    CRCH = 255
                    CRCL = 255

                    For i = 0 To 7
                        Calc_CRC(SndByte(i))
                    Next
                    SndByte(8) = CRCL
                    SndByte(9) = CRCH
                ElseIf FunNum = 10 Then
                    ' Function 10 frame: seven header bytes, with byte 6 holding the byte count,
                    ' then DataLengCount / 2 data bytes parsed from two hex digits each, then the
                    ' CRC. A 104-character chunk gives a 61-byte frame.
                    ReDim SndByte(7 + DataLengCount / 2 + 1)
                    SndByte(0) = Addr
                    SndByte(1) = FunNum
                    SndByte(2) = CType((StartAddr + TotalCrc / 2) >> 24, Byte)
                    SndByte(3) = CType(((StartAddr + TotalCrc / 2) >> 16) And &HFFS, Byte)
                    SndByte(4) = CType(((StartAddr + TotalCrc / 2) >> 8) And &HFFS, Byte)
                    SndByte(5) = CType((StartAddr + TotalCrc / 2) And &HFFS, Byte)
                    SndByte(6) = DataLengCount / 2
                    If DataLengCount = 0 Then
                        SndByte(7) = "&h" & ByteNum.Substring(2 * TotalCrc, 2)
                    Else
                        If DataLengCount / 2 >= 1 Then
                            For i = 0 To DataLengCount / 2 - 1
                                ' The hex digits for byte i of this chunk start at character 2 * i
                                ' + TotalCrc of ByteNum.
                                SndByte(7 + i) = "&h" & ByteNum.Substring(2 * i + TotalCrc, 2)
                            Next
                        End If
                    End If
                    CRCH = 255
                    CRCL = 255
                    For i = 0 To 6 + DataLengCount / 2
                        Calc_CRC(SndByte(i))
                    Next
                    SndByte(7 + DataLengCount / 2) = CRCL
                    SndByte(8 + DataLengCount / 2) = CRCH
                ElseIf FunNum = 11 Then
                    ' Function 11 frame: the same 32-bit address and byte count as function 10,
                    ' but no payload, nine bytes in all.
                    ReDim SndByte(8)
                    SndByte(0) = Addr
                    SndByte(1) = FunNum
                    SndByte(2) = CType((StartAddr + TotalCrc / 2) >> 24, Byte)
                    SndByte(3) = CType(((StartAddr + TotalCrc / 2) >> 16) And &HFFS, Byte)
                    SndByte(4) = CType(((StartAddr + TotalCrc / 2) >> 8) And &HFFS, Byte)
                    SndByte(5) = CType((StartAddr + TotalCrc / 2) And &HFFS, Byte)
                    SndByte(6) = DataLengCount / 2

                    CRCH = 255
                    CRCL = 255
                    For i = 0 To 6
                        Calc_CRC(SndByte(i))
                    Next
                    SndByte(7) = CRCL
                    SndByte(8) = CRCH
                End If
                If USB_Com = True Then
                    If USB_HID.WriteReport(SndByte) = 0 Then
                        GoTo CommErrorExit
                    End If
                End If

                ' Replies to functions 10 and 11 are sized like a function 10 frame: header,
                ' DataLengCount / 2 bytes, then CRC. Other functions expect ten bytes.
                If FunNum = 10 Or FunNum = 11 Then
                    ReDim RevBuff(7 + DataLengCount / 2 + 1)
                Else
                    ReDim RevBuff(9)
                End If

                Tmr_Rxd_Flag = False
                Tmr_Rxd.Interval = 2000
                Tmr_Rxd.Enabled = True
                While Tmr_Rxd_Flag = False
                    Application.DoEvents()
                    If USB_HID.ReadReport(RevBuff) Then
                        Exit While
                    End If
                    If Tmr_Rxd_Flag = True Then
                        Exit While
                    End If

                    Application.DoEvents()
                End While
                Tmr_Rxd.Enabled = False
                ' New-method checks. A read (11) must pass the CRC, after which its payload from
                ' byte 7 up to the CRC is appended to readzkList. A bad CRC resends the same chunk
                ' up to three more times. Any other function must answer with 2, &H55 and &HAA in
                ' bytes 6 to 8, or the transfer stops.
                If PD_ZK_NewMethod() = True Then
                    If FunNum = 11 Then
                        CRCH = 255
                        CRCL = 255
                        For i = 0 To RevBuff.Length - 3
                            Calc_CRC(RevBuff(i))
                        Next
                        If RevBuff(RevBuff.Length - 2) = CRCL And RevBuff(RevBuff.Length - 1) = CRCH Then
                            For i = 7 To RevBuff.Length - 3
                                readzkList.Add(RevBuff(i))
                            Next

                            Exit Do
                        Else
                            If RetryControl_INTPCX > 0 Then
                                RetryControl_INTPCX -= 1
                            Else
                                GoTo CommErrorExit
                            End If
                        End If
                    Else
                        If Not (RevBuff(6) = 2 And RevBuff(7) = &H55 And RevBuff(8) = &HAA) Then
                            GoTo CommErrorExit
                        End If
                        Exit Do
                    End If
                Else
                    ' Old method: code 9560 above 36 uses the same three-byte acknowledgement as
                    ' the new method, and other codes take the function-code test below. Function
                    ' 11 data is not collected on this path.
                    If RealTimeData(170) = 9560 And RealTimeData(171) > 36 Then
                        If Not (RevBuff(6) = 2 And RevBuff(7) = &H55 And RevBuff(8) = &HAA) Then
                            GoTo CommErrorExit
                        End If
                    Else
                        ' No reply (the buffer stays zero) or an exception reply (&H80 Or the
                        ' function code, &H8A for function 10) stops the transfer.
                        If RevBuff(1) <> FunNum Then
                            GoTo CommErrorExit
                        End If
                    End If
                    Exit Do
                End If
            Loop
            ' Font-table writes advance the bar by 5 per chunk, wrapping to 2 near the top.
            ' NowWriteZK is cleared when the call ends, on success or failure.
            If NowWriteZK Then
                If FrmMain.ToolStripProgressBar1.Value < 97 Then
                    FrmMain.ToolStripProgressBar1.Value += 5
                Else
                    FrmMain.ToolStripProgressBar1.Value = 2
                End If

            End If
            ' Moves on to the next chunk. TotalCrc counts hex characters, so the device address
            ' moves by half of each step.
            If DataLeng > ReadDataNum Then
                TotalCrc += ReadDataNum
                DataLeng -= ReadDataNum
            Else
                Exit Do
            End If
            System.Threading.Thread.Sleep(2)
        Loop
        ' DataOK becomes True only after the last chunk, because every error jump lands past this
        ' assignment.
        DataOK = True
CommErrorExit:

        If Not DataOK Then
            ComData_Err = True
            ComData_Err = True
        Else
            ComData_Err = False
            ComData_Err = False
        End If
        Com_Hold = False
        NowWriteZK = False
        Return DataOK
    End Function

    ''' <summary>
    ''' One-shot receive timeout shared by ReadWriteData and ReadWriteZiKu. The wait loops set
    ''' Interval and Enabled, and the first Tick raises Tmr_Rxd_Flag and stops the timer.
    ''' </summary>
    Public WithEvents Tmr_Rxd As New Timer
    Public Sub Tmr_Rxd_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Tick
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub
    ''' <summary>
    ''' Feeds one byte into the running CRC held in CRCH:CRCL. This is the reflected CRC-16 with
    ''' polynomial &amp;HA001 used by Modbus: XOR the byte into the low half, then shift right eight
    ''' times, XORing &amp;HA001 after each shift that drops out a 1. Callers set both halves to
    ''' &amp;HFF before the first byte.
    ''' </summary>
    Public Sub Calc_CRC(ByVal Va As Byte)
        Dim i As Integer

        CRCL = CRCL Xor Va

        For i = 0 To 7
            If (CRCL And 1) = 1 Then
                ShiftR(CRCH, CRCL)
                CRCH = CRCH Xor &HA0S
                CRCL = CRCL Xor &H1S
            Else
                ShiftR(CRCH, CRCL)
            End If

        Next i
    End Sub
    ''' <summary>
    ''' Shifts the 16-bit pair VH:VL right by one bit, carrying bit 0 of VH into bit 7 of VL.
    ''' &amp;H01 and &amp;H02 become &amp;H00 and &amp;H81.
    ''' </summary>
    Public Sub ShiftR(ByRef VH As Byte, ByRef VL As Byte)
        VL \= 2
        If (VH And 1) = 1 Then
            VL = VL Or &H80S
        End If


        VH \= 2
    End Sub
    ''' <summary>
    ''' Picks a message text by the language setting: 0 gives the _C table, 2 the _TW table and any
    ''' other value the _E table.
    ''' </summary>
    Public Function Info(ByVal inftxt As ParaSet.info_Text) As String
        If InitValue(1) = 0 Then
            Return ParaSet.info_Text_C(inftxt)
        ElseIf InitValue(1) = 2 Then
            Return ParaSet.info_Text_TW(inftxt)
        Else
            Return ParaSet.info_Text_E(inftxt)
        End If
    End Function

    ''' <summary>
    ''' Replaces the four-bit field at bit c of a with b and keeps every other bit. a = &amp;H1234,
    ''' b = 5 and c = 4 give &amp;H1254. A b above 15 carries into the bits above the field.
    ''' </summary>
    Public Function ValueSet(ByVal a As UInt16, ByVal b As UInt16, ByVal c As UInt16) As UInt16
        Dim t As UInt16 = &HF

        t = Not t

        Return ((((a >> (c And &HF)) And t) + b) << (c And &HF)) + (a Mod (2 ^ c))
    End Function

    ''' <summary>
    ''' Sets (Checked) or clears bit b And 15 of a. a = 5 and b = 1, set, give 7; a = 5 and b = 0,
    ''' cleared, give 4.
    ''' </summary>
    Public Function BitSet(ByVal Checked As Boolean, ByVal a As UInt16, ByVal b As UInt16) As UInt16
        Return IIf(Checked, a Or (CType(1, UInt16) << (b And &HFS)), a And (Not (CType(1, UInt16) << (b And &HFS))))
    End Function

    ''' <summary>
    ''' Shows the closed or open switch image for plain bit bit1 of BitData(Bit).
    ''' </summary>
    Public Sub DigitalDisplayN(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub
    ''' <summary>
    ''' Lights the LED image for bit number Bit, numbered as BitState numbers it.
    ''' </summary>
    Public Sub LedDisplay(ByRef Pbox As PictureBox, ByVal Bit As UInt16)
        If BitState(Bit) Then
            Pbox.Image = My.Resources.Resources.LED亮
        Else
            Pbox.Image = My.Resources.Resources.ULight
        End If
    End Sub
    ''' <summary>
    ''' Bit numbering with the two bytes of each word swapped. Bit D lives in word D \ 16, and
    ''' positions 0 to 7 map to the high byte while 8 to 15 map to the low byte. D = 19 tests bit 11
    ''' of word 1; D = 26 tests bit 2 of word 1.
    ''' </summary>
    Public Function BitState(ByVal D As UInt16) As Boolean
        If (D Mod 16) < 8 Then
            Return IIf(((BitData(D \ 16) >> ((D Mod 16) + 8)) And &H1S) = 1, True, False)
        Else
            Return IIf(((BitData(D \ 16) >> ((D Mod 16) - 8)) And &H1S) = 1, True, False)
        End If
    End Function

    ''' <summary>
    ''' Same as LedDisplayN1, but with the green image for the off state.
    ''' </summary>
    Public Sub LedDisplayN(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub
    ''' <summary>
    ''' Black on/off image pair for plain bit bit1 of BitData(Bit).
    ''' </summary>
    Public Sub LedDisplayN2(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)

        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.BlackL
        Else
            Pbox.Image = My.Resources.ULightBlack
        End If

    End Sub
    Public Sub LedDisplayN1(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) Then
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.ULight
        End If

    End Sub
    ''' <summary>
    ''' Plain bit test with no byte swap: bit d1 And 15 of BitData(D).
    ''' </summary>
    Public Function BitDataN(ByVal D As UInt16, ByVal d1 As UInt16) As Boolean

        Return IIf(((BitData(D) >> (d1 And &HF)) And &H1S) = 1, True, False)
    End Function

    ''' <summary>
    ''' Turns an event record's type num and code Num1 into display text. Types 0 and 4 use built-in
    ''' text in the languages selected by InitValue(1) values 0, 2 and 1. Types 1, 2, 3 and 5 map
    ''' the code to an action index for GetActionName, or for codes 9311/9321 past a threshold, for
    ''' GetActionName_MIO14. An unknown code gives an empty string for type 0 and a single space for
    ''' type 4 and any other type.
    ''' </summary>
    Public Function EventLogName(ByVal num As Byte, ByVal Num1 As Byte) As String
        Dim eventname As String = ""
        Select Case num
            Case 0
                If InitValue(1) = 0 Then
                    Select Case Num1
                        Case 0
                            eventname = "手动开机"
                        Case 1
                            eventname = "手动停机"
                        Case 2
                            eventname = "自动停机"
                        Case 3
                            eventname = "远端不带载开机"
                        Case 4
                            eventname = "远端带载开机"
                        Case 5
                            eventname = "输入口市电异常开机"
                        Case 6
                            eventname = "市电异常开机"
                        Case 7
                            eventname = "调度不带载开机"
                        Case 8
                            eventname = "调度带载开机"
                        Case 9
                            eventname = "需求开机"
                        Case 10
                            eventname = "孤岛开机"
                        Case 20
                            eventname = "母排合闸"
                        Case 21
                            eventname = "母排分闸"
                        Case 22
                            eventname = "模块上电"
                    End Select
                ElseIf InitValue(1) = 2 Then
                    Select Case Num1
                        Case 0
                            eventname = "手動開機"
                        Case 1
                            eventname = "手動停機"
                        Case 2
                            eventname = "自動停機"
                        Case 3
                            eventname = "遠端不帶載開機"
                        Case 4
                            eventname = "遠端帶載開機"
                        Case 5
                            eventname = "輸入口市電异常開機"
                        Case 6
                            eventname = "市電异常開機"
                        Case 7
                            eventname = "調度不帶載開機"
                        Case 8
                            eventname = "調度帶載開機"
                        Case 9
                            eventname = "需求開機"
                        Case 10
                            eventname = "孤島開機"
                        Case 20
                            eventname = "母排合閘"
                        Case 21
                            eventname = "母排分閘"
                        Case 22
                            eventname = "模塊上電"
                    End Select
                ElseIf InitValue(1) = 1 Then
                    Select Case Num1
                        Case 0
                            eventname = "Manual Start"
                        Case 1
                            eventname = "Manual Stop"
                        Case 2
                            eventname = "Auto Stop"
                        Case 3
                            eventname = "Remote Start(Off Load)"
                        Case 4
                            eventname = "Remote Start(On Load)"
                        Case 5
                            eventname = "Aux Mains Fail Start"
                        Case 6
                            eventname = "Mains Fail Start"
                        Case 7
                            eventname = "Scheduled Run Off Load"
                        Case 8
                            eventname = "Scheduled Run On Load"
                        Case 9
                            eventname = "Demand Start"
                        Case 10
                            eventname = "Island Start"
                        Case 20
                            eventname = "Bus on Load"
                        Case 21
                            eventname = "Bus off Load"
                        Case 22
                            eventname = "Module Power Up"
                    End Select
                End If

            ' Type 1: codes from 200 move into the 800 range (205 gives action 805), and lower
            ' codes into the range from 16 (5 gives 21). For 9311/9321, codes from 216 index the
            ' MIO14 table from 0.
            Case 1
                If (RealTimeData(170) = 9311 Or RealTimeData(170) = 9321) And Num1 >= 216 Then
                    Return GetActionName_MIO14(Num1 - 216)
                Else
                    If Num1 >= 200 Then
                        Return GetActionName(800 + (Num1 - 200))
                    Else
                        Return GetActionName(16 + Num1)
                    End If
                End If
            ' Type 2: for 9311/9321, codes 64 to 69 give MIO14 entries 128 to 133, and codes from
            ' 70 give entries from 136. Other codes give action 192 + Num1.
            Case 2
                If (RealTimeData(170) = 9311 Or RealTimeData(170) = 9321) And Num1 >= 70 Then
                    Return GetActionName_MIO14(136 + (Num1 - 70))
                ElseIf (RealTimeData(170) = 9311 Or RealTimeData(170) = 9321) And Num1 >= 64 Then
                    Return GetActionName_MIO14(128 + (Num1 - 64))
                Else
                    Return GetActionName(192 + Num1)
                End If
            ' Types 3 and 5 share the action range 256 + Num1.
            Case 3

                Return GetActionName(256 + Num1)
            ' Type 4 has texts only for codes 0 to 2 on 9311/9321; everything else stays a single
            ' space.
            Case 4
                eventname = " "
                If InitValue(1) = 0 Then
                    If (RealTimeData(170) = 9311 Or RealTimeData(170) = 9321) Then
                        Select Case Num1
                            Case 0
                                eventname = "战斗模式有效"
                            Case 1
                                eventname = "战斗模式无效"
                            Case 2
                                eventname = "再生成功"
                        End Select
                    End If
                ElseIf InitValue(1) = 2 Then
                    If (RealTimeData(170) = 9311 Or RealTimeData(170) = 9321) Then
                        Select Case Num1
                            Case 0
                                eventname = "戰鬥模式有效"
                            Case 1
                                eventname = "戰鬥模式無效"
                            Case 2
                                eventname = "再生成功"
                        End Select
                    End If
                ElseIf InitValue(1) = 1 Then
                    If (RealTimeData(170) = 9311 Or RealTimeData(170) = 9321) Then
                        Select Case Num1
                            Case 0
                                eventname = "Inhibit Validity"
                            Case 1
                                eventname = "Inhibit Invalidity"
                            Case 2
                                eventname = "Regeneration Success"
                        End Select
                    End If
                End If
            Case 5
                Return GetActionName(256 + Num1)

            Case Else
                eventname = " "
        End Select
        Return eventname
    End Function
    ''' <summary>
    ''' Mains event text for codes 0 to 11, in the language selected by InitValue(1). Any other code
    ''' or language value gives an empty string.
    ''' </summary>
    Public Function EventMainName(ByVal Num1 As Byte) As String
        Dim eventname As String = ""
        If InitValue(1) = 0 Then
            Select Case Num1
                Case 0
                    eventname = "市电正常"
                Case 1
                    eventname = "市电异常"
                Case 2
                    eventname = "市电过频"
                Case 3
                    eventname = "市电过压"
                Case 4
                    eventname = "市电过流"
                Case 5
                    eventname = "市电欠频"
                Case 6
                    eventname = "市电欠压"
                Case 7
                    eventname = "市电相序错误"
                Case 8
                    eventname = "市电缺相"
                Case 9
                    eventname = "市电过功率"
                Case 10
                    eventname = "市电频率变化"
                Case 11
                    eventname = "市电矢量漂移"
            End Select
        ElseIf InitValue(1) = 2 Then
            Select Case Num1
                Case 0
                    eventname = "市電正常"
                Case 1
                    eventname = "市電异常"
                Case 2
                    eventname = "市電過頻"
                Case 3
                    eventname = "市電過壓"
                Case 4
                    eventname = "市電過流"
                Case 5
                    eventname = "市電欠頻"
                Case 6
                    eventname = "市電欠壓"
                Case 7
                    eventname = "市電相序錯誤"
                Case 8
                    eventname = "市電缺相"
                Case 9
                    eventname = "市電過功率"
                Case 10
                    eventname = "市電頻率變化"
                Case 11
                    eventname = "市電矢量漂移"
            End Select
        ElseIf InitValue(1) = 1 Then
            Select Case Num1
                Case 0
                    eventname = "Mains OK"
                Case 1
                    eventname = "Mains Abnormal"
                Case 2
                    eventname = "Mains Over Freq"
                Case 3
                    eventname = "Mains Over Voltage"
                Case 4
                    eventname = "Mains Over Current"
                Case 5
                    eventname = "Mains Under Freq"
                Case 6
                    eventname = "Mains Under Voltage"
                Case 7
                    eventname = "Mains Phase Seq Wrong"
                Case 8
                    eventname = "Mains Loss of Phase"
                Case 9
                    eventname = "Mains Over Power "
                Case 10
                    eventname = "Mains ROCOF"
                Case 11
                    eventname = "Mains Vector Shift"
            End Select
        End If
        Return eventname
    End Function


    Public Sub ReadWords()
        Dim pathname As String
        Dim ChrNum, LastChrNum As Int16
        Dim ChrIndex As Byte
        Dim j As Byte
        Dim Mark As String = ""
        ChrNum = 0
        LastChrNum = 0
        Dim comment() As String = New String(12) {}
        Dim IsHNew, IsCommentLine, IsEnd As Boolean
        Try
            pathname = Application.StartupPath & "\fonts.h"
            ChrNum = FreeFile()
            FileOpen(ChrNum, pathname, OpenMode.Input)
            StrWord = ""
            While Not EOF(ChrNum)
                My.Application.DoEvents()
                ' Input reads one comma- or line-delimited field at a time, so each value on a
                ' data line arrives as its own Mark.
                Input(ChrNum, Mark)
                If IsHNew = False Then

                    If InStr(Mark, "/*") > 0 Then
                        IsCommentLine = True
                    ElseIf IsCommentLine Then
                        If InStr(Mark, "*/") > 0 Then
                            IsCommentLine = False
                            IsHNew = True
                            ' When the comment closes, StrWord is complete and is converted to hex
                            ' codes. From here on the loop parses glyph data instead of text.
                            For LastChrNum = 1 To Len(StrWord)
                                StrWordUcode &= Hex(AscW(Mid(StrWord, LastChrNum, 1)))


                            Next
                        Else
                            StrWord &= Trim(Mark)
                        End If
                    End If
                Else
                    ' Wi, Si and Oi are not reset here, so the markers expected depend on their
                    ' values when the call starts.
                    If InStr(Mark, "//" & LTrim(Str(Wi))) > 0 Then
                        j = 0
                        IsCommentLine = True
                        Wi += 1
                        ChrIndex = 0
                    ElseIf IsCommentLine And j = 0 Then
                        ' A data field yields one byte from its third and fourth characters, so
                        ' "0x3F" gives &H3F. Fields of three characters or fewer are skipped.
                        Mark = LTrim(Mark)
                        If Mark.Length > 3 Then
                            Hzk(Wi - 1, ChrIndex) = CByte("&h" + (Mid(Mark, 3, 2)))
                            ChrIndex += 1
                        End If
                        ' After 24 bytes the glyph is complete, and fields are ignored until the
                        ' next marker.
                        If ChrIndex >= 24 Then
                            IsCommentLine = False
                        End If
                    ElseIf InStr(Mark, "--" & Hex(Si \ 16) & Hex(Si Mod 16) & "H") > 0 Then
                        j = 1
                        IsCommentLine = True
                        Si += 1
                        ChrIndex = 0
                    ElseIf IsCommentLine And j = 1 Then
                        Mark = LTrim(Mark)
                        If Mark.Length > 3 Then
                            Ezk(Si - 1, ChrIndex) = CByte("&h" & (Mid(Mark, 3, 2)))
                            ChrIndex += 1
                        End If
                        If ChrIndex >= 12 Then
                            IsCommentLine = False
                        End If
                    ElseIf InStr(Mark, "Tzk") > 0 Then
                        ' From here on, any line containing // starts the next Tzk glyph, counted
                        ' by Oi.
                        j = 2
                    ElseIf j = 2 And InStr(Mark, "//") > 0 Then
                        IsCommentLine = True
                        Oi += 1
                        ChrIndex = 0
                    ElseIf IsCommentLine And j = 2 Then
                        Mark = LTrim(Mark)
                        If Mark.Length > 3 Then
                            Tzk(Oi - 1, ChrIndex) = CByte("&h" + (Mid(Mark, 3, 2)))
                            ChrIndex += 1
                        End If
                        If ChrIndex >= 24 Then
                            IsCommentLine = False
                        End If
                    End If
                End If
            End While

            FileClose(ChrNum)
        Catch ex As Exception
            LastChrNum = Err.LastDllError
            MsgBox(Info(ParaSet.info_Text.字库不正确_请与厂家联系), MsgBoxStyle.Critical)

            FileClose(ChrNum)
        End Try
    End Sub
    ''' <summary>
    ''' Returns byte Num of a byte string packed into IndataConfig from the word at InDataStart. An
    ''' even Num takes the high byte and an odd Num the low byte, so Num = 3 is the low byte of word
    ''' InDataStart + 1.
    ''' </summary>
    Public Function ByteData(ByVal InDataStart As Mod_ComProtocol.HGM7200_Config_GSM, ByVal Num As Byte) As Byte
        If Num Mod 2 = 0 Then
            Return CType((IndataConfig(InDataStart + Num \ 2) >> 8), Byte)
        Else
            Return CType(IndataConfig(InDataStart + Num \ 2) And &HFFS, Byte)
        End If
    End Function
    ''' <summary>
    ''' Same indexing as ByteData, with each word's bytes taken low first: Num = 0 is the low byte
    ''' of the first word.
    ''' </summary>
    Public Function ByteDataG(ByVal InDataStart As Mod_ComProtocol.HGM7200_Config_GSM, ByVal Num As Byte) As Byte
        If Num Mod 2 = 0 Then
            Return CType((IndataConfig(InDataStart + Num \ 2) And &HFFS), Byte)
        Else
            Return CType((IndataConfig(InDataStart + Num \ 2) >> 8), Byte)
        End If
    End Function
    ''' <summary>
    ''' ByteData for an offset taken from the sensor-table enumeration: even Num is the high byte.
    ''' </summary>
    Public Function ByteDataN(ByVal InDataStart As Mod_ComProtocol.HGM7200_Config_Sensor, ByVal Num As Byte) As Byte
        If Num Mod 2 = 0 Then
            Return CType((IndataConfig(InDataStart + Num \ 2) >> 8), Byte)
        Else
            Return CType(IndataConfig(InDataStart + Num \ 2) And &HFFS, Byte)
        End If
    End Function

    ''' <summary>
    ''' Localised output name with its first four characters removed.
    ''' </summary>
    Public Function OutItemStr(ByVal data As UInt16) As String
        If InitValue(1) = 0 Then
            Return MonitoringControl.Output_C(data).Substring(4)
        ElseIf InitValue(1) = 2 Then
            Return MonitoringControl.Output_TW(data).Substring(4)
        Else
            Return MonitoringControl.Output_E(data).Substring(4)
        End If
    End Function
    ''' <summary>
    ''' Localised input name with its first three characters removed. An index the tables reject
    ''' falls back to entry 0.
    ''' </summary>
    Public Function DInItemStr(ByVal data As UInt16) As String
        Dim str As String

        Try
            If InitValue(1) = 0 Then
                str = (MonitoringControl.Input_C(data).Substring(3))
            ElseIf InitValue(1) = 2 Then
                str = (MonitoringControl.Input_TW(data).Substring(3))
            Else
                str = (MonitoringControl.Input_E(data).Substring(3))
            End If
        Catch ex As Exception
            If InitValue(1) = 0 Then
                str = (MonitoringControl.Input_C(0).Substring(3))
            ElseIf InitValue(1) = 2 Then
                str = (MonitoringControl.Input_TW(0).Substring(3))
            Else
                str = (MonitoringControl.Input_E(0).Substring(3))
            End If
        End Try

        Return str
    End Function
    ''' <summary>
    ''' Formats Sec * multiple seconds as s, min, h and d parts, leaving out zero minutes or seconds
    ''' below one day. 45 gives 45s, 3605 gives 1h 5s, 3725 gives 1h 2min 5s and 90061 gives 1d 1h
    ''' 1min 1s. From one day up, all four parts appear. Fractions from multiple survive in the
    ''' seconds part, so Sec = 5 with multiple 0.1 gives 0.5s.
    ''' </summary>
    Public Function DisTime(ByVal Sec As UInt32, Optional ByVal multiple As Decimal = 1) As String
        Dim TimeUp As Decimal
        TimeUp = multiple * Sec

        If TimeUp < 60 Then
            Return CStr(TimeUp) + "s"
        ElseIf TimeUp < 3600 Then
            If TimeUp Mod 60 = 0 Then
                Return CStr(CLng(Int(TimeUp)) \ 60) + "min "
            Else
                Return CStr(CLng(Int(TimeUp)) \ 60) + "min " + CStr(TimeUp Mod 60) + "s"
            End If

        ElseIf TimeUp < 86400 Then
            If CLng(Int(TimeUp Mod 3600)) \ 60 = 0 Then
                If TimeUp Mod 3600 Mod 60 = 0 Then
                    Return CStr(CLng(Int(TimeUp)) \ 3600) + "h "
                Else
                    Return CStr(CLng(Int(TimeUp)) \ 3600) + "h " + CStr(TimeUp Mod 3600 Mod 60) + "s"
                End If

            Else
                If TimeUp Mod 3600 Mod 60 = 0 Then
                    Return CStr(CLng(Int(TimeUp)) \ 3600) + "h " + CStr(CLng(Int(TimeUp Mod 3600)) \ 60) + "min "

                Else
                    Return CStr(CLng(Int(TimeUp)) \ 3600) + "h " + CStr(CLng(Int(TimeUp Mod 3600)) \ 60) + "min " + CStr(TimeUp Mod 3600 Mod 60) + "s"

                End If

            End If
        Else
            Return CStr(CLng(Int(TimeUp)) \ 86400) + "d " + CStr(CLng(Int(TimeUp Mod 86400)) \ 3600) + "h " + CStr(CLng(Int(TimeUp Mod 86400 Mod 3600)) \ 60) + "min " + CStr(TimeUp Mod 86400 Mod 3600 Mod 60) + "s"
        End If

    End Function
    ''' <summary>
    ''' Applies the language to the form and to each of its MDI children. Errors are rethrown to the
    ''' caller.
    ''' </summary>
    Public Sub changeLanguage(ByVal languageName As String, ByVal frm As Form)
        Try
            LanguageHelper.SetLanguage(languageName, frm)
            Dim myform As Form
            For Each myform In frm.MdiChildren
                LanguageHelper.SetLanguage(languageName, myform)
            Next

        Catch exc As Exception
            Throw exc
        End Try
    End Sub
    ''' <summary>
    ''' Loads the saved settings into InitValue 0 to 6 and the password table, with defaults for an
    ''' empty model, language, port or update field, and restores IpAddr1. If reading fails, every
    ''' field takes its default.
    ''' </summary>
    Public Sub ReadInitValue()
        Try
            InitValue(0) = My.Settings.ModName
            InitValue(1) = My.Settings.Languange
            InitValue(2) = My.Settings.COM
            InitValue(3) = My.Settings.Technician1
            InitValue(4) = My.Settings.Technician2
            InitValue(5) = My.Settings.Engineer
            InitValue(6) = My.Settings.Update
            InitValue(0) = IIf(InitValue(0) = "", "HGM9210", InitValue(0))
            InitValue(1) = IIf(InitValue(1) = "", "0", InitValue(1))
            InitValue(2) = IIf(InitValue(2) = "", "USB", InitValue(2))
            InitValue(6) = IIf(InitValue(6) = "", "0", InitValue(6))
            OperatePW(0, 0) = InitValue(3)
            OperatePW(0, 1) = InitValue(4)
            OperatePW(1, 0) = InitValue(5)
            FrmMain.IpAddr1.IpAddress = IIf(My.Settings.IpAddress = "", "192.168.0.144", My.Settings.IpAddress)
        Catch ex As Exception
            InitValue(0) = "HGM9210"
            InitValue(1) = "0"
            InitValue(2) = "USB"
            InitValue(3) = "0"
            InitValue(4) = "0"
            InitValue(5) = "0"
            InitValue(6) = "0"
            OperatePW(0, 0) = InitValue(3)
            OperatePW(0, 1) = InitValue(4)
            OperatePW(1, 0) = InitValue(5)
            FrmMain.IpAddr1.IpAddress = "192.168.0.144"

        End Try
        ' A known model name builds ConfigControl through SetCurrentControl; an unknown name
        ' leaves ConfigControl as it was.
        Select Case InitValue(0)
            Case "HGM9120", "HGM9210", "HGM9220", "HGM9310", "HGM9320", _
                "HGM9310MPU(CAN)", "HGM9320MPU(CAN)", "HGM9410", "HGM9420", "HGM9510", "HGM9520", _
                "HGM9560", "HGM9580", "HGM9610", "HGM9620", "HGM9530", "HGM9540"

                SetCurrentControl()

        End Select


    End Sub
    ''' <summary>
    ''' Copies the passwords back into InitValue and saves every setting, IpAddr1 included. Save
    ''' errors are ignored.
    ''' </summary>
    Public Sub SaveConfig()
        InitValue(3) = OperatePW(0, 0)
        InitValue(4) = OperatePW(0, 1)
        InitValue(5) = OperatePW(1, 0)
        InitValue(6) = IIf(InitValue(6) = "", 0, InitValue(6))
        Try
            My.Settings.ModName = InitValue(0)
            My.Settings.Languange = InitValue(1)
            My.Settings.COM = InitValue(2)
            My.Settings.Technician1 = InitValue(3)
            My.Settings.Technician2 = InitValue(4)
            My.Settings.Engineer = InitValue(5)
            My.Settings.Update = InitValue(6)
            My.Settings.IpAddress = FrmMain.IpAddr1.IpAddress
            My.Settings.Save()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Encodes up to 22 display cells of DataGridstr, padding with spaces, and for menu text
    ''' appends each character's code to MenuString as hex. A non-ASCII character with code 240 or
    ''' more (247 or more in the old method) counts as wide and takes two cells. A wide character
    ''' missing from the font tables is added to the new-glyph strings with its code, to ByteNum and
    ''' to the glyph counters, and WriteChinese is set.
    ''' </summary>
    Public Sub WriteZiKu(ByVal DataGridstr As String, Optional ByVal LabelStr As Boolean = False)
        Dim j As Integer = 1
        Dim i As Integer = 0
        Dim k As Integer
        Dim DataTemp As String
        If PD_ZK_NewMethod() Then
            For k = 1 To 22
                If Len(DataGridstr) < j Then
                    DataTemp = " "
                Else
                    DataTemp = Mid(DataGridstr, j, 1)
                    j += 1
                End If
                ' Once 22 cells are used, the rest of the string is dropped.
                If i >= 22 Then
                    Exit Sub
                End If

                If (Asc(DataTemp) < 0) Or (AscW(DataTemp) >= 128) Then        'Another language characters
                    If (Asc(DataTemp) = 128) Or (AscW(DataTemp) < 240) Then       'General characters
                        i += 1
                    Else
                        ' Advancing k inside the For skips one pass, so a wide character uses two
                        ' of the 22 passes as well as two cells. One that would start in the last
                        ' cell becomes a space instead.
                        k += 1
                        If i = 21 Then
                            DataTemp = " "
                            i += 1
                        Else
                            i += 2

                            If (InStr(ZK_Info.FixZk_Str, DataTemp) = 0) And (InStr(ZK_Info.NewZK_Str, DataTemp) = 0) Then
                                ZK_Info.NewZK_Str += DataTemp
                                ' Mid(Hex(code + 65536), 2, 4) pads the code to four hex digits:
                                ' &H0101 becomes 10101, then 0101.
                                ZK_Info.NewZK_Unicode &= Mid(Hex(AscW(DataTemp) + 65536), 2, 4)

                                ByteNum &= DataTemp
                                ZK_Num_OHZ += 1
                                Wi += 1
                            End If

                            WriteChinese = True
                        End If
                    End If
                Else
                    i += 1
                End If

                If LabelStr = False Then
                    ' Menu codes: position p in FixZk_Str becomes Hex(63999 + p), so the first is
                    ' FA00, and position p in NewZK_Str becomes Hex(61439 + p), starting at F000.
                    ' Anything else is written as its single-byte code, two hex digits for ASCII.
                    ' GetSensorName reverses the same mapping.
                    If InStr(ZK_Info.FixZk_Str, DataTemp) > 0 Then
                        MenuString &= Hex(InStr(ZK_Info.FixZk_Str, DataTemp) + 64000 - 1)
                    ElseIf InStr(ZK_Info.NewZK_Str, DataTemp) > 0 Then
                        MenuString &= Hex(InStr(ZK_Info.NewZK_Str, DataTemp) + 61440 - 1)
                    Else
                        MenuString &= Hex(Asc(DataTemp))

                    End If
                End If
            Next
        Else
            ' Old method: the same cell counting with a 247 threshold. New characters go to
            ' OtherStrWord, or to LabelStrWord for labels, and codes index one table made of
            ' StrWord followed by OtherStrWord, starting at FA00.
            For k = 1 To 22
                If Len(DataGridstr) < j Then
                    DataTemp = " "
                Else
                    DataTemp = Mid(DataGridstr, j, 1)
                    j += 1
                End If
                If i >= 22 Then
                    Exit Sub
                End If

                If (Asc(DataTemp) < 0) Or (AscW(DataTemp) >= 128) Then        'Another language characters
                    If (Asc(DataTemp) = 128) Or (AscW(DataTemp) < 247) Then       'General characters
                        i += 1
                    Else
                        k += 1
                        If i = 21 Then
                            DataTemp = " "
                            i += 1
                        Else
                            i += 2

                            ' A character is added only when StrWord, OtherStrWord and, for
                            ' labels, LabelStrWord all lack it, so each glyph is queued once.
                            If (InStr(StrWord, DataTemp) = 0) And (InStr(OtherStrWord, DataTemp) = 0) Then
                                If LabelStr = False Then
                                    OtherStrWord &= DataTemp
                                    OtherStrWordUcode &= Mid(Hex(AscW(DataTemp) + 65536), 2, 4)

                                    ByteNum &= DataTemp
                                    ZK_Num_OHZ += 1
                                    Wi += 1
                                Else
                                    If InStr(LabelStrWord, DataTemp) = 0 Then
                                        LabelStrWord &= DataTemp
                                        LabelStrWordUcode &= Mid(Hex(AscW(DataTemp) + 65536), 2, 4)

                                        ByteNum &= DataTemp
                                        ZK_Num_Label += 1
                                        Wi += 1
                                    End If
                                End If
                            End If

                            WriteChinese = True
                        End If
                    End If
                Else
                    i += 1
                End If

                If LabelStr = False Then
                    If InStr(StrWord, DataTemp) > 0 Then
                        MenuString &= Hex(InStr(StrWord, DataTemp) + 64000 - 1)

                    ElseIf InStr(OtherStrWord, DataTemp) > 0 Then
                        ' Positions in OtherStrWord come after all of StrWord. With a
                        ' 300-character StrWord, p = 1 gives Hex(64300), FB2C.
                        MenuString &= Hex(InStr(OtherStrWord, DataTemp) + 64000 + Len(StrWord) - 1)
                    Else
                        MenuString &= Hex(Asc(DataTemp))

                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Trims sender.Text so that its size in Encoding.Default stays within MaxByte; sender is late
    ''' bound. Prefixes from MaxByte / 2 to MaxByte characters are tried, keeping the longest that
    ''' fits. With MaxByte 20, 25 one-byte characters are cut to 20, and 15 two-byte characters are
    ''' cut to 10. The caret moves to the end only when no cut was made.
    ''' </summary>
    Public Sub ChkTxtMaxByte(ByVal sender As Object, Optional ByVal MaxByte As Integer = 20)
        Dim I As Integer, TheIndex As Integer
        If System.Text.Encoding.Default.GetBytes(sender.Text).Length > MaxByte Then
            For I = Int(MaxByte / 2) To MaxByte
                TheIndex = System.Text.Encoding.Default.GetBytes(Left(sender.Text, I)).Length
                If TheIndex = MaxByte Then
                    sender.Text = Left(sender.Text, I)
                    Exit Sub
                End If
                If TheIndex > MaxByte Then
                    sender.Text = Left(sender.Text, I - 1)
                    Exit Sub
                End If
            Next
        End If
        sender.SelectionStart = sender.Text.Length
    End Sub

    ''' <summary>
    ''' Inserts the mains settings node and its five children as the first child of the tree's first
    ''' root node, unless that child already shows one of the three language texts. The keys are the
    ''' same strings in every language, which lets Mains_display_off remove the node by key.
    ''' </summary>
    Public Sub Mains_display_on()
        If FrmMain.TreeView1.Nodes.Item(0).Nodes.Item(0).Text = "市电设置" Or FrmMain.TreeView1.Nodes.Item(0).Nodes.Item(0).Text = "市電設置" Or FrmMain.TreeView1.Nodes.Item(0).Nodes.Item(0).Text = "Mains" Then
        Else
            If InitValue(1) = 0 Then
                FrmMain.TreeView1.Nodes.Item(0).Nodes.Insert(0, "市电设置", "市电设置")

                FrmMain.TreeView1.Nodes.Item(0).Nodes.Item(0).Nodes.Insert(0, "市电选项", "市电选项")
                FrmMain.TreeView1.Nodes.Item(0).Nodes.Item(0).Nodes.Insert(1, "市电电压", "市电电压")
                FrmMain.TreeView1.Nodes.Item(0).Nodes.Item(0).Nodes.Insert(2, "市电频率", "市电频率")
                FrmMain.TreeView1.Nodes.Item(0).Nodes.Item(0).Nodes.Insert(3, "电流/功率", "电流/功率")
                FrmMain.TreeView1.Nodes.Item(0).Nodes.Item(0).Nodes.Insert(4, "市电解列", "市电解列")
            ElseIf InitValue(1) = 2 Then
                FrmMain.TreeView1.Nodes.Item(0).Nodes.Insert(0, "市电设置", "市電設置")

                FrmMain.TreeView1.Nodes.Item(0).Nodes.Item(0).Nodes.Insert(0, "市电选项", "市電選項")
                FrmMain.TreeView1.Nodes.Item(0).Nodes.Item(0).Nodes.Insert(1, "市电电压", "市電電壓")
                FrmMain.TreeView1.Nodes.Item(0).Nodes.Item(0).Nodes.Insert(2, "市电频率", "市電頻率")
                FrmMain.TreeView1.Nodes.Item(0).Nodes.Item(0).Nodes.Insert(3, "电流/功率", "電流/功率")
                FrmMain.TreeView1.Nodes.Item(0).Nodes.Item(0).Nodes.Insert(4, "市电解列", "市電解列")
            Else
                FrmMain.TreeView1.Nodes.Item(0).Nodes.Insert(0, "市电设置", "Mains")

                FrmMain.TreeView1.Nodes.Item(0).Nodes.Item(0).Nodes.Insert(0, "市电选项", "Mains Options")
                FrmMain.TreeView1.Nodes.Item(0).Nodes.Item(0).Nodes.Insert(1, "市电电压", "Mains Voltage")
                FrmMain.TreeView1.Nodes.Item(0).Nodes.Item(0).Nodes.Insert(2, "市电频率", "Mains Frequency")
                FrmMain.TreeView1.Nodes.Item(0).Nodes.Item(0).Nodes.Insert(3, "电流/功率", "Current/Power")
                FrmMain.TreeView1.Nodes.Item(0).Nodes.Item(0).Nodes.Insert(4, "市电解列", "Mains Decoupling")
            End If

        End If
    End Sub
    ''' <summary>
    ''' Removes the mains node by its fixed key, and only when it is the first child.
    ''' </summary>
    Public Sub Mains_display_off()
        If FrmMain.TreeView1.Nodes.Item(0).Nodes.Item(0).Text = "市电设置" Or FrmMain.TreeView1.Nodes.Item(0).Nodes.Item(0).Text = "市電設置" Or FrmMain.TreeView1.Nodes.Item(0).Nodes.Item(0).Text = "Mains" Then
            FrmMain.TreeView1.Nodes.Item(0).Nodes("市电设置").Remove()
        End If
    End Sub
    Public Sub Mains_display_on1()
    End Sub

    ''' <summary>
    ''' Creates ConfigControl for the model named in InitValue(0), with model names that share a
    ''' class grouped together. An unknown name only shows an error and leaves ConfigControl as it
    ''' was. The PLC alarm strings are rebuilt in every case.
    ''' </summary>
    Public Sub SetCurrentControl()
        Select Case InitValue(0)
            Case "HGM9210", "HGM9220", "HGM9310", "HGM9320" _
              , "HGM9410", "HGM9420"
                ConfigControl = New HGM94XX(InitValue(0))
            Case "HGM9510", "HGM9520"
                ConfigControl = New HGM95XX(InitValue(0))
            Case "HGM9610", "HGM9620"
                ConfigControl = New HGM96XX(InitValue(0))
            Case "HGM9560"
                ConfigControl = New HGM9560(InitValue(0))
            Case "HGM9580"
                ConfigControl = New HGM9580(InitValue(0))
            Case "HGM9310MPU(CAN)", "HGM9320MPU(CAN)"
                ConfigControl = New HGM93XXMPU(InitValue(0))
            Case "HGM9120"
                ConfigControl = New HGM91XX(InitValue(0))
            Case "HGM9530", "HGM9540"
                ConfigControl = New HGM9530_40(InitValue(0))
            Case Else
                MsgBox("InitValue(0) Error")
        End Select

        PLC_Define.InitPLCAlarmStr()
    End Sub

    ''' <summary>
    ''' Creates MonitoringControl for the connected device. A type code below 9000 falls back to the
    ''' configured model name in InitValue(0), and an unknown name there leaves MonitoringControl
    ''' unchanged.
    ''' </summary>
    Public Sub SetMonitoringControl()
        If RealTimeData(170) < 9000 Then
            Select Case InitValue(0)
                Case "HGM9210", "HGM9220", "HGM9310", "HGM9320" _
                  , "HGM9410", "HGM9420"
                    MonitoringControl = New HGM94XX(InitValue(0))
                Case "HGM9510", "HGM9520"
                    MonitoringControl = New HGM95XX(InitValue(0))
                Case "HGM9610", "HGM9620"
                    MonitoringControl = New HGM96XX(InitValue(0))
                Case "HGM9560"
                    MonitoringControl = New HGM9560(InitValue(0))
                Case "HGM9580"
                    MonitoringControl = New HGM9580(InitValue(0))
                Case "HGM9310MPU(CAN)", "HGM9320MPU(CAN)"
                    MonitoringControl = New HGM93XXMPU(InitValue(0))
                Case "HGM9120"
                    MonitoringControl = New HGM91XX(InitValue(0))
                Case "HGM9530", "HGM9540"
                    MonitoringControl = New HGM9530_40(InitValue(0))
            End Select
        Else
            ' Otherwise the name is "HGM" followed by the code, with 9311 and 9321 mapped to the
            ' two CAN names. An unrecognised code gets the class of the first group.
            Dim str As String
            If RealTimeData(170) = 9311 Then
                str = "HGM9310MPU(CAN)"
            ElseIf RealTimeData(170) = 9321 Then
                str = "HGM9320MPU(CAN)"
            Else
                str = "HGM" & RealTimeData(170)
            End If
            Select Case str
                Case "HGM9210", "HGM9220", "HGM9310", "HGM9320" _
                  , "HGM9410", "HGM9420"
                    MonitoringControl = New HGM94XX(str)
                Case "HGM9510", "HGM9520"
                    MonitoringControl = New HGM95XX(str)
                Case "HGM9610", "HGM9620"
                    MonitoringControl = New HGM96XX(str)
                Case "HGM9560"
                    MonitoringControl = New HGM9560(str)
                Case "HGM9580"
                    MonitoringControl = New HGM9580(str)
                Case "HGM9310MPU(CAN)", "HGM9320MPU(CAN)"
                    MonitoringControl = New HGM93XXMPU(str)
                Case "HGM9120"
                    MonitoringControl = New HGM91XX(str)
                Case "HGM9530", "HGM9540"
                    MonitoringControl = New HGM9530_40(str)
                Case Else
                    MonitoringControl = New HGM94XX(str)
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Widens the drop-down to the widest item text, plus the scroll bar width when the list has
    ''' more items than MaxDropDownItems. The width never shrinks below its current value, and
    ''' widths are held in Int16. A non-string item ends the scan through the Catch, which keeps the
    ''' widest width found so far.
    ''' </summary>
    Public Sub SetCombobox_DroplistWidth(ByVal Com As ComboBox)
        Dim MaxLength As Int16 = Com.DropDownWidth
        Dim TextLength As Int16 = 0
        Dim Digit As Font = Com.Font
        Dim g As Graphics = Com.CreateGraphics()
        Dim ScrollBar As Int32
        '   有滚动条时加上滚动条的宽度
        ScrollBar = IIf(Com.Items.Count > Com.MaxDropDownItems, SystemInformation.VerticalScrollBarWidth, 0)
        Try
            For Each a As String In Com.Items
                If a IsNot Nothing Then
                    TextLength = g.MeasureString(a.ToString().Trim(), Digit).Width + ScrollBar
                    If MaxLength < TextLength Then
                        MaxLength = TextLength
                    End If
                End If
            Next
            Com.DropDownWidth = MaxLength
        Catch ex As Exception
            Com.DropDownWidth = MaxLength
        End Try
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Builds MonitoringControl on first use, or rebuilds it when its ConName no longer matches the
    ''' name SetMonitoringControl would derive from RealTimeData(170).
    ''' </summary>
    Public Sub Check_MonitoringControl()
        If MonitoringControl Is Nothing Then
            MonitoringControl = New Controller()
            SetMonitoringControl()
        Else
            If RealTimeData(170) = 9311 Then
                If MonitoringControl.ConName <> "HGM9310MPU(CAN)" Then
                    SetMonitoringControl()
                End If
            ElseIf RealTimeData(170) = 9321 Then
                If MonitoringControl.ConName <> "HGM9320MPU(CAN)" Then
                    SetMonitoringControl()
                End If
            Else
                If MonitoringControl.ConName <> "HGM" & RealTimeData(170) Then
                    SetMonitoringControl()
                End If

            End If
        End If
    End Sub
    ''' <summary>
    ''' Waits num milliseconds while pumping messages. Ticks are 100 ns, hence num * 10000.
    ''' </summary>
    Public Sub DelayTime(ByVal num As Long)
        Dim TimeOne, TimeNow As Date
        TimeOne = Date.Now
        Do
            My.Application.DoEvents()
            TimeNow = Date.Now

        Loop While TimeNow.Ticks - TimeOne.Ticks < num * 10000
    End Sub

    ''' <summary>
    ''' Reads 16 input registers from address 0 with function 4 and decodes the identity. Words 0 to
    ''' 9 give a 20-character name, low byte first, so a word &amp;H4241 gives AB. Word 15 selects a
    ''' display variant, and words 10 to 14 give the text stored in CurrentMonitorModuleVer. An
    ''' exception reply (ErrorFunNumFlag) counts as a failure even though ReadWriteData returns True
    ''' for it.
    ''' </summary>
    Public Function ReadMoudleInfo() As Boolean
        MainConnContrType = ""
        If ComStyle = _ComType.None Then
            ComData_Err = True
            Return False
        End If
        If Not (ReadWriteData(ModAddr, 4, 0, 16)) Then
            Return False
        End If
        If ErrorFunNumFlag Then
            Return False
        End If
        Dim CurrentDiffName As String = ""
        Dim i As Integer = 0
        For i = 0 To 9
            CurrentDiffName &= Chr(InData(i) And &HFF)
            CurrentDiffName &= Chr(CInt(InData(i) >> 8))

        Next
        Dim moduleFunctionNum As UInt16 = InData(15)
        CurrentDiffName = Trim(CurrentDiffName)
        NorleNix.Common.CurrentDiffName = CurrentDiffName
        ' Some names map to one of two display names by word 15 (value 20 or 10, or 0 in one
        ' case). Names not listed are used as read. MainConnContrType is set to a name in only one
        ' case of the list.
        Select Case Trim(CurrentDiffName)
            Case "HGM9500N"
                If moduleFunctionNum = 20 Then
                    CurrentMonitorModuleName = "HGM9520N/HV"
                Else
                    CurrentMonitorModuleName = "HGM9510N/HV"
                End If
            Case "HGM9400N"
                If moduleFunctionNum = 0 Then
                    CurrentMonitorModuleName = "HGM9420N/LT"
                Else
                    CurrentMonitorModuleName = "HGM9410N/LT"
                End If
            Case "HGM9530N/HMB9700", "HGM9530N"
                CurrentMonitorModuleName = "HGM9530N/HMB9700"

            Case "HGM1791/HGM1791CAN", "HGM1791"

                CurrentMonitorModuleName = "HGM1791/HGM1791CAN"
            Case "HGM1791LT/HGM1791LT-CAN", "HGM1791LT"

                CurrentMonitorModuleName = "HGM1791LT/HGM1791LT-CAN"
            Case "HPC9800"
                CurrentMonitorModuleName = "HPC9800"
            Case "HGM7110N"
                CurrentMonitorModuleName = "HGM7110N"

            Case "HGM7120N"
                CurrentMonitorModuleName = "HGM7120N"
            Case "HGM6100N"
                If moduleFunctionNum = 10 Then
                    CurrentMonitorModuleName = "HGM6120N/NC"
                Else
                    CurrentMonitorModuleName = "HGM6110N/NC"
                End If
            Case "HGM6100N-5"
                If moduleFunctionNum = 10 Then
                    CurrentMonitorModuleName = "HGM6120N/NC-5"
                Else
                    CurrentMonitorModuleName = "HGM6110N/NC-5"
                End If
            Case "HGM6100CAN"
                If moduleFunctionNum = 10 Then
                    CurrentMonitorModuleName = "HGM6120CAN"
                Else
                    CurrentMonitorModuleName = "HGM6110CAN"
                End If
            Case "HGM6100N-4G"
                If moduleFunctionNum = 10 Then
                    CurrentMonitorModuleName = "HGM6120N/CAN-4G"
                Else
                    CurrentMonitorModuleName = "HGM6110N/CAN-4G"
                End If
            Case "HGM6100LT"
                If moduleFunctionNum = 10 Then
                    CurrentMonitorModuleName = "HGM6120LT"
                Else
                    CurrentMonitorModuleName = "HGM6110LT"
                End If
            Case "HGM6100Z"
                If moduleFunctionNum = 10 Then
                    CurrentMonitorModuleName = "HGM6120Z"
                Else
                    CurrentMonitorModuleName = "HGM6110Z"
                End If
            Case "HGM3020"
                CurrentMonitorModuleName = "HGM3020"
            Case "HGM400N"
                If moduleFunctionNum = 20 Then
                    CurrentMonitorModuleName = "HGM420N"
                Else
                    CurrentMonitorModuleName = "HGM410N"
                End If

            Case "HGM1790N"
                CurrentMonitorModuleName = "HGM1790N"

            Case "HGM1790CAN"
                CurrentMonitorModuleName = "HGM1790CAN"
            Case "HGM4000N"
                If moduleFunctionNum = 20 Then
                    CurrentMonitorModuleName = "HGM4020N/NC/CAN"
                Else
                    CurrentMonitorModuleName = "HGM4010N/NC/CAN"
                End If
            Case "HGM4000N-5"
                If moduleFunctionNum = 20 Then
                    CurrentMonitorModuleName = "HGM4020N/NC-5"
                Else
                    CurrentMonitorModuleName = "HGM4010N/NC-5"
                End If
            Case "HGM4010N-DC"
                CurrentMonitorModuleName = "HGM4010N-DC"
            Case "HGM4100LT"
                CurrentMonitorModuleName = "HGM4100LT"
            Case "HGM4100Z"
                CurrentMonitorModuleName = "HGM4100Z"
            Case "HGM7220S"
                CurrentMonitorModuleName = "HGM7220S"
            Case "HGM7220N"
                CurrentMonitorModuleName = "HGM7220N"
            Case "HGM9500N-CHP"
                If moduleFunctionNum = 20 Then
                    CurrentMonitorModuleName = "HGM9520N-CHP"
                Else
                    CurrentMonitorModuleName = "HGM9510N-CHP"
                End If
            Case "HGMS61"
                CurrentMonitorModuleName = "HGMS61"
            Case "HGMS62"
                CurrentMonitorModuleName = "HGMS62"
            Case "EP4300"
                CurrentMonitorModuleName = "EP4300"

            Case "HES9570"
                CurrentMonitorModuleName = "HES9570"

            Case "HMU8-9570"
                CurrentMonitorModuleName = "HMU8-9570"
            Case "HGM8510-M", "HGM8510-D"
                CurrentMonitorModuleName = Trim(CurrentDiffName)
                If Trim(CurrentDiffName) = "HGM8510-M" Then
                    MainConnContrType = "HGM8510-M"
                Else
                    MainConnContrType = ""
                End If
            Case "PCC95"
                CurrentMonitorModuleName = "PCC95"
            Case Else
                CurrentMonitorModuleName = CurrentDiffName


        End Select
        NorleNix.Common.CurrentMonitorModuleName = CurrentMonitorModuleName
        CurrentDiffName = ""
        For i = 10 To 14
            CurrentDiffName &= Chr(InData(i) And &HFF)
            CurrentDiffName &= Chr(CInt(InData(i) >> 8))
        Next
        CurrentMonitorModuleVer = Trim(CurrentDiffName)
        Return True
    End Function
    ''' <summary>
    ''' Second-channel counterpart of ReadMoudleInfo. It reads the same 16 words through
    ''' ReadWriteDataShow into InDataShow, publishes the name to NorleNix.Common.CurrentDiffName and
    ''' keeps it in ShowConnContrType. A missing channel or a failed read clears ShowConnContrType.
    ''' </summary>
    Public Function ReadMoudleInfoShow() As Boolean
        If ComStyleShow = _ComType.None Then
            ShowConnContrType = ""
            ComDataShow_Err = True
            Return False
        End If
        If Not (ReadWriteDataShow(ModAddrShow, 4, 0, 16, Nothing, -1, -1)) Then
            ShowConnContrType = ""
            Return False
        End If

        Dim CurrentDiffName As String = ""
        Dim i As Integer = 0
        For i = 0 To 9
            CurrentDiffName &= Chr(InDataShow(i) And &HFF)
            CurrentDiffName &= Chr(CInt(InDataShow(i) >> 8))

        Next
        Dim moduleFunctionNum As UInt16 = InDataShow(15)
        CurrentDiffName = Trim(CurrentDiffName)
        NorleNix.Common.CurrentDiffName = CurrentDiffName

        Select Case Trim(CurrentDiffName)

            Case "HGM8510-D"
                ShowConnContrType = "HGM8510-D"
            Case Else
                ShowConnContrType = CurrentDiffName


        End Select

        Return True
    End Function
    ''' <summary>
    ''' Sends the two-byte request 254, QXLX (a _QXLX value) to the cloud client, then polls for up
    ''' to 5 s (50,000,000 ticks of 100 ns) for a reply starting with 254. It returns True only when
    ''' that reply's second byte is 1. The wait runs only if the client already holds a ReadData
    ''' buffer; otherwise the call returns False at once.
    ''' </summary>
    Public Function PDQX(ByVal QXLX As Byte) As Boolean
        Dim data(1) As Byte
        Dim result As Boolean = False
        data(0) = 254
        data(1) = QXLX
        If TCPCloudClient IsNot Nothing Then
            TCPCloudClient.WriteAsyncData(data)
        End If
        Dim stime As Long = Now.Ticks
        If TCPCloudClient Is Nothing = False AndAlso TCPCloudClient.ReadData Is Nothing = False Then
            Do
                If TCPCloudClient.ReadSuccess = True And TCPCloudClient.ReadData(0) = 254 Then
                    result = True
                    Exit Do
                End If
                If Now.Ticks - stime > 50000000 Then
                    Exit Do
                End If
                Application.DoEvents()
            Loop
        End If
        If result = False Then
            Return False
        Else
            If TCPCloudClient.ReadData(1) = 1 Then
                Return True
            Else
                Return False
            End If
        End If
    End Function

    ''' <summary>
    ''' Registers a URL protocol key under HKEY_CLASSES_ROOT whose DefaultIcon and
    ''' shell\open\command point at the running executable, with the URL passed as "%1". A missing
    ''' key or subkey triggers a rewrite of all values; existing values are updated only when they
    ''' differ. Success sets My.Settings.CloudSet. Without write access, a localised hint appears
    ''' when TipError is True.
    ''' </summary>
    Public Sub QueryRegistry(Optional ByVal TipError As Boolean = True)
        Try
            Dim stra As String = System.Diagnostics.Process.GetCurrentProcess.MainModule.FileName '获取应用程序执行路径
            Dim MyRegis As Microsoft.Win32.RegistryKey
            ' The key is opened for writing, so missing access already raises the security
            ' exception handled below.
            MyRegis = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("CloudStartiGMP6", True)
            If MyRegis Is Nothing Then
                Microsoft.Win32.Registry.ClassesRoot.CreateSubKey("CloudStartiGMP6\DefaultIcon").Close()
                Microsoft.Win32.Registry.ClassesRoot.CreateSubKey("CloudStartiGMP6\shell\open\command").Close()
                SetRegValue("CloudStartiGMP6", "", "CloudStartiGMP6 Protocol")
                SetRegValue("CloudStartiGMP6", "URL Protocol", "")
                SetRegValue("CloudStartiGMP6\DefaultIcon", "", stra)
                SetRegValue("CloudStartiGMP6\shell", "", "")
                SetRegValue("CloudStartiGMP6\shell\open", "", "")
                SetRegValue("CloudStartiGMP6\shell\open\command", "", """" & stra & """ ""%1""")
            Else '进行注册表操作
                MyRegis.Close()
                MyRegis = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("CloudStartiGMP6\DefaultIcon", True)
                If MyRegis Is Nothing Then
                    Microsoft.Win32.Registry.ClassesRoot.CreateSubKey("CloudStartiGMP6\DefaultIcon").Close()
                    Microsoft.Win32.Registry.ClassesRoot.CreateSubKey("CloudStartiGMP6\shell\open\command").Close()
                    SetRegValue("CloudStartiGMP6", "", "CloudStartiGMP6 Protocol")
                    SetRegValue("CloudStartiGMP6", "URL Protocol", "")
                    SetRegValue("CloudStartiGMP6\DefaultIcon", "", stra)
                    SetRegValue("CloudStartiGMP6\shell", "", "")
                    SetRegValue("CloudStartiGMP6\shell\open", "", "")
                    SetRegValue("CloudStartiGMP6\shell\open\command", "", """" & stra & """ ""%1""")
                Else
                    ' When the key exists, only the DefaultIcon path is compared, so a moved
                    ' executable gets its new path written.
                    If MyRegis.GetValue("") <> stra Then
                        MyRegis.SetValue("", stra)
                    End If
                    MyRegis.Close()
                    MyRegis = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey("CloudStartiGMP6\shell\open\command", True)
                    If MyRegis Is Nothing Then
                        Microsoft.Win32.Registry.ClassesRoot.CreateSubKey("CloudStartiGMP6\DefaultIcon").Close()
                        Microsoft.Win32.Registry.ClassesRoot.CreateSubKey("CloudStartiGMP6\shell\open\command").Close()
                        SetRegValue("CloudStartiGMP6", "", "CloudStartiGMP6 Protocol")
                        SetRegValue("CloudStartiGMP6", "URL Protocol", "")
                        SetRegValue("CloudStartiGMP6\DefaultIcon", "", stra)
                        SetRegValue("CloudStartiGMP6\shell", "", "")
                        SetRegValue("CloudStartiGMP6\shell\open", "", "")
                        SetRegValue("CloudStartiGMP6\shell\open\command", "", """" & stra & """ ""%1""")
                    Else
                        ' The command must be the quoted executable path followed by "%1"; any
                        ' other value is replaced.
                        If MyRegis.GetValue("") <> """" & stra & """ ""%1""" Then
                            MyRegis.SetValue("", """" & stra & """ ""%1""")
                        End If
                        MyRegis.Close()
                    End If
                End If
            End If
            My.Settings.CloudSet = True
            My.Settings.Save()
        Catch ex1 As Security.SecurityException
            If TipError Then
                MsgBox(Info(ParaSet.info_Text.没有权限_请以管理员身份运行), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
            End If
        Catch ex2 As Security.HostProtectionException
            If TipError Then
                MsgBox(Info(ParaSet.info_Text.没有权限_请以管理员身份运行), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
            End If
        Catch ex As Exception
            If TipError Then
                MsgBox(ex.Message)
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Opens SubKey for writing and sets one value; the Using block closes the key. The key must
    ''' already exist, which QueryRegistry arranges by creating the subkeys first.
    ''' </summary>
    Private Sub SetRegValue(ByVal SubKey As String, ByVal Name As String, ByVal Value As String)
        Using Key As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.ClassesRoot.OpenSubKey(SubKey, True)
            Key.SetValue(Name, Value)
        End Using
    End Sub

    ''' <summary>
    ''' Refills Combo with the list for NorleNix.Common.Language. Any language other than Chinese
    ''' and TW gets the English list.
    ''' </summary>
    Public Sub AddComboItem(ByRef Combo As ComboBox, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        Combo.Items.Clear()

        If NorleNix.Common.Language = _Language.Chinese Then
            Combo.Items.AddRange(Str_C)
        ElseIf NorleNix.Common.Language = _Language.TW Then
            Combo.Items.AddRange(Str_TW)

        Else
            Combo.Items.AddRange(Str_E)

        End If
    End Sub
    ''' <summary>
    ''' Writes the new glyphs to flash: up to three tries of clear plus write, then up to three
    ''' tries of writing the Unicode table. With no new characters it returns True without writing.
    ''' WorkMain.ReadUnicode runs in Finally on every exit, that early one included.
    ''' </summary>
    Public Function NewZK_Write() As Boolean
        Try
            Dim WriteOk As Boolean = False
            Dim SCX As Integer
            If Len(ZK_Info.NewZK_Str) = 0 Then
                NewZK_Write = True
                Exit Function
            End If
            For SCX = 0 To 2
                If Not (ClrFlashZK_New()) Then
                    Continue For
                Else
                    If Not (WriteFlashZK_New()) Then
                        Continue For
                    Else
                        WriteOk = True
                        Exit For
                    End If
                End If

            Next
            If WriteOk Then
                WriteOk = False
                For SCX = 0 To 2
                    If Not WriteUcode_New() Then
                        Continue For
                    Else
                        WriteOk = True
                        Exit For
                    End If
                Next
                Return WriteOk

            Else
                Return False
            End If

        Catch ex As Exception

            Return False
        Finally
            WorkMain.ReadUnicode()
        End Try
    End Function
    ''' <summary>
    ''' readzkList collects bytes read back by ReadWriteZiKu function 11, and bzzkList holds the
    ''' expected bytes CheckZK compares them against.
    ''' </summary>
    Public readzkList As New List(Of Byte)
    Public zkFlag As Boolean
    Public bzzkList As New List(Of Byte)
    ''' <summary>
    ''' Verifies the new glyphs in device flash. It builds the expected bytes from GetZiku's hex
    ''' text, reads the same range back and compares. It returns 0 when the read fails, 2 when the
    ''' length or any byte differs, and 1 when all match. Glyphs take 72 bytes, and ReadWriteZiKu
    ''' counts hex characters, hence the * 72 * 2. With five glyphs or more, only the last five are
    ''' checked, read from (NewZK_Num - 5) * 72 bytes past the table start.
    ''' </summary>
    Public Function CheckZK() As Integer
        readzkList.Clear()
        bzzkList.Clear()
        Dim i As Integer

        Dim strzk As String = ""
        Dim lastnum As String
        If ZK_Info.NewZK_Num < 5 Then
            For i = 1 To ZK_Info.NewZK_Num
                strzk += GetZiku(AscW(Mid(ZK_Info.NewZK_Str, i, 1)))
            Next
            ' The hex text becomes bytes two digits at a time.
            For i = 1 To Len(strzk) / 2
                bzzkList.Add(CByte("&H" & Mid(strzk, (i - 1) * 2 + 1, 2)))
            Next
            If Not ReadWriteZiKu(0, 11, &H8000000UL + &H10000, ZK_Info.NewZK_Num * 72 * 2) Then
                Return 0
            End If
        Else
            lastnum = Right(ZK_Info.NewZK_Str, 5)
            For i = 1 To 5
                strzk += GetZiku(AscW(Mid(lastnum, i, 1)))
            Next

            For i = 1 To Len(strzk) / 2
                bzzkList.Add(CByte("&H" & Mid(strzk, (i - 1) * 2 + 1, 2)))
            Next
            If Not ReadWriteZiKu(0, 11, &H8000000UL + &H10000 + (ZK_Info.NewZK_Num - 5) * 72, 5 * 72 * 2) Then
                Return 0
            End If

        End If
        If readzkList.Count <> bzzkList.Count Then
            Return CType(2, Integer)
        End If
        Dim l As Integer
        For l = 0 To bzzkList.Count - 1
            If bzzkList(l) <> readzkList(l) Then
                Return CType(2, Integer)
            End If
        Next
        Return CType(1, Integer)
    End Function
#Region "产生新字库"

    ''' <summary>
    ''' Decodes a 20-byte name stored in ten ModConfig words from WordIndex. Each word is
    ''' byte-swapped into k, and the bytes form a stream: plain bytes are characters, while a byte
    ''' of 240 or more (250 or more in the old method) starts a two-byte glyph code that may be
    ''' split across two words. Codes from FA00 index FixZk_Str and codes from F000 index NewZK_Str.
    ''' An index past the end of its table gives two spaces.
    ''' </summary>
    Public Function GetSensorName(ByVal WordIndex As UInt16) As String
        Dim i As Byte = 0
        Dim k As UInt16 = 0
        Dim LastCharc As UInt16 = 0
        Dim sensorStr As String = ""
        Dim AddressWord As UShort = 0
        If PD_ZK_NewMethod() Then
            For i = 0 To 9
                AddressWord = ModConfig(WordIndex + i)
                ' Word &H02FA becomes k = &HFA02, a whole glyph code in one word: index 2, the
                ' third character of FixZk_Str.
                k = ((AddressWord And &HFF) * 256 + (AddressWord >> 8))
                If LastCharc = 0 Then
                    If k >= 61440 Then
                        If k >= 64000 Then
                            AddressWord = ((k >> 8) - 250) * 256 + (k And &HFF)
                            If AddressWord >= Len(ZK_Info.FixZk_Str) Then
                                sensorStr &= "  "
                            Else
                                sensorStr &= Mid(ZK_Info.FixZk_Str, AddressWord + 1, 1)
                            End If
                        Else
                            AddressWord = ((k >> 8) - 240) * 256 + (k And &HFF)
                            If AddressWord >= Len(ZK_Info.NewZK_Str) Then
                                sensorStr &= "  "
                            Else
                                sensorStr &= Mid(ZK_Info.NewZK_Str, AddressWord + 1, 1)
                            End If
                        End If
                    Else
                        ' A k below F000 has a plain character in its high byte. A low byte of F0
                        ' or more is kept in LastCharc as the first half of a code that finishes
                        ' in the next word, so word &HF041 gives A and carries &HF0.
                        sensorStr &= Chr(k >> 8)
                        If (k And &HFF) >= 240 Then
                            LastCharc = k And &HFF
                        Else
                            sensorStr &= Chr(k And &HFF)
                            LastCharc = 0
                        End If
                    End If
                Else
                    ' Completing a split code: the carried byte chooses the table and page, and
                    ' the high byte of k gives the index. A carried &HF0 followed by k = &H0520
                    ' gives index 5 of NewZK_Str and then the plain character &H20.
                    If LastCharc >= 250 Then
                        AddressWord = (LastCharc - 250) * 256 + (k >> 8)
                        If AddressWord >= Len(ZK_Info.FixZk_Str) Then
                            sensorStr &= "  "
                        Else
                            sensorStr &= Mid(ZK_Info.FixZk_Str, AddressWord + 1, 1)
                        End If
                    Else
                        AddressWord = (LastCharc - 240) * 256 + (k >> 8)
                        If AddressWord >= Len(ZK_Info.NewZK_Str) Then
                            sensorStr &= "  "
                        Else
                            sensorStr &= Mid(ZK_Info.NewZK_Str, AddressWord + 1, 1)
                        End If
                    End If

                    If (k And &HFF) >= 240 Then
                        LastCharc = k And &HFF
                    Else
                        sensorStr &= Chr(k And &HFF)
                        LastCharc = 0
                    End If
                End If
            Next
        Else

            ' Old method: one threshold, 250, and one table made of StrWord, OtherStrWord and
            ' LabelStrWord in that order.
            For i = 0 To 9
                AddressWord = ModConfig(WordIndex + i)
                k = ((AddressWord And &HFF) * 256 + (AddressWord >> 8))
                If LastCharc = 0 Then
                    If k >= 64000 Then
                        AddressWord = ((k >> 8) - 250) * 256 + (k And &HFF)
                        ' Indexes below Len(StrWord) read StrWord, the next range reads
                        ' OtherStrWord, then LabelStrWord, and anything past all three gives two
                        ' spaces.
                        If AddressWord >= Len(StrWord) + Len(OtherStrWord) + Len(LabelStrWord) Then
                            sensorStr &= "  "
                        ElseIf AddressWord >= Len(StrWord) + Len(OtherStrWord) Then
                            AddressWord = AddressWord - Len(StrWord) - Len(OtherStrWord)
                            sensorStr &= Mid(LabelStrWord, AddressWord + 1, 1)
                        ElseIf AddressWord >= Len(StrWord) Then
                            AddressWord = AddressWord - Len(StrWord)
                            sensorStr &= Mid(OtherStrWord, AddressWord + 1, 1)
                        Else
                            sensorStr &= Mid(StrWord, AddressWord + 1, 1)
                        End If

                    Else
                        sensorStr &= Chr(k >> 8)

                        If (k And &HFF) >= 250 Then
                            LastCharc = k And &HFF
                        Else
                            sensorStr &= Chr(k And &HFF)
                            LastCharc = 0

                        End If
                    End If
                Else
                    AddressWord = (LastCharc - 250) * 256 + (k >> 8)
                    If AddressWord >= Len(StrWord) + Len(OtherStrWord) Then
                        AddressWord = AddressWord - Len(StrWord) - Len(OtherStrWord)
                        sensorStr &= Mid(LabelStrWord, AddressWord + 1, 1)
                    ElseIf AddressWord >= Len(StrWord) Then
                        AddressWord = AddressWord - Len(StrWord)
                        sensorStr &= Mid(OtherStrWord, AddressWord + 1, 1)
                    Else
                        sensorStr &= Mid(StrWord, AddressWord + 1, 1)
                    End If
                    If (k And &HFF) >= 250 Then
                        LastCharc = k And &HFF
                    Else
                        sensorStr &= Chr(k And &HFF)
                        LastCharc = 0
                    End If
                End If
            Next

        End If
        Return sensorStr

    End Function

#End Region
End Module
