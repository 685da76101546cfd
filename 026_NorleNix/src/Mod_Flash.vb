Imports System.Threading
Imports System.Drawing.Imaging

''' <summary>
''' The frames a part's link sends besides its register exchange, written once for the parts whose
''' link carries them (HGM7100N, HGM7200N): a Modbus RTU frame over USB HID, the Modbus CRC, the
''' controller's font flash (functions 9, 10 and 11 with 32-bit addresses) over the serial line or
''' USB, and a character's glyph as the flash holds it.
''' </summary>
Public Module Mod_Flash
    ''' <summary>The bytes read back by ReadWriteZiKu function 11.</summary>
    Public readzkList As New List(Of Byte)

    ''' <summary>
    ''' Sends Frame over USB HID: its address byte carries the next rolling code, which the reply
    ''' comes back with, and its CRC is filled in.
    ''' </summary>
    Public Function UsbSend(ByVal Frame() As Byte) As Boolean
        If YzCode = 255 Then YzCode = 0
        YzCode += 1
        Frame(0) = YzCode
        AddCrc(Frame)
        Return HidDevice.WriteReport(Frame)
    End Function

    ''' <summary>Puts the Modbus CRC of all bytes but the last two into the last two.</summary>
    Public Sub AddCrc(ByVal Frame() As Byte)
        CRCH = 255
        CRCL = 255
        For i As Integer = 0 To Frame.Length - 3
            Calc_CRC(Frame(i))
        Next
        Frame(Frame.Length - 2) = CRCL
        Frame(Frame.Length - 1) = CRCH
    End Sub

    Public Function CrcOk(ByVal Frame() As Byte, ByVal Length As Integer) As Boolean
        If Length < 4 Then Return False
        CRCH = 255
        CRCL = 255
        For i As Integer = 0 To Length - 3
            Calc_CRC(Frame(i))
        Next
        Return Frame(Length - 2) = CRCL And Frame(Length - 1) = CRCH
    End Function

    ''' <summary>
    ''' The controller's flash, addressed in bytes with 32-bit addresses. FunNum 9 sends the command
    ''' DataLeng (0 and 1 prepare the area at StartAddr, 2 ends a write); FunNum 10 writes ByteNum,
    ''' hex text of DataLeng characters (two a byte), from StartAddr on in pieces of 160 bytes;
    ''' FunNum 11 reads DataLeng / 2 bytes into readzkList. The bar moves from startProgressBar to
    ''' endProgressBar when they are given. The frames go over the serial line or USB: over other
    ''' links nothing is sent and the result is False.
    ''' </summary>
    Public Function ReadWriteZiKu(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As ULong, ByVal DataLeng As Integer, Optional ByVal ByteNum As String = "0",
                                  Optional ByVal startProgressBar As Integer = -1, Optional ByVal endProgressBar As Integer = -1) As Boolean
        Const PieceBytes As Integer = 160
        If Com_Err OrElse Not USB_Com AndAlso (ComStyle <> _ComType.COM OrElse COM Is Nothing OrElse Not COM.IsOpen) Then Return False
        Com_Hold = True
        Try
            If FunNum = 9 Then
                Return ZiKuFrame(New Byte() {Addr, 9, CByte(StartAddr >> 24 And 255), CByte(StartAddr >> 16 And 255), CByte(StartAddr >> 8 And 255), CByte(StartAddr And 255),
                                  CByte(DataLeng >> 8 And 255), CByte(DataLeng And 255), 0, 0}, 9, 0) IsNot Nothing
            End If
            If FunNum = 11 Then readzkList.Clear()
            Dim Total As Integer = DataLeng \ 2
            Dim Done As Integer = 0
            While Done < Total
                Dim n As Integer = Math.Min(PieceBytes, Total - Done)
                Dim a As ULong = StartAddr + CULng(Done)
                Dim Frame() As Byte
                If FunNum = 10 Then
                    ReDim Frame(8 + n)
                    For i As Integer = 0 To n - 1
                        Frame(7 + i) = Convert.ToByte(ByteNum.Substring(2 * (Done + i), 2), 16)
                    Next
                Else
                    ReDim Frame(8)
                End If
                Frame(0) = Addr
                Frame(1) = FunNum
                Frame(2) = CByte(a >> 24 And 255)
                Frame(3) = CByte(a >> 16 And 255)
                Frame(4) = CByte(a >> 8 And 255)
                Frame(5) = CByte(a And 255)
                Frame(6) = CByte(n)
                Dim Reply() As Byte = ZiKuFrame(Frame, FunNum, If(FunNum = 11, 9 + n, 0))
                If Reply Is Nothing Then Return False
                If FunNum = 11 Then
                    For i As Integer = 0 To n - 1
                        readzkList.Add(Reply(7 + i))
                    Next
                End If
                Done += n
                If startProgressBar >= 0 AndAlso Common.ProgressBar IsNot Nothing Then
                    Common.ProgressBar.Value = Math.Max(0, Math.Min(100, startProgressBar + (endProgressBar - startProgressBar) * Done \ Total))
                End If
            End While
            Return True
        Catch ex As Exception
            Return False
        Finally
            Com_Hold = False
        End Try
    End Function

    ''' <summary>
    ''' Sends one flash frame (its CRC is filled in here) and returns the reply, three tries. A reply
    ''' of ReplyLength bytes is awaited, or when that is 0 the acknowledgement, 8 bytes or the whole
    ''' frame echoed.
    ''' </summary>
    Private Function ZiKuFrame(ByVal Frame() As Byte, ByVal FunNum As Byte, ByVal ReplyLength As Integer) As Byte()
        AddCrc(Frame)
        For Retry As Integer = 1 To 3
            If USB_Com Then
                Dim R() As Byte = If(UsbSend(Frame), HidDevice.ReadReport(1000), Nothing)
                If R IsNot Nothing AndAlso R.Length >= If(ReplyLength > 0, ReplyLength, 8) AndAlso R(0) = YzCode AndAlso R(1) = FunNum AndAlso CrcOk(R, R.Length) Then Return R
                Continue For
            End If
            Dim Watch As Stopwatch = Stopwatch.StartNew()
            COM.DiscardInBuffer()
            COM.Write(Frame, 0, Frame.Length)
            Dim Need As Integer = If(ReplyLength > 0, ReplyLength, 8)
            Dim Got As New List(Of Byte)
            Dim Buf(511) As Byte
            Dim LastByte As Long = 0
            Do
                If COM.BytesToRead > 0 Then
                    Dim n As Integer = COM.Read(Buf, 0, Math.Min(Buf.Length, COM.BytesToRead))
                    For i As Integer = 0 To n - 1
                        Got.Add(Buf(i))
                    Next
                    LastByte = Watch.ElapsedMilliseconds
                ElseIf Got.Count >= Need AndAlso (ReplyLength > 0 OrElse Got.Count >= Frame.Length OrElse Watch.ElapsedMilliseconds - LastByte > 30) Then
                    Exit Do
                ElseIf Watch.ElapsedMilliseconds > 1000 Then
                    Exit Do
                Else
                    Application.DoEvents()
                    Thread.Sleep(1)
                End If
            Loop
            Dim Reply() As Byte = Got.ToArray()
            If Reply.Length >= Need AndAlso Reply(1) = FunNum AndAlso CrcOk(Reply, Reply.Length) Then Return Reply
            Thread.Sleep(5)
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' The 24 x 24 glyph of a character as the controller's tables hold it: 24 rows of three bytes,
    ''' the leftmost pixel in the high bit, as 144 hex characters.
    ''' </summary>
    Public Function GetZiku(ByVal Code As Integer) As String
        Dim sb As New System.Text.StringBuilder(144)
        Using bmp As New Bitmap(24, 24, PixelFormat.Format32bppArgb)
            Using g As Graphics = Graphics.FromImage(bmp), f As New Font(FontFamily.GenericSansSerif, 16, GraphicsUnit.Pixel)
                g.Clear(Color.White)
                g.TextRenderingHint = Drawing.Text.TextRenderingHint.SingleBitPerPixelGridFit
                g.DrawString(ChrW(Code), f, Brushes.Black, 0, 1)
            End Using
            For y As Integer = 0 To 23
                For b As Integer = 0 To 2
                    Dim v As Integer = 0
                    For x As Integer = 0 To 7
                        If bmp.GetPixel(b * 8 + x, y).GetBrightness() < 0.5 Then v = v Or (&H80 >> x)
                    Next
                    sb.Append(v.ToString("X2"))
                Next
            Next
        End Using
        Return sb.ToString()
    End Function
End Module
