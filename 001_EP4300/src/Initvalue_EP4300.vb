''' <summary>
''' Fills nine UInt16 arrays with default register values and then wraps each one in a BigConfig
''' stored in the matching BigConfig_* field of Define_EP4300. SetInitvalue is the only routine: it
''' writes every array first and constructs the BigConfig objects last, so each object is built from
''' fully prepared defaults. Some blocks get values one by one, and others get a constant fill
''' followed by a strided loop that sets a few fields in each fixed-size record.
''' </summary>
Module Initvalue_EP4300

    ''' <summary>
    ''' VB declares arrays by upper index, so (88) gives 89 slots. The same holds below, and each
    ''' length equals the count later passed to BigConfig, e.g. (849) gives the 850 used for
    ''' Config_5000.
    ''' </summary>
    Public InitValue_Config_1000(88) As UInt16
    Public InitValue_Config_1106(47) As UInt16
    Public InitValue_Config_2000(69) As UInt16
    Public InitValue_Config_4000(499) As UInt16
    Public InitValue_Config_4600(29) As UInt16
    Public InitValue_Config_4700(5) As UInt16
    Public InitValue_Config_4500(29) As UInt16
    Public InitValue_Config_5000(849) As UInt16
    Public InitValue_Config_10000(259) As UInt16

    ''' <summary>
    ''' Each call rewrites the arrays in place and assigns new BigConfig instances, so calling it
    ''' again puts all nine blocks back to these defaults and replaces the earlier objects in the
    ''' BigConfig_* fields.
    ''' </summary>
    Public Sub SetInitvalue()
        Dim i As Integer
        '设置1000号参数初始值
        InitValue_Config_1000(0) = 0
        InitValue_Config_1000(1) = 0
        InitValue_Config_1000(2) = 0
        InitValue_Config_1000(3) = 0
        InitValue_Config_1000(4) = 0
        InitValue_Config_1000(5) = 0
        InitValue_Config_1000(6) = 1
        InitValue_Config_1000(7) = 1
        InitValue_Config_1000(8) = 3
        InitValue_Config_1000(9) = 0
        InitValue_Config_1000(10) = 8
        InitValue_Config_1000(11) = 10
        InitValue_Config_1000(12) = 10
        InitValue_Config_1000(13) = 0
        InitValue_Config_1000(14) = 10
        InitValue_Config_1000(15) = 10
        InitValue_Config_1000(16) = 0
        InitValue_Config_1000(17) = 20
        InitValue_Config_1000(18) = 0
        InitValue_Config_1000(19) = 50
        InitValue_Config_1000(20) = 1180
        InitValue_Config_1000(21) = 4
        InitValue_Config_1000(22) = 1500
        InitValue_Config_1000(23) = 750
        InitValue_Config_1000(24) = 1500
        InitValue_Config_1000(25) = 1200
        InitValue_Config_1000(26) = 1710
        InitValue_Config_1000(27) = 1500
        InitValue_Config_1000(28) = 1
        InitValue_Config_1000(29) = 8
        InitValue_Config_1000(30) = 1
        InitValue_Config_1000(31) = 1
        InitValue_Config_1000(32) = 100
        InitValue_Config_1000(33) = 5
        InitValue_Config_1000(34) = 1
        InitValue_Config_1000(35) = 90
        InitValue_Config_1000(36) = 80
        InitValue_Config_1000(37) = 5
        InitValue_Config_1000(38) = 1
        InitValue_Config_1000(39) = 10
        InitValue_Config_1000(40) = 5
        InitValue_Config_1000(41) = 1
        InitValue_Config_1000(42) = 20
        InitValue_Config_1000(43) = 30
        InitValue_Config_1000(44) = 5
        InitValue_Config_1000(45) = 0
        InitValue_Config_1000(46) = 1500
        InitValue_Config_1000(47) = 1500
        InitValue_Config_1000(48) = 0
        InitValue_Config_1000(49) = 0
        InitValue_Config_1000(50) = 0
        InitValue_Config_1000(51) = 0
        InitValue_Config_1000(52) = 2
        InitValue_Config_1000(53) = 3
        InitValue_Config_1000(54) = 5
        InitValue_Config_1000(55) = 2
        InitValue_Config_1000(56) = 8
        InitValue_Config_1000(57) = 1
        InitValue_Config_1000(58) = 1
        InitValue_Config_1000(59) = 100
        InitValue_Config_1000(60) = 5
        InitValue_Config_1000(61) = 1
        InitValue_Config_1000(62) = 90
        InitValue_Config_1000(63) = 80
        InitValue_Config_1000(64) = 5
        InitValue_Config_1000(65) = 1
        InitValue_Config_1000(66) = 10
        InitValue_Config_1000(67) = 5
        InitValue_Config_1000(68) = 1
        InitValue_Config_1000(69) = 20
        InitValue_Config_1000(70) = 30
        InitValue_Config_1000(71) = 5
        InitValue_Config_1000(72) = 0
        InitValue_Config_1000(73) = 318
        InitValue_Config_1000(74) = 0
        InitValue_Config_1000(75) = 360
        InitValue_Config_1000(76) = 60
        InitValue_Config_1000(77) = 200
        InitValue_Config_1000(78) = 0
        InitValue_Config_1000(79) = 1
        InitValue_Config_1000(80) = 50
        InitValue_Config_1000(81) = 0
        InitValue_Config_1000(82) = 0
        InitValue_Config_1000(83) = 3
        InitValue_Config_1000(84) = 1
        InitValue_Config_1000(85) = 2
        InitValue_Config_1000(86) = 3
        InitValue_Config_1000(87) = 4
        InitValue_Config_1000(88) = 0

        '设置2000号参数初始值
        InitValue_Config_2000(0) = 1
        InitValue_Config_2000(1) = 330
        InitValue_Config_2000(2) = 80
        InitValue_Config_2000(3) = 3
        InitValue_Config_2000(4) = 1
        InitValue_Config_2000(5) = 60
        InitValue_Config_2000(6) = 6
        InitValue_Config_2000(7) = 3
        InitValue_Config_2000(8) = 1
        InitValue_Config_2000(9) = 1
        InitValue_Config_2000(10) = 100
        InitValue_Config_2000(11) = 5
        InitValue_Config_2000(12) = 1
        InitValue_Config_2000(13) = 90
        InitValue_Config_2000(14) = 80
        InitValue_Config_2000(15) = 5
        InitValue_Config_2000(16) = 1
        InitValue_Config_2000(17) = 10
        InitValue_Config_2000(18) = 5
        InitValue_Config_2000(19) = 1
        InitValue_Config_2000(20) = 20
        InitValue_Config_2000(21) = 30
        InitValue_Config_2000(22) = 5
        InitValue_Config_2000(23) = 0
        InitValue_Config_2000(24) = 1
        InitValue_Config_2000(25) = 2
        InitValue_Config_2000(26) = 3
        InitValue_Config_2000(27) = 0
        InitValue_Config_2000(28) = 1
        InitValue_Config_2000(29) = 1
        InitValue_Config_2000(30) = 98
        InitValue_Config_2000(31) = 3
        InitValue_Config_2000(32) = 95
        InitValue_Config_2000(33) = 93
        InitValue_Config_2000(34) = 5
        InitValue_Config_2000(35) = 0
        InitValue_Config_2000(36) = 0
        InitValue_Config_2000(37) = 0
        InitValue_Config_2000(38) = 2
        InitValue_Config_2000(39) = 2
        InitValue_Config_2000(40) = 5
        InitValue_Config_2000(41) = 30
        InitValue_Config_2000(42) = 1
        InitValue_Config_2000(43) = 20
        InitValue_Config_2000(44) = 2
        InitValue_Config_2000(45) = 20
        InitValue_Config_2000(46) = 10
        InitValue_Config_2000(47) = 20
        InitValue_Config_2000(48) = 0
        InitValue_Config_2000(49) = 0
        InitValue_Config_2000(50) = 0
        InitValue_Config_2000(51) = 1
        InitValue_Config_2000(52) = 1
        InitValue_Config_2000(53) = 100
        InitValue_Config_2000(54) = 5
        InitValue_Config_2000(55) = 103
        InitValue_Config_2000(56) = 3
        InitValue_Config_2000(57) = 124
        InitValue_Config_2000(58) = 138
        InitValue_Config_2000(59) = 5
        InitValue_Config_2000(60) = 1500
        InitValue_Config_2000(61) = 1400
        InitValue_Config_2000(62) = 0

        '设置1106号参数初始值
        InitValue_Config_1106(0) = 0
        InitValue_Config_1106(1) = 210
        InitValue_Config_1106(2) = 280
        InitValue_Config_1106(3) = 390
        InitValue_Config_1106(4) = 560
        InitValue_Config_1106(5) = 1160
        InitValue_Config_1106(6) = 2580
        InitValue_Config_1106(7) = 3000
        InitValue_Config_1106(8) = 140
        InitValue_Config_1106(9) = 110
        InitValue_Config_1106(10) = 100
        InitValue_Config_1106(11) = 90
        InitValue_Config_1106(12) = 80
        InitValue_Config_1106(13) = 60
        InitValue_Config_1106(14) = 40
        InitValue_Config_1106(15) = 20
        InitValue_Config_1106(16) = 150
        InitValue_Config_1106(17) = 300
        InitValue_Config_1106(18) = 500
        InitValue_Config_1106(19) = 860
        InitValue_Config_1106(20) = 1000
        InitValue_Config_1106(21) = 1320
        InitValue_Config_1106(22) = 1680
        InitValue_Config_1106(23) = 2000
        InitValue_Config_1106(24) = 0
        InitValue_Config_1106(25) = 100
        InitValue_Config_1106(26) = 200
        InitValue_Config_1106(27) = 400
        InitValue_Config_1106(28) = 500
        InitValue_Config_1106(29) = 700
        InitValue_Config_1106(30) = 1000
        InitValue_Config_1106(31) = 1000
        InitValue_Config_1106(32) = 0
        InitValue_Config_1106(33) = 200
        InitValue_Config_1106(34) = 400
        InitValue_Config_1106(35) = 800
        InitValue_Config_1106(36) = 1000
        InitValue_Config_1106(37) = 1200
        InitValue_Config_1106(38) = 1600
        InitValue_Config_1106(39) = 2000
        InitValue_Config_1106(40) = 0
        InitValue_Config_1106(41) = 10
        InitValue_Config_1106(42) = 20
        InitValue_Config_1106(43) = 40
        InitValue_Config_1106(44) = 50
        InitValue_Config_1106(45) = 60
        InitValue_Config_1106(46) = 80
        InitValue_Config_1106(47) = 100

        ' Every one of the 500 words gets &H2020, which has the same byte in its high and low
        ' halves. The loop bound 499 equals the declared upper index, so a larger bound would
        ' throw IndexOutOfRangeException.
        For i = 0 To 499
            InitValue_Config_4000(0 + i) = &H2020
        Next

        ' Applies the same &H2020 fill to the two 30-word blocks, 4500 and 4600.
        For i = 0 To 29
            InitValue_Config_4500(0 + i) = &H2020
        Next

        For i = 0 To 29
            InitValue_Config_4600(0 + i) = &H2020
        Next

        ' All six words are written as 0 explicitly, so a repeated call also resets any values
        ' changed since the last call.
        InitValue_Config_4700(0) = 0
        InitValue_Config_4700(1) = 0
        InitValue_Config_4700(2) = 0
        InitValue_Config_4700(3) = 0
        InitValue_Config_4700(4) = 0
        InitValue_Config_4700(5) = 0

        ' Zeroes all 850 words before the record loop below. This order is required, because
        ' zeroing afterwards would erase the 1000 values written there.
        For i = 0 To 849
            InitValue_Config_5000(0 + i) = &H0
        Next
        ' Clears all 260 words first, for the same ordering reason as the 5000 block, before the
        ' strided loop sets its fields.
        For i = 0 To 259
            InitValue_Config_10000(0 + i) = 0
        Next
        ' The block is treated as 20 records of 13 words (20 × 13 = 260, the whole array). Offsets
        ' 2 and 3 of each record become 1; for i = 19 that is indexes 249 and 250, inside the last
        ' record, 247..259.
        For i = 0 To 19
            InitValue_Config_10000(3 + 13 * i) = 1
            InitValue_Config_10000(2 + 13 * i) = 1
        Next

        '故障
        For i = 0 To 49
            InitValue_Config_5000(3 + 17 * i) = (1000)
        Next


        ' Each constructor gets the filled array, its Addr_Config_ constant, an element count
        ' equal to the array length, and a name string. The nine calls run only after all arrays
        ' are complete.
        BigConfig_1000 = New BigConfig(InitValue_Config_1000, Addr_Config_1000, 89, "Config_1000")
        BigConfig_1106 = New BigConfig(InitValue_Config_1106, Addr_Config_1106, 48, "Config_1106")
        BigConfig_2000 = New BigConfig(InitValue_Config_2000, Addr_Config_2000, 70, "Config_2000")
        BigConfig_4000 = New BigConfig(InitValue_Config_4000, Addr_Config_4000, 500, "Config_4000")
        BigConfig_4600 = New BigConfig(InitValue_Config_4600, Addr_Config_4600, 30, "Config_4600")
        BigConfig_4700 = New BigConfig(InitValue_Config_4700, Addr_Config_4700, 6, "Config_4700")
        BigConfig_4500 = New BigConfig(InitValue_Config_4500, Addr_Config_4500, 30, "Config_4500")
        BigConfig_5000 = New BigConfig(InitValue_Config_5000, Addr_Config_5000, 850, "Config_5000")
        BigConfig_10000 = New BigConfig(InitValue_Config_10000, Addr_Config_10000, 260, "Config_10000")

    End Sub
End Module
