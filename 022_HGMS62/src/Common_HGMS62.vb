Imports System.Drawing.Imaging
Imports System.Threading

''' <summary>
''' Texts in the current language, list filling and the exchanges with the HGMS62 controller:
''' Modbus registers (ReadWriteData) over the serial port or TCP/IP, and the flash areas for
''' glyphs and strings (ReadWriteZiKu, functions 9 and 10 with 32-bit addresses, serial port only).
''' </summary>
Module Common_HGMS62
    ''' <summary>The text of the current language (0 Chinese, 2 Traditional, anything else English).</summary>
    Public Function LangText(ByVal c As String, ByVal tw As String, ByVal en As String) As String
        If Language = _Language.简体中文 Then Return c
        If Language = _Language.繁体中文 Then Return tw
        Return en
    End Function

    ''' <summary>Replaces the items of Combo with the list of the current language.</summary>
    Public Sub AddComboItem(ByRef Combo As ComboBox, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        Combo.Items.Clear()
        If Language = _Language.简体中文 Then
            Combo.Items.AddRange(Str_C)
        ElseIf Language = _Language.繁体中文 Then
            Combo.Items.AddRange(Str_TW)
        Else
            Combo.Items.AddRange(Str_E)
        End If
    End Sub

    ''' <summary>Moves the main window's progress bar, when there is one.</summary>
    Public Sub SetProgress(ByVal value As Integer)
        If NorleNix.Common.ProgressBar IsNot Nothing Then NorleNix.Common.ProgressBar.Value = Math.Max(0, Math.Min(100, value))
    End Sub

    ''' <summary>
    ''' One Modbus exchange over the serial port (ComStyle COM, RTU frame with CRC) or TCP/IP
    ''' (ComStyle TCP_IP, Common.TCPClient). FunNum 3 reads DataLeng registers from StartAddr into
    ''' InData, in requests of 120 registers at most (a length of 0 reads nothing); FunNum 5 and 6
    ''' write the value DataLeng to the coil or register StartAddr. ByteNum is the reply length the
    ''' caller expects on the serial port, 0 for the function's own. BarValue, when 0 or more, is
    ''' shown on the progress bar once the exchange succeeded. Each request is tried three times;
    ''' ComData_Err tells the result.
    ''' </summary>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt32, ByVal DataLeng As UInt32, Optional ByVal ByteNum As UInt16 = 0, Optional ByVal BarValue As Integer = -1) As Boolean
        Const ReadDataNum As Integer = 120
        Dim DataOK As Boolean = True
        Dim StartIndex As Integer = 0
        Com_Hold = True
        Try
            If FunNum = 3 Then ReDim InData(Math.Max(CInt(DataLeng), 1) - 1)
            While DataOK And (FunNum <> 3 Or StartIndex < DataLeng)
                Dim Count As UInt16 = CUShort(DataLeng And &HFFFF)
                If FunNum = 3 Then Count = CUShort(Math.Min(ReadDataNum, DataLeng - StartIndex))
                DataOK = False
                For Retry As Integer = 1 To 3
                    If Com_Err Then Exit While
                    Dim Data() As Byte = Exchange(Addr, FunNum, CUShort((StartAddr + StartIndex) And &HFFFF), Count, ByteNum)
                    If Data IsNot Nothing Then
                        If FunNum = 3 Then
                            For i As Integer = 0 To Count - 1
                                InData(StartIndex + i) = CUShort(Data(2 * i)) << 8 Or Data(2 * i + 1)
                            Next
                        End If
                        DataOK = True
                        Exit For
                    End If
                    Thread.Sleep(5)
                Next
                If FunNum <> 3 Then Exit While
                StartIndex += Count
            End While
        Catch ex As Exception
            DataOK = False
        End Try
        ComData_Err = Not DataOK
        Com_Hold = False
        If DataOK And BarValue >= 0 Then SetProgress(BarValue)
        Return DataOK
    End Function

    ''' <summary>Writes a character's code (AscW) to a register, as WriteFont stores new characters.</summary>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt32, ByVal Value As Char, Optional ByVal ByteNum As UInt16 = 0, Optional ByVal BarValue As Integer = -1) As Boolean
        Return ReadWriteData(Addr, FunNum, StartAddr, CUInt(AscW(Value)), ByteNum, BarValue)
    End Function

    ''' <summary>
    ''' Sends one request and returns the data bytes of its reply (the registers of a read, the
    ''' echoed value of a write), or Nothing when no valid reply came within the timeout.
    ''' </summary>
    Private Function Exchange(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal Count As UInt16, ByVal ByteNum As UInt16) As Byte()
        If ComStyle = _ComType.TCP_IP Then
            If TCPClient Is Nothing OrElse Not TCPClient.Connected Then Return Nothing
            Dim Watch As Stopwatch = Stopwatch.StartNew()
            TCPClient.WriteAsyncData(StartAddr, Count, FunNum)
            While Not TCPClient.ReadSuccess
                If Watch.ElapsedMilliseconds > 2000 Then Return Nothing
                Application.DoEvents()
                Thread.Sleep(1)
            End While
            Return TCPClient.ReadData
        ElseIf ComStyle = _ComType.COM Then
            ' A read answers address, function, byte count, two bytes a register and the CRC; a
            ' write echoes the request.
            Dim ReplyLen As Integer = If(ByteNum > 0, ByteNum, If(FunNum = 3, Count * 2 + 5, 8))
            Dim Reply() As Byte = SendRtu(New Byte() {Addr, FunNum, CByte(StartAddr >> 8), CByte(StartAddr And &HFF), CByte(Count >> 8), CByte(Count And &HFF)}, ReplyLen)
            If Reply Is Nothing Then Return Nothing
            Dim Data(If(FunNum = 3, Count * 2, 2) - 1) As Byte
            Array.Copy(Reply, If(FunNum = 3, 3, 4), Data, 0, Data.Length)
            Return Data
        End If
        Return Nothing
    End Function

    ''' <summary>
    ''' Sends Frame with its CRC on the serial port and returns the reply of ReplyLen bytes when it
    ''' came within a second with a good CRC and the same function, else Nothing.
    ''' </summary>
    Private Function SendRtu(ByVal Frame() As Byte, ByVal ReplyLen As Integer) As Byte()
        If COM Is Nothing OrElse Not COM.IsOpen Then Return Nothing
        Dim SndByte(Frame.Length + 1) As Byte
        Array.Copy(Frame, SndByte, Frame.Length)
        CRCH = 255
        CRCL = 255
        For i As Integer = 0 To Frame.Length - 1
            Calc_CRC(Frame(i))
        Next
        SndByte(Frame.Length) = CRCL
        SndByte(Frame.Length + 1) = CRCH
        Dim Watch As Stopwatch = Stopwatch.StartNew()
        COM.DiscardInBuffer()
        COM.Write(SndByte, 0, SndByte.Length)
        While COM.BytesToRead < ReplyLen
            If Watch.ElapsedMilliseconds > 1000 Then Return Nothing
            Application.DoEvents()
            Thread.Sleep(1)
        End While
        Dim RevBuff(ReplyLen - 1) As Byte
        Dim Got As Integer = 0
        While Got < ReplyLen
            Got += COM.Read(RevBuff, Got, ReplyLen - Got)
        End While
        CRCH = 255
        CRCL = 255
        For i As Integer = 0 To ReplyLen - 3
            Calc_CRC(RevBuff(i))
        Next
        If RevBuff(ReplyLen - 2) <> CRCL Or RevBuff(ReplyLen - 1) <> CRCH Or RevBuff(1) <> Frame(1) Then Return Nothing
        Return RevBuff
    End Function

    ''' <summary>
    ''' Function 9 or 10 on a flash area at the 32-bit address StartAddr, serial port only. With
    ''' FunNum 9 DataLeng is the command: 0 and then 1 erase the area, 2 ends a write. With FunNum 10
    ''' ByteNum holds the data in hex, two characters a byte, and DataLeng counts its characters;
    ''' it goes out in frames of 52 bytes at most, each at the address its first byte belongs at.
    ''' With startBar 0 or more the progress bar moves from startBar to endBar over the frames.
    ''' </summary>
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As Int32, Optional ByVal ByteNum As String = "0", Optional ByVal startBar As Integer = -1, Optional ByVal endBar As Integer = -1) As Boolean
        Const MaxLength As Integer = 104
        Dim OK As Boolean = False
        If ComStyle <> _ComType.COM Then Return False
        Com_Hold = True
        Try
            If FunNum = 9 Then
                Dim A As UInteger = CUInt(StartAddr)
                OK = SendRtu(New Byte() {Addr, 9, CByte(A >> 24), CByte((A >> 16) And 255), CByte((A >> 8) And 255), CByte(A And 255),
                                         CByte((DataLeng >> 8) And 255), CByte(DataLeng And 255)}, 10) IsNot Nothing
            ElseIf FunNum = 10 Then
                Dim LastPos As Integer = 0
                Do
                    Dim Chars As Integer = Math.Min(MaxLength, DataLeng - LastPos)
                    Dim A As UInteger = CUInt(StartAddr + LastPos \ 2)
                    Dim Frame(6 + Chars \ 2) As Byte
                    Frame(0) = Addr
                    Frame(1) = 10
                    Frame(2) = CByte(A >> 24)
                    Frame(3) = CByte((A >> 16) And 255)
                    Frame(4) = CByte((A >> 8) And 255)
                    Frame(5) = CByte(A And 255)
                    Frame(6) = CByte(Chars \ 2)
                    For i As Integer = 0 To Chars \ 2 - 1
                        Frame(7 + i) = Convert.ToByte(ByteNum.Substring(LastPos + 2 * i, 2), 16)
                    Next
                    If SendRtu(Frame, 8) Is Nothing Then Exit Do
                    LastPos += Chars
                    If startBar >= 0 Then SetProgress(startBar + (endBar - startBar) * LastPos \ Math.Max(DataLeng, 1))
                    If LastPos >= DataLeng Then
                        OK = True
                        Exit Do
                    End If
                Loop
            End If
        Catch ex As Exception
            OK = False
        End Try
        ComData_Err = Not OK
        Com_Hold = False
        Return OK
    End Function

    ''' <summary>
    ''' Function 9 or 10 on flash area Area from byte Offset: area 1 is the glyph area at
    ''' Chinese_Addr. DataLeng is the command for function 9 and the number of bytes in ByteNum
    ''' (hex, two characters a byte) for function 10.
    ''' </summary>
    Public Function ReadWrite_09_10(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal Area As Byte, ByVal Offset As UInt32, ByVal DataLeng As Int32, ByVal ByteNum As String) As Boolean
        If Area <> 1 Then Return False
        If FunNum = 10 Then Return ReadWriteZiKu(Addr, 10, Chinese_Addr + Offset, DataLeng * 2, ByteNum)
        Return ReadWriteZiKu(Addr, FunNum, Chinese_Addr + Offset, DataLeng, ByteNum)
    End Function

    ''' <summary>
    ''' The 12 x 12 glyph of a character as the glyph area holds it (24 bytes, as a row of Hzk):
    ''' 12 rows of two bytes, the leftmost pixel in the high bit, as 48 hex characters. The
    ''' character is drawn twice as large and each 2 x 2 square that is dark enough sets a pixel.
    ''' </summary>
    Public Function GetZiku(ByVal Code As Integer) As String
        Dim sb As New System.Text.StringBuilder(48)
        Using bmp As New Bitmap(24, 24, PixelFormat.Format32bppArgb)
            Using g As Graphics = Graphics.FromImage(bmp), f As New Font(FontFamily.GenericSansSerif, 22, GraphicsUnit.Pixel)
                g.Clear(Color.White)
                g.DrawString(ChrW(Code), f, Brushes.Black, 0, -2, StringFormat.GenericTypographic)
            End Using
            For y As Integer = 0 To 11
                Dim v As Integer = 0
                For x As Integer = 0 To 11
                    Dim Dark As Double = 0
                    For k As Integer = 0 To 3
                        Dark += 1 - bmp.GetPixel(2 * x + (k And 1), 2 * y + (k >> 1)).GetBrightness()
                    Next
                    If Dark >= 1.2 Then v = v Or (&H8000 >> x)
                Next
                sb.Append(v.ToString("X4"))
            Next
        End Using
        Return sb.ToString()
    End Function
End Module
