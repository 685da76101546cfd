''' <summary>
''' The PLC program held for the controller: logic rows of 16 bytes and the definition tables
''' (timers, counters, functions, cycle timers, remote values, custom displays). SaveFile and
''' LoadFile store them in the .hgm file under PLC.
''' </summary>
Module Mod_PLCReadWrite
    ''' <summary>Only the first PLC_Count rows are used.</summary>
    Public PLC_Logic_Data(689, 15) As Byte
    Public PLC_Count As Integer
    Public PLC_Timer_Data(39) As Byte
    Public PLC_Counter_Data(39) As Byte
    ''' <summary>20 functions of 30 bytes.</summary>
    Public PLC_Function_Data(599) As Byte
    Public PLC_CycleTimer_Data(79) As Byte
    Public PLC_CommRT_Data(439) As Byte
    Public PLC_CustomDis_Data(1679) As Byte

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
