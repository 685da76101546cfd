''' <summary>
''' The HPC9800's configuration blocks: each named after its first register (decimal), sized to
''' the registers the part's code reads (the family's layout: 1000 mains, 1100 timers, 1200 engine,
''' 1300 generator, 1400 load, 1500 switch, 1600 module, 1900 scheduling and maintenance, 2000
''' sensors, 2500 inputs of 15 registers, 3000 outputs, 4000 to 4200 the alternative configurations,
''' 4300 synchronisation, 5000 the E01 expansion's inputs). The defaults are not in the source: a
''' new controller holds zeros until a read or a file fills it.
''' </summary>
Module Initvalue_9800N
    Public Sub SetInitvalue()
        BigConfig_1000 = NewBlock(1000, 28)
        BigConfig_1100 = NewBlock(1100, 19)
        BigConfig_1200 = NewBlock(1200, 51)
        BigConfig_1300 = NewBlock(1300, 39)
        BigConfig_1400 = NewBlock(1400, 19)
        BigConfig_1500 = NewBlock(1500, 7)
        BigConfig_1600 = NewBlock(1600, 13)
        BigConfig_1900 = NewBlock(1900, 98)
        BigConfig_2000 = NewBlock(2000, 229)
        BigConfig_2500 = NewBlock(2500, 135)
        BigConfig_3000 = NewBlock(3000, 86)
        BigConfig_4000 = NewBlock(4000, 10)
        BigConfig_4100 = NewBlock(4100, 10)
        BigConfig_4200 = NewBlock(4200, 10)
        BigConfig_4300 = NewBlock(4300, 10)
        BigConfig_5000 = NewBlock(5000, 122)
    End Sub

    ''' <summary>The block "Config_Addr" of Count registers, all 0.</summary>
    Private Function NewBlock(ByVal Addr As UShort, ByVal Count As Short) As BigConfig
        Return New BigConfig(New UShort(Count - 1) {}, Addr, Count, "Config_" & Addr)
    End Function
End Module
