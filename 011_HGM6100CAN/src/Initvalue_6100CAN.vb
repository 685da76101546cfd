''' <summary>
''' Fills five fixed-size UShort arrays with default register values, then wraps each one in a
''' BigConfig object stored in the matching shared field of Define_6100CAN. SetInitvalue writes
''' every value by explicit index, one block after another. Only once all five arrays are filled
''' does it construct BigConfig_1000, _1106, _2000, _2100 and _3000. Each constructor gets the
''' array, a base address from Mod_Enum_6100CAN, an element count and a label. Those shared fields
''' get their contents only through this call, so it must run before anything reads them.
''' </summary>
Module Initvalue_6100CAN
    ''' <summary>
    ''' Each bound is an upper index, so the arrays hold 84, 48, 70, 20 and 121 values, exactly the
    ''' counts passed to the BigConfig constructors below; every slot starts at 0 until it is
    ''' assigned.
    ''' </summary>
    Public InitValue_Config_1000(83) As UShort
    Public InitValue_Config_1106(47) As UShort
    Public InitValue_Config_2000(69) As UShort
    Public InitValue_Config_2100(19) As UShort
    Public InitValue_Config_3000(120) As UShort

    '初始值
    Public Sub SetInitvalue()
        ' Slots 0 to 83 are each assigned once by explicit index, so the order of these lines has
        ' no effect, and a slot whose line was removed would keep 0 instead of shifting its
        ' neighbours.
        InitValue_Config_1000(0) = 10
        InitValue_Config_1000(1) = 5
        InitValue_Config_1000(2) = 184
        InitValue_Config_1000(3) = 276
        InitValue_Config_1000(4) = 10
        InitValue_Config_1000(5) = 1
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
        InitValue_Config_1000(22) = 100
        InitValue_Config_1000(23) = 264
        InitValue_Config_1000(24) = 196
        InitValue_Config_1000(25) = 1200
        InitValue_Config_1000(26) = 1710
        InitValue_Config_1000(27) = 450
        InitValue_Config_1000(28) = 570
        InitValue_Config_1000(29) = 98
        InitValue_Config_1000(30) = 103
        InitValue_Config_1000(31) = 10
        InitValue_Config_1000(32) = 50
        InitValue_Config_1000(33) = 80
        InitValue_Config_1000(34) = 0
        InitValue_Config_1000(35) = 0
        InitValue_Config_1000(36) = 0
        InitValue_Config_1000(37) = 0
        InitValue_Config_1000(38) = 0
        InitValue_Config_1000(39) = 60
        InitValue_Config_1000(40) = 330
        InitValue_Config_1000(41) = 80
        InitValue_Config_1000(42) = 25
        InitValue_Config_1000(43) = 1
        InitValue_Config_1000(44) = 1
        InitValue_Config_1000(45) = 0
        InitValue_Config_1000(46) = 500
        InitValue_Config_1000(47) = 500
        InitValue_Config_1000(48) = 120
        InitValue_Config_1000(49) = 30
        InitValue_Config_1000(50) = 250
        InitValue_Config_1000(51) = 0
        InitValue_Config_1000(52) = 2
        InitValue_Config_1000(53) = 3
        InitValue_Config_1000(54) = 5
        InitValue_Config_1000(55) = 6
        InitValue_Config_1000(56) = 0
        InitValue_Config_1000(57) = 36
        InitValue_Config_1000(58) = 1
        InitValue_Config_1000(59) = 20
        InitValue_Config_1000(60) = 2
        InitValue_Config_1000(61) = 20
        InitValue_Config_1000(62) = 10
        InitValue_Config_1000(63) = 20
        InitValue_Config_1000(64) = 11
        InitValue_Config_1000(65) = 20
        InitValue_Config_1000(66) = 12
        InitValue_Config_1000(67) = 20
        InitValue_Config_1000(68) = 0
        InitValue_Config_1000(69) = 0
        InitValue_Config_1000(70) = 0
        InitValue_Config_1000(71) = 1
        InitValue_Config_1000(72) = 1
        ' Slot 73 receives 318, the same number that ContrPassword in Define_6100CAN starts with.
        InitValue_Config_1000(73) = 318
        InitValue_Config_1000(74) = 2
        InitValue_Config_1000(75) = 360
        InitValue_Config_1000(76) = 140
        InitValue_Config_1000(77) = 200
        InitValue_Config_1000(78) = 0
        InitValue_Config_1000(79) = 0
        InitValue_Config_1000(80) = 0
        InitValue_Config_1000(81) = 8
        InitValue_Config_1000(82) = 8
        InitValue_Config_1000(83) = 3


        ' The 48 defaults fall into six runs of eight. They are 0 to 3000 rising, 140 to 20
        ' falling, 150 to 2000 rising, 0 to 1000 rising with the last two both 1000, 0 to 2000
        ' rising, and 0 to 100 rising. A value edited inside a run keeps the run ordered only if
        ' it lies between its two neighbours.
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

        ' Slots 0 to 69 are written here, apart from 64, and slot 41 is assigned before 40.
        ' Because each line targets its own index, neither the order nor the gap changes any other
        ' slot.
        InitValue_Config_2000(0) = 0
        InitValue_Config_2000(1) = 0
        InitValue_Config_2000(2) = 0
        InitValue_Config_2000(3) = 50
        InitValue_Config_2000(4) = 55
        InitValue_Config_2000(5) = 60
        InitValue_Config_2000(6) = 0
        InitValue_Config_2000(7) = 0
        InitValue_Config_2000(8) = 0
        InitValue_Config_2000(9) = 1
        InitValue_Config_2000(10) = 0
        InitValue_Config_2000(11) = 0
        InitValue_Config_2000(12) = 0
        InitValue_Config_2000(13) = 30
        InitValue_Config_2000(14) = 0
        InitValue_Config_2000(15) = 0
        InitValue_Config_2000(16) = 1
        InitValue_Config_2000(17) = 0
        InitValue_Config_2000(18) = 0
        InitValue_Config_2000(19) = 0
        InitValue_Config_2000(20) = 30
        InitValue_Config_2000(21) = 0
        InitValue_Config_2000(22) = 16
        InitValue_Config_2000(23) = 3
        InitValue_Config_2000(24) = 18
        InitValue_Config_2000(25) = 0
        InitValue_Config_2000(26) = 0
        InitValue_Config_2000(27) = 10
        InitValue_Config_2000(28) = 0
        InitValue_Config_2000(29) = 304
        InitValue_Config_2000(30) = 290
        InitValue_Config_2000(31) = 5
        InitValue_Config_2000(32) = 0
        InitValue_Config_2000(33) = 1000
        InitValue_Config_2000(34) = 0
        InitValue_Config_2000(35) = 0
        InitValue_Config_2000(36) = 0
        InitValue_Config_2000(37) = 0
        InitValue_Config_2000(38) = 2
        InitValue_Config_2000(39) = 2
        InitValue_Config_2000(41) = 30
        InitValue_Config_2000(40) = 5
        InitValue_Config_2000(42) = 0
        InitValue_Config_2000(43) = 100
        InitValue_Config_2000(44) = 100
        InitValue_Config_2000(45) = 0
        InitValue_Config_2000(46) = 100
        InitValue_Config_2000(47) = 100
        InitValue_Config_2000(48) = 0
        InitValue_Config_2000(49) = 276
        InitValue_Config_2000(50) = 0
        InitValue_Config_2000(51) = 0
        InitValue_Config_2000(52) = 0
        InitValue_Config_2000(53) = 750
        InitValue_Config_2000(54) = 5
        InitValue_Config_2000(55) = 1
        InitValue_Config_2000(56) = 1
        InitValue_Config_2000(57) = 1
        InitValue_Config_2000(58) = 0
        InitValue_Config_2000(59) = 1500
        InitValue_Config_2000(60) = 3
        InitValue_Config_2000(61) = 60
        InitValue_Config_2000(62) = 40
        InitValue_Config_2000(63) = 60
        ' Slot 64 gets no assignment, so it keeps the 0 the array was created with, and
        ' BigConfig_2000 receives 0 in that position.
        InitValue_Config_2000(65) = 0
        InitValue_Config_2000(66) = 10
        InitValue_Config_2000(67) = 0
        InitValue_Config_2000(68) = 80
        InitValue_Config_2000(69) = 1

        ' Only slots 0 to 9 get values here; slots 10 to 19 of the 20-element array stay 0, yet
        ' all 20 are passed to BigConfig_2100 because its count is 20.
        InitValue_Config_2100(0) = 1
        InitValue_Config_2100(1) = 1
        InitValue_Config_2100(2) = 1
        InitValue_Config_2100(3) = 100
        InitValue_Config_2100(4) = 80
        InitValue_Config_2100(5) = 5
        InitValue_Config_2100(6) = 0
        InitValue_Config_2100(7) = 60
        InitValue_Config_2100(8) = 50
        InitValue_Config_2100(9) = 5

        ' These 121 values are written as literals, not computed. Slots 4, 9, 14 and every fifth
        ' slot up to 49 hold 256, and slots 47, 48 and 51 to 59 other than 55 are 0.
        InitValue_Config_3000(0) = 13369
        InitValue_Config_3000(1) = 5402
        InitValue_Config_3000(2) = 19549
        InitValue_Config_3000(3) = 37498
        InitValue_Config_3000(4) = 256
        InitValue_Config_3000(5) = 9984
        InitValue_Config_3000(6) = 8448
        InitValue_Config_3000(7) = 13824
        InitValue_Config_3000(8) = 14848
        InitValue_Config_3000(9) = 256
        InitValue_Config_3000(10) = 2048
        InitValue_Config_3000(11) = 512
        InitValue_Config_3000(12) = 5888
        InitValue_Config_3000(13) = 6912
        InitValue_Config_3000(14) = 256
        InitValue_Config_3000(15) = 16384
        InitValue_Config_3000(16) = 19968
        InitValue_Config_3000(17) = 23393
        InitValue_Config_3000(18) = 26467
        InitValue_Config_3000(19) = 256
        InitValue_Config_3000(20) = 30720
        InitValue_Config_3000(21) = 37269
        InitValue_Config_3000(22) = 32768
        InitValue_Config_3000(23) = 34816
        InitValue_Config_3000(24) = 256
        InitValue_Config_3000(25) = 31744
        InitValue_Config_3000(26) = 32000
        InitValue_Config_3000(27) = 29952
        InitValue_Config_3000(28) = 52736
        InitValue_Config_3000(29) = 256
        InitValue_Config_3000(30) = 38912
        InitValue_Config_3000(31) = 39680
        InitValue_Config_3000(32) = 28160
        InitValue_Config_3000(33) = 29696
        InitValue_Config_3000(34) = 256
        InitValue_Config_3000(35) = 40448
        InitValue_Config_3000(36) = 41472
        InitValue_Config_3000(37) = 42496
        InitValue_Config_3000(38) = 43520
        InitValue_Config_3000(39) = 256
        InitValue_Config_3000(40) = 44544
        InitValue_Config_3000(41) = 45568
        InitValue_Config_3000(42) = 46592
        InitValue_Config_3000(43) = 47616
        InitValue_Config_3000(44) = 256
        InitValue_Config_3000(45) = 48640
        InitValue_Config_3000(46) = 49664
        InitValue_Config_3000(47) = 0
        InitValue_Config_3000(48) = 0
        InitValue_Config_3000(49) = 256
        InitValue_Config_3000(50) = 65280
        InitValue_Config_3000(51) = 0
        InitValue_Config_3000(52) = 0
        InitValue_Config_3000(53) = 0
        InitValue_Config_3000(54) = 0
        InitValue_Config_3000(55) = 65024
        InitValue_Config_3000(56) = 0
        InitValue_Config_3000(57) = 0
        InitValue_Config_3000(58) = 0
        InitValue_Config_3000(59) = 0
        ' Slots 60 to 119 repeat slots 0 to 59 value for value, so slot n+60 equals slot n (60 and
        ' 0 are both 13369, 110 and 50 both 65280). An edit made at only one of the two indexes
        ' leaves the halves different.
        InitValue_Config_3000(60) = 13369
        InitValue_Config_3000(61) = 5402
        InitValue_Config_3000(62) = 19549
        InitValue_Config_3000(63) = 37498
        InitValue_Config_3000(64) = 256
        InitValue_Config_3000(65) = 9984
        InitValue_Config_3000(66) = 8448
        InitValue_Config_3000(67) = 13824
        InitValue_Config_3000(68) = 14848
        InitValue_Config_3000(69) = 256
        InitValue_Config_3000(70) = 2048
        InitValue_Config_3000(71) = 512
        InitValue_Config_3000(72) = 5888
        InitValue_Config_3000(73) = 6912
        InitValue_Config_3000(74) = 256
        InitValue_Config_3000(75) = 16384
        InitValue_Config_3000(76) = 19968
        InitValue_Config_3000(77) = 23393
        InitValue_Config_3000(78) = 26467
        InitValue_Config_3000(79) = 256
        InitValue_Config_3000(80) = 30720
        InitValue_Config_3000(81) = 37269
        InitValue_Config_3000(82) = 32768
        InitValue_Config_3000(83) = 34816
        InitValue_Config_3000(84) = 256
        InitValue_Config_3000(85) = 31744
        InitValue_Config_3000(86) = 32000
        InitValue_Config_3000(87) = 29952
        InitValue_Config_3000(88) = 52736
        InitValue_Config_3000(89) = 256
        InitValue_Config_3000(90) = 38912
        InitValue_Config_3000(91) = 39680
        InitValue_Config_3000(92) = 28160
        InitValue_Config_3000(93) = 29696
        InitValue_Config_3000(94) = 256
        InitValue_Config_3000(95) = 40448
        InitValue_Config_3000(96) = 41472
        InitValue_Config_3000(97) = 42496
        InitValue_Config_3000(98) = 43520
        InitValue_Config_3000(99) = 256
        InitValue_Config_3000(100) = 44544
        InitValue_Config_3000(101) = 45568
        InitValue_Config_3000(102) = 46592
        InitValue_Config_3000(103) = 47616
        InitValue_Config_3000(104) = 256
        InitValue_Config_3000(105) = 48640
        InitValue_Config_3000(106) = 49664
        InitValue_Config_3000(107) = 0
        InitValue_Config_3000(108) = 0
        InitValue_Config_3000(109) = 256
        InitValue_Config_3000(110) = 65280
        InitValue_Config_3000(111) = 0
        InitValue_Config_3000(112) = 0
        InitValue_Config_3000(113) = 0
        InitValue_Config_3000(114) = 0
        InitValue_Config_3000(115) = 65024
        InitValue_Config_3000(116) = 0
        InitValue_Config_3000(117) = 0
        InitValue_Config_3000(118) = 0
        InitValue_Config_3000(119) = 0
        ' Slot 120 has no partner in the first half and is set to 0, completing the 121 values
        ' handed to BigConfig_3000.
        InitValue_Config_3000(120) = 0

        ' All five arrays are complete before this point, so each constructor is handed finished
        ' defaults. Calling SetInitvalue again rewrites the arrays from the literals above and
        ' replaces all five shared fields with newly constructed BigConfig objects.
        BigConfig_1000 = New BigConfig(InitValue_Config_1000, Mod_Enum_6100CAN.Addr_Config_1000, 84, "Config_1000")
        ' The count 48 covers all six eight-value runs set above, so none of the last run's values
        ' up to slot 47 is cut off.
        BigConfig_1106 = New BigConfig(InitValue_Config_1106, Mod_Enum_6100CAN.Addr_Config_1106, 48, "Config_1106")
        BigConfig_2000 = New BigConfig(InitValue_Config_2000, Mod_Enum_6100CAN.Addr_Config_2000, 70, "Config_2000")
        ' The count 20 includes the ten trailing zero slots as well as the ten written values.
        BigConfig_2100 = New BigConfig(InitValue_Config_2100, Mod_Enum_6100CAN.Addr_Config_2100, 20, "Config_2100")
        ' The count 121 spans both 60-value halves plus the final zero at slot 120.
        BigConfig_3000 = New BigConfig(InitValue_Config_3000, Mod_Enum_6100CAN.Addr_Config_3000, 121, "Config_3000")
    End Sub
End Module
