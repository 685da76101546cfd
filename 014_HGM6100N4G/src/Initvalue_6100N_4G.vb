''' <summary>
''' Fills seven public UShort arrays with fixed values and wraps each one in a BigConfig object
''' stored on Define_6100N_4G. SetInitvalue first writes every value, then constructs each BigConfig
''' with the filled array, a start address, an element count and a text label. The arrays are
''' module-level, so they last for the whole program and any code can read or change them. Until
''' SetInitvalue has run, those Define_6100N_4G fields do not hold the objects built here, and each
''' later call replaces them with new ones.
''' </summary>
Module Initvalue_6100N_4G
    ''' <summary>
    ''' Upper bound 83 gives 84 elements, the same count passed to BigConfig for this block;
    ''' SetInitvalue assigns every index from 0 to 83.
    ''' </summary>
    Public InitValue_Config_1000(83) As UShort
    ''' <summary>
    ''' Upper bound 47 gives 48 elements, which are filled as six runs of eight values.
    ''' </summary>
    Public InitValue_Config_1106(47) As UShort
    ''' <summary>
    ''' 60 elements, indices 0 to 59. All of them are assigned, though not in index order.
    ''' </summary>
    Public InitValue_Config_2000(59) As UShort
    ''' <summary>
    ''' 20 elements, but SetInitvalue writes only indices 0 to 4. Indices 5 to 19 keep whatever they
    ''' hold, which is zero unless other code has changed them, because UShort array elements start
    ''' at zero.
    ''' </summary>
    Public InitValue_Config_2100(19) As UShort
    ''' <summary>
    ''' 121 elements. Indices 60 to 119 repeat indices 0 to 59 value for value, and index 120 is a
    ''' trailing zero.
    ''' </summary>
    Public InitValue_Config_3000(120) As UShort
    ''' <summary>
    ''' 137 elements, indices 0 to 136. Index 136 is never assigned, so it stays at its previous
    ''' value, which is zero on first use.
    ''' </summary>
    Public InitValue_Config_2600(136) As UShort
    ''' <summary>
    ''' 67 elements. At the end of SetInitvalue this array becomes the data of BigConfig_2500, with
    ''' Addr_Config_2500 and the label Config_4700.
    ''' </summary>
    Public InitValue_Config_4700(66) As UShort
    ''' <summary>
    ''' Overwrites each assigned element with its fixed value and then builds the BigConfig objects,
    ''' so a repeat call restores those elements even after other code has altered them. Unassigned
    ''' elements are not reset. Each UShort holds 0 to 65535, and a literal outside that range would
    ''' fail to compile as a constant conversion.
    ''' </summary>
    Public Sub SetInitvalue()

        ' Values for the 84-element block, one per index in order, ranging from 0 to 1710. To
        ' change the number of elements, change both the declared bound and the count 84 passed to
        ' BigConfig below.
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

        ' Six runs of eight: indices 0 to 7 rise from 0 to 3000, 8 to 15 fall from 140 to 20, 16
        ' to 23 rise from 150 to 2000, 24 to 31 rise from 0 to 1000 with the last two equal, 32 to
        ' 39 rise from 0 to 2000, and 40 to 47 rise from 0 to 100. Keep each run at eight entries
        ' so that later values stay at their index positions.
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

        ' Indices 0 to 50 are written first, then 56 to 59, then 51 to 55. Each index is assigned
        ' exactly once, so this order does not change the final contents.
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
        ' Index 41 is set before index 40; this does no harm because the two statements write
        ' different elements.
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
        InitValue_Config_2000(56) = 1
        InitValue_Config_2000(57) = 1
        InitValue_Config_2000(58) = 1
        InitValue_Config_2000(59) = 1

        ' Fills the gap at indices 51 to 55 left above. After this group all 60 elements have been
        ' written, matching the count 60 given to BigConfig.
        InitValue_Config_2000(52) = 750
        InitValue_Config_2000(51) = 5
        InitValue_Config_2000(53) = 1500
        InitValue_Config_2000(54) = 3
        InitValue_Config_2000(55) = 10

        ' Only the first five of 20 elements are written: 0, 0, 60, 50 and 5 at indices 0 to 4. On
        ' the first call, indices 5 to 19 are zero from array creation. On later calls they keep
        ' any value other code stored, because nothing here clears them.
        InitValue_Config_2100(0) = 0
        InitValue_Config_2100(1) = 0
        InitValue_Config_2100(2) = 60
        InitValue_Config_2100(3) = 50
        InitValue_Config_2100(4) = 5


        ' The first 60-element group. From 0 to 49, every fifth element (4, 9, 14 and so on up to
        ' 49) holds 256. Indices 50 and 55 hold 65280 and 65024, near the top of the UShort range,
        ' and the rest of 51 to 59 are zero.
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

        ' A second group that copies indices 0 to 59 exactly, so element n + 60 equals element n
        ' for n from 0 to 59. For example, index 64 and index 4 both hold 256. The copy is written
        ' out by hand rather than derived, so a change to one group must be repeated in the other
        ' to keep them equal.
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

        ' The last element, index 120, lies outside both groups and is set to zero; with it, all
        ' 121 elements are assigned.
        InitValue_Config_3000(120) = 0

        ' Index 135 is written first and index 0 last, with 1 through 134 in between, and 136 is
        ' skipped. Order does not affect the result because each index is assigned only once.
        InitValue_Config_2600(135) = 0
        InitValue_Config_2600(1) = 0
        ' Indices 2 to 11 are the first of five runs of ten equal values, 8224. Each run is
        ' followed by a zero at 12, 23, 34, 45 and 56, so the runs start at 2, 13, 24, 35 and 46,
        ' eleven apart.
        InitValue_Config_2600(2) = 8224
        InitValue_Config_2600(3) = 8224
        InitValue_Config_2600(4) = 8224
        InitValue_Config_2600(5) = 8224
        InitValue_Config_2600(6) = 8224
        InitValue_Config_2600(7) = 8224
        InitValue_Config_2600(8) = 8224
        InitValue_Config_2600(9) = 8224
        InitValue_Config_2600(10) = 8224
        InitValue_Config_2600(11) = 8224
        InitValue_Config_2600(12) = 0
        InitValue_Config_2600(13) = 8224
        InitValue_Config_2600(14) = 8224
        InitValue_Config_2600(15) = 8224
        InitValue_Config_2600(16) = 8224
        InitValue_Config_2600(17) = 8224
        InitValue_Config_2600(18) = 8224
        InitValue_Config_2600(19) = 8224
        InitValue_Config_2600(20) = 8224
        InitValue_Config_2600(21) = 8224
        InitValue_Config_2600(22) = 8224
        InitValue_Config_2600(23) = 0
        InitValue_Config_2600(24) = 8224
        InitValue_Config_2600(25) = 8224
        InitValue_Config_2600(26) = 8224
        InitValue_Config_2600(27) = 8224
        InitValue_Config_2600(28) = 8224
        InitValue_Config_2600(29) = 8224
        InitValue_Config_2600(30) = 8224
        InitValue_Config_2600(31) = 8224
        InitValue_Config_2600(32) = 8224
        InitValue_Config_2600(33) = 8224
        InitValue_Config_2600(34) = 0
        InitValue_Config_2600(35) = 8224
        InitValue_Config_2600(36) = 8224
        InitValue_Config_2600(37) = 8224
        InitValue_Config_2600(38) = 8224
        InitValue_Config_2600(39) = 8224
        InitValue_Config_2600(40) = 8224
        InitValue_Config_2600(41) = 8224
        InitValue_Config_2600(42) = 8224
        InitValue_Config_2600(43) = 8224
        InitValue_Config_2600(44) = 8224
        InitValue_Config_2600(45) = 0
        InitValue_Config_2600(46) = 8224
        InitValue_Config_2600(47) = 8224
        InitValue_Config_2600(48) = 8224
        InitValue_Config_2600(49) = 8224
        InitValue_Config_2600(50) = 8224
        InitValue_Config_2600(51) = 8224
        InitValue_Config_2600(52) = 8224
        InitValue_Config_2600(53) = 8224
        InitValue_Config_2600(54) = 8224
        InitValue_Config_2600(55) = 8224
        ' From index 56 through 127, every element is zero except index 107, which is 1.
        InitValue_Config_2600(56) = 0
        InitValue_Config_2600(57) = 0
        InitValue_Config_2600(58) = 0
        InitValue_Config_2600(59) = 0
        InitValue_Config_2600(60) = 0
        InitValue_Config_2600(61) = 0
        InitValue_Config_2600(62) = 0
        InitValue_Config_2600(63) = 0
        InitValue_Config_2600(64) = 0
        InitValue_Config_2600(65) = 0
        InitValue_Config_2600(66) = 0
        InitValue_Config_2600(67) = 0
        InitValue_Config_2600(68) = 0
        InitValue_Config_2600(69) = 0
        InitValue_Config_2600(70) = 0
        InitValue_Config_2600(71) = 0
        InitValue_Config_2600(72) = 0
        InitValue_Config_2600(73) = 0
        InitValue_Config_2600(74) = 0
        InitValue_Config_2600(75) = 0
        InitValue_Config_2600(76) = 0
        InitValue_Config_2600(77) = 0
        InitValue_Config_2600(78) = 0
        InitValue_Config_2600(79) = 0
        InitValue_Config_2600(80) = 0
        InitValue_Config_2600(81) = 0
        InitValue_Config_2600(82) = 0
        InitValue_Config_2600(83) = 0
        InitValue_Config_2600(84) = 0
        InitValue_Config_2600(85) = 0
        InitValue_Config_2600(86) = 0
        InitValue_Config_2600(87) = 0
        InitValue_Config_2600(88) = 0
        InitValue_Config_2600(89) = 0
        InitValue_Config_2600(90) = 0
        InitValue_Config_2600(91) = 0
        InitValue_Config_2600(92) = 0
        InitValue_Config_2600(93) = 0
        InitValue_Config_2600(94) = 0
        InitValue_Config_2600(95) = 0
        InitValue_Config_2600(96) = 0
        InitValue_Config_2600(97) = 0
        InitValue_Config_2600(98) = 0
        InitValue_Config_2600(99) = 0
        InitValue_Config_2600(100) = 0
        InitValue_Config_2600(101) = 0
        InitValue_Config_2600(102) = 0
        InitValue_Config_2600(103) = 0
        InitValue_Config_2600(104) = 0
        InitValue_Config_2600(105) = 0
        InitValue_Config_2600(106) = 0
        InitValue_Config_2600(107) = 1
        InitValue_Config_2600(108) = 0
        InitValue_Config_2600(109) = 0
        InitValue_Config_2600(110) = 0
        InitValue_Config_2600(111) = 0
        InitValue_Config_2600(112) = 0
        InitValue_Config_2600(113) = 0
        InitValue_Config_2600(114) = 0
        InitValue_Config_2600(115) = 0
        InitValue_Config_2600(116) = 0
        InitValue_Config_2600(117) = 0
        InitValue_Config_2600(118) = 0
        InitValue_Config_2600(119) = 0
        InitValue_Config_2600(120) = 0
        InitValue_Config_2600(121) = 0
        InitValue_Config_2600(122) = 0
        InitValue_Config_2600(123) = 0
        InitValue_Config_2600(124) = 0
        InitValue_Config_2600(125) = 0
        InitValue_Config_2600(126) = 0
        InitValue_Config_2600(127) = 0
        ' Index 128 is 1. The six values at 129 to 134 are the same numbers written to indices 59
        ' to 64 of InitValue_Config_4700 below. The two arrays are separate, so editing one set
        ' does not update the other.
        InitValue_Config_2600(128) = 1
        InitValue_Config_2600(129) = 18256
        InitValue_Config_2600(130) = 1729
        InitValue_Config_2600(131) = 8064
        InitValue_Config_2600(132) = 526
        InitValue_Config_2600(133) = 1000
        InitValue_Config_2600(134) = 0
        InitValue_Config_2600(0) = 1

        ' Indices 0 to 19 are zero. The nonzero entries form separate stretches at 20 to 32, 40 to
        ' 48 and 50 to 52, each followed by zeros.
        InitValue_Config_4700(0) = 0
        InitValue_Config_4700(1) = 0
        InitValue_Config_4700(2) = 0
        InitValue_Config_4700(3) = 0
        InitValue_Config_4700(4) = 0
        InitValue_Config_4700(5) = 0
        InitValue_Config_4700(6) = 0
        InitValue_Config_4700(7) = 0
        InitValue_Config_4700(8) = 0
        InitValue_Config_4700(9) = 0
        InitValue_Config_4700(10) = 0
        InitValue_Config_4700(11) = 0
        InitValue_Config_4700(12) = 0
        InitValue_Config_4700(13) = 0
        InitValue_Config_4700(14) = 0
        InitValue_Config_4700(15) = 0
        InitValue_Config_4700(16) = 0
        InitValue_Config_4700(17) = 0
        InitValue_Config_4700(18) = 0
        InitValue_Config_4700(19) = 0
        InitValue_Config_4700(20) = 30583
        InitValue_Config_4700(21) = 11895
        InitValue_Config_4700(22) = 28019
        InitValue_Config_4700(23) = 29281
        InitValue_Config_4700(24) = 26484
        InitValue_Config_4700(25) = 28261
        InitValue_Config_4700(26) = 27747
        InitValue_Config_4700(27) = 30063
        InitValue_Config_4700(28) = 28772
        InitValue_Config_4700(29) = 30060
        InitValue_Config_4700(30) = 11891
        InitValue_Config_4700(31) = 28515
        InitValue_Config_4700(32) = 109
        InitValue_Config_4700(33) = 0
        InitValue_Config_4700(34) = 0
        InitValue_Config_4700(35) = 0
        InitValue_Config_4700(36) = 0
        InitValue_Config_4700(37) = 0
        InitValue_Config_4700(38) = 0
        InitValue_Config_4700(39) = 0
        InitValue_Config_4700(40) = 27987
        InitValue_Config_4700(41) = 29281
        InitValue_Config_4700(42) = 18292
        InitValue_Config_4700(43) = 28261
        InitValue_Config_4700(44) = 18464
        InitValue_Config_4700(45) = 19783
        InitValue_Config_4700(46) = 12599
        InitValue_Config_4700(47) = 12336
        InitValue_Config_4700(48) = 78
        InitValue_Config_4700(49) = 0
        InitValue_Config_4700(50) = 12849
        InitValue_Config_4700(51) = 13363
        InitValue_Config_4700(52) = 13877
        InitValue_Config_4700(53) = 0
        InitValue_Config_4700(54) = 0
        InitValue_Config_4700(55) = 0
        InitValue_Config_4700(56) = 0
        InitValue_Config_4700(57) = 0
        ' Index 58 starts a stretch whose next six values, at 59 to 64, match indices 129 to 134
        ' of the 2600 array. Indices 65 and 66 end the block with 10 and 5.
        InitValue_Config_4700(58) = 21318
        InitValue_Config_4700(59) = 18256
        InitValue_Config_4700(60) = 1729
        InitValue_Config_4700(61) = 8064
        InitValue_Config_4700(62) = 526
        InitValue_Config_4700(63) = 1000
        InitValue_Config_4700(64) = 0
        InitValue_Config_4700(65) = 10
        InitValue_Config_4700(66) = 5

        ' Each constructor receives the filled array, a start address, an element count equal to
        ' that array's length, and a label. Here the bound 83 gives 84 elements and 84 is passed,
        ' so change the two together if the block grows or shrinks. All the assignments above
        ' finish before this line, so the arrays are complete when handed over.
        Define_6100N_4G.BigConfig_1000 = New BigConfig(InitValue_Config_1000, Mod_Enum_6100N_4G.Addr_Config_1000, 84, "Config_1000")
        ' 48 equals the six runs of eight written above.
        Define_6100N_4G.BigConfig_1106 = New BigConfig(InitValue_Config_1106, Mod_Enum_6100N_4G.Addr_Config_1106, 48, "Config_1106")
        Define_6100N_4G.BigConfig_2000 = New BigConfig(InitValue_Config_2000, Mod_Enum_6100N_4G.Addr_Config_2000, 60, "Config_2000")
        ' The count 20 covers the whole array, including the 15 elements SetInitvalue never
        ' writes.
        Define_6100N_4G.BigConfig_2100 = New BigConfig(InitValue_Config_2100, Mod_Enum_6100N_4G.Addr_Config_2100, 20, "Config_2100")
        ' 121 matches upper bound 120, covering both 60-element groups and the trailing zero.
        Define_6100N_4G.BigConfig_3000 = New BigConfig(InitValue_Config_3000, Mod_Enum_6100N_4G.Addr_Config_3000, 121, "Config_3000")
        ' The address for this block is the UInteger literal 2600UI rather than a member of
        ' Mod_Enum_6100N_4G, and its label is Config_GSM. The count 137 matches the array's 0 to
        ' 136 range, including index 136, which is never assigned.
        Define_6100N_4G.BigConfig_GSM_2600 = New BigConfig(InitValue_Config_2600, 2600UI, 137, "Config_GSM")
        ' The 67-element array built as InitValue_Config_4700 is stored in BigConfig_2500 with
        ' Addr_Config_2500 and keeps the label Config_4700. For this block, the label and the
        ' field and address names therefore carry different numbers.
        Define_6100N_4G.BigConfig_2500 = New BigConfig(InitValue_Config_4700, Mod_Enum_6100N_4G.Addr_Config_2500, 67, "Config_4700")
    End Sub
End Module
