''' <summary>
''' This module keeps the factory default register values of every configuration group, one UShort
''' array per group, and SetInitvalue builds the group objects from them.
''' </summary>
Module Initvalue_PCC95
    'Config数据初始值设定==============================================================================================
    '---------Config_Bus-----------------------------------------------
    Public InitValue_Config_Bus(29) As UShort '母线参数初始值
    Public InitValue_Config_Timer(1) As UShort
    Public InitValue_Config_Battery(10) As UShort
    Public InitValue_Config_BMS(10) As UShort
    Public InitValue_Config_PCS(91) As UShort
    ''' <summary>
    ''' 52 elements: 3 leading entries, nine five-entry records and a final four-entry record (3 +
    ''' 45 + 4).
    ''' </summary>
    Public InitValue_Config_Load(51) As UShort
    Public InitValue_Config_Switch(3) As UShort
    Public InitValue_Config_Module(71) As UShort
    ''' <summary>
    ''' 245 elements in total: 4 leading entries, then four pairs of 24- and 25-entry blocks (196),
    ''' one more 24-entry block and a final 21-entry block.
    ''' </summary>
    Public InitValue_Config_Sensor(244) As UShort
    ''' <summary>
    ''' 150 elements, laid out as ten 15-entry records.
    ''' </summary>
    Public InitValue_Config_Input(149) As UShort
    Public InitValue_Config_Output(185) As UShort '黑匣子存储参数初始值
    Public InitValue_Config_Content1(9) As UShort '故障状态初始值
    Public InitValue_Config_Content2(9) As UShort '故障状态初始值
    Public InitValue_Config_Content3(9) As UShort '故障状态初始值
    Public InitValue_Config_Sync(77) As UShort '同期参数初始值
    ''' <summary>
    ''' This assigns every element of every array in this module, so calling it again discards any
    ''' edits made to these public arrays and restores the defaults. It then creates the BigConfig
    ''' objects and refills BigConfigList, so run it before those fields or that list are read. All
    ''' assignments come before the constructors, so each group is built from its complete default
    ''' set.
    ''' </summary>
    Sub SetInitvalue()
        '母线参数初始值
        InitValue_Config_Bus(0) = 0       '母线功能使能
        InitValue_Config_Bus(1) = 230    '母线额定电压 
        InitValue_Config_Bus(2) = 500    '母线额定电流 
        InitValue_Config_Bus(3) = 10     '母线电压变比 
        InitValue_Config_Bus(4) = 5      '母线电流变比 
        InitValue_Config_Bus(5) = 0     '相序          
        InitValue_Config_Bus(6) = 100  '频率额定值      
        InitValue_Config_Bus(7) = 60   '功率因数额定值   
        InitValue_Config_Bus(8) = 1    '故障延时        
        ' Each high threshold is paired with a lower 不高 value, and each low threshold with a
        ' higher 不低 value. Here that is 1200/1160 and 800/840, and for frequency at 17-18 and
        ' 21-22 it is 1140/1100 and 900/940, each pair 40 apart. So the 不高/不低 value always lies
        ' inside the range set by its threshold.
        InitValue_Config_Bus(9) = 1200       '电压高阈值      
        InitValue_Config_Bus(10) = 1160       '电压不高阈值     
        InitValue_Config_Bus(11) = 5    '电压延时        
        InitValue_Config_Bus(12) = 1    '电压滞环        
        InitValue_Config_Bus(13) = 800       '电压低阈值      
        InitValue_Config_Bus(14) = 840       '电压不低阈值 
        InitValue_Config_Bus(15) = 5    '电压延时
        InitValue_Config_Bus(16) = 0    '电压滞环
        InitValue_Config_Bus(17) = 1140       '频率高阈值
        InitValue_Config_Bus(18) = 1100       '频率不高阈值
        InitValue_Config_Bus(19) = 5    '频率延时
        InitValue_Config_Bus(20) = 0    '频率滞环
        InitValue_Config_Bus(21) = 900       '频率低阈值      
        InitValue_Config_Bus(22) = 940       '频率不低阈值     
        InitValue_Config_Bus(23) = 5    '频率延时        
        InitValue_Config_Bus(24) = 1    '频率滞环
        InitValue_Config_Bus(25) = 1    '公共线功率方向
        InitValue_Config_Bus(26) = 0   '公共线相角角度
        InitValue_Config_Bus(27) = 500   '小电流闭锁
        InitValue_Config_Bus(28) = 345    '负序电压闭锁k点
        InitValue_Config_Bus(29) = 258    '负序电压闭锁k点

        '同期参数初始值
        InitValue_Config_Timer(0) = 5    ''故障脉冲恢复时间
        InitValue_Config_Timer(1) = 30    ''故障保护恢复时间

        '蓄电池参数初始值
        InitValue_Config_Battery(0) = 240    ''蓄电池额定电压
        InitValue_Config_Battery(1) = 1     ''蓄电池功能使能
        ' The battery limits use the same pairing: the high value 1200 has 1150 below it, and the
        ' low value 850 has 900 above it, each pair 50 apart.
        InitValue_Config_Battery(2) = 1200       ''蓄电池高压定值
        InitValue_Config_Battery(3) = 1150       ''蓄电池高压不延时
        InitValue_Config_Battery(4) = 60   ''蓄电池高压延时
        InitValue_Config_Battery(5) = 1     ''蓄电池高压功能使能
        InitValue_Config_Battery(6) = 1     ''蓄电池高压报警使能
        InitValue_Config_Battery(7) = 850        ''蓄电池低压定值
        InitValue_Config_Battery(8) = 900        ''蓄电池低压不延时
        InitValue_Config_Battery(9) = 60   ''蓄电池低压延时
        InitValue_Config_Battery(10) = 1     ''蓄电池低压功能使能

        '电池管理BMS参数值
        InitValue_Config_BMS(0) = 0 '电池管理装置功能使能
        InitValue_Config_BMS(1) = 0 '装置地址
        InitValue_Config_BMS(2) = 1 '通信方式
        InitValue_Config_BMS(3) = 5 '通信端口
        ' The address is stored one octet per element, first octet at index 4 through last octet
        ' at index 7, followed by the port at 8. Each octet element must stay within 0-255 even
        ' though UShort allows more.
        InitValue_Config_BMS(4) = 192 '通讯IP地址
        InitValue_Config_BMS(5) = 168 '通讯IP地址
        InitValue_Config_BMS(6) = 0 '通讯IP地址
        InitValue_Config_BMS(7) = 100 '通讯IP地址
        InitValue_Config_BMS(8) = 502 '通信端口
        InitValue_Config_BMS(9) = 1 '通信规约
        InitValue_Config_BMS(10) = 1 '电池告警和保护功能使能     

        '储能变流器PCS参数值
        InitValue_Config_PCS(0) = 0 '装置功能使能
        InitValue_Config_PCS(1) = 2 '装置数量
        InitValue_Config_PCS(2) = 1 '装置地址
        InitValue_Config_PCS(3) = 5 '通信方式
        InitValue_Config_PCS(4) = 1 '通信端口
        ' PCS uses the same address layout shifted by one, with the octets at 5-8 and the port at
        ' 9.
        InitValue_Config_PCS(5) = 192 '通讯IP地址0
        InitValue_Config_PCS(6) = 168 '通讯IP地址1
        InitValue_Config_PCS(7) = 40 '通讯IP地址2
        InitValue_Config_PCS(8) = 44 '通讯IP地址3
        InitValue_Config_PCS(9) = 502 '通信端口 
        InitValue_Config_PCS(10) = 1 '通信规约 
        InitValue_Config_PCS(11) = 0 '是否采用传感器
        InitValue_Config_PCS(12) = 230 '额定电压 
        InitValue_Config_PCS(13) = 500 '内电阻
        InitValue_Config_PCS(14) = 0 '单机容量
        InitValue_Config_PCS(15) = 100 '电流系数
        InitValue_Config_PCS(16) = 60 '电压系数
        InitValue_Config_PCS(17) = 100 '有功计算系数
        InitValue_Config_PCS(18) = 60 '无功计算系数
        InitValue_Config_PCS(19) = 0 '小电流闭锁
        InitValue_Config_PCS(20) = 120 '电压不闭锁
        InitValue_Config_PCS(21) = 1 '电压过压定值
        InitValue_Config_PCS(22) = 1 '电压过压不延时
        InitValue_Config_PCS(23) = 1200 '电压过压延时
        InitValue_Config_PCS(24) = 1180 '电压高阈值滞环
        InitValue_Config_PCS(25) = 3 '电压过压功能使能
        InitValue_Config_PCS(26) = 5 '电压过压报警
        InitValue_Config_PCS(27) = 1 '电压欠压定值
        InitValue_Config_PCS(28) = 1100 '电压欠压不延时
        InitValue_Config_PCS(29) = 1080 '电压欠压延时
        InitValue_Config_PCS(30) = 5 '电压低阈值滞环
        InitValue_Config_PCS(31) = 1 '电压欠压功能使能
        InitValue_Config_PCS(32) = 1 '电压欠压报警
        InitValue_Config_PCS(33) = 800 '过频定值
        InitValue_Config_PCS(34) = 820 '过频不延时
        InitValue_Config_PCS(35) = 3 '过频延时
        InitValue_Config_PCS(36) = 5 '频率阈值滞环
        InitValue_Config_PCS(37) = 1 '过频功能使能
        InitValue_Config_PCS(38) = 840 '欠频定值
        InitValue_Config_PCS(39) = 860 '欠频不延时
        InitValue_Config_PCS(40) = 5 '欠频延时
        InitValue_Config_PCS(41) = 1 '欠频滞环
        InitValue_Config_PCS(42) = 1 '欠频功能使能
        InitValue_Config_PCS(43) = 1 '对时功能使能
        InitValue_Config_PCS(44) = 0 '开关类型
        InitValue_Config_PCS(45) = 1 '开关动作脉冲宽度
        InitValue_Config_PCS(46) = 100 '开入扩展份数
        InitValue_Config_PCS(47) = 50 '开入扩展份数
        InitValue_Config_PCS(48) = 5 '开入扩展份数
        InitValue_Config_PCS(49) = 1 '开入扩展份数
        InitValue_Config_PCS(50) = 0 '开入扩展份数
        ' Indices 46-65 form four five-entry runs starting at 46, 51, 56 and 61, and each run
        ' begins 100, 50, 5.
        InitValue_Config_PCS(51) = 100 '开入扩展份数
        InitValue_Config_PCS(52) = 50 '开入扩展份数
        InitValue_Config_PCS(53) = 5 '开入扩展份数
        InitValue_Config_PCS(54) = 1 '开入扩展份数
        InitValue_Config_PCS(55) = 0 '开入扩展份数
        InitValue_Config_PCS(56) = 100 '开入扩展份数
        InitValue_Config_PCS(57) = 50 '开入扩展份数
        InitValue_Config_PCS(58) = 5 '开入扩展份数
        InitValue_Config_PCS(59) = 0 '开入扩展份数
        InitValue_Config_PCS(60) = 0 '开入扩展份数
        InitValue_Config_PCS(61) = 100 '开入扩展份数
        InitValue_Config_PCS(62) = 50 '开入扩展份数
        InitValue_Config_PCS(63) = 5 '开入扩展份数
        InitValue_Config_PCS(64) = 0 '开入扩展份数
        InitValue_Config_PCS(65) = 1 '开入扩展份数
        InitValue_Config_PCS(66) = 1140 '电压欠压定值
        InitValue_Config_PCS(67) = 1120 '电压欠压不延时
        InitValue_Config_PCS(68) = 2 '电压欠压延时
        InitValue_Config_PCS(69) = 5 '电压低阈值滞环
        InitValue_Config_PCS(70) = 1 '电压欠压功能使能
        InitValue_Config_PCS(71) = 1100 '电压欠压定值        
        InitValue_Config_PCS(72) = 1080 '电压欠压不延时
        InitValue_Config_PCS(73) = 3 '电压欠压延时
        InitValue_Config_PCS(74) = 1 '电压低阈值滞环
        InitValue_Config_PCS(75) = 1 '电压欠压功能使能
        InitValue_Config_PCS(76) = 800 '电压欠压定值        
        InitValue_Config_PCS(77) = 820 '电压欠压不延时
        InitValue_Config_PCS(78) = 3 '电压欠压延时
        InitValue_Config_PCS(79) = 5 '电压低阈值滞环
        InitValue_Config_PCS(80) = 1 '电压欠压功能使能
        InitValue_Config_PCS(81) = 840 '电压欠压定值        
        InitValue_Config_PCS(82) = 860 '电压欠压不延时
        InitValue_Config_PCS(83) = 5 '电压低阈值滞环
        InitValue_Config_PCS(84) = 1 '电压欠压功能使能
        InitValue_Config_PCS(85) = 0 '开入均使能
        InitValue_Config_PCS(86) = 10 '最大功率
        InitValue_Config_PCS(87) = 300 '有功下降率
        InitValue_Config_PCS(88) = 300 '有功上升率
        InitValue_Config_PCS(89) = 3000 '无功下降率
        InitValue_Config_PCS(90) = 0 '预留
        InitValue_Config_PCS(91) = 0 '预留

        '负荷信号参数设定值
        InitValue_Config_Load(0) = 500  '电压启动定值      
        InitValue_Config_Load(1) = 500  '电流启动定值
        InitValue_Config_Load(2) = 1  '脉冲方式控制
        ' From index 3 the entries form five-entry records of threshold, second threshold, delay,
        ' hysteresis and enable, starting at 3, 8, 13 and so on up to 48.
        InitValue_Config_Load(3) = 1200         '电压高阈值
        InitValue_Config_Load(4) = 1180        '电压高阈值
        InitValue_Config_Load(5) = 3        '电压高阈值延时
        InitValue_Config_Load(6) = 4        '电压高阈值滞环
        InitValue_Config_Load(7) = 1        '电压高阈值使能
        InitValue_Config_Load(8) = 1100         '电压低阈值
        InitValue_Config_Load(9) = 1080        '电压低阈值
        InitValue_Config_Load(10) = 5        '电压低阈值延时
        InitValue_Config_Load(11) = 1        '电压低阈值滞环
        InitValue_Config_Load(12) = 1        '电压低阈值使能
        InitValue_Config_Load(13) = 200         '功率高阈值
        InitValue_Config_Load(14) = 180        '功率不高阈值
        InitValue_Config_Load(15) = 5        '功率高阈值延时
        InitValue_Config_Load(16) = 1        '功率高阈值滞环
        InitValue_Config_Load(17) = 0        '功率高阈值使能
        InitValue_Config_Load(18) = 200         '功率低阈值
        InitValue_Config_Load(19) = 180        '功率不低阈值
        InitValue_Config_Load(20) = 5        '功率低阈值延时
        InitValue_Config_Load(21) = 0        '功率低阈值滞环
        InitValue_Config_Load(22) = 1        '功率低阈值使能
        InitValue_Config_Load(23) = 200         '负荷电流变化阈值
        InitValue_Config_Load(24) = 180        '不负荷电流变化阈值
        InitValue_Config_Load(25) = 5        '负荷电流变化阈值延时
        InitValue_Config_Load(26) = 1        '负荷电流变化阈值滞环
        InitValue_Config_Load(27) = 0        '负荷电流变化阈值使能
        InitValue_Config_Load(28) = 200         '越限负荷电流变化率阈值
        InitValue_Config_Load(29) = 180        '越限负荷电流变化率阈值
        InitValue_Config_Load(30) = 5        '越限负荷电流变化率阈值延时
        InitValue_Config_Load(31) = 0        '越限负荷电流变化率阈值滞环
        InitValue_Config_Load(32) = 0        '越限负荷电流变化率阈值使能
        InitValue_Config_Load(33) = 1200         '电压高阈值
        InitValue_Config_Load(34) = 1180        '电压不高阈值
        InitValue_Config_Load(35) = 3        '电压高阈值延时
        InitValue_Config_Load(36) = 4        '电压高阈值滞环
        InitValue_Config_Load(37) = 0        '电压高阈值使能
        InitValue_Config_Load(38) = 1100         '电压低阈值
        InitValue_Config_Load(39) = 1080        '电压不低阈值
        InitValue_Config_Load(40) = 5        '电压低阈值延时
        InitValue_Config_Load(41) = 1        '电压低阈值滞环
        InitValue_Config_Load(42) = 0        '电压低阈值使能
        InitValue_Config_Load(43) = 1200         '电压高阈值
        InitValue_Config_Load(44) = 1180        '电压不高阈值
        InitValue_Config_Load(45) = 3        '电压高阈值延时
        InitValue_Config_Load(46) = 4        '电压高阈值滞环
        InitValue_Config_Load(47) = 0        '电压高阈值使能
        InitValue_Config_Load(48) = 1100         '电压低阈值
        InitValue_Config_Load(49) = 1080        '电压不低阈值
        InitValue_Config_Load(50) = 5        '电压低阈值延时
        ' The array ends at 51, so the record that starts at 48 has no enable entry. Adding one
        ' means growing both the declaration and the count of 52 at the BigConfig call.
        InitValue_Config_Load(51) = 1        '电压低阈值滞环

        '合分闸设定定值
        InitValue_Config_Switch(0) = 50  ''合闸出口脉冲宽度
        InitValue_Config_Switch(1) = 30  ''分闸出口脉冲宽度
        InitValue_Config_Switch(2) = 50  ''防抖电阀
        InitValue_Config_Switch(3) = 1 ''蓄电池功能使能

        '开关站系统参数值
        InitValue_Config_Module(0) = 0 '设备序号
        InitValue_Config_Module(1) = 0  '设备类型
        InitValue_Config_Module(2) = 318 '系统版本号
        InitValue_Config_Module(3) = 1 '工作方式
        InitValue_Config_Module(4) = 2 '装置类型
        InitValue_Config_Module(5) = 0 '装置工作模式
        InitValue_Config_Module(6) = 1 '遥信上送方式
        InitValue_Config_Module(7) = 2 '遥测上送方式
        InitValue_Config_Module(8) = 0 '分组投退使能
        InitValue_Config_Module(9) = 1 '切换频率
        InitValue_Config_Module(10) = 0 '子站通信速率
        InitValue_Config_Module(11) = 8   '子站个数
        ' Entries 12-31 are octet values, one per element, in runs of four, and each must stay
        ' within 0-255.
        InitValue_Config_Module(12) = 220 '子站通信IP地址0
        InitValue_Config_Module(13) = 149 '子站通信IP地址1
        InitValue_Config_Module(14) = 175 '子站通信IP地址2
        InitValue_Config_Module(15) = 174 '子站通信IP地址3
        InitValue_Config_Module(16) = 192 '子站子网掩码
        InitValue_Config_Module(17) = 168 '子站子网掩码
        InitValue_Config_Module(18) = 40 '子站子网掩码
        InitValue_Config_Module(19) = 144 '子站子网掩码
        InitValue_Config_Module(20) = 255 '子站子网掩码
        InitValue_Config_Module(21) = 255 '子站子网掩码
        InitValue_Config_Module(22) = 255 '子站子网掩码
        InitValue_Config_Module(23) = 0   '子站子网掩码
        InitValue_Config_Module(24) = 192 '子站个数
        InitValue_Config_Module(25) = 168 '子站通信IP地址0
        InitValue_Config_Module(26) = 40 '子站通信IP地址1
        InitValue_Config_Module(27) = 1 '子站通信IP地址2
        InitValue_Config_Module(28) = 192 '子站通信IP地址3
        InitValue_Config_Module(29) = 168 '子站子网掩码
        InitValue_Config_Module(30) = 40 '子站子网掩码
        InitValue_Config_Module(31) = 1 '子站子网掩码
        InitValue_Config_Module(32) = 0 '子站个数
        InitValue_Config_Module(33) = 0 '子站通信IP地址0
        InitValue_Config_Module(34) = 0 '子站通信IP地址1
        InitValue_Config_Module(35) = 0 '子站通信IP地址2
        InitValue_Config_Module(36) = 0 '子站通信IP地址3
        InitValue_Config_Module(37) = 0 '子站子网掩码
        InitValue_Config_Module(38) = 0 '子站子网掩码
        InitValue_Config_Module(39) = 0 '子站子网掩码
        InitValue_Config_Module(40) = 0 '子站子网掩码
        InitValue_Config_Module(41) = 0 '子站个数
        InitValue_Config_Module(42) = 0 '子站通信IP地址0
        InitValue_Config_Module(43) = 0 '子站通信IP地址1
        InitValue_Config_Module(44) = 0 '子站通信IP地址2
        InitValue_Config_Module(45) = 0 '子站通信IP地址3
        InitValue_Config_Module(46) = 0 '子站子网掩码
        InitValue_Config_Module(47) = 0 '子站子网掩码
        InitValue_Config_Module(48) = 0 '子站子网掩码
        InitValue_Config_Module(49) = 0 '子站子网掩码
        InitValue_Config_Module(50) = 0 '子站个数
        InitValue_Config_Module(51) = 0 '子站通信IP地址0
        InitValue_Config_Module(52) = 1 '是否校正时间
        InitValue_Config_Module(53) = 3600 '校正时间周期
        InitValue_Config_Module(54) = 0 '终端信息永方式
        InitValue_Config_Module(55) = 0   '远传信息组合方式
        InitValue_Config_Module(56) = 3 '串口0信息
        InitValue_Config_Module(57) = 4 '串口1信息
        InitValue_Config_Module(58) = 0 '通信速率
        InitValue_Config_Module(59) = 2 '校验方式
        InitValue_Config_Module(60) = 10 '数据位
        InitValue_Config_Module(61) = 4 '停止位
        InitValue_Config_Module(62) = 0 '通信速率
        InitValue_Config_Module(63) = 2 '校验方式
        InitValue_Config_Module(64) = 0 '终端地址
        InitValue_Config_Module(65) = 1 '通信规约
        InitValue_Config_Module(66) = 0 '通信速率
        InitValue_Config_Module(67) = 0 '校验方式
        InitValue_Config_Module(68) = 0 '终端地址
        InitValue_Config_Module(69) = 0 '通信规约
        InitValue_Config_Module(70) = 0 '通信速率
        InitValue_Config_Module(71) = 10 '终端地址

        '模拟量信号参数设定值
        InitValue_Config_Sensor(0) = 0   '0号传感器测点类型设定值
        InitValue_Config_Sensor(1) = 0   '1号传感器测点类型设定值
        InitValue_Config_Sensor(2) = 0   '2号传感器测点类型设定值
        InitValue_Config_Sensor(3) = 0   '3号传感器测点类型设定值

        InitValue_Config_Sensor(4) = 100 '0号传感器 高高阈值
        InitValue_Config_Sensor(5) = 90 '0号传感器 高阈值
        InitValue_Config_Sensor(6) = 5 '0号传感器 告警延时
        InitValue_Config_Sensor(7) = 5 '0号传感器 告警滞环
        InitValue_Config_Sensor(8) = 0 '0号传感器 低阈值
        InitValue_Config_Sensor(9) = 90 '0号传感器 低低阈值
        InitValue_Config_Sensor(10) = 80 '0号传感器 告警延时
        InitValue_Config_Sensor(11) = 5 '0号传感器 告警滞环
        InitValue_Config_Sensor(12) = 1 '0号传感器 告警延时
        InitValue_Config_Sensor(13) = 0 '0号传感器 高高阈值
        InitValue_Config_Sensor(14) = 10 '0号传感器 高阈值
        InitValue_Config_Sensor(15) = 20 '0号传感器 告警延时
        InitValue_Config_Sensor(16) = 5 '0号传感器 告警滞环
        InitValue_Config_Sensor(17) = 5 '0号传感器 低阈值
        InitValue_Config_Sensor(18) = 0 '0号传感器 低低阈值
        InitValue_Config_Sensor(19) = 20 '0号传感器 告警延时
        InitValue_Config_Sensor(20) = 30 '0号传感器 告警滞环
        InitValue_Config_Sensor(21) = 5 '0号传感器 告警延时
        InitValue_Config_Sensor(22) = 1 '0号传感器 告警滞环
        InitValue_Config_Sensor(23) = 0 '0号传感器 告警延时
        InitValue_Config_Sensor(24) = 21 '0号传感器 告警延时
        InitValue_Config_Sensor(25) = 28 '0号传感器 告警滞环
        InitValue_Config_Sensor(26) = 39 '0号传感器 告警延时
        InitValue_Config_Sensor(27) = 56 ''0号传感器 告警滞环

        InitValue_Config_Sensor(28) = 116 '1号传感器 温度阈值1
        InitValue_Config_Sensor(29) = 258 '1号传感器 温度阈值2
        InitValue_Config_Sensor(30) = 300 '1号传感器 温度阈值3
        InitValue_Config_Sensor(31) = 140 '1号传感器 温度阈值4
        InitValue_Config_Sensor(32) = 110 '1号传感器 温度阈值5
        InitValue_Config_Sensor(33) = 100 '1号传感器 温度阈值6
        InitValue_Config_Sensor(34) = 90 '1号传感器 温度阈值7
        InitValue_Config_Sensor(35) = 80 '1号传感器 温度阈值8
        InitValue_Config_Sensor(36) = 60 '1号传感器 温度阈值9
        InitValue_Config_Sensor(37) = 40 '1号传感器 温度阈值10
        InitValue_Config_Sensor(38) = 20 '1号传感器 温度阈值11
        InitValue_Config_Sensor(39) = 0 '1号传感器 温度阈值12
        InitValue_Config_Sensor(40) = 0 '1号传感器 温度阈值13
        InitValue_Config_Sensor(41) = 0 '1号传感器 温度阈值14
        InitValue_Config_Sensor(42) = 0 '1号传感器 温度阈值15
        InitValue_Config_Sensor(43) = 0 '1号传感器 温度阈值16
        InitValue_Config_Sensor(44) = 0 '1号传感器 温度阈值17
        InitValue_Config_Sensor(45) = 0 '1号传感器 温度阈值18
        InitValue_Config_Sensor(46) = 0 '1号传感器 温度阈值19
        InitValue_Config_Sensor(47) = 0 '1号传感器 温度阈值20
        InitValue_Config_Sensor(48) = 0 '1号传感器 温度阈值21
        InitValue_Config_Sensor(49) = 0 '1号传感器 温度阈值22
        InitValue_Config_Sensor(50) = 0 '1号传感器 温度阈值23
        InitValue_Config_Sensor(51) = 0 '1号传感器 温度阈值24
        InitValue_Config_Sensor(52) = 0 '1号传感器 温度阈值25

        InitValue_Config_Sensor(53) = 100 '2号传感器 高高阈值
        InitValue_Config_Sensor(54) = 90 '2号传感器 高阈值
        InitValue_Config_Sensor(55) = 5 '2号传感器 告警延时
        InitValue_Config_Sensor(56) = 5 '2号传感器 告警滞环
        InitValue_Config_Sensor(57) = 0 '2号传感器 低阈值
        InitValue_Config_Sensor(58) = 90 '2号传感器 低低阈值
        InitValue_Config_Sensor(59) = 80 '2号传感器 告警延时
        InitValue_Config_Sensor(60) = 5 '2号传感器 告警滞环
        InitValue_Config_Sensor(61) = 1 '2号传感器 告警延时
        InitValue_Config_Sensor(62) = 0 '2号传感器 高高阈值
        InitValue_Config_Sensor(63) = 10 '2号传感器 高阈值
        InitValue_Config_Sensor(64) = 20 '2号传感器 告警延时
        InitValue_Config_Sensor(65) = 5 '2号传感器 告警滞环
        InitValue_Config_Sensor(66) = 5 '2号传感器 低阈值
        InitValue_Config_Sensor(67) = 0 '2号传感器 低低阈值
        InitValue_Config_Sensor(68) = 20 '2号传感器 告警延时
        InitValue_Config_Sensor(69) = 30 '2号传感器 告警滞环
        InitValue_Config_Sensor(70) = 5 '2号传感器 告警延时
        InitValue_Config_Sensor(71) = 1 '2号传感器 告警滞环
        InitValue_Config_Sensor(72) = 0 '2号传感器 告警延时
        InitValue_Config_Sensor(73) = 21 '2号传感器 告警延时
        InitValue_Config_Sensor(74) = 28 '2号传感器 告警滞环
        InitValue_Config_Sensor(75) = 39 '2号传感器 告警延时
        InitValue_Config_Sensor(76) = 56 '2号传感器 告警滞环

        InitValue_Config_Sensor(77) = 116 '3号传感器 温度阈值1
        InitValue_Config_Sensor(78) = 258 '3号传感器 温度阈值2
        InitValue_Config_Sensor(79) = 300 '3号传感器 温度阈值3
        InitValue_Config_Sensor(80) = 140 '3号传感器 温度阈值4
        InitValue_Config_Sensor(81) = 110 '3号传感器 温度阈值5
        InitValue_Config_Sensor(82) = 100 '3号传感器 温度阈值6
        InitValue_Config_Sensor(83) = 90 '3号传感器 温度阈值7
        InitValue_Config_Sensor(84) = 80 '3号传感器 温度阈值8
        InitValue_Config_Sensor(85) = 60 '3号传感器 温度阈值9
        InitValue_Config_Sensor(86) = 40 '3号传感器 温度阈值10
        InitValue_Config_Sensor(87) = 20 '3号传感器 温度阈值11
        InitValue_Config_Sensor(88) = 0 '3号传感器 温度阈值12
        InitValue_Config_Sensor(89) = 0 '3号传感器 温度阈值13
        InitValue_Config_Sensor(90) = 0 '3号传感器 温度阈值14
        InitValue_Config_Sensor(91) = 0 '3号传感器 温度阈值15
        InitValue_Config_Sensor(92) = 0 '3号传感器 温度阈值16
        InitValue_Config_Sensor(93) = 0 '3号传感器 温度阈值17
        InitValue_Config_Sensor(94) = 0 '3号传感器 温度阈值18
        InitValue_Config_Sensor(95) = 0 '3号传感器 温度阈值19
        InitValue_Config_Sensor(96) = 0 '3号传感器 温度阈值20
        InitValue_Config_Sensor(97) = 0 '3号传感器 温度阈值21
        InitValue_Config_Sensor(98) = 0 '3号传感器 温度阈值22
        InitValue_Config_Sensor(99) = 0 '3号传感器 温度阈值23
        InitValue_Config_Sensor(100) = 0 '3号传感器 温度阈值24
        InitValue_Config_Sensor(101) = 0 '3号传感器 温度阈值25

        InitValue_Config_Sensor(102) = 100 '4号传感器 高高阈值
        InitValue_Config_Sensor(103) = 90 '4号传感器 高阈值
        InitValue_Config_Sensor(104) = 5 '4号传感器 告警延时
        InitValue_Config_Sensor(105) = 5 '4号传感器 告警滞环
        InitValue_Config_Sensor(106) = 0 '4号传感器 低阈值
        InitValue_Config_Sensor(107) = 90 '4号传感器 低低阈值
        InitValue_Config_Sensor(108) = 80 '4号传感器 告警延时
        InitValue_Config_Sensor(109) = 5 '4号传感器 告警滞环
        InitValue_Config_Sensor(110) = 1 '4号传感器 告警延时
        InitValue_Config_Sensor(111) = 0 '4号传感器 高高阈值
        InitValue_Config_Sensor(112) = 10 '4号传感器 高阈值
        InitValue_Config_Sensor(113) = 20 '4号传感器 告警延时
        InitValue_Config_Sensor(114) = 5 '4号传感器 告警滞环
        InitValue_Config_Sensor(115) = 5 '4号传感器 低阈值
        InitValue_Config_Sensor(116) = 0 '4号传感器 低低阈值
        InitValue_Config_Sensor(117) = 20 '4号传感器 告警延时
        InitValue_Config_Sensor(118) = 30 '4号传感器 告警滞环
        InitValue_Config_Sensor(119) = 5 '4号传感器 告警延时
        InitValue_Config_Sensor(120) = 1 '4号传感器 告警滞环
        InitValue_Config_Sensor(121) = 0 '4号传感器 告警延时
        InitValue_Config_Sensor(122) = 21 '4号传感器 告警延时
        InitValue_Config_Sensor(123) = 28 '4号传感器 告警滞环
        InitValue_Config_Sensor(124) = 39 '4号传感器 告警延时
        InitValue_Config_Sensor(125) = 56 '4号传感器 告警滞环

        InitValue_Config_Sensor(126) = 116 '5号传感器 温度阈值1
        InitValue_Config_Sensor(127) = 258 '5号传感器 温度阈值2
        InitValue_Config_Sensor(128) = 300 '5号传感器 温度阈值3
        InitValue_Config_Sensor(129) = 140 '5号传感器 温度阈值4
        InitValue_Config_Sensor(130) = 110 '5号传感器 温度阈值5
        InitValue_Config_Sensor(131) = 100 '5号传感器 温度阈值6
        InitValue_Config_Sensor(132) = 90 '5号传感器 温度阈值7
        InitValue_Config_Sensor(133) = 80 '5号传感器 温度阈值8
        InitValue_Config_Sensor(134) = 60 '5号传感器 温度阈值9
        InitValue_Config_Sensor(135) = 40 '5号传感器 温度阈值10
        InitValue_Config_Sensor(136) = 20 '5号传感器 温度阈值11
        InitValue_Config_Sensor(137) = 0 '5号传感器 温度阈值12
        InitValue_Config_Sensor(138) = 0 '5号传感器 温度阈值13
        InitValue_Config_Sensor(139) = 0 '5号传感器 温度阈值14
        InitValue_Config_Sensor(140) = 0 '5号传感器 温度阈值15
        InitValue_Config_Sensor(141) = 0 '5号传感器 温度阈值16
        InitValue_Config_Sensor(142) = 0 '5号传感器 温度阈值17
        InitValue_Config_Sensor(143) = 0 '5号传感器 温度阈值18
        InitValue_Config_Sensor(144) = 0 '5号传感器 温度阈值19
        InitValue_Config_Sensor(145) = 0 '5号传感器 温度阈值20
        InitValue_Config_Sensor(146) = 0 '5号传感器 温度阈值21
        InitValue_Config_Sensor(147) = 0 '5号传感器 温度阈值22
        InitValue_Config_Sensor(148) = 0 '5号传感器 温度阈值23
        InitValue_Config_Sensor(149) = 0 '5号传感器 温度阈值24
        InitValue_Config_Sensor(150) = 0 '5号传感器 温度阈值25

        InitValue_Config_Sensor(151) = 100 '6号传感器 高高阈值
        InitValue_Config_Sensor(152) = 90 '6号传感器 高阈值
        InitValue_Config_Sensor(153) = 5 '6号传感器 告警延时
        InitValue_Config_Sensor(154) = 5 '6号传感器 告警滞环
        InitValue_Config_Sensor(155) = 0 '6号传感器 低阈值
        InitValue_Config_Sensor(156) = 90 '6号传感器 低低阈值
        InitValue_Config_Sensor(157) = 80 '6号传感器 告警延时
        InitValue_Config_Sensor(158) = 5 '6号传感器 告警滞环
        InitValue_Config_Sensor(159) = 1 '6号传感器 告警延时
        InitValue_Config_Sensor(160) = 0 '6号传感器 高高阈值
        InitValue_Config_Sensor(161) = 10 '6号传感器 高阈值
        InitValue_Config_Sensor(162) = 20 '6号传感器 告警延时
        InitValue_Config_Sensor(163) = 5 '6号传感器 告警滞环
        InitValue_Config_Sensor(164) = 5 '6号传感器 低阈值
        InitValue_Config_Sensor(165) = 0 '6号传感器 低低阈值
        InitValue_Config_Sensor(166) = 20 '6号传感器 告警延时
        InitValue_Config_Sensor(167) = 30 '6号传感器 告警滞环
        InitValue_Config_Sensor(168) = 5 '6号传感器 告警延时
        InitValue_Config_Sensor(169) = 1 '6号传感器 告警滞环
        InitValue_Config_Sensor(170) = 0 '6号传感器 告警延时
        InitValue_Config_Sensor(171) = 21 '6号传感器 告警延时
        InitValue_Config_Sensor(172) = 28 '6号传感器 告警滞环
        InitValue_Config_Sensor(173) = 39 '6号传感器 告警延时
        InitValue_Config_Sensor(174) = 56 '6号传感器 告警滞环

        InitValue_Config_Sensor(175) = 116 '7号传感器 温度阈值1
        InitValue_Config_Sensor(176) = 258 '7号传感器 温度阈值2
        InitValue_Config_Sensor(177) = 300 '7号传感器 温度阈值3
        InitValue_Config_Sensor(178) = 140 '7号传感器 温度阈值4
        InitValue_Config_Sensor(179) = 110 '7号传感器 温度阈值5
        InitValue_Config_Sensor(180) = 100 '7号传感器 温度阈值6
        InitValue_Config_Sensor(181) = 90 '7号传感器 温度阈值7
        InitValue_Config_Sensor(182) = 80 '7号传感器 温度阈值8
        InitValue_Config_Sensor(183) = 60 '7号传感器 温度阈值9
        InitValue_Config_Sensor(184) = 40 '7号传感器 温度阈值10
        InitValue_Config_Sensor(185) = 20 '7号传感器 温度阈值11
        InitValue_Config_Sensor(186) = 0 '7号传感器 温度阈值12
        InitValue_Config_Sensor(187) = 0 '7号传感器 温度阈值13
        InitValue_Config_Sensor(188) = 0 '7号传感器 温度阈值14
        InitValue_Config_Sensor(189) = 0 '7号传感器 温度阈值15
        InitValue_Config_Sensor(190) = 0 '7号传感器 温度阈值16
        InitValue_Config_Sensor(191) = 0 '7号传感器 温度阈值17
        InitValue_Config_Sensor(192) = 0 '7号传感器 温度阈值18
        InitValue_Config_Sensor(193) = 0 '7号传感器 温度阈值19
        InitValue_Config_Sensor(194) = 0 '7号传感器 温度阈值20
        InitValue_Config_Sensor(195) = 0 '7号传感器 温度阈值21
        InitValue_Config_Sensor(196) = 0 '7号传感器 温度阈值22
        InitValue_Config_Sensor(197) = 0 '7号传感器 温度阈值23
        InitValue_Config_Sensor(198) = 0 '7号传感器 温度阈值24
        InitValue_Config_Sensor(199) = 0 '7号传感器 温度阈值25
        InitValue_Config_Sensor(199) = 0

        InitValue_Config_Sensor(200) = 100 '8号传感器 高高阈值
        InitValue_Config_Sensor(201) = 90 '8号传感器 高阈值
        InitValue_Config_Sensor(202) = 5 '8号传感器 告警延时
        InitValue_Config_Sensor(203) = 5 '8号传感器 告警滞环
        InitValue_Config_Sensor(204) = 0 '8号传感器 低阈值
        InitValue_Config_Sensor(205) = 90 '8号传感器 低低阈值
        InitValue_Config_Sensor(206) = 80 '8号传感器 告警延时
        InitValue_Config_Sensor(207) = 5 '8号传感器 告警滞环
        InitValue_Config_Sensor(208) = 1 '8号传感器 告警延时
        InitValue_Config_Sensor(209) = 0 '8号传感器 高高阈值
        InitValue_Config_Sensor(210) = 10 '8号传感器 高阈值
        InitValue_Config_Sensor(211) = 20 '8号传感器 告警延时
        InitValue_Config_Sensor(212) = 5 '8号传感器 告警滞环
        InitValue_Config_Sensor(213) = 5 '8号传感器 低阈值
        InitValue_Config_Sensor(214) = 0 '8号传感器 低低阈值
        InitValue_Config_Sensor(215) = 20 '8号传感器 告警延时
        InitValue_Config_Sensor(216) = 30 '8号传感器 告警滞环
        InitValue_Config_Sensor(217) = 5 '8号传感器 告警延时
        InitValue_Config_Sensor(218) = 1 '8号传感器 告警滞环
        InitValue_Config_Sensor(219) = 0 '8号传感器 告警延时
        InitValue_Config_Sensor(220) = 21 '8号传感器 告警延时
        InitValue_Config_Sensor(221) = 28 '8号传感器 告警滞环
        InitValue_Config_Sensor(222) = 39 '8号传感器 告警延时
        InitValue_Config_Sensor(223) = 56 '8号传感器 告警滞环

        ' The array ends at 244, so this last block holds 21 entries (温度阈值1-21), not the 25 of the
        ' other odd-numbered blocks. Extending it needs a larger declaration and a larger count at
        ' the BigConfig call.
        InitValue_Config_Sensor(224) = 116 '9号传感器 温度阈值1
        InitValue_Config_Sensor(225) = 258 '9号传感器 温度阈值2
        InitValue_Config_Sensor(226) = 300 '9号传感器 温度阈值3
        InitValue_Config_Sensor(227) = 140 '9号传感器 温度阈值4
        InitValue_Config_Sensor(228) = 110 '9号传感器 温度阈值5
        InitValue_Config_Sensor(229) = 100 '9号传感器 温度阈值6
        InitValue_Config_Sensor(230) = 90 '9号传感器 温度阈值7
        InitValue_Config_Sensor(231) = 80 '9号传感器 温度阈值8
        InitValue_Config_Sensor(232) = 60 '9号传感器 温度阈值9
        InitValue_Config_Sensor(233) = 40 '9号传感器 温度阈值10
        InitValue_Config_Sensor(234) = 20 '9号传感器 温度阈值11
        InitValue_Config_Sensor(235) = 0 '9号传感器 温度阈值12
        InitValue_Config_Sensor(236) = 0 '9号传感器 温度阈值13
        InitValue_Config_Sensor(237) = 0 '9号传感器 温度阈值14
        InitValue_Config_Sensor(238) = 0 '9号传感器 温度阈值15
        InitValue_Config_Sensor(239) = 0 '9号传感器 温度阈值16
        InitValue_Config_Sensor(240) = 0 '9号传感器 温度阈值17
        InitValue_Config_Sensor(241) = 0 '9号传感器 温度阈值18
        InitValue_Config_Sensor(242) = 0 '9号传感器 温度阈值19
        InitValue_Config_Sensor(243) = 0 '9号传感器 温度阈值20
        InitValue_Config_Sensor(244) = 0 '9号传感器 温度阈值21

        '遥信信号参数设定值
        '串口0
        InitValue_Config_Input(0) = 28
        InitValue_Config_Input(1) = 0
        InitValue_Config_Input(2) = 0
        InitValue_Config_Input(3) = 0
        InitValue_Config_Input(4) = 20
        InitValue_Config_Input(5) = 0
        InitValue_Config_Input(6) = 0
        InitValue_Config_Input(7) = 0
        InitValue_Config_Input(8) = 0
        InitValue_Config_Input(9) = 0
        InitValue_Config_Input(10) = 0
        InitValue_Config_Input(11) = 0
        InitValue_Config_Input(12) = 0
        InitValue_Config_Input(13) = 0
        InitValue_Config_Input(14) = 0

        InitValue_Config_Input(15) = 27
        InitValue_Config_Input(16) = 0
        InitValue_Config_Input(17) = 0
        InitValue_Config_Input(18) = 0
        InitValue_Config_Input(19) = 20
        InitValue_Config_Input(20) = 0
        InitValue_Config_Input(21) = 0
        InitValue_Config_Input(22) = 0
        InitValue_Config_Input(23) = 0
        InitValue_Config_Input(24) = 0
        InitValue_Config_Input(25) = 0
        InitValue_Config_Input(26) = 0
        InitValue_Config_Input(27) = 0
        InitValue_Config_Input(28) = 0
        InitValue_Config_Input(29) = 0

        InitValue_Config_Input(30) = 26
        InitValue_Config_Input(31) = 0
        InitValue_Config_Input(32) = 0
        InitValue_Config_Input(33) = 0
        InitValue_Config_Input(34) = 20
        InitValue_Config_Input(35) = 0
        InitValue_Config_Input(36) = 0
        InitValue_Config_Input(37) = 0
        InitValue_Config_Input(38) = 0
        InitValue_Config_Input(39) = 0
        InitValue_Config_Input(40) = 0
        InitValue_Config_Input(41) = 0
        InitValue_Config_Input(42) = 0
        InitValue_Config_Input(43) = 0
        InitValue_Config_Input(44) = 0

        InitValue_Config_Input(45) = 13
        InitValue_Config_Input(46) = 0
        InitValue_Config_Input(47) = 0
        InitValue_Config_Input(48) = 0
        InitValue_Config_Input(49) = 20
        InitValue_Config_Input(50) = 0
        InitValue_Config_Input(51) = 0
        InitValue_Config_Input(52) = 0
        InitValue_Config_Input(53) = 0
        InitValue_Config_Input(54) = 0
        InitValue_Config_Input(55) = 0
        InitValue_Config_Input(56) = 0
        InitValue_Config_Input(57) = 0
        InitValue_Config_Input(58) = 0
        InitValue_Config_Input(59) = 0
        InitValue_Config_Input(60) = 0

        InitValue_Config_Input(61) = 0
        InitValue_Config_Input(62) = 3
        InitValue_Config_Input(63) = 4
        InitValue_Config_Input(64) = 20
        InitValue_Config_Input(65) = 0
        InitValue_Config_Input(66) = 0
        InitValue_Config_Input(67) = 0
        InitValue_Config_Input(68) = 0
        InitValue_Config_Input(69) = 0
        InitValue_Config_Input(70) = 0
        InitValue_Config_Input(71) = 0
        InitValue_Config_Input(72) = 0
        InitValue_Config_Input(73) = 0
        InitValue_Config_Input(74) = 0
        InitValue_Config_Input(75) = 44

        InitValue_Config_Input(76) = 0
        InitValue_Config_Input(77) = 0
        InitValue_Config_Input(78) = 0
        InitValue_Config_Input(79) = 20
        InitValue_Config_Input(80) = 0
        InitValue_Config_Input(81) = 0
        InitValue_Config_Input(82) = 0
        InitValue_Config_Input(83) = 0
        InitValue_Config_Input(84) = 0
        InitValue_Config_Input(85) = 0
        InitValue_Config_Input(86) = 0
        InitValue_Config_Input(87) = 0
        InitValue_Config_Input(88) = 0
        InitValue_Config_Input(89) = 0
        InitValue_Config_Input(90) = 0

        InitValue_Config_Input(91) = 0
        InitValue_Config_Input(92) = 3
        InitValue_Config_Input(93) = 4
        InitValue_Config_Input(94) = 20
        InitValue_Config_Input(95) = 0
        InitValue_Config_Input(96) = 0
        InitValue_Config_Input(97) = 0
        InitValue_Config_Input(98) = 0
        InitValue_Config_Input(99) = 0
        InitValue_Config_Input(100) = 0
        InitValue_Config_Input(101) = 0
        InitValue_Config_Input(102) = 0
        InitValue_Config_Input(103) = 0
        InitValue_Config_Input(104) = 0
        InitValue_Config_Input(105) = 0

        InitValue_Config_Input(106) = 0
        InitValue_Config_Input(107) = 3
        InitValue_Config_Input(108) = 4
        InitValue_Config_Input(109) = 20
        InitValue_Config_Input(110) = 0
        InitValue_Config_Input(111) = 0
        InitValue_Config_Input(112) = 0
        InitValue_Config_Input(113) = 0
        InitValue_Config_Input(114) = 0
        InitValue_Config_Input(115) = 0
        InitValue_Config_Input(116) = 0
        InitValue_Config_Input(117) = 0
        InitValue_Config_Input(118) = 0
        InitValue_Config_Input(119) = 0
        InitValue_Config_Input(120) = 0

        InitValue_Config_Input(121) = 0
        InitValue_Config_Input(122) = 3
        InitValue_Config_Input(123) = 4
        InitValue_Config_Input(124) = 20
        InitValue_Config_Input(125) = 0
        InitValue_Config_Input(126) = 0
        InitValue_Config_Input(127) = 0
        InitValue_Config_Input(128) = 0
        InitValue_Config_Input(129) = 0
        InitValue_Config_Input(130) = 0
        InitValue_Config_Input(131) = 0
        InitValue_Config_Input(132) = 0
        InitValue_Config_Input(133) = 0
        InitValue_Config_Input(134) = 0
        InitValue_Config_Input(135) = 0

        InitValue_Config_Input(136) = 0
        InitValue_Config_Input(137) = 3
        InitValue_Config_Input(138) = 4
        InitValue_Config_Input(139) = 20
        InitValue_Config_Input(140) = 0
        InitValue_Config_Input(141) = 0
        InitValue_Config_Input(142) = 0
        InitValue_Config_Input(143) = 0
        InitValue_Config_Input(144) = 0
        InitValue_Config_Input(145) = 0
        InitValue_Config_Input(146) = 0
        InitValue_Config_Input(147) = 0
        InitValue_Config_Input(148) = 0
        InitValue_Config_Input(149) = 0
        '黑匣子存储参数值
        InitValue_Config_Output(0) = 0
        InitValue_Config_Output(1) = 44
        InitValue_Config_Output(2) = 0
        InitValue_Config_Output(3) = 48
        InitValue_Config_Output(4) = 0
        InitValue_Config_Output(5) = 38
        InitValue_Config_Output(6) = 0
        InitValue_Config_Output(7) = 35
        InitValue_Config_Output(8) = 0
        InitValue_Config_Output(9) = 30
        InitValue_Config_Output(10) = 0
        InitValue_Config_Output(11) = 29
        InitValue_Config_Output(12) = 0
        InitValue_Config_Output(13) = 0
        InitValue_Config_Output(14) = 0
        InitValue_Config_Output(15) = 0
        InitValue_Config_Output(16) = 0
        InitValue_Config_Output(17) = 0
        InitValue_Config_Output(18) = 0
        InitValue_Config_Output(19) = 0
        InitValue_Config_Output(20) = 2
        InitValue_Config_Output(21) = 0
        InitValue_Config_Output(22) = 0
        InitValue_Config_Output(23) = 0
        InitValue_Config_Output(24) = 0
        InitValue_Config_Output(25) = 0
        InitValue_Config_Output(26) = 0
        InitValue_Config_Output(27) = 0
        InitValue_Config_Output(28) = 0
        InitValue_Config_Output(29) = 0
        InitValue_Config_Output(30) = 0
        InitValue_Config_Output(31) = 0
        InitValue_Config_Output(32) = 0
        InitValue_Config_Output(33) = 0
        InitValue_Config_Output(34) = 0
        InitValue_Config_Output(35) = 0
        InitValue_Config_Output(36) = 0
        InitValue_Config_Output(37) = 0
        InitValue_Config_Output(38) = 0
        InitValue_Config_Output(39) = 0
        InitValue_Config_Output(40) = 0
        InitValue_Config_Output(41) = 0
        InitValue_Config_Output(42) = 0
        InitValue_Config_Output(43) = 0
        InitValue_Config_Output(44) = 0
        InitValue_Config_Output(45) = 0
        InitValue_Config_Output(46) = 0
        InitValue_Config_Output(47) = 0
        InitValue_Config_Output(48) = 0
        InitValue_Config_Output(49) = 0
        InitValue_Config_Output(50) = 0
        InitValue_Config_Output(51) = 0
        InitValue_Config_Output(52) = 0
        InitValue_Config_Output(53) = 0
        InitValue_Config_Output(54) = 0
        InitValue_Config_Output(55) = 0
        InitValue_Config_Output(56) = 0
        InitValue_Config_Output(57) = 0
        InitValue_Config_Output(58) = 0
        InitValue_Config_Output(59) = 0
        InitValue_Config_Output(60) = 0
        InitValue_Config_Output(61) = 0
        InitValue_Config_Output(62) = 0
        InitValue_Config_Output(63) = 0
        InitValue_Config_Output(64) = 0
        InitValue_Config_Output(65) = 0
        InitValue_Config_Output(66) = 0
        InitValue_Config_Output(67) = 0
        InitValue_Config_Output(68) = 0
        InitValue_Config_Output(69) = 0
        InitValue_Config_Output(70) = 0
        InitValue_Config_Output(71) = 0
        InitValue_Config_Output(72) = 0
        InitValue_Config_Output(73) = 0
        InitValue_Config_Output(74) = 0
        InitValue_Config_Output(75) = 0
        InitValue_Config_Output(76) = 0
        InitValue_Config_Output(77) = 0
        InitValue_Config_Output(78) = 0
        InitValue_Config_Output(79) = 0
        InitValue_Config_Output(80) = 0
        InitValue_Config_Output(81) = 0
        InitValue_Config_Output(82) = 0
        InitValue_Config_Output(83) = 0
        InitValue_Config_Output(84) = 0
        InitValue_Config_Output(85) = 0
        InitValue_Config_Output(86) = 0
        InitValue_Config_Output(87) = 0
        InitValue_Config_Output(88) = 0
        InitValue_Config_Output(89) = 0
        InitValue_Config_Output(90) = 0
        InitValue_Config_Output(91) = 0
        InitValue_Config_Output(92) = 0
        InitValue_Config_Output(93) = 0
        InitValue_Config_Output(94) = 0
        InitValue_Config_Output(95) = 0
        InitValue_Config_Output(96) = 0
        InitValue_Config_Output(97) = 0
        InitValue_Config_Output(98) = 0
        InitValue_Config_Output(99) = 0
        InitValue_Config_Output(100) = 0
        InitValue_Config_Output(101) = 0
        InitValue_Config_Output(102) = 0
        InitValue_Config_Output(103) = 0
        InitValue_Config_Output(104) = 0
        InitValue_Config_Output(105) = 0
        InitValue_Config_Output(106) = 0
        InitValue_Config_Output(107) = 0
        InitValue_Config_Output(108) = 0
        InitValue_Config_Output(109) = 0
        InitValue_Config_Output(110) = 0
        InitValue_Config_Output(111) = 0
        InitValue_Config_Output(112) = 0
        InitValue_Config_Output(113) = 0
        InitValue_Config_Output(114) = 0
        InitValue_Config_Output(115) = 0
        InitValue_Config_Output(116) = 0
        InitValue_Config_Output(117) = 0
        InitValue_Config_Output(118) = 0
        InitValue_Config_Output(119) = 0
        InitValue_Config_Output(120) = 0
        InitValue_Config_Output(121) = 0
        InitValue_Config_Output(122) = 0
        InitValue_Config_Output(123) = 0
        InitValue_Config_Output(124) = 0
        InitValue_Config_Output(125) = 0
        InitValue_Config_Output(126) = 0
        InitValue_Config_Output(127) = 0
        InitValue_Config_Output(128) = 0
        InitValue_Config_Output(129) = 0
        InitValue_Config_Output(130) = 0
        InitValue_Config_Output(131) = 0
        InitValue_Config_Output(132) = 0
        InitValue_Config_Output(133) = 0
        InitValue_Config_Output(134) = 0
        InitValue_Config_Output(135) = 0
        InitValue_Config_Output(136) = 0
        InitValue_Config_Output(137) = 0
        InitValue_Config_Output(138) = 0
        InitValue_Config_Output(139) = 0
        InitValue_Config_Output(140) = 0
        InitValue_Config_Output(141) = 0
        InitValue_Config_Output(142) = 0
        InitValue_Config_Output(143) = 0
        InitValue_Config_Output(144) = 0
        InitValue_Config_Output(145) = 0
        InitValue_Config_Output(146) = 0
        InitValue_Config_Output(147) = 0
        InitValue_Config_Output(148) = 0
        InitValue_Config_Output(149) = 0
        InitValue_Config_Output(150) = 0
        InitValue_Config_Output(151) = 0
        InitValue_Config_Output(152) = 0
        InitValue_Config_Output(153) = 0
        InitValue_Config_Output(154) = 0
        InitValue_Config_Output(155) = 0
        InitValue_Config_Output(156) = 0
        InitValue_Config_Output(157) = 0
        InitValue_Config_Output(158) = 0
        InitValue_Config_Output(159) = 0
        InitValue_Config_Output(160) = 0
        InitValue_Config_Output(161) = 0
        InitValue_Config_Output(162) = 0
        InitValue_Config_Output(163) = 0
        InitValue_Config_Output(164) = 0
        InitValue_Config_Output(165) = 0
        InitValue_Config_Output(166) = 0
        InitValue_Config_Output(167) = 0
        InitValue_Config_Output(168) = 0
        InitValue_Config_Output(169) = 0
        InitValue_Config_Output(170) = 0
        InitValue_Config_Output(171) = 0
        InitValue_Config_Output(172) = 0
        InitValue_Config_Output(173) = 0
        InitValue_Config_Output(174) = 0
        InitValue_Config_Output(175) = 0
        InitValue_Config_Output(176) = 0
        InitValue_Config_Output(177) = 0
        InitValue_Config_Output(178) = 0
        InitValue_Config_Output(179) = 0
        InitValue_Config_Output(180) = 0
        InitValue_Config_Output(181) = 0
        InitValue_Config_Output(182) = 0
        InitValue_Config_Output(183) = 0
        InitValue_Config_Output(184) = 0
        InitValue_Config_Output(185) = 0

        ' Content1, Content2 and Content3 are three separate arrays with identical defaults, each
        ' passed its own address constant. Editing one leaves the other two unchanged.
        InitValue_Config_Content1(0) = 0 '故障状态 状态字
        InitValue_Config_Content1(1) = 0 '告警状态 状态字
        InitValue_Config_Content1(2) = 0 '保留

        InitValue_Config_Content1(3) = 230 '电压有效值
        InitValue_Config_Content1(4) = 230 '频率
        InitValue_Config_Content1(5) = 500 'A相电流有效值
        InitValue_Config_Content1(6) = 500 'B相电流有效值
        InitValue_Config_Content1(7) = 500 'C相电流有效值
        InitValue_Config_Content1(8) = 276 'A相功率
        InitValue_Config_Content1(9) = 210 'R相功率

        InitValue_Config_Content2(0) = 0 '故障状态 状态字
        InitValue_Config_Content2(1) = 0 '告警状态 状态字
        InitValue_Config_Content2(2) = 0 '保留

        InitValue_Config_Content2(3) = 230 '电压有效值
        InitValue_Config_Content2(4) = 230 '频率
        InitValue_Config_Content2(5) = 500 'A相电流有效值
        InitValue_Config_Content2(6) = 500 'B相电流有效值
        InitValue_Config_Content2(7) = 500 'C相电流有效值
        InitValue_Config_Content2(8) = 276 'A相功率
        InitValue_Config_Content2(9) = 210 'R相功率

        InitValue_Config_Content3(0) = 0 '故障状态 状态字
        InitValue_Config_Content3(1) = 0 '告警状态 状态字
        InitValue_Config_Content3(2) = 0 '保留

        InitValue_Config_Content3(3) = 230 '电压有效值
        InitValue_Config_Content3(4) = 230 '频率
        InitValue_Config_Content3(5) = 500 'A相电流有效值
        InitValue_Config_Content3(6) = 500 'B相电流有效值
        InitValue_Config_Content3(7) = 500 'C相电流有效值
        InitValue_Config_Content3(8) = 276 'A相功率
        InitValue_Config_Content3(9) = 210 'R相功率

        '同期参数初始值
        InitValue_Config_Sync(0) = 30    ''故障脉冲恢复时间
        InitValue_Config_Sync(1) = 3    ''故障保护恢复时间
        InitValue_Config_Sync(2) = 20    ''故障脉冲恢复时间
        InitValue_Config_Sync(3) = 10    ''故障保护恢复时间
        InitValue_Config_Sync(4) = 10
        InitValue_Config_Sync(5) = 0
        InitValue_Config_Sync(6) = 600
        InitValue_Config_Sync(7) = 1
        InitValue_Config_Sync(8) = 0
        InitValue_Config_Sync(9) = 200  'A.03     当“电压不匹配”时，公共线压差定值
        InitValue_Config_Sync(10) = 400  'A.04     当“电压不匹配”时，公共线压差定值
        InitValue_Config_Sync(11) = 600  'A.05     当“电压不匹配”时，公共线压差定值
        InitValue_Config_Sync(12) = 800  'A.06     当“电压不匹配”时，公共线压差定值
        InitValue_Config_Sync(13) = 1000 'A.07     当“电压不匹配”时，公共线压差定值
        InitValue_Config_Sync(14) = 1000 'A.08     当“电压不匹配”时，公共线压差定值
        InitValue_Config_Sync(15) = 1000 'A.09     当“电压不匹配”时，公共线压差定值
        InitValue_Config_Sync(16) = 0    'A.1a     “频率不匹配”时，查定值1、线路定值1、公共线定值1、定值1的状态
        InitValue_Config_Sync(17) = 0    'A.1b     “频率不匹配”时，查定值1、线路定值1、公共线定值1、定值1的状态
        InitValue_Config_Sync(18) = 800  'A.1318   当断路器发合闸命令经延时后，应解除定值1和固定频差定值，自动调整使频差小于4.4.004定值
        InitValue_Config_Sync(19) = 800  'A.1418   当断路器发合闸命令经延时后，应解除定值1和固定频差定值，自动调整使频差小于4.4.004定值
        InitValue_Config_Sync(20) = 1000 'A.15     当断路器发合闸命令80ms后，应断开定值2和定值3的并列点
        InitValue_Config_Sync(21) = 1000 'A.16     当断路器发合闸命令80ms后，应断开定值2和定值3的并列点
        InitValue_Config_Sync(22) = 1000 'A.17     当断路器发合闸命令80ms后，应断开定值2和定值3的并列点
        InitValue_Config_Sync(23) = 1000 'A.18   当断路器发合闸命令80ms后，应断开定值2和定值3的并列点
        ' UShort cannot take a negative literal, so these entries are written as 16-bit patterns.
        ' 64536 is 65536 - 1000, which read as a signed 16-bit value is -1000. Likewise 64736 is
        ' -800 and 65136 is -400. To store -n in this form, write 65536 - n.
        InitValue_Config_Sync(24) = 64536 'A.19   “有压”判据 
        InitValue_Config_Sync(25) = 64536 'A.20   “有压”判据 
        InitValue_Config_Sync(26) = 64536 'A.21   “有压”判据 
        InitValue_Config_Sync(27) = 64736 'A.22   “有压”判据 
        InitValue_Config_Sync(28) = 65136 'A.23   “有压”判据 
        InitValue_Config_Sync(29) = 0    'A.24   预留
        InitValue_Config_Sync(30) = 0 '预留
        InitValue_Config_Sync(31) = 0 '预留
        InitValue_Config_Sync(32) = 0 '预留
        InitValue_Config_Sync(33) = 300    'A.25   限制合闸角定值
        InitValue_Config_Sync(34) = 0    ' A.26    时限6
        InitValue_Config_Sync(35) = 80    ''预留
        InitValue_Config_Sync(36) = 10    ''预留
        InitValue_Config_Sync(37) = 0    ''预留
        InitValue_Config_Sync(38) = 0    ''预留
        InitValue_Config_Sync(39) = 0    ''预留
        ' Indices 40-46 repeat the 200-1000 sequence of 9-15 in separate elements, so a change to
        ' one set does not carry over to the other.
        InitValue_Config_Sync(40) = 200  'A.03     当“电压不匹配”时，公共线压差定值
        InitValue_Config_Sync(41) = 400  'A.04     当“电压不匹配”时，公共线压差定值
        InitValue_Config_Sync(42) = 600  'A.05     当“电压不匹配”时，公共线压差定值
        InitValue_Config_Sync(43) = 800  'A.06     当“电压不匹配”时，公共线压差定值
        InitValue_Config_Sync(44) = 1000 'A.07     当“电压不匹配”时，公共线压差定值
        InitValue_Config_Sync(45) = 1000 'A.08     当“电压不匹配”时，公共线压差定值
        InitValue_Config_Sync(46) = 1000 'A.09     当“电压不匹配”时，公共线压差定值
        ' These use the same encoding as indices 24-28. 65436 is 65536 - 100, which is -100 as a
        ' signed 16-bit value, and 65456 is -80.
        InitValue_Config_Sync(47) = 65436    'A.19   “无压”判据 
        InitValue_Config_Sync(48) = 65436    'A.20   “无压”判据 
        InitValue_Config_Sync(49) = 65436    'A.21   “无压”判据 
        InitValue_Config_Sync(50) = 65436    'A.22   “无压”判据 
        InitValue_Config_Sync(51) = 65456    'A.23   “无压”判据 
        InitValue_Config_Sync(52) = 0    'A.24   预留
        InitValue_Config_Sync(53) = 0 '预留
        InitValue_Config_Sync(54) = 0 '预留
        InitValue_Config_Sync(55) = 500 'A.27     自检正常计时时间
        InitValue_Config_Sync(56) = 1    '同期扭矩角度
        ' Entries 57-60 carry their units in their comments. 475, 490 and 525 are in 1 V, and 510
        ' at 0.1 s is 51 s.
        InitValue_Config_Sync(57) = 475 'A.29 无电压脉冲输出整定值（电压低于此值时输出一个无压脉冲，单位：1V)
        InitValue_Config_Sync(58) = 490 'A.30 进入检无压延时起框电压（单位：1V）
        InitValue_Config_Sync(59) = 525 '(返回)Ud量(单位：1V)
        InitValue_Config_Sync(60) = 510 'A.33 无压合闸滞后时间（单位：0.1s）
        InitValue_Config_Sync(61) = 0 '预留
        InitValue_Config_Sync(62) = 0 '预留
        InitValue_Config_Sync(63) = 0 '预留
        InitValue_Config_Sync(64) = 0 '预留
        InitValue_Config_Sync(65) = 0 '预留
        InitValue_Config_Sync(66) = 10    'A.04 flwc
        InitValue_Config_Sync(67) = 2    ' 同期装置过压判据
        InitValue_Config_Sync(68) = 1    ' 同期装置欠压判据
        InitValue_Config_Sync(69) = 1    ' 滑差闭锁频率整定值
        InitValue_Config_Sync(70) = 0    ' bus-line 公共点开出1
        InitValue_Config_Sync(71) = 0    'bus-line 公共点开出2
        ' Indices 72-75 carry the same labels as 57-60 but default to 0. They are separate
        ' elements, so setting one pair does not set the other.
        InitValue_Config_Sync(72) = 0    'A.29无电压脉冲输出整定值（单位：1V)
        InitValue_Config_Sync(73) = 0    'A.30 进入检无压延时起框电压（单位：1V)
        InitValue_Config_Sync(74) = 0    ''返回)Ud量(单位：1V)
        InitValue_Config_Sync(75) = 0    'A.33 无压合闸滞后时间（单位：0.1s)
        InitValue_Config_Sync(76) = 0
        InitValue_Config_Sync(77) = 0

        ' The third argument equals each array's element count, which is its declared upper bound
        ' plus one: Bus(29) gives 30, Sensor(244) gives 245, Sync(77) gives 78. Resizing an array
        ' means changing its declaration and this count together. The bus group is registered
        ' under the name "Config_Mains", not "Config_Bus", so anything that finds a group by name
        ' must use that string.
        Define_PCC95.BigConfig_Bus = New BigConfig(InitValue_Config_Bus, Mod_Enum_PCC95.Addr_Config_Bus, 30, "Config_Mains")
        Define_PCC95.BigConfig_Timer = New BigConfig(InitValue_Config_Timer, Mod_Enum_PCC95.Addr_Config_Timer, 2, "Config_Timer")
        Define_PCC95.BigConfig_Battery = New BigConfig(InitValue_Config_Battery, Mod_Enum_PCC95.Addr_Config_Battery, 11, "Config_Battery")
        Define_PCC95.BigConfig_BMS = New BigConfig(InitValue_Config_BMS, Mod_Enum_PCC95.Addr_Config_BMS, 11, "Config_BMS")
        Define_PCC95.BigConfig_PCS = New BigConfig(InitValue_Config_PCS, Mod_Enum_PCC95.Addr_Config_PCS, 92, "Config_PCS")
        Define_PCC95.BigConfig_Load = New BigConfig(InitValue_Config_Load, Mod_Enum_PCC95.Addr_Config_Load, 52, "Config_Load")
        Define_PCC95.BigConfig_Switch = New BigConfig(InitValue_Config_Switch, Mod_Enum_PCC95.Addr_Config_Switch, 4, "Config_Switch")
        Define_PCC95.BigConfig_Module = New BigConfig(InitValue_Config_Module, Mod_Enum_PCC95.Addr_Config_Module, 72, "Config_Module")
        Define_PCC95.BigConfig_Sensor = New BigConfig(InitValue_Config_Sensor, Mod_Enum_PCC95.Addr_Config_Sensor, 245, "Config_Sensor")
        Define_PCC95.BigConfig_Input = New BigConfig(InitValue_Config_Input, Mod_Enum_PCC95.Addr_Config_Input, 150, "Config_Input")
        Define_PCC95.BigConfig_Output = New BigConfig(InitValue_Config_Output, Mod_Enum_PCC95.Addr_Config_Output, 186, "Config_Output")
        Define_PCC95.BigConfig_Content1 = New BigConfig(InitValue_Config_Content1, Mod_Enum_PCC95.Addr_Config_Content1, 10, "Config_Content1")
        Define_PCC95.BigConfig_Content2 = New BigConfig(InitValue_Config_Content2, Mod_Enum_PCC95.Addr_Config_Content2, 10, "Config_Content2")
        Define_PCC95.BigConfig_Content3 = New BigConfig(InitValue_Config_Content3, Mod_Enum_PCC95.Addr_Config_Content3, 10, "Config_Content3")
        Define_PCC95.BigConfig_Sync = New BigConfig(InitValue_Config_Sync, Mod_Enum_PCC95.Addr_Config_Sync, 78, "Config_Sync")
        ' Clearing first means a repeated call leaves exactly fifteen entries instead of appending
        ' a second set after the first.
        Define_PCC95.BigConfigList.Clear()
        Define_PCC95.BigConfigList.Add(Define_PCC95.BigConfig_Bus)
        Define_PCC95.BigConfigList.Add(Define_PCC95.BigConfig_Timer)
        Define_PCC95.BigConfigList.Add(Define_PCC95.BigConfig_Battery)
        ' The list order differs from the construction order above, because PCS is added before
        ' BMS. Counting from zero, PCS sits at position 3 and BMS at position 4, and code that
        ' walks or indexes BigConfigList sees the groups in this order.
        Define_PCC95.BigConfigList.Add(Define_PCC95.BigConfig_PCS)
        Define_PCC95.BigConfigList.Add(Define_PCC95.BigConfig_BMS)
        Define_PCC95.BigConfigList.Add(Define_PCC95.BigConfig_Load)
        Define_PCC95.BigConfigList.Add(Define_PCC95.BigConfig_Switch)
        Define_PCC95.BigConfigList.Add(Define_PCC95.BigConfig_Module)
        Define_PCC95.BigConfigList.Add(Define_PCC95.BigConfig_Sensor)
        Define_PCC95.BigConfigList.Add(Define_PCC95.BigConfig_Input)
        Define_PCC95.BigConfigList.Add(Define_PCC95.BigConfig_Output)
        Define_PCC95.BigConfigList.Add(Define_PCC95.BigConfig_Content1)
        Define_PCC95.BigConfigList.Add(Define_PCC95.BigConfig_Content2)
        Define_PCC95.BigConfigList.Add(Define_PCC95.BigConfig_Content3)
        Define_PCC95.BigConfigList.Add(Define_PCC95.BigConfig_Sync)
    End Sub

End Module
