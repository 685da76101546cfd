' Builds the default register contents for eleven configuration blocks and wraps each block in a
' BigConfig object stored in the shared fields of Define_3020. SetInitvalue first writes fixed
' defaults into module-level UInt16 arrays. It then constructs every BigConfig from its array, an
' address constant from Mod_Enum_3020, a word count and a block name. The BigConfig fields are
' Nothing until this Sub has run, so it must be called before any code reads them.
Imports System
Imports Microsoft.VisualBasic
Imports GeneralFunctions

Module Initvalue_3020
    ''' <summary>
    ''' Each declared number is the array's upper index, so the block holds one more word than that
    ''' number; for example InitValue_Config_1000(6) has seven words, indexes 0 to 6.
    ''' </summary>
    Public InitValue_Config_1000(6) As UInt16
    Public InitValue_Config_1100(14) As UInt16
    Public InitValue_Config_1200(16) As UInt16
    Public InitValue_Config_1300(12) As UInt16
    Public InitValue_Config_1400(14) As UInt16
    Public InitValue_Config_1500(5) As UInt16
    Public InitValue_Config_1600(7) As UInt16
    Public InitValue_Config_1700(85) As UInt16
    Public InitValue_Config_2000(102) As UInt16
    Public InitValue_Config_2300(11) As UInt16
    Public InitValue_Config_2400(7) As UInt16

    ''' <summary>
    ''' Assigns every index of each array it fills, in block order, then creates the BigConfig
    ''' objects. Running it again resets those arrays to these values and replaces all eleven
    ''' objects with new ones.
    ''' </summary>
    Public Sub SetInitvalue()
        InitValue_Config_1000(0) = 0
        InitValue_Config_1000(1) = 10
        InitValue_Config_1000(2) = 5
        ' Indexes 3 and 4 hold 184 and 276, the same pair that InitValue_Config_1300 stores at
        ' indexes 7 and 6.
        InitValue_Config_1000(3) = 184
        InitValue_Config_1000(4) = 276
        InitValue_Config_1000(5) = 1
        InitValue_Config_1000(6) = 0


        ' Fifteen words, indexes 0 to 14, matching the count of 15 given to BigConfig_1100.
        InitValue_Config_1100(0) = 1
        InitValue_Config_1100(1) = 1
        InitValue_Config_1100(2) = 0
        InitValue_Config_1100(3) = 8
        InitValue_Config_1100(4) = 10
        InitValue_Config_1100(5) = 10
        InitValue_Config_1100(6) = 0
        InitValue_Config_1100(7) = 10
        InitValue_Config_1100(8) = 10
        InitValue_Config_1100(9) = 0
        InitValue_Config_1100(10) = 20
        InitValue_Config_1100(11) = 0
        InitValue_Config_1100(12) = 2
        InitValue_Config_1100(13) = 2
        InitValue_Config_1100(14) = 1


        InitValue_Config_1200(0) = 0
        InitValue_Config_1200(1) = 1180
        InitValue_Config_1200(2) = 1500
        InitValue_Config_1200(3) = 750
        InitValue_Config_1200(4) = 50
        InitValue_Config_1200(5) = 1710
        InitValue_Config_1200(6) = 1200
        InitValue_Config_1200(7) = 330
        InitValue_Config_1200(8) = 80
        InitValue_Config_1200(9) = 30
        InitValue_Config_1200(10) = 0
        InitValue_Config_1200(11) = 3
        InitValue_Config_1200(12) = 2
        InitValue_Config_1200(13) = 140
        InitValue_Config_1200(14) = 360
        InitValue_Config_1200(15) = 200
        InitValue_Config_1200(16) = 0

        InitValue_Config_1300(0) = 0
        InitValue_Config_1300(1) = 4
        InitValue_Config_1300(2) = 100
        InitValue_Config_1300(3) = 100
        InitValue_Config_1300(4) = 253
        InitValue_Config_1300(5) = 193
        ' 276 and 184 repeat InitValue_Config_1000(4) and (3), in this block's order.
        InitValue_Config_1300(6) = 276
        InitValue_Config_1300(7) = 184
        InitValue_Config_1300(8) = 20
        InitValue_Config_1300(9) = 550
        InitValue_Config_1300(10) = 420
        InitValue_Config_1300(11) = 570
        InitValue_Config_1300(12) = 400

        ' Indexes 8 to 10 hold 2760, 3040 and 2900, the largest defaults in this block.
        InitValue_Config_1400(0) = 500
        InitValue_Config_1400(1) = 500
        InitValue_Config_1400(2) = 0
        InitValue_Config_1400(3) = 30
        InitValue_Config_1400(4) = 36
        InitValue_Config_1400(5) = 120
        InitValue_Config_1400(6) = 110
        InitValue_Config_1400(7) = 0
        InitValue_Config_1400(8) = 2760
        InitValue_Config_1400(9) = 3040
        InitValue_Config_1400(10) = 2900
        InitValue_Config_1400(11) = 5
        InitValue_Config_1400(12) = 0
        InitValue_Config_1400(13) = 25
        InitValue_Config_1400(14) = 10

        ' Only indexes 0 to 2 are nonzero; indexes 3 to 5 start at zero.
        InitValue_Config_1500(0) = 10
        InitValue_Config_1500(1) = 50
        InitValue_Config_1500(2) = 1
        InitValue_Config_1500(3) = 0
        InitValue_Config_1500(4) = 0
        InitValue_Config_1500(5) = 0

        InitValue_Config_1600(0) = 0
        InitValue_Config_1600(1) = 1
        InitValue_Config_1600(2) = 1
        ' 318 equals the initial value of ContrPassword in Define_3020, so both start from the
        ' same number.
        InitValue_Config_1600(3) = 318
        InitValue_Config_1600(4) = 0
        InitValue_Config_1600(5) = 0
        InitValue_Config_1600(6) = 10
        InitValue_Config_1600(7) = 0

        ' The 103-word block is laid out as three groups, each a run of numeric defaults followed
        ' by ten words of 8224: indexes 0–25 then 26–35, 36–56 then 57–66, and 67–92 then 93–102.
        ' Keep this spacing if entries change, since the constructor below is told 103 words.
        InitValue_Config_2000(0) = 8
        InitValue_Config_2000(1) = 1
        InitValue_Config_2000(2) = 0
        InitValue_Config_2000(3) = 0
        InitValue_Config_2000(4) = 98
        InitValue_Config_2000(5) = 95
        InitValue_Config_2000(6) = 50
        InitValue_Config_2000(7) = 55
        InitValue_Config_2000(8) = 60
        InitValue_Config_2000(9) = 15400
        InitValue_Config_2000(10) = 0
        ' Indexes 11 through 17 rise from 21 to 300, and 18 through 25 then fall from 140 to 20,
        ' giving runs of seven and eight values.
        InitValue_Config_2000(11) = 21
        InitValue_Config_2000(12) = 28
        InitValue_Config_2000(13) = 39
        InitValue_Config_2000(14) = 56
        InitValue_Config_2000(15) = 116
        InitValue_Config_2000(16) = 258
        InitValue_Config_2000(17) = 300
        InitValue_Config_2000(18) = 140
        InitValue_Config_2000(19) = 110
        InitValue_Config_2000(20) = 100
        InitValue_Config_2000(21) = 90
        InitValue_Config_2000(22) = 80
        InitValue_Config_2000(23) = 60
        InitValue_Config_2000(24) = 40
        InitValue_Config_2000(25) = 20

        ' First of the three ten-word 8224 runs; its length matters because the next group must
        ' begin exactly at index 36.
        InitValue_Config_2000(26) = 8224
        InitValue_Config_2000(27) = 8224
        InitValue_Config_2000(28) = 8224
        InitValue_Config_2000(29) = 8224
        InitValue_Config_2000(30) = 8224
        InitValue_Config_2000(31) = 8224
        InitValue_Config_2000(32) = 8224
        InitValue_Config_2000(33) = 8224
        InitValue_Config_2000(34) = 8224
        InitValue_Config_2000(35) = 8224

        InitValue_Config_2000(36) = 8
        InitValue_Config_2000(37) = 1
        InitValue_Config_2000(38) = 0
        ' In the second group, indexes 39–48 rise from 103 to 2000 and indexes 49–56 rise from 0
        ' to 1000, with 55 and 56 both 1000.
        InitValue_Config_2000(39) = 103
        InitValue_Config_2000(40) = 124
        InitValue_Config_2000(41) = 150
        InitValue_Config_2000(42) = 300
        InitValue_Config_2000(43) = 500
        InitValue_Config_2000(44) = 860
        InitValue_Config_2000(45) = 1000
        InitValue_Config_2000(46) = 1320
        InitValue_Config_2000(47) = 1680
        InitValue_Config_2000(48) = 2000
        InitValue_Config_2000(49) = 0
        InitValue_Config_2000(50) = 100
        InitValue_Config_2000(51) = 200
        InitValue_Config_2000(52) = 400
        InitValue_Config_2000(53) = 500
        InitValue_Config_2000(54) = 700
        InitValue_Config_2000(55) = 1000
        InitValue_Config_2000(56) = 1000

        InitValue_Config_2000(57) = 8224
        InitValue_Config_2000(58) = 8224
        InitValue_Config_2000(59) = 8224
        InitValue_Config_2000(60) = 8224
        InitValue_Config_2000(61) = 8224
        InitValue_Config_2000(62) = 8224
        InitValue_Config_2000(63) = 8224
        InitValue_Config_2000(64) = 8224
        InitValue_Config_2000(65) = 8224
        InitValue_Config_2000(66) = 8224

        InitValue_Config_2000(67) = 0
        InitValue_Config_2000(68) = 3
        InitValue_Config_2000(69) = 1
        InitValue_Config_2000(70) = 1
        InitValue_Config_2000(71) = 10
        InitValue_Config_2000(72) = 20
        InitValue_Config_2000(73) = 25
        InitValue_Config_2000(74) = 80
        InitValue_Config_2000(75) = 0
        InitValue_Config_2000(76) = 1000
        InitValue_Config_2000(77) = 0
        ' In the third group, indexes 77–84 rise from 0 to 2000 and 85–92 from 0 to 100, eight
        ' values each, while 75 and 76 hold 0 and 1000.
        InitValue_Config_2000(78) = 200
        InitValue_Config_2000(79) = 400
        InitValue_Config_2000(80) = 800
        InitValue_Config_2000(81) = 1000
        InitValue_Config_2000(82) = 1200
        InitValue_Config_2000(83) = 1600
        InitValue_Config_2000(84) = 2000
        InitValue_Config_2000(85) = 0
        InitValue_Config_2000(86) = 10
        InitValue_Config_2000(87) = 20
        InitValue_Config_2000(88) = 40
        InitValue_Config_2000(89) = 50
        InitValue_Config_2000(90) = 60
        InitValue_Config_2000(91) = 80
        InitValue_Config_2000(92) = 100

        InitValue_Config_2000(93) = 8224
        InitValue_Config_2000(94) = 8224
        InitValue_Config_2000(95) = 8224
        InitValue_Config_2000(96) = 8224
        InitValue_Config_2000(97) = 8224
        InitValue_Config_2000(98) = 8224
        InitValue_Config_2000(99) = 8224
        InitValue_Config_2000(100) = 8224
        InitValue_Config_2000(101) = 8224
        InitValue_Config_2000(102) = 8224


        ' Four triples, (1,0,20), (2,0,20), (10,0,20) and (11,0,20), in which only the first word
        ' of each triple differs.
        InitValue_Config_2300(0) = 1
        InitValue_Config_2300(1) = 0
        InitValue_Config_2300(2) = 20
        InitValue_Config_2300(3) = 2
        InitValue_Config_2300(4) = 0
        InitValue_Config_2300(5) = 20
        InitValue_Config_2300(6) = 10
        InitValue_Config_2300(7) = 0
        InitValue_Config_2300(8) = 20
        InitValue_Config_2300(9) = 11
        InitValue_Config_2300(10) = 0
        InitValue_Config_2300(11) = 20

        ' Four pairs, each starting with 0 and followed in turn by 14, 2, 3 and 5.
        InitValue_Config_2400(0) = 0
        InitValue_Config_2400(1) = 14
        InitValue_Config_2400(2) = 0
        InitValue_Config_2400(3) = 2
        InitValue_Config_2400(4) = 0
        InitValue_Config_2400(5) = 3
        InitValue_Config_2400(6) = 0
        InitValue_Config_2400(7) = 5

        ' Every count argument is the array's upper index plus one, e.g. 6 gives 7 for Config_1000
        ' and 102 gives 103 for Config_2000. Resizing an array without updating its count here, or
        ' the reverse, makes the two disagree. All arrays are filled above before any constructor
        ' runs.
        BigConfig_1000 = New BigConfig(InitValue_Config_1000, Mod_Enum_3020.Addr_Config_1000, 7, "Config_1000")
        BigConfig_1100 = New BigConfig(InitValue_Config_1100, Mod_Enum_3020.Addr_Config_1100, 15, "Config_1100")
        BigConfig_1200 = New BigConfig(InitValue_Config_1200, Mod_Enum_3020.Addr_Config_1200, 17, "Config_1200")
        BigConfig_1300 = New BigConfig(InitValue_Config_1300, Mod_Enum_3020.Addr_Config_1300, 13, "Config_1300")
        BigConfig_1400 = New BigConfig(InitValue_Config_1400, Mod_Enum_3020.Addr_Config_1400, 15, "Config_1400")
        BigConfig_1500 = New BigConfig(InitValue_Config_1500, Mod_Enum_3020.Addr_Config_1500, 6, "Config_1500")
        BigConfig_1600 = New BigConfig(InitValue_Config_1600, Mod_Enum_3020.Addr_Config_1600, 8, "Config_1600")
        BigConfig_1700 = New BigConfig(InitValue_Config_1700, Mod_Enum_3020.Addr_Config_1700, 86, "Config_1700")
        BigConfig_2000 = New BigConfig(InitValue_Config_2000, Mod_Enum_3020.Addr_Config_2000, 103, "Config_2000")
        BigConfig_2300 = New BigConfig(InitValue_Config_2300, Mod_Enum_3020.Addr_Config_2300, 12, "Config_2300")
        BigConfig_2400 = New BigConfig(InitValue_Config_2400, Mod_Enum_3020.Addr_Config_2400, 8, "Config_2400")
    End Sub

End Module
