Imports System.Drawing.Imaging

''' <summary>
''' The HGM9000 family's register words by name: the GSM site text and the sensor texts are
''' IndataConfig indexes (GSM.WriteValueDes writes the text from 216 on; FrmMain's SaveFile keeps
''' the sensor texts at 317, 368, 411, 458 and 501).
''' </summary>
Module Mod_ComProtocol
    Public Enum HGM7200_Config_GSM
        GSM站点信息 = 216
    End Enum

    Public Enum HGM7200_Config_Sensor
        传感器1 = 317
        传感器2 = 368
        传感器3 = 411
        传感器4 = 458
        传感器5 = 501
    End Enum
End Module

''' <summary>
''' The HGM9000 family's register addresses that the reads name, and the link kinds the PLC
''' transfer compares ComStyle with.
''' </summary>
Module Mod_Addr_HGM9000
    ''' <summary>The monitor block, 266 words after the 52 alarm bit words read from 0: word 170 is the model, 171 the version.</summary>
    Public Const JianKongAddr As UInt16 = 52
    ''' <summary>The word added after the monitor block from version 92 of 9510 to 9540.</summary>
    Public Const JianKongAddrNew As UInt16 = JianKongAddr + 266
    ''' <summary>The control type word, then the 57 factory calibration words.</summary>
    Public Const CompanyJZAddr As UInt16 = 400
    ''' <summary>Four words the HGM9310MPU/9320MPU add from version 78.</summary>
    Public Const Addr_HGM9300MPU_V78 As UInt16 = 480
    Public HGM9300MPU_V78_Data(3) As UInt16
    ''' <summary>The AIN24 module's ten words of sensors 15 to 19, after its 31 coefficients at 10000.</summary>
    Public Const AIN24_15_19_Addr As UInt16 = 10031
    ''' <summary>The E01 module's six calibration coefficients and nine measured values.</summary>
    Public Const Addr_JZE01 As UInt16 = 10000
    Public Const addr_Monitor_E01 As UInt16 = 1

    ''' <summary>The character tables and the string table in the controller's flash, as in the HGM7200 (part 003).</summary>
    Public Chinese_Addr As ULong = 134234112
    Public mainotherString_Addr As ULong = 134266880
    Public Other_Addr As ULong = 134473728

    Public Const COM_RS_422 As Byte = NorleNix.Common._ComType.COM
    Public Const COM_USB_HART As Byte = NorleNix.Common._ComType.USB
    Public Const COM_TCP_IP As Byte = NorleNix.Common._ComType.TCP_IP

    ''' <summary>The language numbers InitValue(1) holds.</summary>
    Public Enum Enum_language
        chinese = 0
        english = 1
        tradition = 2
    End Enum

    ''' <summary>
    ''' ReadWriteData for the second channel (COMShow or TCPClientShow, station Addr): a function 3
    ''' or 4 read of DataLeng words from StartAddr into InDataShow. ComDataShow_Err tells the outcome.
    ''' </summary>
    Public Function ReadWriteDataShow(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt32, ByVal DataLeng As UInt16, ByVal Data() As Byte, ByVal BarStart As Integer, ByVal BarEnd As Integer) As Boolean
        Dim Rev() As Byte = Nothing
        Dim i As Integer
        Try
            If ComStyleShow = NorleNix.Common._ComType.TCP_IP Then
                If TCPClientShow Is Nothing OrElse Not TCPClientShow.Connected Then Return SetShowResult(False)
                TCPClientShow.WriteAsyncData(CUShort(StartAddr), DataLeng, FunNum, Nothing)
                Dim t As Date = Date.Now
                While Not TCPClientShow.ReadSuccess AndAlso (Date.Now - t).TotalMilliseconds < 5000
                    Application.DoEvents()
                End While
                If Not TCPClientShow.ReadSuccess Then Return SetShowResult(False)
                ReDim InDataShow(DataLeng - 1)
                For i = 0 To DataLeng - 1
                    InDataShow(i) = CUShort(TCPClientShow.ReadData(i * 2)) << 8 Or TCPClientShow.ReadData(i * 2 + 1)
                Next
                Return SetShowResult(True)
            End If
            If Not COMShow.IsOpen Then Return SetShowResult(False)
            Dim Snd() As Byte = {Addr, FunNum, CByte(StartAddr >> 8 And &HFF), CByte(StartAddr And &HFF), CByte(DataLeng >> 8), CByte(DataLeng And &HFF), 0, 0}
            CRCH = 255 : CRCL = 255
            For i = 0 To 5
                Calc_CRC(Snd(i))
            Next
            Snd(6) = CRCL : Snd(7) = CRCH
            COMShow.DiscardInBuffer()
            COMShow.Write(Snd, 0, 8)
            Dim n As Integer = DataLeng * 2 + 5
            Dim Start As Date = Date.Now
            While COMShow.BytesToRead < n AndAlso (Date.Now - Start).TotalMilliseconds < 2000
                Application.DoEvents()
            End While
            If COMShow.BytesToRead < n Then Return SetShowResult(False)
            ReDim Rev(n - 1)
            COMShow.Read(Rev, 0, n)
            CRCH = 255 : CRCL = 255
            For i = 0 To n - 3
                Calc_CRC(Rev(i))
            Next
            If Rev(n - 2) <> CRCL Or Rev(n - 1) <> CRCH Then Return SetShowResult(False)
            ReDim InDataShow(DataLeng - 1)
            For i = 0 To DataLeng - 1
                InDataShow(i) = CUShort(Rev(3 + i * 2)) << 8 Or Rev(4 + i * 2)
            Next
            Return SetShowResult(True)
        Catch ex As Exception
            Return SetShowResult(False)
        End Try
    End Function

    Private Function SetShowResult(ByVal Ok As Boolean) As Boolean
        ComDataShow_Err = Not Ok
        Return Ok
    End Function
End Module

''' <summary>
''' The USB HID link to the controller (ComStyle 2), through the HID driver: a request goes out as one output
''' report, and the reply is the input report whose first byte echoes the rolling code
''' (Common.YzCode) that stands in the request's address byte.
''' </summary>
Public Class USB_HID
    ''' <summary>Returns 255 when the report was sent and 0 otherwise.</summary>
    Public Shared Function WriteReport(ByVal Data() As Byte) As Integer
        Return If(HidDevice.WriteReport(Data), 255, 0)
    End Function

    ''' <summary>Returns True when a report answering Common.YzCode arrived and was copied into Data.</summary>
    Public Shared Function ReadReport(ByRef Data() As Byte) As Boolean
        Return HidDevice.ReadReply(Data, NorleNix.Common.YzCode)
    End Function
End Class
