''' <summary>
''' Holds the fixed label tables that the program uses to show controller settings, states and
''' messages, as Public string arrays that any code can read directly. Nearly every table comes as
''' three parallel arrays with the suffixes _C, _TW and _E, which have equal length and order. One
''' index therefore names the same option in each language, and switching language means switching
''' arrays, not indices. Where a label has a two-digit prefix, that prefix equals its position, so
''' EngineType_E(9) reads "09 Reserved". The info_Text enum supplies the positions for the message
''' arrays. There are no methods and so no call order; the arrays and DisCurve are module state
''' shared by the whole program.
''' </summary>
Module ParaSet

    ''' <summary>
    ''' 电压类型
    ''' </summary>
    Public MainsType_C() As String = {"三相四线(3P4W)", "三相三线(3P3W)", "两相三线(2P3W)", "单相二线(1P2W)"}
    ''' <summary>
    ''' Four wiring schemes at indices 0 to 3, in the same order in _C, _TW and _E. The bracketed
    ''' phase/wire code repeats in all three arrays, so index 3 is the single-phase two-wire choice
    ''' in every language.
    ''' </summary>
    Public MainsType_TW() As String = {"三相四綫(3P4W)", "三相三綫(3P3W)", "兩相三綫(2P3W)", "單相二綫(1P2W)"}
    ''' <summary>
    ''' These are Public fields, not ReadOnly, so code anywhere can overwrite an element or replace
    ''' a whole array, and every reader then sees the change. A caller that needs its own variant of
    ''' a table has to copy the array before editing it.
    ''' </summary>
    Public MainsType_E() As String = {"3 Phase,4 Wire(3P4W)", "3 Phase,3 Wire(3P3W)", "2 Phase,3 Wire(2P3W)", "Single Phase,2 Wire(1P2W)"}
    ''' <summary>
    ''' 发电机类型
    ''' </summary>
    Public EngineType_C() As String = {"00 非电喷机组", "01 通用电喷机组", "02 CUMMINS-ISB", "03 CUMMINS-CM850", "04 CUMMINS-QSK-Modbus", "05 CUMMINS-QST-Modbus", "06 CUMMINS-QSX-Modbus", "07 CUMMINS-CM570", "08 CUMMINS-PCC13XX", "09 保留", "10 PERKINS", "11 PERKINS-1100", "12 保留", "13 保留", "14 VOLVO", "15 VOLVO-EMS2", "16 VOLVO-EMS2b", "17 VOLVO-EDC4", "18 保留", "19 保留", "20 SCANIA", "21 SCANIA-KW2000", "22 SCANIA-KW2K-COO", "23 保留", "24 保留", "25 JOHN DEERE", "26 MTU-ADEC", "27 MTU-ADEC-SAM", "28 MTU-MDEC-303", "29 MTU-MDEC-304", "30 保留", "31 保留", "32 BOSCH", "33 KING BAND", "34 GTSC1", "35 保留", "36 保留", "37 保留", "38 保留", "39 YUCHAI-G"}
    ''' <summary>
    ''' Forty entries at positions 0 to 39, each prefixed with its own position in two digits.
    ''' Unused positions still hold a placeholder (保留 in the Chinese arrays, Reserved in English) so
    ''' that later codes keep their places. Removing a placeholder would move every following label
    ''' down by one, and a stored code would then show a different engine.
    ''' </summary>
    Public EngineType_TW() As String = {"00 非電噴機組", "01 通用電噴機組", "02 CUMMINS-ISB", "03 CUMMINS-CM850", "04 CUMMINS-QSK-Modbus", "05 CUMMINS-QST-Modbus", "06 CUMMINS-QSX-Modbus", "07 CUMMINS-CM570", "08 CUMMINS-PCC13XX", "09 保留", "10 PERKINS", "11 PERKINS-1100", "12 保留", "13 保留", "14 VOLVO", "15 VOLVO-EMS2", "16 VOLVO-EMS2b", "17 VOLVO-EDC4", "18 保留", "19 保留", "20 SCANIA", "21 SCANIA-KW2000", "22 SCANIA-KW2K-COO", "23 保留", "24 保留", "25 JOHN DEERE", "26 MTU-ADEC", "27 MTU-ADEC-SAM", "28 MTU-MDEC-303", "29 MTU-MDEC-304", "30 保留", "31 保留", "32 BOSCH", "33 KING BAND", "34 GTSC1", "35 保留", "36 保留", "37 保留", "38 保留", "39 YUCHAI-G"}
    ''' <summary>
    ''' Only positions 0 and 1 and the placeholders are translated; every other label is the same
    ''' text in all three arrays. A new entry can therefore usually be copied unchanged into _C, _TW
    ''' and _E at the same position.
    ''' </summary>
    Public EngineType_E() As String = {"00 Conventional Engine", "01 General J1939", "02 CUMMINS-ISB", "03 CUMMINS-CM850", "04 CUMMINS-QSK-Modbus", "05 CUMMINS-QST-Modbus", "06 CUMMINS-QSX-Modbus", "07 CUMMINS-CM570", "08 CUMMINS-PCC13XX", "09 Reserved", "10 PERKINS", "11 PERKINS-1100", "12 Reserved", "13 Reserved", "14 VOLVO", "15 VOLVO-EMS2", "16 VOLVO-EMS2b", "17 VOLVO-EDC4", "18 Reserved", "19 Reserved", "20 SCANIA", "21 SCANIA-KW2000", "22 SCANIA-KW2K-COO", "23 Reserved", "24 Reserved", "25 JOHN DEERE", "26 MTU-ADEC", "27 MTU-ADEC-SAM", "28 MTU-MDEC-303", "29 MTU-MDEC-304", "30 Reserved", "31 Reserved", "32 BOSCH", "33 KING BAND", "34 GTSC1", "35 Reserved", "36 Reserved", "37 Reserved", "38 Reserved", "39 YUCHAI-G"}

    ''' <summary>
    ''' Longer list with 56 entries numbered 00 to 55. Its labels at positions 2 to 8 are identical
    ''' to those in EngineType_*, but other positions name a different engine than the 40-entry list
    ''' does. Position 9, for instance, is a placeholder there and a real engine here, so a code
    ''' read against the other list gives another name.
    ''' </summary>
    Public EngineType_HGM9300MPU_C() As String = {"00 非电喷机组", "01 通用电喷机组", "02 CUMMINS-ISB", "03 CUMMINS-CM850", "04 CUMMINS-QSK-Modbus", "05 CUMMINS-QST-Modbus", "06 CUMMINS-QSX-Modbus", "07 CUMMINS-CM570", "08 CUMMINS-PCC13XX", "09 CUMMINS-QSZ13", "10 PERKINS", "11 PERKINS-1100", "12 MTSC1", "13 VOLVO-EMS 2.4", "14 VOLVO", "15 VOLVO-EMS2", "16 VOLVO-EMS2b", "17 VOLVO-EDC4", "18 保留", "19 YUCHAI-YC12VC", "20 SCANIA", "21 SCANIA-KW2000", "22 SCANIA-KW2K-COO", "23 MTU-MDEC-302", "24 MTU-MDEC-201", "25 JOHN DEERE", "26 MTU-ADEC", "27 MTU-ADEC-SAM", "28 MTU-MDEC-303", "29 MTU-MDEC-304", "30 CUMMINS-CM876", "31 ISUZU-6H", "32 BOSCH", "33 KING BAND", "34 GTSC1", "35 YUCHAI-LMB", "36 YUCHAI", "37 MAN", "38 保留", "39 YUCHAI-G", "40 YUCHAI-T4", "41 CUMMINS-CM2620-T4", "42 CUMMINS-CM2670-T4", "43 SDEC-H/D", "44 SDEC-E", "45 SDEC-GWK", "46 SDEC-H-4", "47 SDEC-E-4", "48 SDEC-H-4-1", "49 SDEC-H-4-2", "50 SDEC-E-T4", "51 SDEC-H/D-T4", "52 YUCHAI-T4/SV", "53 SCANIA-D13-T4", "54 YTO-BOSCH-T4", "55 DEUTZ(HN)-T4"}
    ''' <summary>
    ''' Uses the same 56 positions as the _C array in traditional characters. Only positions 0, 1,
    ''' 18 and 38 contain translated words; the rest is shared text.
    ''' </summary>
    Public EngineType_HGM9300MPU_TW() As String = {"00 非電噴機組", "01 通用電噴機組", "02 CUMMINS-ISB", "03 CUMMINS-CM850", "04 CUMMINS-QSK-Modbus", "05 CUMMINS-QST-Modbus", "06 CUMMINS-QSX-Modbus", "07 CUMMINS-CM570", "08 CUMMINS-PCC13XX", "09 CUMMINS-QSZ13", "10 PERKINS", "11 PERKINS-1100", "12 MTSC1", "13 VOLVO-EMS 2.4", "14 VOLVO", "15 VOLVO-EMS2", "16 VOLVO-EMS2b", "17 VOLVO-EDC4", "18 保留", "19 YUCHAI-YC12VC", "20 SCANIA", "21 SCANIA-KW2000", "22 SCANIA-KW2K-COO", "23 MTU-MDEC-302", "24 MTU-MDEC-201", "25 JOHN DEERE", "26 MTU-ADEC", "27 MTU-ADEC-SAM", "28 MTU-MDEC-303", "29 MTU-MDEC-304", "30 CUMMINS-CM876", "31 ISUZU-6H", "32 BOSCH", "33 KING BAND", "34 GTSC1", "35 YUCHAI-LMB", "36 YUCHAI", "37 MAN", "38 保留", "39 YUCHAI-G", "40 YUCHAI-T4", "41 CUMMINS-CM2620-T4", "42 CUMMINS-CM2670-T4", "43 SDEC-H/D", "44 SDEC-E", "45 SDEC-GWK", "46 SDEC-H-4", "47 SDEC-E-4", "48 SDEC-H-4-1", "49 SDEC-H-4-2", "50 SDEC-E-T4", "51 SDEC-H/D-T4", "52 YUCHAI-T4/SV", "53 SCANIA-D13-T4", "54 YTO-BOSCH-T4", "55 DEUTZ(HN)-T4"}
    ''' <summary>
    ''' Position 1 reads "01 Generic J1939" here but "01 General J1939" in EngineType_E, so labels
    ''' cannot be matched across these lists by exact text comparison. Only the index is stable.
    ''' </summary>
    Public EngineType_HGM9300MPU_E() As String = {"00 Conventional Engine", "01 Generic J1939", "02 CUMMINS-ISB", "03 CUMMINS-CM850", "04 CUMMINS-QSK-Modbus", "05 CUMMINS-QST-Modbus", "06 CUMMINS-QSX-Modbus", "07 CUMMINS-CM570", "08 CUMMINS-PCC13XX", "09 CUMMINS-QSZ13", "10 PERKINS", "11 PERKINS-1100", "12 MTSC1", "13 VOLVO-EMS 2.4", "14 VOLVO", "15 VOLVO-EMS2", "16 VOLVO-EMS2b", "17 VOLVO-EDC4", "18 Reserved", "19 YUCHAI-YC12VC", "20 SCANIA", "21 SCANIA-KW2000", "22 SCANIA-KW2K-COO", "23 MTU-MDEC-302", "24 MTU-MDEC-201", "25 JOHN DEERE", "26 MTU-ADEC", "27 MTU-ADEC-SAM", "28 MTU-MDEC-303", "29 MTU-MDEC-304", "30 CUMMINS-CM876", "31 ISUZU-6H", "32 BOSCH", "33 KING BAND", "34 GTSC1", "35 YUCHAI-LMB", "36 YUCHAI", "37 MAN", "38 Reserved", "39 YUCHAI-G", "40 YUCHAI-T4", "41 CUMMINS-CM2620-T4", "42 CUMMINS-CM2670-T4", "43 SDEC-H/D", "44 SDEC-E", "45 SDEC-GWK", "46 SDEC-H-4", "47 SDEC-E-4", "48 SDEC-H-4-1", "49 SDEC-H-4-2", "50 SDEC-E-T4", "51 SDEC-H/D-T4", "52 YUCHAI-T4/SV", "53 SCANIA-D13-T4", "54 YTO-BOSCH-T4", "55 DEUTZ(HN)-T4"}

    ''' <summary>
    ''' Forty-eight entries, 00 to 47, with no placeholders. The Chinese arrays add a bracketed
    ''' remark to position 46 that the English array omits, so the three arrays differ in text there
    ''' but keep the same length.
    ''' </summary>
    Public EngineType_HGM9500_C() As String = {"00 非电喷机组", "01 通用电喷机组", "02 CUMMINS-ISB", "03 CUMMINS-CM850", "04 CUMMINS-QSK-Modbus", "05 CUMMINS-QST-Modbus", "06 CUMMINS-QSX-Modbus", "07 CUMMINS-CM570", "08 CUMMINS-PCC13XX", "09 CUMMINS-QSZ13", "10 PERKINS", "11 PERKINS-1100", "12 DEUTZ-EMR2", "13 ANGLE", "14 VOLVO", "15 VOLVO-EMS2", "16 VOLVO-EMS2b", "17 VOLVO-EDC4", "18 CUMMINS-QSK19G", "19 ECI", "20 SCANIA", "21 SCANIA-KW2000", "22 SCANIA-KW2K-COO", "23 DONGFENG-dCi330", "24 SCANIA-TSC1", "25 JOHN DEERE", "26 MTU-ADEC", "27 MTU-ADEC-SAM", "28 CUMMINS-CM570*2", "29 CUMMINS-CM2670-1", "30 CUMMINS-CM2620-1", "31 Econtrols", "32 BOSCH", "33 KING BAND", "34 GTSC1", "35 NTSC1", "36 YUCHAI", "37 STEYR", "38 YUCHAI-LMB", "39 YC ECU-T4-1", "40 VOLVO-EMS 2.4", "41 CUMMINS-K38N-G8", "42 SDEC-4MTA2.0-G31", "43 HAERY-DV210", "44 SDEC-E-T4", "45 SDEC-H/D-T4", "46 FARIZON(远程)" ,"47 YUCHAI-T4/SV"}
    ''' <summary>
    ''' The length, 48, is fixed by the initializer. Indexing with 48 or higher throws
    ''' IndexOutOfRangeException at run time, so a code read from a device must be range-checked
    ''' before it is used as an index.
    ''' </summary>
    Public EngineType_HGM9500_TW() As String = {"00 非電噴機組", "01 通用電噴機組", "02 CUMMINS-ISB", "03 CUMMINS-CM850", "04 CUMMINS-QSK-Modbus", "05 CUMMINS-QST-Modbus", "06 CUMMINS-QSX-Modbus", "07 CUMMINS-CM570", "08 CUMMINS-PCC13XX", "09 CUMMINS-QSZ13", "10 PERKINS", "11 PERKINS-1100", "12 DEUTZ-EMR2", "13 ANGLE", "14 VOLVO", "15 VOLVO-EMS2", "16 VOLVO-EMS2b", "17 VOLVO-EDC4", "18 CUMMINS-QSK19G", "19 ECI", "20 SCANIA", "21 SCANIA-KW2000", "22 SCANIA-KW2K-COO", "23 DONGFENG-dCi330", "24 SCANIA-TSC1", "25 JOHN DEERE", "26 MTU-ADEC", "27 MTU-ADEC-SAM", "28 CUMMINS-CM570*2", "29 CUMMINS-CM2670-1", "30 CUMMINS-CM2620-1", "31 Econtrols", "32 BOSCH", "33 KING BAND", "34 GTSC1", "35 NTSC1", "36 YUCHAI", "37 STEYR", "38 YUCHAI-LMB", "39 YC ECU-T4-1", "40 VOLVO-EMS 2.4", "41 CUMMINS-K38N-G8", "42 SDEC-4MTA2.0-G31", "43 HAERY-DV210", "44 SDEC-E-T4", "45 SDEC-H/D-T4", "46 FARIZON(遠程)" ,"47 YUCHAI-T4/SV"}
    ''' <summary>
    ''' English text for the same 48 positions. Apart from positions 0, 1 and 46, the labels equal
    ''' the Chinese ones character for character.
    ''' </summary>
    Public EngineType_HGM9500_E() As String = {"00 Conventional Engine", "01 Generic J1939", "02 CUMMINS-ISB", "03 CUMMINS-CM850", "04 CUMMINS-QSK-Modbus", "05 CUMMINS-QST-Modbus", "06 CUMMINS-QSX-Modbus", "07 CUMMINS-CM570", "08 CUMMINS-PCC13XX", "09 CUMMINS-QSZ13", "10 PERKINS", "11 PERKINS-1100", "12 DEUTZ-EMR2", "13 ANGLE", "14 VOLVO", "15 VOLVO-EMS2", "16 VOLVO-EMS2b", "17 VOLVO-EDC4", "18 CUMMINS-QSK19G", "19 ECI", "20 SCANIA", "21 SCANIA-KW2000", "22 SCANIA-KW2K-COO", "23 DONGFENG-dCi330", "24 SCANIA-TSC1", "25 JOHN DEERE", "26 MTU-ADEC", "27 MTU-ADEC-SAM", "28 CUMMINS-CM570*2", "29 CUMMINS-CM2670-1", "30 CUMMINS-CM2620-1", "31 Econtrols", "32 BOSCH", "33 KING BAND", "34 GTSC1", "35 NTSC1", "36 YUCHAI", "37 STEYR", "38 YUCHAI-LMB", "39 YC ECU-T4-1", "40 VOLVO-EMS 2.4", "41 CUMMINS-K38N-G8", "42 SDEC-4MTA2.0-G31", "43 HAERY-DV210", "44 SDEC-E-T4", "45 SDEC-H/D-T4", "46 FARIZON" ,"47 YUCHAI-T4/SV"}


    ''' <summary>
    ''' Position for position, this has the same content as EngineType_HGM9500_C (48 entries, 00 to
    ''' 47). The two are separate array objects, so editing an element of one changes only that
    ''' table.
    ''' </summary>
    Public EngineType_HGM9530_40_C() As String = {"00 非电喷机组", "01 通用电喷机组", "02 CUMMINS-ISB", "03 CUMMINS-CM850", "04 CUMMINS-QSK-Modbus", "05 CUMMINS-QST-Modbus", "06 CUMMINS-QSX-Modbus", "07 CUMMINS-CM570", "08 CUMMINS-PCC13XX", "09 CUMMINS-QSZ13", "10 PERKINS", "11 PERKINS-1100", "12 DEUTZ-EMR2", "13 ANGLE", "14 VOLVO", "15 VOLVO-EMS2", "16 VOLVO-EMS2b", "17 VOLVO-EDC4", "18 CUMMINS-QSK19G", "19 ECI", "20 SCANIA", "21 SCANIA-KW2000", "22 SCANIA-KW2K-COO", "23 DONGFENG-dCi330", "24 SCANIA-TSC1", "25 JOHN DEERE", "26 MTU-ADEC", "27 MTU-ADEC-SAM", "28 CUMMINS-CM570*2", "29 CUMMINS-CM2670-1", "30 CUMMINS-CM2620-1", "31 Econtrols", "32 BOSCH", "33 KING BAND", "34 GTSC1", "35 NTSC1", "36 YUCHAI", "37 STEYR", "38 YUCHAI-LMB", "39 YC ECU-T4-1", "40 VOLVO-EMS 2.4", "41 CUMMINS-K38N-G8", "42 SDEC-4MTA2.0-G31", "43 HAERY-DV210", "44 SDEC-E-T4", "45 SDEC-H/D-T4", "46 FARIZON(远程)", "47 YUCHAI-T4/SV"}
    ''' <summary>
    ''' Matches EngineType_HGM9500_TW entry for entry. The two lists stay alike only if every added
    ''' or changed code is made in both at the same position.
    ''' </summary>
    Public EngineType_HGM9530_40_TW() As String = {"00 非電噴機組", "01 通用電噴機組", "02 CUMMINS-ISB", "03 CUMMINS-CM850", "04 CUMMINS-QSK-Modbus", "05 CUMMINS-QST-Modbus", "06 CUMMINS-QSX-Modbus", "07 CUMMINS-CM570", "08 CUMMINS-PCC13XX", "09 CUMMINS-QSZ13", "10 PERKINS", "11 PERKINS-1100", "12 DEUTZ-EMR2", "13 ANGLE", "14 VOLVO", "15 VOLVO-EMS2", "16 VOLVO-EMS2b", "17 VOLVO-EDC4", "18 CUMMINS-QSK19G", "19 ECI", "20 SCANIA", "21 SCANIA-KW2000", "22 SCANIA-KW2K-COO", "23 DONGFENG-dCi330", "24 SCANIA-TSC1", "25 JOHN DEERE", "26 MTU-ADEC", "27 MTU-ADEC-SAM", "28 CUMMINS-CM570*2", "29 CUMMINS-CM2670-1", "30 CUMMINS-CM2620-1", "31 Econtrols", "32 BOSCH", "33 KING BAND", "34 GTSC1", "35 NTSC1", "36 YUCHAI", "37 STEYR", "38 YUCHAI-LMB", "39 YC ECU-T4-1", "40 VOLVO-EMS 2.4", "41 CUMMINS-K38N-G8", "42 SDEC-4MTA2.0-G31", "43 HAERY-DV210", "44 SDEC-E-T4", "45 SDEC-H/D-T4", "46 FARIZON(遠程)", "47 YUCHAI-T4/SV"}
    ''' <summary>
    ''' English counterpart of EngineType_HGM9500_E. Both end at position 47, so a stored code of 48
    ''' or more has a label in neither list.
    ''' </summary>
    Public EngineType_HGM9530_40_E() As String = {"00 Conventional Engine", "01 Generic J1939", "02 CUMMINS-ISB", "03 CUMMINS-CM850", "04 CUMMINS-QSK-Modbus", "05 CUMMINS-QST-Modbus", "06 CUMMINS-QSX-Modbus", "07 CUMMINS-CM570", "08 CUMMINS-PCC13XX", "09 CUMMINS-QSZ13", "10 PERKINS", "11 PERKINS-1100", "12 DEUTZ-EMR2", "13 ANGLE", "14 VOLVO", "15 VOLVO-EMS2", "16 VOLVO-EMS2b", "17 VOLVO-EDC4", "18 CUMMINS-QSK19G", "19 ECI", "20 SCANIA", "21 SCANIA-KW2000", "22 SCANIA-KW2K-COO", "23 DONGFENG-dCi330", "24 SCANIA-TSC1", "25 JOHN DEERE", "26 MTU-ADEC", "27 MTU-ADEC-SAM", "28 CUMMINS-CM570*2", "29 CUMMINS-CM2670-1", "30 CUMMINS-CM2620-1", "31 Econtrols", "32 BOSCH", "33 KING BAND", "34 GTSC1", "35 NTSC1", "36 YUCHAI", "37 STEYR", "38 YUCHAI-LMB", "39 YC ECU-T4-1", "40 VOLVO-EMS 2.4", "41 CUMMINS-K38N-G8", "42 SDEC-4MTA2.0-G31", "43 HAERY-DV210", "44 SDEC-E-T4", "45 SDEC-H/D-T4", "46 FARIZON" ,"47 YUCHAI-T4/SV"}
    ''' <summary>
    ''' 电流互感器
    ''' </summary>

    Public CT_C() As String = {"A相", "B相", "C相"}
    ''' <summary>
    ''' Three phases, indexed 0 = A, 1 = B and 2 = C. The simplified and traditional arrays hold
    ''' identical strings because these characters are written the same in both scripts.
    ''' </summary>
    Public CT_TW() As String = {"A相", "B相", "C相"}
    ''' <summary>
    ''' English form of the same three phase labels, so CT_E(2) is "C Phase".
    ''' </summary>
    Public CT_E() As String = {"A Phase", "B Phase", "C Phase"}
    ''' <summary>
    ''' 输入口接点功能动作
    ''' </summary>
    Public Action_C() As String = {"警告", "报警停机", "跳闸停机", "跳闸不停机", "指示"}
    ''' <summary>
    ''' Five actions for an input contact, from 0 (warn) to 4 (indication), in the same order as
    ''' Action_C and Action_E.
    ''' </summary>
    Public Action_TW() As String = {"警告", "報警停機", "跳閘停機", "跳閘不停機", "指示"}
    ''' <summary>
    ''' Indices 2 and 3 both trip and differ only in whether the engine stops: 2 is "Trip and Stop",
    ''' and 3 is "Trip" (跳闸不停机, trip without stopping).
    ''' </summary>
    Public Action_E() As String = {"Warn", "Shutdown", "Trip and Stop", "Trip", "Indication"}

    ''' <summary>
    ''' Four-entry variant that puts a no-action choice first and so moves the shared labels up by
    ''' one. Warn is index 0 in Action_* but index 1 here, and shutdown moves from 1 to 2, so an
    ''' index taken from one table cannot be reused in the other.
    ''' </summary>
    Public Action_WH_C() As String = {"无动作", "警告", "报警停机", "指示"}
    ''' <summary>
    ''' Traditional-character form. Indication is index 3 here, against index 4 in Action_TW.
    ''' </summary>
    Public Action_WH_TW() As String = {"無動作", "警告", "報警停機", "指示"}
    ''' <summary>
    ''' English form. This list has no trip choices, unlike Action_E.
    ''' </summary>
    Public Action_WH_E() As String = {"No Action", "Warn", "Shutdown", "Indication"}

    ''' <summary>
    ''' Six entries. Index 1 is a plain trip and index 5 trips the mains breaker; neither exists in
    ''' Action_*. Warn (0), trip and stop (2), trip without stop (3) and indication (4) keep the
    ''' positions they have in Action_*.
    ''' </summary>
    Public Action_9560_C() As String = {"警告", "跳闸", "跳闸停机", "跳闸不停机", "指示", "市电跳闸"}
    ''' <summary>
    ''' Same six positions in traditional characters.
    ''' </summary>
    Public Action_9560_TW() As String = {"警告", "跳閘", "跳閘停機", "跳閘不停機", "指示", "市電跳閘"}
    ''' <summary>
    ''' English labels for the same six positions. Index 5 reads "Trip MCB", which corresponds to
    ''' 市电跳闸 in the Chinese arrays.
    ''' </summary>
    Public Action_9560_E() As String = {"Warn", "Trip", "Trip and Stop", "Trip", "Indication", "Trip MCB"}

    ''' <summary>
    ''' 通道连接
    ''' </summary>
    Public Conn_C() As String = {"监控通信", "扩展通信", "ECU通信", "模块间通信", "保留"}
    ''' <summary>
    ''' Five channel roles, from 0 (monitoring) to 4 (reserved). The reserved entry at 4 keeps the
    ''' array long enough that a stored 4 still finds a label instead of going out of range.
    ''' </summary>
    Public Conn_TW() As String = {"監控通信", "擴展通信", "ECU通信", "模塊間通信", "保留"}
    ''' <summary>
    ''' English names for the same five roles; Conn_E(2) is the ECU link.
    ''' </summary>
    Public Conn_E() As String = {"Monitor Comm", "Extend Comm", "ECU Comm", "Models Comm", "Reserved"}
    ''' <summary>
    ''' 上电模式
    ''' </summary>
    Public ShangDianModule_C() As String = {"停机模式", "手动模式", "自动模式"}
    ''' <summary>
    ''' Mode entered at power-up: 0 is stop, 1 manual and 2 auto, in the same order in all three
    ''' arrays.
    ''' </summary>
    Public ShangDianModule_TW() As String = {"停機模式", "手動模式", "自動模式"}
    ''' <summary>
    ''' English form, so ShangDianModule_E(2) is "Auto Mode".
    ''' </summary>
    Public ShangDianModule_E() As String = {"Stop Mode", "Manual Mode", "Auto Mode"}
    ''' <summary>
    ''' 控制器语言
    ''' </summary>
    Public Language_C() As String = {"简体中文", "英文", "其他"}
    ''' <summary>
    ''' Controller display language, with three entries in the same order as the Control_Language
    ''' enum below. Indexing with Control_Language.其他 (value 2) yields "其他".
    ''' </summary>
    Public Language_TW() As String = {"簡體中文", "英文", "其他"}
    ''' <summary>
    ''' English form. "Chinese" at 0 is the simplified-Chinese choice named at the same position in
    ''' the other two arrays.
    ''' </summary>
    Public Language_E() As String = {"Chinese", "English", "Other"}
    ''' <summary>
    ''' 延时类型
    ''' </summary>
    Public DelayType_C() As String = {"定时限延时", "反时限延时"}
    ''' <summary>
    ''' Two delay kinds: 0 is definite time and 1 is inverse time.
    ''' </summary>
    Public DelayType_TW() As String = {"定時限延時", "反時限延時"}
    ''' <summary>
    ''' With choice 1 (IDMT, in its standard meaning), the delay shortens as the measured value
    ''' rises further past its limit. Choice 0 always waits the same fixed time.
    ''' </summary>
    Public DelayType_E() As String = {"Definite Time", "IDMT(Inverse Definite Minimum Time)"}
    ''' <summary>
    ''' 带载不带载
    ''' </summary>
    Public DaiZai_C() As String = {"不带载", "带载"}
    ''' <summary>
    ''' Load flag used as an index: 0 is without load and 1 is with load. A Boolean has to be mapped
    ''' to 0/1 explicitly before indexing, because CInt(True) in VB is -1 and would fall outside the
    ''' array.
    ''' </summary>
    Public DaiZai_TW() As String = {"不帶載", "帶載"}
    ''' <summary>
    ''' English form, with "Off Load" at 0 and "On Load" at 1.
    ''' </summary>
    Public DaiZai_E() As String = {"Off Load", "On Load"}
    ''' <summary>
    ''' 定时起动停机
    ''' </summary>
    Public Cycle_9300MPU_C() As String = {"每月", "每周", "每天", "自定义每周"}
    ''' <summary>
    ''' Schedule period for timed start/stop with four choices. The extra index 3 is a user-defined
    ''' weekly schedule.
    ''' </summary>
    Public Cycle_9300MPU_Tw() As String = {"每月", "每周", "每天", "自定義每周"}
    ''' <summary>
    ''' English form of the four periods, so Cycle_9300MPU_E(3) is "Custom Weekly".
    ''' </summary>
    Public Cycle_9300MPU_E() As String = {"Monthly", "Weekly", "Daily", "Custom Weekly"}
    ''' <summary>
    ''' Three-choice variant whose entries equal the first three of Cycle_9300MPU_*. Codes 0 to 2
    ''' mean the same in both lists, and only code 3 belongs to the longer one alone.
    ''' </summary>
    Public Cycle_C() As String = {"每月", "每周", "每天"}
    ''' <summary>
    ''' Traditional-character form; these three labels are written the same as in Cycle_C.
    ''' </summary>
    Public Cycle_TW() As String = {"每月", "每周", "每天"}
    ''' <summary>
    ''' English form, from 0 (Monthly) to 2 (Daily).
    ''' </summary>
    Public Cycle_E() As String = {"Monthly", "Weekly", "Daily"}
    ''' <summary>
    ''' Seven day names, starting with Sunday at index 0. This is the same order and base as
    ''' System.DayOfWeek, so Week_C(CInt(d.DayOfWeek)) gives the day name of a Date d.
    ''' </summary>
    Public Week_C() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    ''' <summary>
    ''' Traditional-character day names in the same Sunday-first order.
    ''' </summary>
    Public Week_TW() As String = {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    ''' <summary>
    ''' English day names; Week_E(6) is "Saturday".
    ''' </summary>
    Public Week_E() As String = {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}
    ''' <summary>
    ''' 闭合有效,断互有效
    ''' </summary>
    Public InputAv_C() As String = {"闭合有效", "断开有效"}
    ''' <summary>
    ''' Input polarity: 0 means the input is active when its contact closes, and 1 means it is
    ''' active when the contact opens.
    ''' </summary>
    Public InputAv_TW() As String = {"閉合有效", "斷開有效"}
    ''' <summary>
    ''' English form of the same two polarities.
    ''' </summary>
    Public InputAv_E() As String = {"Close to Activate", "Open to Activate"}
    ''' <summary>
    ''' 输入口有效范围
    ''' </summary>
    Public InputRanage_C() As String = {"安全延时后有效", "起动开始有效", "一直有效", "无效"}
    ''' <summary>
    ''' When an input is monitored: 0 after the safety delay, 1 from the start of cranking, 2 always
    ''' and 3 never.
    ''' </summary>
    Public InputRanage_TW() As String = {"安全延時後有效", "起動開始有效", "一直有效", "無效"}
    ''' <summary>
    ''' English form; InputRanage_E(3) is "Never".
    ''' </summary>
    Public InputRanage_E() As String = {"From Safety On", "From Starting", "Always", "Never"}

    ''' <summary>
    ''' Three-entry variant with "active while running in parallel" at 0. "Always" and "never" sit
    ''' at 1 and 2 here but at 2 and 3 in InputRanage_*, so an index means different things in the
    ''' two lists.
    ''' </summary>
    Public InputRanage9560_C() As String = {"并联运行时有效", "一直有效", "无效"}
    ''' <summary>
    ''' Traditional-character form of the same three positions.
    ''' </summary>
    Public InputRanage9560_TW() As String = {"并聯運行時有效", "一直有效", "無效"}
    ''' <summary>
    ''' English form; InputRanage9560_E(0) is "Active from Parallel".
    ''' </summary>
    Public InputRanage9560_E() As String = {"Active from Parallel", "Always", "Never"}
    ''' <summary>
    ''' 输出口属性
    ''' </summary>
    Public OutputAv_C() As String = {"常开输出", "常闭输出"}
    ''' <summary>
    ''' Output contact type: 0 is normally open and 1 is normally closed.
    ''' </summary>
    Public OutputAv_TW() As String = {"常開輸出", "常閉輸出"}
    ''' <summary>
    ''' English form, "Output(N/O)" at 0 and "Output(N/C)" at 1.
    ''' </summary>
    Public OutputAv_E() As String = {"Output(N/O)", "Output(N/C)"}
    ''' <summary>
    ''' Ats警告跳闸
    ''' </summary>
    Public Ats_War_C() As String = {"警告报警", "跳闸报警"}
    ''' <summary>
    ''' Alarm level for the transfer switch: 0 is warning and 1 is trip.
    ''' </summary>
    Public Ats_War_TW() As String = {"警告報警", "跳閘報警"}
    ''' <summary>
    ''' English form of the same two levels.
    ''' </summary>
    Public Ats_War_E() As String = {"Warning", "Trip"}
    ''' <summary>
    ''' 超速或欠速失败后动作
    ''' </summary>
    Public LossOfSpeedAction_C() As String = {"警告", "报警停机", "无"}
    ''' <summary>
    ''' Action taken after the speed cannot be kept in range: 0 warn, 1 shutdown, 2 none. The
    ''' no-action choice is last here but first in Action_WH_*.
    ''' </summary>
    Public LossOfSpeedAction_TW() As String = {"警告", "報警停機", "無"}
    ''' <summary>
    ''' English form; LossOfSpeedAction_E(2) is "None".
    ''' </summary>
    Public LossOfSpeedAction_E() As String = {"Warning", "Shutdown", "None"}
    ''' <summary>
    ''' 输出口有效状态
    ''' </summary>
    Public Av_C() As String = {"无效时闭合", "有效时闭合"}
    ''' <summary>
    ''' Output state: 0 means closed while inactive and 1 means closed while active.
    ''' </summary>
    Public Av_TW() As String = {"無效時閉合", "有效時閉合"}
    ''' <summary>
    ''' The English labels are shorter than the Chinese ones but keep the same order, so index 1 is
    ''' "Active".
    ''' </summary>
    Public Av_E() As String = {"Deactivated", "Active"}
    ''' <summary>
    ''' 模拟量传感器类型
    ''' </summary>
    Public SensorType_C() As String = {"不使用", "温度传感器", "压力传感器", "燃油位传感器"}
    ''' <summary>
    ''' Analog sensor kind: 0 none, 1 temperature, 2 pressure, 3 fuel level. Temperature and
    ''' pressure are in the reverse order of AIN8SensorType_*, so indices cannot be passed between
    ''' the two lists.
    ''' </summary>
    Public SensorType_TW() As String = {"不使用", "溫度傳感器", "壓力傳感器", "燃油位傳感器"}
    ''' <summary>
    ''' English form of the same four kinds.
    ''' </summary>
    Public SensorType_E() As String = {"None", "Temperature Sensor", "Pressure Sensor", "Fuel Level Sensor"}
    ''' <summary>
    ''' 传感器动作类型
    ''' </summary>
    Public Sensor_Action_C() As String = {"警告", "报警停机", "无动作"}
    ''' <summary>
    ''' Sensor alarm action: 0 warn, 1 shutdown, 2 no action.
    ''' </summary>
    Public Sensor_Action_TW() As String = {"警告", "報警停機", "無動作"}
    ''' <summary>
    ''' English form, with "No Action" at 2.
    ''' </summary>
    Public Sensor_Action_E() As String = {"Warn", "Shutdown", "No Action"}
    ''' <summary>
    ''' Same shape as Sensor_Action_*, except that index 1 trips the mains breaker instead of
    ''' shutting down. Warn (0) and no action (2) keep their positions.
    ''' </summary>
    Public Sensor_Action1_C() As String = {"警告", "市电跳闸", "无动作"}
    ''' <summary>
    ''' Traditional-character form of the same three actions.
    ''' </summary>
    Public Sensor_Action1_TW() As String = {"警告", "市電跳閘", "無動作"}
    ''' <summary>
    ''' English form; index 1 reads "Trip MCB".
    ''' </summary>
    Public Sensor_Action1_E() As String = {"Warn", "Trip MCB", "No Action"}
    ''' <summary>
    ''' 温度类型
    ''' </summary>
    Public Temperature9320_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线(需定制)", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 PRO", "13 自定义电压曲线(需定制)", "14 保留", "15 保留"}
    ''' <summary>
    ''' Sixteen temperature sensor curves, 00 to 15, each prefixed with its index. Positions 01, 02
    ''' and 13 are user-defined curves (resistance, 4-20 mA and voltage), and 14 and 15 are
    ''' placeholders.
    ''' </summary>
    Public Temperature9320_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫(需定制)", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 PRO", "13 自定義電壓曲線(需定制)", "14 保留", "15 保留"}
    ''' <summary>
    ''' The initializer spans three source lines but forms one array of 16. Position 10 is PT100
    ''' here, while Pressure9320_E(10) is a different sensor, so an index only has meaning together
    ''' with the table it came from.
    ''' </summary>
    Public Temperature9320_E() As String = {"00 Not Used", "01 User Configured(Resistance)", "02 User Configured(4-20mA)(Customized)",
                                            "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD",
                                            "09 SGH", "10 PT100", "11 SUZUKI", "12 PRO", "13 User Configured(Volt)(Customized)", "14 Reserved", "15 Reserved"}

    ''' <summary>
    ''' 压力类型
    ''' </summary>
    Public Pressure9320_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线(需定制)", "03 VDO 10Bar", "04 CURTIS", "05 VOLVO-EC", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 VDO 5Bar", "11 DATCON 5Bar", "12 DATCON 7Bar", "13 SUZUKI", "14 PRO", "15 自定义电压曲线(需定制)"}
    ''' <summary>
    ''' Sixteen pressure sensor curves with no placeholders. Position 15 is the user voltage curve,
    ''' which sits at 13 in Temperature9320_*.
    ''' </summary>
    Public Pressure9320_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫(需定制)", "03 VDO 10Bar", "04 CURTIS", "05 VOLVO-EC", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 VDO 5Bar", "11 DATCON 5Bar", "12 DATCON 7Bar", "13 SUZUKI", "14 PRO", "15 自定義電壓曲線(需定制)"}
    ''' <summary>
    ''' Several labels name the same maker and differ only in the bar range they state; 03 and 10,
    ''' for example, differ by 10 versus 5 bar. A range change therefore means a different index,
    ''' not a different label.
    ''' </summary>
    Public Pressure9320_E() As String = {"00 Not Used", "01 User Configured(Resistance)", "02 User Configured(4-20mA)(Customized)",
                                             "03 VDO 10Bar", "04 CURTIS", "05 VOLVO-EC", "06 DATCON 10Bar", "07 SGX", "08 SGD",
                                             "09 SGH", "10 VDO 5Bar", "11 DATCON 5Bar", "12 DATCON 7Bar", "13 SUZUKI", "14 PRO", "15 User Configured(Volt)(Customized)"
                                             }

    ''' <summary>
    ''' 百分比类型
    ''' </summary>
    Public Percentage_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线(需定制)", "03 SGD", "04 SGH", "05 保留", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留", "16 数字输入低有效", "17 数字输入高有效"}
    ''' <summary>
    ''' Eighteen level/percentage curves, 00 to 17. Positions 05 to 15 are placeholders that hold 16
    ''' and 17, the two digital-input modes, at fixed positions.
    ''' </summary>
    Public Percentage_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫(需定制)", "03 SGD", "04 SGH", "05 保留", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留", "16 數字輸入低有效", "17 數字輸入高有效"}
    ''' <summary>
    ''' Index 16 is "Digital Closed", which the Chinese text calls digital input active low, and 17
    ''' is "Digital Open", digital input active high.
    ''' </summary>
    Public Percentage_E() As String = {"00 Not Used", "01 User Configured(Resistance)", "02 User Configured(4-20mA)(Customized)",
                                       "03 SGD", "04 SGH","05 Reserved", "06 Reserved", "07 Reserved", "08 Reserved", "09 Reserved",
                                       "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved","14 Reserved", "15 Reserved", "16 Digital Closed", "17 Digital Open"
                                       }
    ''' <summary>
    ''' Same 18 positions as Percentage_*, except 05, which is the user voltage curve here and a
    ''' placeholder there.
    ''' </summary>
    Public Percentage9320_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线(需定制)", "03 SGD", "04 SGH", "05 自定义电压曲线(需定制)", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留", "16 数字输入低有效", "17 数字输入高有效"}
    ''' <summary>
    ''' Traditional-character form; position 05 holds the user voltage curve.
    ''' </summary>
    Public Percentage9320_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫(需定制)", "03 SGD", "04 SGH", "05 自定義電壓曲線(需定制)", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留", "16 數字輸入低有效", "17 數字輸入高有效"}
    ''' <summary>
    ''' English form; 16 and 17 keep the digital-input meanings they have in Percentage_E.
    ''' </summary>
    Public Percentage9320_E() As String = {"00 Not Used", "01 User Configured(Resistance)", "02 User Configured(4-20mA)(Customized)",
                                      "03 SGD", "04 SGH", "05 User Configured(Volt)(Customized)", "06 Reserved", "07 Reserved", "08 Reserved", "09 Reserved",
                                      "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved", "16 Digital Closed", "17 Digital Open"
                                      }
    ''' <summary>
    ''' Same positions and meanings as Percentage_*; only the 02 label lacks the remark that it has
    ''' to be customised.
    ''' </summary>
    Public Percentage9120_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 SGD", "04 SGH", "05 保留", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留", "16 数字输入低有效", "17 数字输入高有效"}
    ''' <summary>
    ''' Traditional-character form with the same 18 positions.
    ''' </summary>
    Public Percentage9120_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 SGD", "04 SGH", "05 保留", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留", "16 數字輸入低有效", "17 數字輸入高有效"}
    ''' <summary>
    ''' English form; 02 reads "User Configured(4-20mA)" without the "(Customized)" suffix.
    ''' </summary>
    Public Percentage9120_E() As String = {"00 Not Used", "01 User Configured(Resistance)", "02 User Configured(4-20mA)",
                                  "03 SGD", "04 SGH", "05 Reserved", "06 Reserved", "07 Reserved", "08 Reserved", "09 Reserved",
                                  "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved", "16 Digital Closed", "17 Digital Open"
                                  }

    ''' <summary>
    ''' Sixteen entries, 00 to 15, without the digital-input positions 16 and 17 of Percentage_*.
    ''' Position 15 is a user 0-5 V curve.
    ''' </summary>
    Public Percentage_HGM9530_40_AIN8_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 SGD", "04 SGH", "05 保留", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 自定义0-5V曲线"}
    ''' <summary>
    ''' Traditional-character form of the same 16 positions.
    ''' </summary>
    Public Percentage_HGM9530_40_AIN8_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 SGD", "04 SGH", "05 保留", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 自定義0-5V曲綫"}
    ''' <summary>
    ''' English form; index 15 is "User Configured(0-5V)".
    ''' </summary>
    Public Percentage_HGM9530_40_AIN8_E() As String = {"00 Not Used", "01 User Configured(Resistance)", "02 User Configured(4-20mA)",
                                  "03 SGD", "04 SGH", "05 Reserved", "06 Reserved", "07 Reserved", "08 Reserved", "09 Reserved",
                                  "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 User Configured(0-5V)"
                                  }

    ''' <summary>
    ''' Positions 00 to 09 mean the same sensors as in Pressure9320_*. Positions 10 to 14 are
    ''' placeholders here, and 15 is the user 0-5 V curve.
    ''' </summary>
    Public Pressure_HGM9530_40_AIN8_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 VDO 10Bar", "04 CURTIS", "05 VOLVO-EC", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 自定义0-5V曲线"}
    ''' <summary>
    ''' Traditional-character form of the same 16 positions.
    ''' </summary>
    Public Pressure_HGM9530_40_AIN8_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 VDO 10Bar", "04 CURTIS", "05 VOLVO-EC", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 自定義0-5V曲綫"}
    ''' <summary>
    ''' English form, with positions 10 to 14 reading "Reserved".
    ''' </summary>
    Public Pressure_HGM9530_40_AIN8_E() As String = {"00 Not Used", "01 User Configured(Resistance)", "02 User Configured(4-20mA)",
                                             "03 VDO 10Bar", "04 CURTIS", "05 VOLVO-EC", "06 DATCON 10Bar", "07 SGX", "08 SGD",
                                             "09 SGH", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 User Configured(0-5V)"
                                             }

    ''' <summary>
    ''' Positions 00 to 10 are as in Temperature9320_*. Positions 11 to 14 are placeholders, and 15
    ''' is the user 0-5 V curve.
    ''' </summary>
    Public Temperature_HGM9530_40_AIN8_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 保留", "12 保留", "13 保留", "14 保留", "15 自定义0-5V曲线"}
    ''' <summary>
    ''' Traditional-character form of the same 16 positions.
    ''' </summary>
    Public Temperature_HGM9530_40_AIN8_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 保留", "12 保留", "13 保留", "14 保留", "15 自定義0-5V曲綫"}
    ''' <summary>
    ''' English form; index 10 is "10 PT100".
    ''' </summary>
    Public Temperature_HGM9530_40_AIN8_E() As String = {"00 Not Used", "01 User Configured(Resistance)", "02 User Configured(4-20mA)",
                                              "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD",
                                              "09 SGH", "10 PT100", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 User Configured(0-5V)"
                                             }

    ''' <summary>
    ''' Twenty-one reading names, from 0 (work mode) to 20 (alarm state); the same index picks the
    ''' same reading in all three arrays.
    ''' </summary>
    Public GSMBack_C() As String = {"工作模式", "市电电压", "发电电压", "负载电流", "市电频率", "发电频率", "有功功率", "视在功率", "功率因数", "电池电压", "D+电压", "水温", "油压", "液位", "转速", "累计运行时间", "油机状态", "电池组电压", "机房温度", "ATS状态", "报警状态"}
    ''' <summary>
    ''' Traditional-character form of the same 21 readings.
    ''' </summary>
    Public GSMBack_TW() As String = {"工作模式", "市電電壓", "發電電壓", "負載電流", "市電頻率", "發電頻率", "有功功率", "視在功率", "功率因數", "電池電壓", "D+電壓", "水溫", "油壓", "液位", "轉速", "累計運行時間", "油機狀態", "電池組電壓", "機房溫度", "ATS狀態", "報警狀態"}
    ''' <summary>
    ''' The English names are abbreviated: index 6, "Load kW", is active power (有功功率), and index 7,
    ''' "Load kVA", is apparent power.
    ''' </summary>
    Public GSMBack_E() As String = {"Works Mode", "Mains Volt", "Gen Volt", "Load Current", "Mains Freq", "Gen Freq", "Load kW", "Load kVA", "Load PF", "Battery Volt", "Charge Volt(D+)", "Water Temp(WT)", "Oil Press(OP)", "Fuel Level", "Speed", "Total Hour", "Engine State", "Pile Volt", "Room Temperature", "ATS State", "Alarm State"}

    ''' <summary>
    ''' Message array indexed by the info_Text enum; its 105 entries follow the enum values 0 to
    ''' 104. Entry 12 is built with &amp; vbCrLf, which joins two literals into one element
    ''' containing a line break, so it counts as a single position. A comma in its place would add
    ''' an element and move every later message by one.
    ''' </summary>
    Public info_Text_C() As String = {"通讯失败!", "读取数据失败!", "写入数据失败!", "文件类型错误!", "打开文件时出错!", "提示", "警告", "错误", "读取配置完成!", "模块配置写入完成!", "通讯故障", "已连接", "此次操作将会从模块中彻底删除所" & vbCrLf & "有的事件日志,你确信这样做吗?",
"字符不存在,请选用其它字符!", "误差太大,不能写入!", " 警 告 报 警 ", " 停 机 报 警 ", " 跳 闸 停 机 ", "关于", "同样的设置已经存在输入口", "确认将配置写入模块?非专业人员请勿操作!", "清除历史记录失败", "清除历史记录成功", "读取配置数据错误", "初始化配置文件不存在,请与厂家联系!", "修改", "的默认配置后再重新起动!", "初始化错误",
"保存", "文件保存成功!", "文件不存在", "缺少字库文件,请与厂家联系!", "保存历史记录成功", "没有要保存的内容", "此次操作将新建模块,你确信这样做吗?", "密码输入不一致!", "密码错误或无权操作!", "跳闸不停机", "字库不正确,请与厂家联系!", "确定要取消?", "读历史记录成功", "读历史记录失败", "开停机事件", "停机报警", "跳闸停机报警", "网络检测失败!", " 跳 闸 报 警 ",
"输入显示内容,如：温度高警告", "输入站点信息,如：北城区2号机组.", "你确信退出iGMP6吗?", "输入传感器名称,如：温度传感器2", "已经打开此程序!", "打印完毕!", "打印发生错误!", "用户自定标签中存在新的字符,您可以通过USB连接后写入，或者您选择其它字符代替", "输入显示内容,如：维护时间到", "输入输出备注,如：预热控制", "请选择正确的控制器型号", "确定传感器公共端是否已接地!", "文件错误,请与厂家联系", "该型号控制器的测试软件尚未上传,请通知厂商添加!", "网络连接超时!", "输入显示内容,如：母排合闸失败", "跳闸报警", "模块状态", "输入控制器描述", "确定删除该曲线吗?",
 "请输入曲线名称", "该点的X坐标值不能小于前一个坐标点", "确定删除吗?", "只能通过USB连接后写入", "通讯已连接，是否读取配置?", "安全跳闸停机", "安全跳闸", "闭锁", "没有权限,请以管理员身份运行(鼠标右键->属性->兼容性->以管理员身份运行此程序)", "是否设置成允许云平台打开iGMP6?", "设置成功", "被其它机器锁定中,是否解锁?", "市电状态", "下载失败", "下载成功", "主控", "显示", "请选择控制器型号", "ECU报警停机", "ECU警告", "写字库失败", "字库超限,是否清空字库?清空字库后需要重新写配置和语言包(如果已写语言包)", "清空字库失败", "清空字库成功", "是否恢复字库?", "是否恢复到标准字库? 将清空新增加的字!清空字库后需要重新写配置和语言包(如果已写语言包)", "恢复成功", "恢复失败", "上位机版本低,请使用最新版本上位机!", "字库不正确,是否重写字库?", "其他事件", "DCU报警停机", "DCU警告","再生成功","战斗模式有效","战斗模式无效","后处理警告","警告报警"}
    ''' <summary>
    ''' Traditional-character messages in the same 105 positions, so info_Text_TW(info_Text.通讯失败) is
    ''' entry 0, "通訊失敗!".
    ''' </summary>
    Public info_Text_TW() As String = {"通訊失敗!", "讀取數據失敗!", "寫入數據失敗!", "文件類型錯誤!", "打開文件時出錯!", "提示", "警告", "錯誤", "讀取配置完成!", "模塊配置寫入完成!", "通訊故障", "已連接", "此次操作將會從模塊中徹底删除所" & vbCrLf & "有的事件日志,你確信這樣做嗎?",
"字符不存在,請選用其它字符!", "誤差太大,不能寫入!", " 警 告 報 警 ", " 停 機 報 警 ", " 跳 閘 停 機 ", "關于", "同樣的設置已經存在輸入口", "確認將配置寫入模塊?非專業人員請勿操作!", "清除歷史記錄失敗", "清除歷史記錄成功", "讀取配置數據錯誤", "初始化配置文件不存在,請與廠家聯繫!", "修改", "的默認配置後再重新起動!", "初始化錯誤",
"保存", "文件保存成功!", "文件不存在", "缺少字庫文件,請與廠家聯繫!", "保存歷史記錄成功", "沒有要保存的內容", "此次操作將新建模塊,你確信這樣做嗎?", "密碼輸入不一致!", "密碼錯誤或無權操作!", "跳閘不停機", "字庫不正確,請與廠家聯繫!", "確定要取消?", "讀歷史記錄成功", "讀歷史記錄失敗", "開停機事件", "停機報警", "跳閘停機報警", "網絡檢測失敗!", " 跳 閘 報 警 ",
"輸入顯示內容,如：溫度高警告", "輸入站點信息,如：北城區2號機組.", "你確信退出iGMP6嗎?", "輸入傳感器名稱,如：溫度傳感器2", "已經打開此程序!", "打印完畢!", "打印發生錯誤!", "用戶自定標簽中存在新的字符,您可以通過USB連接後寫入，或者您選擇其它字符代替", "輸入顯示內容,如：維護時間到", "輸入輸出備注,如：預熱控制", "請選擇正確的控制器型號", "確定傳感器公共端是否已接地!", "文件錯誤,請與廠家聯繫", "該型號控制器的測試軟件尚未上傳,請通知廠商添加!", "網絡連接超時!", "輸入顯示內容,如：母排合閘失敗", "跳閘報警", "模塊狀態", "輸入控制器描述", "確定删除該曲綫嗎?",
"請輸入曲綫名稱", "該點的X坐標值不能小于前一個坐標點", "確定删除嗎?", "只能通過USB連接後寫入", "通訊已連接，是否讀取配置?", "安全跳閘停機", "安全跳閘", "閉鎖", "沒有權限,請以管理員身份運行(鼠標右鍵->屬性->兼容性->以管理員身份運行此程序)", "是否設置成允許雲平臺打開iGMP6?", "設置成功", "被其它機器鎖定中,是否解鎖?", "市電狀態", "下載失敗", "下載成功", "主控", "显示", "請選擇控制器型號", "ECU報警停機", "ECU警告", "寫字庫失敗", "字庫超限,是否清空字庫?清空字庫後需要重新寫配置和語言包(如果已寫語言包)", "清空字庫失敗", "清空字庫成功", "是否恢復字庫?", "是否恢復到標準字庫? 將清空新增加的字!清空字庫後需要重新寫配置和語言包(如果已寫語言包)", "恢復成功", "恢復失敗", "上位機版本低,請使用最新版本上位機!", "字庫不正確,是否重寫字庫?", "其他事件", "DCU報警停機", "DCU警告","再生成功","戰鬥模式有效","戰鬥模式無效","後處理警告","警告報警"}
    ''' <summary>
    ''' English messages in the same 105 positions. Entries 12, 20, 54 and 71 contain vbCrLf line
    ''' breaks inside a single element. For example, info_Text.提示 = 5 selects "Info" and
    ''' info_Text.警告 = 6 selects "Warn".
    ''' </summary>
    Public info_Text_E() As String = {"The communication failure!", "Read data failure!", "The download data failure!", "Document type mistake!", "An error occurs as the document is opened!",
                                     "Info", "Warn", "Error", "Read configuration completed!", "Write configuration completed!", "COM Err",
                                   "COM OK", "This time operation will from delete all " & vbCrLf & "clearance logs thoroughly in the module, " & vbCrLf & "do you make sure to do like this?",
                                   "Character does not exist, please choose other characters!", "The error is too big so it can not write!", " Warn ", " Shutdown ", " Trip and Stop ", "About",
                                   "The options of the same hases already exist to input.",
                                   "Are you sure to write the configuration in the module? " & vbCrLf & "Please don't operate if you are unprofessional!", "Clear eventLog failure!", "Clear eventLog complete!", "Read config data failure!",
                                   "The config docunment doesn't exist,please contact the manufacturer!", "After Modify", "Default config restart!", "Initialize err",
                                   "Save", "Save complete!", "The document doesn't exist", "The GB document doesn't exist,please contact the manufacturer!", "Save eventLog complete", "Nothing to save!", "This operation will make new module,do you make sure to do like this?",
                                   "Two input anticoincidence!", "The password err or no power to operate!", "Trip not Stop", "The fonts err,please contact the manufacturer!", "Are you make sure to cancel?", "Read event log complete!", "Read event log failure!",
                                   "Start Stop", "Shutdown", "Trip and Stop", "Network detect is failed!", " Trip ", "Enter remarks(e.g. High Temperature Warn).", "Input description as:North Urban Area Generator Set Two.",
                                   "Do you make sure to exit the iGMP6?", "Enter the sensor name(e.g. Temperature Sensor 2).", "A previous instance of this application is already opened!",
                                   "Print Success!", "Print Error!",
                                   "User defined labels have new characters, you can write " & vbCrLf & "through USB connection, or you choose another character instead of.",
                                   "Input display string as:Maintenance Time.", "Input output remark,as:Preheat", "Please select the suitable model", "Ensure sensor COM was soundly grounded!", "File error,please contact the manufacturer",
                                   "The module's test software has not been upload yet.", "Network Timeout", "Enter remarks(e.g. Bus Closed Failure).",
                                   " Trip ", "Module Status", "Input display string", "Confirmed to delete?", "Please input curve name", "X coordinate value of the point is not less than the previous", "Confirmed to delete?",
                                   "Only can be written in via USB connection.", "Communication has been connected." & vbCrLf & "Read the configuration or not?",
                                   "Safety Stop", "Safety Trip", "Block",
                                   "No authority,please run as administrator",
                                   "Allow cloud platforms to open the iGMP6?",
                                   "Setup completed",
                                   "Locking by other devices,should unlock it?", "Main Status",
                                   "Download Failed", "Download Successed", "Host", "Slave",
                                   "Please select the suitable model", "ECU Shutdown", "ECU Warning",
                                   "Write fonts failed", "Font library is out of limit,whether to empty?After clearing,you need to write the config and language package again(if has been written)", "Clear Font library failed", "Clear Font library OK",
                                   "Restore the character database or not?", "Restore the standard character database or not? New character will be clear!After clearing,you need to write the config and language package again(if has been written)", "Restore OK", "Restore failed",
                                   "iGMP6 version is low,please use the latest version!", "Font library is incorrect,whether to rewrite?", "Other", "DCU Shutdown", "DCU Warning",
                                   "Regeneration Success", "Battle Mode Effective", "Battle Mode Invalid", "Post-Processing Warn", "Warn"}
    ''' <summary>
    ''' Names each message position in the info_Text_* arrays. Values run without gaps from 0 to
    ''' 104, so adding a message means adding the next value here and one element at the end of all
    ''' three language arrays.
    ''' </summary>
    Public Enum info_Text
        通讯失败 = 0
        读取数据失败 = 1
        写入数据失败 = 2
        文件类型错误 = 3
        打开文件时出错 = 4
        提示 = 5
        警告 = 6
        错误 = 7
        读取配置完成 = 8
        模块配置写入完成 = 9
        未连接 = 10
        已连接 = 11
        清除历史记录提示 = 12
        字符不存在_请选用其它字符 = 13
        误差太大_不能写入 = 14
        警告报警 = 15
        停机报警 = 16
        跳闸停机 = 17
        关于 = 18
        同样的设置已经存在输入口 = 19
        确认将配置写入模块_非专业人员请勿操作 = 20
        清除历史记录失败 = 21
        清除历史记录成功 = 22
        读取配置数据错误 = 23
        初始化配置文件不存在_请与厂家联系 = 24
        修改 = 25
        的默认配置后再重新起动 = 26
        初始化错误 = 27
        保存 = 28
        文件保存成功 = 29
        文件不存在 = 30
        缺少字库文件_请与厂家联系 = 31
        保存历史记录成功 = 32
        没有要保存的内容 = 33
        新建 = 34
        密码输入不一致 = 35
        密码错误或无权操作 = 36
        跳闸不停机 = 37
        字库不正确_请与厂家联系 = 38
        确定要取消 = 39
        读历史记录成功 = 40
        读历史记录失败 = 41
        开停机事件 = 42
        停机报警事件 = 43
        跳闸停机报警 = 44
        网络检测失败 = 45
        跳闸不停机报警 = 46
        输入显示内容 = 47
        输入站点信息 = 48
        退出 = 49
        输入传感器名称 = 50
        是否打开此应用程序 = 51
        打印完毕 = 52
        打印发生错误 = 53
        用户自定标签中存在以下新的字符_您可以通过USB连接后写入_或者您选择其它字符代替 = 54
        输入维护报警显示字符串 = 55
        输出口备注显示字符串 = 56
        请选择正确的控制器型号 = 57
        传感器公共端是否已接地 = 58
        文件错误请与厂家联系 = 59
        该型号控制器的测试软件尚未上传 = 60
        网络连接超时 = 61
        输入显示内容9560 = 62
        跳闸报警2 = 63
        模块状态事件 = 64
        输入控制器描述 = 65
        确定删除该曲线吗 = 66
        请输入曲线名称 = 67
        该点的坐标不能小于前一个坐标点 = 68
        确定删除吗 = 69
        只能通过USB连接后写入 = 70
        通讯已连接是否读取配置 = 71
        公共安全跳闸停机报警 = 72
        公共安全跳闸报警 = 73
        公共闭锁报警 = 74
        没有权限_请以管理员身份运行 = 75
        是否设置成允许云平台打开iGMP6 = 76
        设置成功 = 77
        被其它机器锁定中_是否解锁 = 78
        市电状态 = 79
        下载失败 = 80
        下载成功 = 81
        主控 = 82
        显示 = 83
        请选择控制器型号 = 84
        ''' <summary>
        ''' The ECU pair: 85 selects "ECU Shutdown" and 86 selects "ECU Warning" in info_Text_E.
        ''' </summary>
        ECU报警停机 = 85
        ECU警告 = 86
        写字库失败 = 87
        字库超限 = 88
        清空字库失败 = 89
        清空字库成功 = 90
        是否恢复字库 = 91
        是否恢复到标准字库 = 92
        恢复成功 = 93
        恢复失败 = 94
        上位机版本低请使用最新版本上位机 = 95
        字库不正确是否重写字库 = 96
        其他事件 = 97
        ''' <summary>
        ''' The DCU pair at 98 and 99 selects the DCU shutdown and warning messages in the same way
        ''' as the ECU pair at 85 and 86.
        ''' </summary>
        DCU报警停机 = 98
        DCU警告 = 99
        再生成功 = 100
        战斗模式有效 = 101
        战斗模式无效 = 102
        后处理警告 = 103
        警告报警1 = 104
    End Enum
    ''' <summary>
    ''' Members take the default values 0, 1 and 2 in declaration order, which matches the order of
    ''' Language_*. Reordering the members would change the label each value selects.
    ''' </summary>
    Public Enum Control_Language
        简体中文
        英文
        其他
    End Enum
    ''' <summary>
    ''' Four mains-status labels indexed 0 to 3; the first two share one text and the last two share
    ''' the other.
    ''' </summary>
    Public MainState_C() As String = {"市电正常", "市电正常", "市电异常", "市电异常"}
    Public MainState_TW() As String = {"市電正常", "市電正常", "市電异常", "市電异常"}
    Public MainState_E() As String = {"Normal", "Normal", "Abnormal", "Abnormal"}

    ''' <summary>
    ''' Sixteen engine sequence states, from 0 (at rest) to 15 (after stop). They are listed in
    ''' start order up to normal run at 9, then in stop order from 10 to 15.
    ''' </summary>
    Public EngState_C() As String = {"待机", "预热", "燃油输出", "起动", "起动间隔", "安全延时", "开机怠速", "高速暖机", "准备带载", "正常运行", "高速散热", "停机怠速", "得电停机", "等待停稳", "停机失败", "停稳后"}
    Public EngState_TW() As String = {"待機", "預熱", "燃油輸出", "起動", "起動間隔", "安全延時", "開機怠速", "高速暖機", "準備帶載", "正常運行", "高速散熱", "停機怠速", "得電停機", "等待停穩", "停機失敗", "停穩後"}
    ''' <summary>
    ''' English form of the same 16 states, so EngState_E(9) is "Normal Run".
    ''' </summary>
    Public EngState_E() As String = {"At Rest", "Pre-heat", "Fuel On", "Crank", "Crank Rest", "Safety On", "Start Idle", "Warming Up", "Waiting For Load", "Normal Run", "Cooling Time", "Stop Idle", "ETS Hold", "Wait For Stop", "Fail to Stop", "After Stop"}

    ''' <summary>
    ''' Remote command: 0 none, 1 start, 2 stop.
    ''' </summary>
    Public RemoteStartState_C() As String = {"无", "开机", "停机"}
    Public RemoteStartState_TW() As String = {"無", "開機", "停機"}
    Public RemoteStartState_E() As String = {"Invalid", "Start", "Stop"}
    ''' <summary>
    ''' Eleven transfer-switch states, from 0 (load disconnected) to 10 (normal).
    ''' </summary>
    Public ATSState_C() As String = {"负载断开", "市电带载", "发电带载", "分闸", "开关转换", "市电合闸", "发电合闸", "等待分闸", "等待发电合闸", "等待市电合闸", "正常"}
    Public ATSState_TW() As String = {"負載斷開", "市電帶載", "發電帶載", "分閘", "開關轉換", "市電合閘", "發電合閘", "等待分閘", "等待發電合閘", "等待市電合閘", "正常"}
    ''' <summary>
    ''' English labels in the same order as the Chinese ones; ATSState_E(5) is "Mains Breaker
    ''' Closed".
    ''' </summary>
    Public ATSState_E() As String = {"Close Load", "Mains Load", "Gen Load", "Breaker Opening", "Transfer Rest", "Mains Breaker Closed", "Gen Breaker Closed", "Wait Close", "Wait Gen Close", "Wait Mains Close", "Normal"}

    ''' <summary>
    ''' Two alarm actions: 0 is electrical trip and 1 is auxiliary mains failure.
    ''' </summary>
    Public AlarmAction_C() As String = {"电气跳闸", "辅助市电失败"}
    Public AlarmAction_TW() As String = {"電氣跳閘", "輔助市電失敗"}
    Public AlarmAction_E() As String = {"Trip and Stop", "Auxiliary mains fail"}

    ''' <summary>
    ''' SD card state: 0 OK, 1 not inserted, 2 error.
    ''' </summary>
    Public SDState_C() As String = {"正常", "未插入", "错误"}
    Public SDState_TW() As String = {"正常", "未插入", "錯誤"}
    Public SDState_E() As String = {"OK", "No SD card ", "Error"}
    ''' <summary>
    ''' Single list with no language variants. The rates descend, so index 0 is 500 kBit/s and index
    ''' 3 is 50 kBit/s; CAN_Baud_* runs the other way, with 125K at index 0.
    ''' </summary>
    Public MSCBaudRate() As String = {"500 kBit/s", "250 kBit/s", "125 kBit/s", "50 kBit/s"}

    ''' <summary>
    ''' Five sensor kinds. The first three match AIN8SensorType_*, so 0 to 2 read the same in both
    ''' lists, while 3 (flow) and 4 (level) exist only here.
    ''' </summary>
    Public AIN8SensorType93_C() As String = {"不使用", "压力传感器", "温度传感器", "流量传感器", "液位传感器"}
    Public AIN8SensorType93_TW() As String = {"不使用", "壓力傳感器", "溫度傳感器", "流量傳感器", "液位傳感器"}
    Public AIN8SensorType93_E() As String = {"None", "Pressure Sensor", "Temperature Sensor", "Flow Sensor", "Level Sensor"}

    ''' <summary>
    ''' Three-entry list: 0 none, 1 pressure, 2 temperature.
    ''' </summary>
    Public AIN8SensorType_C() As String = {"不使用", "压力传感器", "温度传感器"}
    Public AIN8SensorType_TW() As String = {"不使用", "壓力傳感器", "溫度傳感器"}
    Public AIN8SensorType_E() As String = {"None", "Pressure Sensor", "Temperature Sensor"}

    ''' <summary>
    ''' Sixteen temperature curves with 02, 13, 14 and 15 as placeholders; all other positions match
    ''' Temperature9320_* in meaning.
    ''' </summary>
    Public AIN8_Temperature_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 保留", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 PRO", "13 保留", "14 保留", "15 保留"}
    Public AIN8_Temperature_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 保留", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 PRO", "13 保留", "14 保留", "15 保留"}
    Public AIN8_Temperature_E() As String = {"00 Not Used", "01 User Configured(Resistance)", "02 Reserved", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON",
                                             "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUZUKI", "12 PRO", "13 Reserved", "14 Reserved", "15 Reserved"}
    ''' <summary>
    ''' Sixteen pressure curves. Position 02 is a plain 4-20 mA input, 14 is a user voltage curve
    ''' and 15 is a fixed 0.5-4.5 V input.
    ''' </summary>
    Public AIN8_Pressure_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 4-20mA", "03 VDO 10Bar", "04 CURTIS", "05 VOLVO-EC", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 VDO 5Bar", "11 DATCON 5Bar", "12 DATCON 7Bar", "13 SUZUKI", "14 自定义电压曲线", "15 0.5V-4.5V电压"}
    Public AIN8_Pressure_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 4-20mA", "03 VDO 10Bar", "04 CURTIS", "05 VOLVO-EC", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 VDO 5Bar", "11 DATCON 5Bar", "12 DATCON 7Bar", "13 SUZUKI", "14 自定義電壓曲綫", "15 0.5V-4.5V電壓"}
    Public AIN8_Pressure_E() As String = {"00 Not Used", "01 User Configured(Resistance)", "02 4-20mA", "03 VDO 10Bar", "04 CURTIS", "05 VOLVO-EC", "06 DATCON 10Bar",
                                          "07 SGX", "08 SGD", "09 SGH", "10 VDO 5Bar", "11 DATCON 5Bar", "12 DATCON 7Bar", "13 SUZUKI", "14 User Configured(0.5V-4.5V)", "15 0.5V-4.5V"}
    ''' <summary>
    ''' Only 00, 01, 02 and 14 carry usable entries. The placeholders keep the user voltage curve at
    ''' 14, the same position as in AIN8_Pressure_*.
    ''' </summary>
    Public AIN8_Flow_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 4-20mA", "03 保留", "04 保留", "05 保留", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 自定义电压曲线", "15 保留"}
    Public AIN8_Flow_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 4-20mA", "03 保留", "04 保留", "05 保留", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 自定義電壓曲綫", "15 保留"}
    Public AIN8_Flow_E() As String = {"00 Not Used", "01 User Configured(Resistance)", "02 4-20mA", "03 Reserved", "04 Reserved", "05 Reserved", "06 Reserved",
                                      "07 Reserved", "08 Reserved", "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 User Configured(0.5V-4.5V)", "15 Reserved"}

    ''' <summary>
    ''' Level curves. Positions 03 and 04 match the entries at the same positions in Percentage_*,
    ''' and 14 is the user voltage curve, as in the other AIN8 tables.
    ''' </summary>
    Public AIN8_Level_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA", "03 SGD", "04 SGH", "05 保留", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 自定义电压曲线", "15 保留"}
    Public AIN8_Level_TW() As String = {"00 不使用", "01 自定義電阻曲線", "02 自定義4-20mA", "03 SGD", "04 SGH", "05 保留", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 自定義電壓曲線", "15 保留"}
    ''' <summary>
    ''' The English labels use shortened forms such as "User Config(Res)" but keep the 16 positions
    ''' of the Chinese arrays.
    ''' </summary>
    Public AIN8_Level_E() As String = {"00 Not Used", "01 User Config(Res)", "02 User Config(4-20mA) ", "03 SGD", "04 SGH", "05 Reserved", "06 Reserved", "07 Reserved", "08 Reserved", "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 User Config(Volt)", "15 Reserved"}

    ''' <summary>
    ''' Twenty-five adapter type labels, 0 to 24, each with a 设备 (device) prefix. A label's position
    ''' is its only link to the device it names, so inserting an entry would move all later ones.
    ''' </summary>
    Public CAN_DeviceType_C() As String = {"设备:VCI_PCI5121", "设备:VCI_PCI9810", "设备:VCI_USBCAN1", "设备:VCI_USBCAN2", "设备:VCI_PCI9820", "设备:VCI_CAN232", "设备:VCI_PCI5110",
                                         "设备:VCI_CANLITE", "设备:VCI_ISA9620", "设备:VCI_ISA5420", "设备:VCI_PC104CAN", "设备:VCI_CANETUDP", "设备:VCI_CANETE",
                                         "设备:VCI_DNP9810", "设备:VCI_PCI9840", "设备:VCI_PC104CAN2", "设备:VCI_PCI9820I", "设备:VCI_CANETTCP", "设备:VCI_PEC9920",
                                         "设备:VCI_PCI5010U", "设备:VCI_USBCAN_E_U", "设备:VCI_USBCAN_2E_U", "设备:VCI_PCI5020U", "设备:VCI_EG2OT_CAN", "设备:VCI_PCIE9221"}
    Public CAN_DeviceType_TW() As String = {"设备:VCI_PCI5121", "设备:VCI_PCI9810", "设备:VCI_USBCAN1", "设备:VCI_USBCAN2", "设备:VCI_PCI9820", "设备:VCI_CAN232", "设备:VCI_PCI5110",
                                         "设备:VCI_CANLITE", "设备:VCI_ISA9620", "设备:VCI_ISA5420", "设备:VCI_PC104CAN", "设备:VCI_CANETUDP", "设备:VCI_CANETE",
                                         "设备:VCI_DNP9810", "设备:VCI_PCI9840", "设备:VCI_PC104CAN2", "设备:VCI_PCI9820I", "设备:VCI_CANETTCP", "设备:VCI_PEC9920",
                                         "设备:VCI_PCI5010U", "设备:VCI_USBCAN_E_U", "设备:VCI_USBCAN_2E_U", "设备:VCI_PCI5020U", "设备:VCI_EG2OT_CAN", "设备:VCI_PCIE9221"}
    ''' <summary>
    ''' English form of the same 25 types, with a "Device:" prefix.
    ''' </summary>
    Public CAN_DeviceType_E() As String = {"Device:VCI_PCI5121", "Device:VCI_PCI9810", "Device:VCI_USBCAN1", "Device:VCI_USBCAN2", "Device:VCI_PCI9820",
                                           "Device:VCI_CAN232", "Device:VCI_PCI5110", "Device:VCI_CANLITE", "Device:VCI_ISA9620", "Device:VCI_ISA5420",
                                           "Device:VCI_PC104CAN", "Device:VCI_CANETUDP", "Device:VCI_CANETE", "Device:VCI_DNP9810", "Device:VCI_PCI9840",
                                           "Device:VCI_PC104CAN2", "Device:VCI_PCI9820I", "Device:VCI_CANETTCP", "Device:VCI_PEC9920", "Device:VCI_PCI5010U",
                                           "Device:VCI_USBCAN_E_U", "Device:VCI_USBCAN_2E_U", "Device:VCI_PCI5020U", "Device:VCI_EG2OT_CAN", "Device:VCI_PCIE9221"}

    ''' <summary>
    ''' Sixteen labels whose trailing number equals their index, 0 to 15.
    ''' </summary>
    Public CAN_DeviceIndex_C() As String = {"设备索引号:0", "设备索引号:1", "设备索引号:2", "设备索引号:3", "设备索引号:4", "设备索引号:5", "设备索引号:6", "设备索引号:7", "设备索引号:8", "设备索引号:9",
                                           "设备索引号:10", "设备索引号:11", "设备索引号:12", "设备索引号:13", "设备索引号:14", "设备索引号:15"}
    Public CAN_DeviceIndex_TW() As String = {"设备索引号:0", "设备索引号:1", "设备索引号:2", "设备索引号:3", "设备索引号:4", "设备索引号:5", "设备索引号:6", "设备索引号:7", "设备索引号:8", "设备索引号:9",
                                           "设备索引号:10", "设备索引号:11", "设备索引号:12", "设备索引号:13", "设备索引号:14", "设备索引号:15"}
    ''' <summary>
    ''' English form; CAN_DeviceIndex_E(15) is "Device Index:15".
    ''' </summary>
    Public CAN_DeviceIndex_E() As String = {"Device Index:0", "Device Index:1", "Device Index:2", "Device Index:3", "Device Index:4", "Device Index:5", "Device Index:6", "Device Index:7", "Device Index:8",
                                            "Device Index:9", "Device Index:10", "Device Index:11", "Device Index:12", "Device Index:13", "Device Index:14", "Device Index:15"}
    ''' <summary>
    ''' Two channels, each label's number equal to its index.
    ''' </summary>
    Public CAN_Channel_C() As String = {"通道号:0", "通道号:1"}
    Public CAN_Channel_TW() As String = {"通道号:0", "通道号:1"}
    Public CAN_Channel_E() As String = {"Channel:0", "Channel:1"}

    ''' <summary>
    ''' Three rates in ascending order: 0 = 125K, 1 = 250K, 2 = 500K.
    ''' </summary>
    Public CAN_Baud_C() As String = {"波特率:125K", "波特率:250K", "波特率:500K"}
    Public CAN_Baud_TW() As String = {"波特率:125K", "波特率:250K", "波特率:500K"}
    Public CAN_Baud_E() As String = {"BaudRate:125K", "BaudRate:250K", "BaudRate:500K"}

    ''' <summary>
    ''' Nine alarm/status labels, from 0 (regeneration in progress) to 8 (urea level low), in the
    ''' same order in all three arrays.
    ''' </summary>
    Public NewAlarmV92_C() As String = {"再生中", "即将激活严重限制", "需进行驻车再生", "需服务再生", "SVS", "油中含水", "驾驶员报警", "DPF压差高警告", "尿素液位低警告"}
    Public NewAlarmV92_TW() As String = {"再生中", "即將激活嚴重限制", "需進行駐車再生", "需服務再生", "SVS", "油中含水", "駕駛員報警", "DPF壓差高警告", "尿素液位低警告"}
    ''' <summary>
    ''' English form; index 6, "DNOx", corresponds to 驾驶员报警 (driver alarm) in the Chinese arrays.
    ''' </summary>
    Public NewAlarmV92_E() As String = {"Regeneration", "Imminent Strict Limit", "Parking Regen", "Service Regen", "SVS", "Water in fuel", "DNOx", "Over DPF D-Press", "Urea Level Low"}

    ''' <summary>
    ''' Same 16 positions and meanings as Temperature9320_*, without the remark about customisation
    ''' on 02 and 13.
    ''' </summary>
    Public TemperatureMIO14_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUSUKI", "12 PRO", "13 自定义电压曲线", "14 保留", "15 保留"}
    Public TemperatureMIO14_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH", "10 PT100", "11 SUSUKI", "12 PRO", "13 自定義電壓曲線", "14 保留", "15 保留"}
    Public TemperatureMIO14_E() As String = {"00 Not Used", "01 User Config(Res)", "02 User Config(4-20mA)",
                                  "03 VDO", "04 CURTIS", "05 VOLVO-EC", "06 DATCON", "07 SGX", "08 SGD", "09 SGH",
                                  "10 PT100", "11 SUSUKI", "12 PRO", "13 User Config(Volt)", "14 Reserved", "15 Reserved"}

    ''' <summary>
    ''' Same 16 positions as Pressure9320_*; position 15 is the user voltage curve.
    ''' </summary>
    Public PressureMIO14_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 VDO 10Bar", "04 CURTIS", "05 VOLVO-EC", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 VDO 5Bar", "11 DATCON 5Bar", "12 DATCON 7Bar", "13 SUSUKI", "14 PRO", "15 自定义电压曲线"}
    Public PressureMIO14_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 VDO 10Bar", "04 CURTIS", "05 VOLVO-EC", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 VDO 5Bar", "11 DATCON 5Bar", "12 DATCON 7Bar", "13 SUSUKI", "14 PRO", "15 自定義電壓曲線"}
    Public PressureMIO14_E() As String = {"00 Not Used", "01 User Config(Res)", "02 User Config(4-20mA)",
                              "03 VDO 10Bar", "04 CURTIS", "05 VOLVO-EC", "06 DATCON 10Bar", "07 SGX", "08 SGD", "09 SGH", "10 VDO 5Bar", "11 DATCON 5Bar", "12 DATCON 7Bar", "13 SUSUKI", "14 PRO", "15 User Config(Volt)"}

    ''' <summary>
    ''' Matches positions 00 to 15 of Percentage9320_* and leaves out the digital-input entries 16
    ''' and 17.
    ''' </summary>
    Public PercentageMIO14_C() As String = {"00 不使用", "01 自定义电阻曲线", "02 自定义4-20mA曲线", "03 SGD", "04 SGH", "05 自定义电压曲线", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public PercentageMIO14_TW() As String = {"00 不使用", "01 自定義電阻曲綫", "02 自定義4-20mA曲綫", "03 SGD", "04 SGH", "05 自定義電壓曲線", "06 保留", "07 保留", "08 保留", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    Public PercentageMIO14_E() As String = {"00 Not Used", "01 User Config(Res)", "02 User Config(4-20mA)",
                            "03 SGD", "04 SGH", "05 User Config(Volt)", "06 Reserved", "07 Reserved", "08 Reserved",
                            "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"
                            }
    ''' <summary>
    ''' 曲线
    ''' </summary>
    Public Structure Curve
        ''' <summary>
        ''' Array of vertices. As an array field of a Structure it is Nothing until code assigns it,
        ''' so reading Points.Length on a fresh Curve throws NullReferenceException. Message 68 in
        ''' info_Text_* states the rule that a point's X may not be less than the previous point's
        ''' X.
        ''' </summary>
        Public Points() As Point
    End Structure
    ''' <summary>
    ''' One module-wide Curve shared by all code. Curve is a value type, so assigning DisCurve to a
    ''' variable copies the structure, but both copies still refer to the same Points array.
    ''' </summary>
    Public DisCurve As Curve
    ''' <summary>
    ''' A separate value type holding two 16-bit coordinates. X and Y range from -32768 to 32767,
    ''' and converting a value outside that range with CShort throws OverflowException.
    ''' </summary>
    Public Structure Points
        Public X As Short
        Public Y As Short
    End Structure

End Module
