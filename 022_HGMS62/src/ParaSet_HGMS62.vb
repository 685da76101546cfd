''' <summary>
''' The lists and language names the HGMS62 screens use.
''' </summary>
Module ParaSet_HGMS62
    ''' <summary>The languages Frm_Engine tells apart: Chinese (ZHw) and Traditional Chinese (ZHf).</summary>
    Public Const ZHw As _Language = _Language.简体中文
    Public Const ZHf As _Language = _Language.繁体中文

    ''' <summary>
    ''' Forty engine codes, 00 to 39. Each entry's two-digit prefix equals its index; unassigned
    ''' codes hold a reserved entry so that later codes keep their positions.
    ''' </summary>
    Public EngineType_C() As String = {"00 非电喷机组", "01 通用电喷机组", "02 CUMMINS-ISB", "03 CUMMINS-CM850", "04 CUMMINS-QSK-Modbus", "05 CUMMINS-QST-Modbus", "06 CUMMINS-QSX-Modbus", "07 CUMMINS-CM570", "08 CUMMINS-PCC13XX",
                "09 CUMMINS-QSZ13", "10 PERKINS", "11 PERKINS-1100", "12 保留", "13 保留", "14 VOLVO", "15 VOLVO-EMS2", "16 VOLVO-EMS2b", "17 VOLVO-EDC4",
                "18 保留", "19 保留", "20 SCANIA", "21 SCANIA-KW2000", "22 SCANIA-KW2K-COO", "23 保留", "24 保留", "25 JOHN DEERE", "26 MTU-ADEC",
                "27 MTU-ADEC-SAM", "28 MTU-MDEC-303", "29 MTU-MDEC-304", "30 保留", "31 保留", "32 BOSCH", "33 保留",
                "34 GTSC1", "35 MTSC1", "36 YUCHAI-BOSCH", "37 WEICHAI-BOSCH", "38 保留", "39 保留"}

    Public EngineType_TW() As String = {"00 非電噴機組", "01 通用電噴機組", "02 CUMMINS-ISB", "03 CUMMINS-CM850", "04 CUMMINS-QSK-Modbus", "05 CUMMINS-QST-Modbus", "06 CUMMINS-QSX-Modbus", "07 CUMMINS-CM570", "08 CUMMINS-PCC13XX",
                "09 CUMMINS-QSZ13", "10 PERKINS", "11 PERKINS-1100", "12 保留", "13 保留", "14 VOLVO", "15 VOLVO-EMS2", "16 VOLVO-EMS2b", "17 VOLVO-EDC4",
                "18 保留", "19 保留", "20 SCANIA", "21 SCANIA-KW2000", "22 SCANIA-KW2K-COO", "23 保留", "24 保留", "25 JOHN DEERE", "26 MTU-ADEC",
                "27 MTU-ADEC-SAM", "28 MTU-MDEC-303", "29 MTU-MDEC-304", "30 保留", "31 保留", "32 BOSCH", "33 保留",
                "34 GTSC1", "35 MTSC1", "36 YUCHAI-BOSCH", "37 WEICHAI-BOSCH", "38 保留", "39 保留"}

    Public EngineType_E() As String = {"00 Conventional Engine", "01 General J1939", "02 CUMMINS-ISB", "03 CUMMINS-CM850", "04 CUMMINS-QSK-Modbus", "05 CUMMINS-QST-Modbus", "06 CUMMINS-QSX-Modbus", "07 CUMMINS-CM570", "08 CUMMINS-PCC13XX",
                "09 CUMMINS-QSZ13", "10 PERKINS", "11 PERKINS-1100", "12 Reserved", "13 Reserved", "14 VOLVO", "15 VOLVO-EMS2", "16 VOLVO-EMS2b", "17 VOLVO-EDC4",
                "18 Reserved", "19 Reserved", "20 SCANIA", "21 SCANIA-KW2000", "22 SCANIA-KW2K-COO", "23 Reserved", "24 Reserved", "25 JOHN DEERE", "26 MTU-ADEC",
                "27 MTU-ADEC-SAM", "28 MTU-MDEC-303", "29 MTU-MDEC-304", "30 Reserved", "31 Reserved", "32 BOSCH", "33 Reserved",
                "34 GTSC1", "35 MTSC1", "36 YUCHAI-BOSCH", "37 WEICHAI-BOSCH", "38 Reserved", "39 Reserved"}

    ''' <summary>Where a value is taken from: 0 the controller, 1 the ECU.</summary>
    Public ChargerSelect_C() As String = {"控制器", "ECU"}
    Public ChargerSelect_TW() As String = {"控制器", "ECU"}
    Public ChargerSelect_E() As String = {"Controller", "ECU"}

    ''' <summary>The CAN baud rates of block 1200's CAN波特率选择, the same in every language.</summary>
    Public CANBaudRate_C() As String = {"250 kBit/s", "500 kBit/s", "125 kBit/s"}
End Module
