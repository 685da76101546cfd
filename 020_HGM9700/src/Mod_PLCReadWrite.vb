''' <summary>
''' The PLC program held for the controller: logic rows of 16 bytes and the definition tables
''' (timers, counters, functions, cycle timers, remote values, custom displays), read with the
''' configuration, written after it when ComCmd.WritePLC is set, and stored in the .hgm file under
''' PLC. The layout is the family's (the HGM8510 and HGM9500N hold the same).
''' </summary>
Module Mod_PLCReadWrite
    ''' <summary>Only the first PLC_Count rows are used.</summary>
    Public PLC_Logic_Data(689, 15) As Byte
    Public PLC_Count As Integer
    Public PLC_Timer_Data(39) As Byte
    Public PLC_Counter_Data(39) As Byte
    Public PLC_Function_Data(599) As Byte
    Public PLC_CycleTimer_Data(79) As Byte
    Public PLC_CommRT_Data(439) As Byte
    Public PLC_CustomDis_Data(1679) As Byte
    ''' <summary>The live PLC values from register 50000 while ComCmd.ReadPLCDebugData is set.</summary>
    Public PLC_Debug_Data(322) As UInt16

    ''' <summary>
    ''' Byte addresses of the write (functions 9 and 10): the count, then the definition tables one
    ''' after another, the logic rows at +&amp;H1000.
    ''' </summary>
    Public Const PLC_Addr_PLCCount As UInt32 = &H8180000
    Public Const PLC_Addr_Logic As UInt32 = &H8181000
    ''' <summary>Registers of the read: the count, the 1440 definition words after it, the logic rows.</summary>
    Public Const PLC_Addr_ReadData As UInt16 = &H9C40
    Public Const PLC_Addr_ReadDataLogic As UInt16 = &HA440

    ''' <summary>
    ''' Resets the definition tables to zeros and the count to 0. PLC_Logic_Data is left as it is,
    ''' but with a count of 0 none of its rows are used.
    ''' </summary>
    Public Sub InitPLC()
        PLC_Count = 0
        ReDim PLC_Timer_Data(39)
        ReDim PLC_Counter_Data(39)
        ReDim PLC_Function_Data(599)
        ReDim PLC_CycleTimer_Data(79)
        ReDim PLC_CommRT_Data(439)
        ReDim PLC_CustomDis_Data(1679)
    End Sub

    ''' <summary>
    ''' Frame 0 (not in effect) and 1 (clear) by function 9, the count and the definition tables,
    ''' then the logic rows, each padded to a multiple of 32 bytes, by function 10, and frame 2 (in
    ''' effect). Any failed step sets WorkNum to 0 and returns False.
    ''' </summary>
    Public Function WritePLCData() As Boolean
        Try
            NorleNix.Common.ProgressBar.Value = 10
            If Not ReadWriteData(0, 9, PLC_Addr_PLCCount, 0, Nothing, 10, 15) Then Exit Try
            NorleNix.Common.DelayTime(10)
            If Not ReadWriteData(0, 9, PLC_Addr_PLCCount, 1, Nothing, 15, 20) Then Exit Try
            NorleNix.Common.DelayTime(250)

            Dim TotalData As New List(Of Byte)
            TotalData.Add(PLC_Count And &HFF)
            TotalData.Add(PLC_Count >> 8)
            For Each Table() As Byte In {PLC_Timer_Data, PLC_Counter_Data, PLC_Function_Data, PLC_CycleTimer_Data, PLC_CommRT_Data, PLC_CustomDis_Data}
                TotalData.AddRange(Table)
            Next
            Dim Data() As Byte = Padded(TotalData.ToArray())
            If Not ReadWriteData(0, 10, PLC_Addr_PLCCount, Data.Length, Data, 20, 70) Then Exit Try
            NorleNix.Common.DelayTime(100)

            If PLC_Count > 0 Then
                Data = Padded(TwoToOneArray(PLC_Logic_Data, PLC_Count))
                If Not ReadWriteData(0, 10, PLC_Addr_Logic, Data.Length, Data, 70, 95) Then Exit Try
                NorleNix.Common.DelayTime(100)
            End If

            If Not ReadWriteData(0, 9, PLC_Addr_PLCCount, 2, Nothing, -1, -1) Then Exit Try
            NorleNix.Common.ProgressBar.Value = 100
            Return True
        Catch ex As Exception
        End Try
        WorkNum = 0
        Return False
    End Function

    ''' <summary>Pads to the next multiple of 32 bytes (a full 32 more when already one).</summary>
    Private Function Padded(ByVal Data() As Byte) As Byte()
        ReDim Preserve Data(Data.Length + 32 - (Data.Length Mod 32) - 1)
        Return Data
    End Function

    ''' <summary>
    ''' Reads the count, the 1440 definition words (each split low byte first) and the PLC_Count
    ''' logic rows. A count above 800 or a failed read returns False.
    ''' </summary>
    Public Function ReadPLCData() As Boolean
        If Not ReadWriteData(NorleNix.Common.ModAddr, 3, PLC_Addr_ReadData, 1, Nothing, -1, -1) Then
            WorkNum = 0
            Return False
        End If
        PLC_Count = InData(0)
        If PLC_Count > 800 Then Return False
        If Not ReadWriteData(NorleNix.Common.ModAddr, 3, PLC_Addr_ReadData + 1, 1440, Nothing, 75, 85) Then
            WorkNum = 0
            Return False
        End If
        Dim Bytes() As Byte = SplitWords(1440)
        Dim Offset As Integer = 0
        For Each Table() As Byte In {PLC_Timer_Data, PLC_Counter_Data, PLC_Function_Data, PLC_CycleTimer_Data, PLC_CommRT_Data, PLC_CustomDis_Data}
            Array.Copy(Bytes, Offset, Table, 0, Table.Length)
            Offset += Table.Length
        Next

        If PLC_Count = 0 Then Return True
        If Not ReadWriteData(NorleNix.Common.ModAddr, 3, PLC_Addr_ReadDataLogic, PLC_Count * 8, Nothing, 85, 98) Then
            WorkNum = 0
            Return False
        End If
        Bytes = SplitWords(PLC_Count * 8)
        For k As Integer = 0 To PLC_Count - 1
            For m As Integer = 0 To 15
                PLC_Logic_Data(k, m) = Bytes(k * 16 + m)
            Next
        Next
        Return True
    End Function

    ''' <summary>The first Count words of InData as bytes, low byte first.</summary>
    Private Function SplitWords(ByVal Count As Integer) As Byte()
        Dim Bytes(Count * 2 - 1) As Byte
        For k As Integer = 0 To Count - 1
            Bytes(k * 2) = InData(k) And &HFF
            Bytes(k * 2 + 1) = InData(k) >> 8
        Next
        Return Bytes
    End Function

    ''' <summary>
    ''' Flattens the first Nums rows of Source row by row (all rows when Nums is -1): with rows of
    ''' 16, row 2 column 3 lands at index 35.
    ''' </summary>
    Public Function TwoToOneArray(ByVal Source(,) As Byte, Optional ByVal Nums As Integer = -1) As Byte()
        Dim Rows As Integer = IIf(Nums = -1, Source.GetLength(0), Nums)
        Dim Cols As Integer = Source.GetLength(1)
        Dim Result(Rows * Cols - 1) As Byte
        For i As Integer = 0 To Rows - 1
            For j As Integer = 0 To Cols - 1
                Result(i * Cols + j) = Source(i, j)
            Next
        Next
        Return Result
    End Function
End Module
