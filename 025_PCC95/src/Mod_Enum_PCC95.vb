''' <summary>
''' Defines numbered positions for monitoring, calibration, configuration and remote commands as
''' enums. Members have no explicit values apart from Config_DefXY.总数 and a 0 on Config_Sync's first
''' member, so each member's value is its position counted from 0. Most tables sit beside a UInt16
''' base address, and each table's count fits before the next higher base. Every enum except Adjust1
''' ends with 总数, which equals the number of members before it. Inserting, removing or reordering a
''' member shifts every later value in that enum.
''' </summary>
Module Mod_Enum_PCC95
    ''' <summary>
    ''' 总数 works out to 234, one past 保留125 at 233. Each _低/_高 or _L/_H pair takes two adjacent
    ''' values with the low half first, so a pair can never be split by an insertion elsewhere.
    ''' </summary>
    Public Enum Monitor
        母排UAB_低
        母排UAB_高
        母排UBC_低
        母排UBC_高
        母排UCA_低
        母排UCA_高
        母排UA_低
        母排UA_高
        母排UB_低
        母排UB_高
        母排UC_低
        母排UC_高
        母排UA相位
        母排UB相位
        母排UC相位
        母排频率
        保留11
        保留12
        保留13
        保留14
        ''' <summary>
        ''' PCS_UAB_低 is 20 because the 16 bus readings take 0–15 and 保留11–保留14 pad 16–19. The PCS
        ''' group repeats the bus group in the same order, so each PCS reading is its bus
        ''' counterpart plus 20, ending with PCS_频率 at 35.
        ''' </summary>
        PCS_UAB_低
        PCS_UAB_高
        PCS_UBC_低
        PCS_UBC_高
        PCS_UCA_低
        PCS_UCA_高
        PCS_UA_低
        PCS_UA_高
        PCS_UB_低
        PCS_UB_高
        PCS_UC_低
        PCS_UC_高
        PCS_UA相位
        PCS_UB相位
        PCS_UC相位
        PCS_频率
        电压差
        频率差
        相位差
        当前PCS有功百分比
        目标PCS有功百分比
        当前PCS无功百分比
        目标PCS无功百分比
        保留1
        保留2
        保留30

        ''' <summary>
        ''' A相电流 is 46, after 电压差 through 保留30 fill 36–45. 保留3 at 53 makes the power block start at
        ''' 54.
        ''' </summary>
        A相电流
        B相电流
        C相电流
        接地电流
        A相电流相位
        B相电流相位
        C相电流相位
        保留3
        ''' <summary>
        ''' Active, reactive and apparent power each take eight values (three phases then total, low
        ''' before high): active 54–61, reactive 62–69, apparent 70–77. The power factors start at
        ''' 78.
        ''' </summary>
        A相有功功率低
        A相有功功率高
        B相有功功率低
        B相有功功率高
        C相有功功率低
        C相有功功率高
        总有功功率低
        总有功功率高
        A相无功功率低
        A相无功功率高
        B相无功功率低
        B相无功功率高
        C相无功功率低
        C相无功功率高
        总无功功率低
        总无功功率高
        A相视在功率低
        A相视在功率高
        B相视在功率低
        B相视在功率高
        C相视在功率低
        C相视在功率高
        总视在功率低
        总视在功率高
        A相功率因数
        B相功率因数
        C相功率因数
        平均功率因数
        负序电流百分比
        接地电流百分比
        负序电流
        保留4
        保留39_1
        保留39_2
        保留39_3
        保留39_4
        保留39_5
        保留39_6
        保留5
        供电电压
        保留6
        保留40_1
        保留41
        保留42
        保留43
        传感器1电阻值
        传感器1数值
        传感器2电阻值
        传感器2数值
        传感器3电阻值
        传感器3数值
        传感器4电阻值
        传感器4数值
        传感器5电阻值
        传感器5数值
        保留43_1
        电池电压
        电池电流
        电池功率
        电池状态
        电池SOC
        电池SOH
        最大放电电流
        最大充电电流
        最大放电功率
        最大充电功率
        日充电量
        日放电量
        累计充电量_L
        累计充电量_H
        累计放电量_L
        累计放电量_H
        ''' <summary>
        ''' PCS工作模式 is 126, right after 累计放电量_H at 125. The six PCS entries run 126–131, and the
        ''' unit, load and rated _L/_H pairs after them fill 132–147.
        ''' </summary>
        PCS工作模式
        PCS运行状态
        PCS有功功率设置值
        PCS无功功率设置值
        PCS当前输出有功功率值
        PCS当前输出无功功率
        机组当前有功功率_L
        机组当前有功功率_H
        机组当前无功功率_L
        机组当前无功功率_H
        负载总有功功率_L
        负载总有功功率_H
        负载总无功功率_L
        负载总无功功率_H
        机组总额定有功功率_L
        机组总额定有功功率_H
        机组总额定无功功率_L
        机组总额定无功功率_H
        系统总额定有功功率_L
        系统总额定有功功率_H
        系统总额定无功功率_L
        系统总额定无功功率_H
        ''' <summary>
        ''' PCS允许充电功率 takes 148 and 149. PCS瞬时频率 at 150 is followed by 25 reserved entries
        ''' (151–175), so 远程开机状态 lands at 176.
        ''' </summary>
        PCS允许充电功率_L
        PCS允许充电功率_H
        PCS瞬时频率
        保留271
        保留272
        保留273
        保留274
        保留275
        保留276
        保留277
        保留278
        保留279
        保留280
        保留281
        保留282
        保留283
        保留284
        保留285
        保留286
        保留287
        保留288
        保留289
        保留290
        保留291
        保留292
        保留293
        保留294
        保留295
        远程开机状态
        远程开机延时值
        开关状态
        开关延时
        保留52_12
        保留52_13
        机组总数
        保留53_1
        保留53_2
        保留53_3
        保留53_4
        保留53_5
        保留53_6
        保留53_7
        控制器型号
        控制器软件版本
        控制器硬件版本
        发布年
        发布月
        发布日
        保留69
        保留70

        控制器时间年
        控制器时间月
        控制器时间日
        控制器时间星期
        控制器时间时
        控制器时间分
        控制器时间秒
        模块MSCID
        模块优先级
        模块总数
        保留100
        保留101
        保留102
        保留103
        保留104
        保留105
        保留106
        保留107
        保留108
        保留109
        保留110
        保留111
        保留112
        保留113
        保留114
        保留115
        保留116
        保留117
        保留118
        保留119
        保留120
        保留121
        保留122
        保留123
        保留124
        保留125
        总数
    End Enum
    ''' <summary>
    ''' Declared Const, whereas most base addresses in this module are reassignable Public fields.
    ''' Counted from this base, 控制器型号 would be 9100 and IN系数 9131.
    ''' </summary>
    Public Const Addr_Adjust_9100 As UInt16 = 9100
    ''' <summary>
    ''' 总数 is 53. Blank lines add no gaps, so UAB1系数 is 1, directly after 控制器型号 at 0.
    ''' </summary>
    Public Enum Adjust
        控制器型号

        ''' <summary>
        ''' Two line-to-line sets (UAB1–UCA1 at 1–3, UAB2–UCA2 at 4–6) come first. The two phase
        ''' sets follow, UA1–UC1 at 7–9 and UA2–UC2 at 10–12.
        ''' </summary>
        UAB1系数
        UBC1系数
        UCA1系数

        UAB2系数
        UBC2系数
        UCA2系数

        UA1系数
        UB1系数
        UC1系数

        UA2系数
        UB2系数
        UC2系数

        ''' <summary>
        ''' IA–IC and IM are 13–16. 电池电压系数 and D电压系数 follow at 17 and 18.
        ''' </summary>
        IA系数
        IB系数
        IC系数
        IM系数
        电池电压系数
        ''' <summary>
        ''' The twelve power-factor coefficients after this one take 19–30 in four groups of A, B,
        ''' C: mains 3P4L, mains 3P3L, generator 3P4L, generator 3P3L.
        ''' </summary>
        D电压系数
        市电A相功率因数系数3P4L
        市电B相功率因数系数3P4L
        市电C相功率因数系数3P4L
        市电A相功率因数系数3P3L
        市电B相功率因数系数3P3L
        市电C相功率因数系数3P3L
        发电A相功率因数系数3P4L
        发电B相功率因数系数3P4L
        发电C相功率因数系数3P4L
        发电A相功率因数系数3P3L
        发电B相功率因数系数3P3L
        发电C相功率因数系数3P3L
        ''' <summary>
        ''' IN系数 is 31, apart from the IA–IM group. The sensor factory coefficients start at 35,
        ''' after three reserved entries.
        ''' </summary>
        IN系数
        保留1
        保留2
        保留3

        传感器1出厂系数电阻型
        传感器2出厂系数电阻型
        传感器3出厂系数电阻型
        传感器4出厂系数电阻型
        传感器5出厂系数电阻型
        保留4
        保留5
        传感器2出厂系数电压型
        保留6
        传感器4出厂系数电压型
        保留7
        保留8
        保留9
        传感器2出厂系数电流型
        保留10
        传感器4出厂系数电流型
        保留11
        保留12

        总数
    End Enum
    ''' <summary>
    ''' A Public field, not Const, so any code can reassign it. Adjust1's 恢复标准值 (0) and 恢复出厂值 (1)
    ''' would be 9000 and 9001 counted from it.
    ''' </summary>
    Public Addr_Adjust_9000 As UInt16 = 9000
    ''' <summary>
    ''' The only enum here without a 总数 member.
    ''' </summary>
    Public Enum Adjust1
        恢复标准值
        恢复出厂值
    End Enum

    ''' <summary>
    ''' Config_DefXY.总数 is 600, so positions counted from this base run 6400 through 6999.
    ''' </summary>
    Public Const Addr_Config_DefXY As UInt16 = 6400
    ''' <summary>
    ''' Holds only a size: 总数 is set explicitly to 100 * 6 = 600 instead of counting members.
    ''' </summary>
    Public Enum Config_DefXY
        总数 = 100 * 6
    End Enum

    ''' <summary>
    ''' JianKong.总数 is 120 and Addr_Monitor is also 120, so a block at that base begins just past
    ''' the last JianKong position, 119.
    ''' </summary>
    Public Addr_JianKong As UInt16 = 0
    ''' <summary>
    ''' JianKong0 through JianKong119 take 0–119 in order, so each member's value equals the number
    ''' in its name, e.g. JianKong106 is 106.
    ''' </summary>
    Public Enum JianKong
        JianKong0
        JianKong1
        JianKong2
        JianKong3
        JianKong4
        JianKong5
        JianKong6
        JianKong7
        JianKong8
        JianKong9

        JianKong10
        JianKong11
        JianKong12
        JianKong13
        JianKong14
        JianKong15
        JianKong16
        JianKong17
        JianKong18
        JianKong19
        JianKong20
        JianKong21
        JianKong22
        JianKong23
        JianKong24
        JianKong25
        JianKong26
        JianKong27
        JianKong28
        JianKong29

        JianKong30
        JianKong31
        JianKong32
        JianKong33
        JianKong34
        JianKong35
        JianKong36
        JianKong37
        JianKong38
        JianKong39
        JianKong40
        JianKong41
        JianKong42
        JianKong43
        JianKong44
        JianKong45
        JianKong46
        JianKong47
        JianKong48
        JianKong49

        JianKong50
        JianKong51
        JianKong52
        JianKong53
        JianKong54
        JianKong55
        JianKong56
        JianKong57
        JianKong58
        JianKong59
        JianKong60
        JianKong61
        JianKong62
        JianKong63
        JianKong64
        JianKong65
        JianKong66
        JianKong67
        JianKong68
        JianKong69

        JianKong70
        JianKong71
        JianKong72
        JianKong73
        JianKong74
        JianKong75
        JianKong76
        JianKong77
        JianKong78
        JianKong79
        JianKong80
        JianKong81
        JianKong82
        JianKong83
        JianKong84
        JianKong85
        JianKong86
        JianKong87
        JianKong88
        JianKong89

        JianKong90
        JianKong91
        JianKong92
        JianKong93
        JianKong94
        JianKong95
        JianKong96
        JianKong97
        JianKong98
        JianKong99
        JianKong100
        JianKong101
        JianKong102
        JianKong103
        JianKong104
        JianKong105
        JianKong106
        JianKong107
        JianKong108
        JianKong109

        JianKong110
        JianKong111
        JianKong112
        JianKong113
        JianKong114
        JianKong115
        JianKong116
        JianKong117
        JianKong118
        JianKong119

        总数
    End Enum
    ''' <summary>
    ''' Same name as the member JianKong.JianKong0 but a separate type. Inside this module a bare
    ''' JianKong0 means this enum, and the member needs the JianKong qualifier. Sixteen entries
    ''' 0–15, as many as the bits of a UInt16. 系统在自动模式 is 9, 手动 10, 停机 11.
    ''' </summary>
    Public Enum JianKong0

        公共报警
        公共停机报警
        公共警告报警
        公共跳闸停机报警

        公共跳闸报警
        保留00
        保留01
        公共闭锁报警
        保留1
        系统在自动模式
        系统在手动模式
        系统在停机模式
        保留2
        保留3
        保留4
        保留5


        总数
    End Enum

    ''' <summary>
    ''' 紧急输入口状态 takes 0, so 输入口n状态 has value n, e.g. input 10 at 10. 保留1–保留5 fill 11–15, giving 总数
    ''' 16.
    ''' </summary>
    Public Enum JianKong106
        紧急输入口状态

        输入口1状态
        输入口2状态
        输入口3状态
        输入口4状态
        输入口5状态
        输入口6状态
        输入口7状态
        输入口8状态
        输入口9状态
        输入口10状态
        保留1
        保留2
        保留3
        保留4
        保留5
        总数
    End Enum
    ''' <summary>
    ''' Input 1 comes first here, so DIN16输入口n状态 is n − 1 (input 16 at 15), one less than the
    ''' numbering in JianKong106.
    ''' </summary>
    Public Enum JianKong107
        DIN16输入口1状态
        DIN16输入口2状态
        DIN16输入口3状态
        DIN16输入口4状态
        DIN16输入口5状态
        DIN16输入口6状态
        DIN16输入口7状态
        DIN16输入口8状态
        DIN16输入口9状态
        DIN16输入口10状态
        DIN16输入口11状态
        DIN16输入口12状态
        DIN16输入口13状态
        DIN16输入口14状态
        DIN16输入口15状态
        DIN16输入口16状态
        总数
    End Enum
    ''' <summary>
    ''' Output n is n − 1 (输出口10 at 9). Six reserves fill 10–15 to reach 总数 16.
    ''' </summary>
    Public Enum JianKong108
        可编程输出口1状态
        可编程输出口2状态
        可编程输出口3状态
        可编程输出口4状态
        可编程输出口5状态
        可编程输出口6状态
        可编程输出口7状态
        可编程输出口8状态
        可编程输出口9状态
        可编程输出口10状态
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        总数
    End Enum

    ''' <summary>
    ''' Same layout as JianKong107: DOUT16 output n is n − 1, sixteen entries with no reserves.
    ''' </summary>
    Public Enum JianKong109
        DOUT16输出口1状态
        DOUT16输出口2状态
        DOUT16输出口3状态
        DOUT16输出口4状态
        DOUT16输出口5状态
        DOUT16输出口6状态
        DOUT16输出口7状态
        DOUT16输出口8状态
        DOUT16输出口9状态
        DOUT16输出口10状态
        DOUT16输出口11状态
        DOUT16输出口12状态
        DOUT16输出口13状态
        DOUT16输出口14状态
        DOUT16输出口15状态
        DOUT16输出口16状态
        总数
    End Enum

    ''' <summary>
    ''' Two reserves come first, so PCS正常 is 2 and PCS合闸 3. 运行状态灯 and 静音指示灯 are 4 and 5, and
    ''' 保留3–保留12 fill 6–15.
    ''' </summary>
    Public Enum JianKong114
        保留1
        保留2
        PCS正常
        PCS合闸
        运行状态灯
        静音指示灯
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        总数
    End Enum
    ''' <summary>
    ''' No members besides 总数, which is therefore 0.
    ''' </summary>
    Public Enum JianKong115
        总数
    End Enum
    ''' <summary>
    ''' A reassignable Public field. With Monitor.总数 at 234, a Monitor block from 120 ends at 353,
    ''' before Addr_Monitor_Exp at 500.
    ''' </summary>
    Public Addr_Monitor As UInt16 = 120
    ''' <summary>
    ''' 软件版本 0 and 硬件版本 1, the two port-status entries 2 and 3, reserves 4–7, sensor values 8–11,
    ''' 输出电流值 12. 总数 is 13.
    ''' </summary>
    Public Enum Monitor_Exp
        软件版本
        硬件版本

        输入口9_16状态
        输出口11_18状态
        保留5
        保留6
        保留7
        保留8
        传感器1数值
        传感器2数值
        传感器3数值
        传感器4数值
        输出电流值
        总数
    End Enum
    ''' <summary>
    ''' Inputs 9–16 map to 0–7, so input n is n − 9. Eight reserves pad to 总数 16.
    ''' </summary>
    Public Enum Monitor_Exp_输入口9_16状态

        输入口9状态
        输入口10状态
        输入口11状态
        输入口12状态
        输入口13状态
        输入口14状态
        输入口15状态
        输入口16状态
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum
    ''' <summary>
    ''' Outputs 11–18 map to 0–7 (output n at n − 11), then eight reserves to 总数 16.
    ''' </summary>
    Public Enum Monitor_Exp_输出口11_18状态
        输出口11状态
        输出口12状态
        输出口13状态
        输出口14状态
        输出口15状态
        输出口16状态
        输出口17状态
        输出口18状态
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum
    ''' <summary>
    ''' Monitor_Exp.总数 is 13, so its positions counted from here span 500–512.
    ''' </summary>
    Public Addr_Monitor_Exp As UInt16 = 500
    ''' <summary>
    ''' Configuration bases from 1000 to 1600 are 100 apart, except Addr_Config_BMS at 1250, which
    ''' shares the 1200 slot with Config_Battery. Config_Bus.总数 is 30.
    ''' </summary>
    Public Addr_Config_Bus As UInt16 = 1000
    ''' <summary>
    ''' Each bus warning lists enable, threshold, return value and delay in that order, so 母排过压警告使能
    ''' is 8 and 母排欠频警告延时 is 23.
    ''' </summary>
    Public Enum Config_Bus
        母排供电系统
        母排额定电压
        母排额定频率
        母排正常延时
        母排异常延时
        电压互感器使能
        电压互感器初级电压
        电压互感器次级电压
        母排过压警告使能
        母排过压警告阈值
        母排过压警告返回值
        母排过压警告延时
        母排欠压警告使能
        母排欠压警告阈值
        母排欠压警告返回值
        母排欠压警告延时
        母排过频警告使能
        母排过频警告阈值
        母排过频警告返回值
        母排过频警告延时
        母排欠频警告使能
        母排欠频警告阈值
        母排欠频警告返回值
        母排欠频警告延时
        缺相监测使能
        逆相序监测使能
        市电CT相位
        电流互感器变比
        额定有功功率
        额定无功功率
        总数
    End Enum

    ''' <summary>
    ''' 开机延时 is 0 and 停机延时 1, so 总数 is 2.
    ''' </summary>
    Public Addr_Config_Timer As UInt16 = 1100
    Public Enum Config_Timer
        开机延时
        停机延时
        总数
    End Enum

    ''' <summary>
    ''' Over-voltage settings take 1–5 and under-voltage 6–10, each as enable, threshold, return
    ''' value, delay, action. 总数 is 11, leaving 39 positions before 1250.
    ''' </summary>
    Public Addr_Config_Battery As UInt16 = 1200
    Public Enum Config_Battery
        电池额定电压
        电池过压报警使能
        电池过压报警阈值
        电池过压报警返回值
        电池过压报警延时值
        电池过压报警动作
        电池欠压报警使能
        电池欠压报警阈值
        电池欠压报警返回值
        电池欠压报警延时值
        电池欠压报警动作
        总数
    End Enum
    ''' <summary>
    ''' Only 50 above Addr_Config_Battery. Config_BMS.总数 is 11, so this block also ends well before
    ''' 1300.
    ''' </summary>
    Public Addr_Config_BMS As UInt16 = 1250
    Public Enum Config_BMS

        BMS型号
        通信端口
        通信失败动作
        通信失败延时
        ''' <summary>
        ''' The four TCP通信IP entries take 4–7 in order IP1 to IP4. TCP端口号 is 8, RS485通信ID 9 and the
        ''' CAN entry 10.
        ''' </summary>
        TCP通信IP1
        TCP通信IP2
        TCP通信IP3
        TCP通信IP4
        TCP端口号
        RS485通信ID
        CAN通信波特率设置
        总数

    End Enum
    ''' <summary>
    ''' Config_PCS.总数 is 92, the fullest of the configuration slots spaced 100 apart.
    ''' </summary>
    Public Addr_Config_PCS As UInt16 = 1300
    ''' <summary>
    ''' Communication entries take 0–10 in a different order from Config_BMS. Here the CAN entry is
    ''' 4, before the IP parts at 5–8.
    ''' </summary>
    Public Enum Config_PCS

        PCS型号
        通讯端口
        通信失败动作
        通信失败延时
        CAN通信速率
        TCP通信IP1
        TCP通信IP2
        TCP通信IP3
        TCP通信IP4
        TCP端口号
        RS485通信ID

        交流供电模式
        发电额定电压
        发电额定频率
        电压互感器使能
        电压互感器初级电压
        电压互感器次级电压
        额定有功功率
        额定无功功率
        ''' <summary>
        ''' PCS交流参数选择 is 19, PCS开机延时 20 and 报警动作 21. Each alarm level that follows is enable,
        ''' threshold, return value, delay, action, so 过压报警1使能 is 22 and 过压报警2使能 27.
        ''' </summary>
        PCS交流参数选择
        PCS开机延时
        报警动作

        过压报警1使能
        过压报警1阈值
        过压报警1返回值
        过压报警1延时值
        过压报警1动作
        过压报警2使能
        过压报警2阈值
        过压报警2返回值
        过压报警2延时值
        过压报警2动作

        欠压报警1使能
        欠压报警1阈值
        欠压报警1返回值
        欠压报警1延时值
        欠压报警1动作
        欠压报警2使能
        欠压报警2阈值
        欠压报警2返回值
        欠压报警2延时值
        欠压报警2动作

        缺相监测使能
        逆相序监测使能
        谐波显示使能

        电压不平衡1使能
        电压不平衡1阈值
        电压不平衡1返回值
        电压不平衡1延时值
        电压不平衡1动作
        电压不平衡2使能
        电压不平衡2阈值
        电压不平衡2返回值
        电压不平衡2延时值
        电压不平衡2动作

        波形失真1使能
        波形失真1阈值
        波形失真1返回值
        波形失真1延时值
        波形失真1动作
        波形失真2使能
        波形失真2阈值
        波形失真2返回值
        波形失真2延时值
        波形失真2动作

        过频报警1使能
        过频报警1阈值
        过频报警1返回值
        过频报警1延时值
        过频报警1动作
        过频报警2使能
        过频报警2阈值
        过频报警2返回值
        过频报警2延时值
        过频报警2动作

        欠频报警1使能
        欠频报警1阈值
        欠频报警1返回值
        欠频报警1延时值
        欠频报警1动作
        欠频报警2使能
        欠频报警2阈值
        欠频报警2返回值
        欠频报警2延时值
        欠频报警2动作

        ''' <summary>
        ''' VSG使能 is 85, after the under-frequency entries at 75–84. VSG and primary-regulation
        ''' entries run 85–91.
        ''' </summary>
        VSG使能
        时间常数H
        阻尼系数kD
        一次调频系数
        一次调压系数
        一次调频死区
        一次调压死区
        总数
    End Enum
    ''' <summary>
    ''' Config_Load.总数 is 52: the two entries at 0–1 plus five alarm kinds of ten entries each.
    ''' </summary>
    Public Addr_Config_Load As UInt16 = 1400
    ''' <summary>
    ''' Each alarm kind has level 1 then level 2, each as enable, threshold, return value, delay,
    ''' action. Kind k's level-1 enable is 2 + 10·(k − 1), e.g. 接地电流报警1使能 at 22.
    ''' </summary>
    Public Enum Config_Load

        电流互感器变比
        额定电流

        过流报警1使能
        过流报警1阈值
        过流报警1返回值
        过流报警1延时值
        过流报警1动作
        过流报警2使能
        过流报警2阈值
        过流报警2返回值
        过流报警2延时值
        过流报警2动作

        电流不平衡报警1使能
        电流不平衡报警1阈值
        电流不平衡报警1返回值
        电流不平衡报警1延时值
        电流不平衡报警1动作
        电流不平衡报警2使能
        电流不平衡报警2阈值
        电流不平衡报警2返回值
        电流不平衡报警2延时值
        电流不平衡报警2动作

        接地电流报警1使能
        接地电流报警1阈值
        接地电流报警1返回值
        接地电流报警1延时值
        接地电流报警1动作
        接地电流报警2使能
        接地电流报警2阈值
        接地电流报警2返回值
        接地电流报警2延时值
        接地电流报警2动作

        充电过功率报警1使能
        充电过功率报警1阈值
        充电过功率报警1返回值
        充电过功率报警1延时值
        充电过功率报警1动作
        充电过功率报警2使能
        充电过功率报警2阈值
        充电过功率报警2返回值
        充电过功率报警2延时值
        充电过功率报警2动作

        放电过功率报警1使能
        放电过功率报警1阈值
        放电过功率报警1返回值
        放电过功率报警1延时值
        放电过功率报警1动作
        放电过功率报警2使能
        放电过功率报警2阈值
        放电过功率报警2返回值
        放电过功率报警2延时值
        放电过功率报警2动作
        总数
    End Enum
    ''' <summary>
    ''' Four switch timing entries take 0–3, so 总数 is 4.
    ''' </summary>
    Public Addr_Config_Switch As UInt16 = 1500
    Public Enum Config_Switch
        合闸时间
        分闸时间
        检测时间
        分闸检测使能
        总数
    End Enum
    ''' <summary>
    ''' The next base, Addr_Config_Sensor, is 400 higher. Config_Module.总数 is 72.
    ''' </summary>
    Public Addr_Config_Module As UInt16 = 1600
    Public Enum Config_Module
        模块上电模式
        语言选择
        口令设置
        ''' <summary>
        ''' RS485 ports 1 and 2 each take address, baud rate and stop bits, at 3–5 and 6–8.
        ''' </summary>
        RS485_1模块地址
        RS485_1波特率
        RS485_1停止位
        RS485_2模块地址
        RS485_2波特率
        RS485_2停止位
        网络使能
        ''' <summary>
        ''' MAC地址1–6 are 10–15. IP, subnet mask, gateway and DNS follow as four-entry groups
        ''' starting at 16, 20, 24 and 28.
        ''' </summary>
        MAC地址1
        MAC地址2
        MAC地址3
        MAC地址4
        MAC地址5
        MAC地址6
        IP地址1
        IP地址2
        IP地址3
        IP地址4
        子网掩码1
        子网掩码2
        子网掩码3
        子网掩码4
        网关IP1
        网关IP2
        网关IP3
        网关IP4
        DNS地址1
        DNS地址2
        DNS地址3
        DNS地址4
        模块描述1字符1
        模块描述1字符2
        模块描述1字符3
        模块描述1字符4
        模块描述1字符5
        模块描述1字符6
        模块描述1字符7
        模块描述1字符8
        模块描述1字符9
        模块描述1字符10
        模块描述2字符1
        模块描述2字符2
        模块描述2字符3
        模块描述2字符4
        模块描述2字符5
        模块描述2字符6
        模块描述2字符7
        模块描述2字符8
        模块描述2字符9
        模块描述2字符10
        ''' <summary>
        ''' TCPMODBUS通信使能 is 52, right after the two ten-character description groups at 32–41 and
        ''' 42–51.
        ''' </summary>
        TCPMODBUS通信使能
        背光亮时间
        自动获取IP使能
        夏令时使能
        夏令时开始时间月
        夏令时开始时间周
        夏令时开始时间周几
        夏令时开始时间时
        夏令时结束时间月
        夏令时结束时间周
        夏令时结束时间周几
        夏令时结束时间时
        保留1
        报警数据记录间隔
        保留2
        保留3
        ''' <summary>
        ''' Fn按键功能 is 68. The daylight-saving start and end groups (month, week, weekday, hour) take
        ''' 56–63.
        ''' </summary>
        Fn按键功能
        模块静音
        开机界面使能
        开机界面延时
        总数
    End Enum
    ''' <summary>
    ''' Config_Sensor.总数 is 245, within the 500 positions up to Addr_Config_Input.
    ''' </summary>
    Public Addr_Config_Sensor As UInt16 = 2000
    ''' <summary>
    ''' Five sensor blocks of 49 entries share one layout: three setup entries, high alarms (10),
    ''' low alarms (10), eight X points, eight Y values and ten string entries. Sensor n starts at
    ''' 49·(n − 1), so 传感器2类型 is 49 and 传感器5类型 196. Within a block, X points start at offset 23, Y
    ''' at 31 and the strings at 39.
    ''' </summary>
    Public Enum Config_Sensor
        传感器1类型
        传感器1曲线类型
        传感器1开路动作

        传感器1过高报警1使能
        传感器1过高报警1阈值
        传感器1过高报警1返回值
        传感器1过高报警1延时值
        传感器1过高报警1动作
        传感器1过高报警2使能
        传感器1过高报警2阈值
        传感器1过高报警2返回值
        传感器1过高报警2延时值
        传感器1过高报警2动作

        传感器1过低报警1使能
        传感器1过低报警1阈值
        传感器1过低报警1返回值
        传感器1过低报警1延时值
        传感器1过低报警1动作
        传感器1过低报警2使能
        传感器1过低报警2阈值
        传感器1过低报警2返回值
        传感器1过低报警2延时值
        传感器1过低报警2动作

        传感器1第1个点X电阻
        传感器1第2个点X电阻
        传感器1第3个点X电阻
        传感器1第4个点X电阻
        传感器1第5个点X电阻
        传感器1第6个点X电阻
        传感器1第7个点X电阻
        传感器1第8个点X电阻
        传感器1第1个点Y值
        传感器1第2个点Y值
        传感器1第3个点Y值
        传感器1第4个点Y值
        传感器1第5个点Y值
        传感器1第6个点Y值
        传感器1第7个点Y值
        传感器1第8个点Y值
        传感器1字符串1
        传感器1字符串2
        传感器1字符串3
        传感器1字符串4
        传感器1字符串5
        传感器1字符串6
        传感器1字符串7
        传感器1字符串8
        传感器1字符串9
        传感器1字符串10

        传感器2类型
        传感器2曲线类型
        传感器2开路动作

        传感器2过高报警1使能
        传感器2过高报警1阈值
        传感器2过高报警1返回值
        传感器2过高报警1延时值
        传感器2过高报警1动作
        传感器2过高报警2使能
        传感器2过高报警2阈值
        传感器2过高报警2返回值
        传感器2过高报警2延时值
        传感器2过高报警2动作

        传感器2过低报警1使能
        传感器2过低报警1阈值
        传感器2过低报警1返回值
        传感器2过低报警1延时值
        传感器2过低报警1动作
        传感器2过低报警2使能
        传感器2过低报警2阈值
        传感器2过低报警2返回值
        传感器2过低报警2延时值
        传感器2过低报警2动作

        传感器2第1个点X电阻
        传感器2第2个点X电阻
        传感器2第3个点X电阻
        传感器2第4个点X电阻
        传感器2第5个点X电阻
        传感器2第6个点X电阻
        传感器2第7个点X电阻
        传感器2第8个点X电阻
        传感器2第1个点Y值
        传感器2第2个点Y值
        传感器2第3个点Y值
        传感器2第4个点Y值
        传感器2第5个点Y值
        传感器2第6个点Y值
        传感器2第7个点Y值
        传感器2第8个点Y值

        传感器2字符串1
        传感器2字符串2
        传感器2字符串3
        传感器2字符串4
        传感器2字符串5
        传感器2字符串6
        传感器2字符串7
        传感器2字符串8
        传感器2字符串9
        传感器2字符串10

        传感器3类型
        传感器3曲线类型
        传感器3开路动作

        传感器3过高报警1使能
        传感器3过高报警1阈值
        传感器3过高报警1返回值
        传感器3过高报警1延时值
        传感器3过高报警1动作
        传感器3过高报警2使能
        传感器3过高报警2阈值
        传感器3过高报警2返回值
        传感器3过高报警2延时值
        传感器3过高报警2动作

        传感器3过低报警1使能
        传感器3过低报警1阈值
        传感器3过低报警1返回值
        传感器3过低报警1延时值
        传感器3过低报警1动作
        传感器3过低报警2使能
        传感器3过低报警2阈值
        传感器3过低报警2返回值
        传感器3过低报警2延时值
        传感器3过低报警2动作

        传感器3第1个点X电阻
        传感器3第2个点X电阻
        传感器3第3个点X电阻
        传感器3第4个点X电阻
        传感器3第5个点X电阻
        传感器3第6个点X电阻
        传感器3第7个点X电阻
        传感器3第8个点X电阻
        传感器3第1个点Y值
        传感器3第2个点Y值
        传感器3第3个点Y值
        传感器3第4个点Y值
        传感器3第5个点Y值
        传感器3第6个点Y值
        传感器3第7个点Y值
        传感器3第8个点Y值

        传感器3字符串1
        传感器3字符串2
        传感器3字符串3
        传感器3字符串4
        传感器3字符串5
        传感器3字符串6
        传感器3字符串7
        传感器3字符串8
        传感器3字符串9
        传感器3字符串10

        传感器4类型
        传感器4曲线类型
        传感器4开路动作

        传感器4过高报警1使能
        传感器4过高报警1阈值
        传感器4过高报警1返回值
        传感器4过高报警1延时值
        传感器4过高报警1动作
        传感器4过高报警2使能
        传感器4过高报警2阈值
        传感器4过高报警2返回值
        传感器4过高报警2延时值
        传感器4过高报警2动作

        传感器4过低报警1使能
        传感器4过低报警1阈值
        传感器4过低报警1返回值
        传感器4过低报警1延时值
        传感器4过低报警1动作
        传感器4过低报警2使能
        传感器4过低报警2阈值
        传感器4过低报警2返回值
        传感器4过低报警2延时值
        传感器4过低报警2动作

        传感器4第1个点X电阻
        传感器4第2个点X电阻
        传感器4第3个点X电阻
        传感器4第4个点X电阻
        传感器4第5个点X电阻
        传感器4第6个点X电阻
        传感器4第7个点X电阻
        传感器4第8个点X电阻
        传感器4第1个点Y值
        传感器4第2个点Y值
        传感器4第3个点Y值
        传感器4第4个点Y值
        传感器4第5个点Y值
        传感器4第6个点Y值
        传感器4第7个点Y值
        传感器4第8个点Y值

        传感器4字符串1
        传感器4字符串2
        传感器4字符串3
        传感器4字符串4
        传感器4字符串5
        传感器4字符串6
        传感器4字符串7
        传感器4字符串8
        传感器4字符串9
        传感器4字符串10

        传感器5类型
        传感器5曲线类型
        传感器5开路动作

        传感器5过高报警1使能
        传感器5过高报警1阈值
        传感器5过高报警1返回值
        传感器5过高报警1延时值
        传感器5过高报警1动作
        传感器5过高报警2使能
        传感器5过高报警2阈值
        传感器5过高报警2返回值
        传感器5过高报警2延时值
        传感器5过高报警2动作

        传感器5过低报警1使能
        传感器5过低报警1阈值
        传感器5过低报警1返回值
        传感器5过低报警1延时值
        传感器5过低报警1动作
        传感器5过低报警2使能
        传感器5过低报警2阈值
        传感器5过低报警2返回值
        传感器5过低报警2延时值
        传感器5过低报警2动作

        传感器5第1个点X电阻
        传感器5第2个点X电阻
        传感器5第3个点X电阻
        传感器5第4个点X电阻
        传感器5第5个点X电阻
        传感器5第6个点X电阻
        传感器5第7个点X电阻
        传感器5第8个点X电阻
        传感器5第1个点Y值
        传感器5第2个点Y值
        传感器5第3个点Y值
        传感器5第4个点Y值
        传感器5第5个点Y值
        传感器5第6个点Y值
        传感器5第7个点Y值
        传感器5第8个点Y值

        传感器5字符串1
        传感器5字符串2
        传感器5字符串3
        传感器5字符串4
        传感器5字符串5
        传感器5字符串6
        传感器5字符串7
        传感器5字符串8
        传感器5字符串9
        传感器5字符串10

        总数
    End Enum

    ''' <summary>
    ''' Config_Input.总数 is 150, within the 500 positions up to Addr_Config_Output.
    ''' </summary>
    Public Addr_Config_Input As UInt16 = 2500
    ''' <summary>
    ''' Ten inputs of 15 entries each: five settings, then ten display-string entries. Input k's 设置
    ''' is 15·(k − 1), so 开关量输入口10设置 is 135 and its last string entry 149.
    ''' </summary>
    Public Enum Config_Input


        开关量输入口1设置
        开关量输入口1有效类型
        开关量输入口1有效范围
        开关量输入口1有效动作
        开关量输入口1输入延时

        开关量输入口1显示字符串1
        开关量输入口1显示字符串2
        开关量输入口1显示字符串3
        开关量输入口1显示字符串4
        开关量输入口1显示字符串5
        开关量输入口1显示字符串6
        开关量输入口1显示字符串7
        开关量输入口1显示字符串8
        开关量输入口1显示字符串9
        开关量输入口1显示字符串10


        开关量输入口2设置
        开关量输入口2有效类型
        开关量输入口2有效范围
        开关量输入口2有效动作
        开关量输入口2输入延时

        开关量输入口2显示字符串1
        开关量输入口2显示字符串2
        开关量输入口2显示字符串3
        开关量输入口2显示字符串4
        开关量输入口2显示字符串5
        开关量输入口2显示字符串6
        开关量输入口2显示字符串7
        开关量输入口2显示字符串8
        开关量输入口2显示字符串9
        开关量输入口2显示字符串10


        开关量输入口3设置
        开关量输入口3有效类型
        开关量输入口3有效范围
        开关量输入口3有效动作
        开关量输入口3输入延时

        开关量输入口3显示字符串1
        开关量输入口3显示字符串2
        开关量输入口3显示字符串3
        开关量输入口3显示字符串4
        开关量输入口3显示字符串5
        开关量输入口3显示字符串6
        开关量输入口3显示字符串7
        开关量输入口3显示字符串8
        开关量输入口3显示字符串9
        开关量输入口3显示字符串10

        开关量输入口4设置
        开关量输入口4有效类型
        开关量输入口4有效范围
        开关量输入口4有效动作
        开关量输入口4输入延时

        开关量输入口4显示字符串1
        开关量输入口4显示字符串2
        开关量输入口4显示字符串3
        开关量输入口4显示字符串4
        开关量输入口4显示字符串5
        开关量输入口4显示字符串6
        开关量输入口4显示字符串7
        开关量输入口4显示字符串8
        开关量输入口4显示字符串9
        开关量输入口4显示字符串10


        开关量输入口5设置
        开关量输入口5有效类型
        开关量输入口5有效范围
        开关量输入口5有效动作
        开关量输入口5输入延时

        开关量输入口5显示字符串1
        开关量输入口5显示字符串2
        开关量输入口5显示字符串3
        开关量输入口5显示字符串4
        开关量输入口5显示字符串5
        开关量输入口5显示字符串6
        开关量输入口5显示字符串7
        开关量输入口5显示字符串8
        开关量输入口5显示字符串9
        开关量输入口5显示字符串10


        开关量输入口6设置
        开关量输入口6有效类型
        开关量输入口6有效范围
        开关量输入口6有效动作
        开关量输入口6输入延时

        开关量输入口6显示字符串1
        开关量输入口6显示字符串2
        开关量输入口6显示字符串3
        开关量输入口6显示字符串4
        开关量输入口6显示字符串5
        开关量输入口6显示字符串6
        开关量输入口6显示字符串7
        开关量输入口6显示字符串8
        开关量输入口6显示字符串9
        开关量输入口6显示字符串10


        开关量输入口7设置
        开关量输入口7有效类型
        开关量输入口7有效范围
        开关量输入口7有效动作
        开关量输入口7输入延时

        开关量输入口7显示字符串1
        开关量输入口7显示字符串2
        开关量输入口7显示字符串3
        开关量输入口7显示字符串4
        开关量输入口7显示字符串5
        开关量输入口7显示字符串6
        开关量输入口7显示字符串7
        开关量输入口7显示字符串8
        开关量输入口7显示字符串9
        开关量输入口7显示字符串10


        开关量输入口8设置
        开关量输入口8有效类型
        开关量输入口8有效范围
        开关量输入口8有效动作
        开关量输入口8输入延时

        开关量输入口8显示字符串1
        开关量输入口8显示字符串2
        开关量输入口8显示字符串3
        开关量输入口8显示字符串4
        开关量输入口8显示字符串5
        开关量输入口8显示字符串6
        开关量输入口8显示字符串7
        开关量输入口8显示字符串8
        开关量输入口8显示字符串9
        开关量输入口8显示字符串10


        开关量输入口9设置
        开关量输入口9有效类型
        开关量输入口9有效范围
        开关量输入口9有效动作
        开关量输入口9输入延时

        开关量输入口9显示字符串1
        开关量输入口9显示字符串2
        开关量输入口9显示字符串3
        开关量输入口9显示字符串4
        开关量输入口9显示字符串5
        开关量输入口9显示字符串6
        开关量输入口9显示字符串7
        开关量输入口9显示字符串8
        开关量输入口9显示字符串9
        开关量输入口9显示字符串10


        开关量输入口10设置
        开关量输入口10有效类型
        开关量输入口10有效范围
        开关量输入口10有效动作
        开关量输入口10输入延时

        开关量输入口10显示字符串1
        开关量输入口10显示字符串2
        开关量输入口10显示字符串3
        开关量输入口10显示字符串4
        开关量输入口10显示字符串5
        开关量输入口10显示字符串6
        开关量输入口10显示字符串7
        开关量输入口10显示字符串8
        开关量输入口10显示字符串9
        开关量输入口10显示字符串10


        总数
    End Enum
    ''' <summary>
    ''' Config_Output.总数 is 186.
    ''' </summary>
    Public Addr_Config_Output As UInt16 = 3000

    ''' <summary>
    ''' Four sections in order: ten outputs with type then setting (0–19), six time-period contents
    ''' of five entries (20–49), six combination contents of six entries (50–85), and ten
    ''' ten-character labels from 86. Character c of output k's label is 86 + 10·(k − 1) + (c − 1),
    ''' e.g. 输出口3标签字符1 at 106.
    ''' </summary>
    Public Enum Config_Output
        开关量输出口1有效类型
        开关量输出口1设置
        开关量输出口2有效类型
        开关量输出口2设置
        开关量输出口3有效类型
        开关量输出口3设置
        开关量输出口4有效类型
        开关量输出口4设置
        开关量输出口5有效类型
        开关量输出口5设置
        开关量输出口6有效类型
        开关量输出口6设置
        开关量输出口7有效类型
        开关量输出口7设置
        开关量输出口8有效类型
        开关量输出口8设置
        开关量输出口9有效类型
        开关量输出口9设置
        开关量输出口10有效类型
        开关量输出口10设置

        自定义时间段配置内容1有效时间段
        自定义时间段配置内容1延时输出时间
        自定义时间段配置内容1输出时间
        自定义时间段配置内容1与输出有效类型
        自定义时间段配置内容1与输出内容

        自定义时间段配置内容2有效时间段
        自定义时间段配置内容2延时输出时间
        自定义时间段配置内容2输出时间
        自定义时间段配置内容2与输出有效类型
        自定义时间段配置内容2与输出内容

        自定义时间段配置内容3有效时间段
        自定义时间段配置内容3延时输出时间
        自定义时间段配置内容3输出时间
        自定义时间段配置内容3与输出有效类型
        自定义时间段配置内容3与输出内容

        自定义时间段配置内容4有效时间段
        自定义时间段配置内容4延时输出时间
        自定义时间段配置内容4输出时间
        自定义时间段配置内容4与输出有效类型
        自定义时间段配置内容4与输出内容

        自定义时间段配置内容5有效时间段
        自定义时间段配置内容5延时输出时间
        自定义时间段配置内容5输出时间
        自定义时间段配置内容5与输出有效类型
        自定义时间段配置内容5与输出内容

        自定义时间段配置内容6有效时间段
        自定义时间段配置内容6延时输出时间
        自定义时间段配置内容6输出时间
        自定义时间段配置内容6与输出有效类型
        自定义时间段配置内容6与输出内容

        自定义组合输出配置内容1或输出1有效类型
        自定义组合输出配置内容1或输出1内容
        自定义组合输出配置内容1或输出2有效类型
        自定义组合输出配置内容1或输出2内容
        自定义组合输出配置内容1与输出有效类型
        自定义组合输出配置内容1与输出内容

        自定义组合输出配置内容2或输出1有效类型
        自定义组合输出配置内容2或输出1内容
        自定义组合输出配置内容2或输出2有效类型
        自定义组合输出配置内容2或输出2内容
        自定义组合输出配置内容2与输出有效类型
        自定义组合输出配置内容2与输出内容

        自定义组合输出配置内容3或输出1有效类型
        自定义组合输出配置内容3或输出1内容
        自定义组合输出配置内容3或输出2有效类型
        自定义组合输出配置内容3或输出2内容
        自定义组合输出配置内容3与输出有效类型
        自定义组合输出配置内容3与输出内容

        自定义组合输出配置内容4或输出1有效类型
        自定义组合输出配置内容4或输出1内容
        自定义组合输出配置内容4或输出2有效类型
        自定义组合输出配置内容4或输出2内容
        自定义组合输出配置内容4与输出有效类型
        自定义组合输出配置内容4与输出内容

        自定义组合输出配置内容5或输出1有效类型
        自定义组合输出配置内容5或输出1内容
        自定义组合输出配置内容5或输出2有效类型
        自定义组合输出配置内容5或输出2内容
        自定义组合输出配置内容5与输出有效类型
        自定义组合输出配置内容5与输出内容

        自定义组合输出配置内容6或输出1有效类型
        自定义组合输出配置内容6或输出1内容
        自定义组合输出配置内容6或输出2有效类型
        自定义组合输出配置内容6或输出2内容
        自定义组合输出配置内容6与输出有效类型
        自定义组合输出配置内容6与输出内容

        输出口1标签字符1
        输出口1标签字符2
        输出口1标签字符3
        输出口1标签字符4
        输出口1标签字符5
        输出口1标签字符6
        输出口1标签字符7
        输出口1标签字符8
        输出口1标签字符9
        输出口1标签字符10

        输出口2标签字符1
        输出口2标签字符2
        输出口2标签字符3
        输出口2标签字符4
        输出口2标签字符5
        输出口2标签字符6
        输出口2标签字符7
        输出口2标签字符8
        输出口2标签字符9
        输出口2标签字符10

        输出口3标签字符1
        输出口3标签字符2
        输出口3标签字符3
        输出口3标签字符4
        输出口3标签字符5
        输出口3标签字符6
        输出口3标签字符7
        输出口3标签字符8
        输出口3标签字符9
        输出口3标签字符10

        输出口4标签字符1
        输出口4标签字符2
        输出口4标签字符3
        输出口4标签字符4
        输出口4标签字符5
        输出口4标签字符6
        输出口4标签字符7
        输出口4标签字符8
        输出口4标签字符9
        输出口4标签字符10

        输出口5标签字符1
        输出口5标签字符2
        输出口5标签字符3
        输出口5标签字符4
        输出口5标签字符5
        输出口5标签字符6
        输出口5标签字符7
        输出口5标签字符8
        输出口5标签字符9
        输出口5标签字符10

        输出口6标签字符1
        输出口6标签字符2
        输出口6标签字符3
        输出口6标签字符4
        输出口6标签字符5
        输出口6标签字符6
        输出口6标签字符7
        输出口6标签字符8
        输出口6标签字符9
        输出口6标签字符10

        输出口7标签字符1
        输出口7标签字符2
        输出口7标签字符3
        输出口7标签字符4
        输出口7标签字符5
        输出口7标签字符6
        输出口7标签字符7
        输出口7标签字符8
        输出口7标签字符9
        输出口7标签字符10

        输出口8标签字符1
        输出口8标签字符2
        输出口8标签字符3
        输出口8标签字符4
        输出口8标签字符5
        输出口8标签字符6
        输出口8标签字符7
        输出口8标签字符8
        输出口8标签字符9
        输出口8标签字符10

        输出口9标签字符1
        输出口9标签字符2
        输出口9标签字符3
        输出口9标签字符4
        输出口9标签字符5
        输出口9标签字符6
        输出口9标签字符7
        输出口9标签字符8
        输出口9标签字符9
        输出口9标签字符10

        输出口10标签字符1
        输出口10标签字符2
        输出口10标签字符3
        输出口10标签字符4
        输出口10标签字符5
        输出口10标签字符6
        输出口10标签字符7
        输出口10标签字符8
        输出口10标签字符9
        输出口10标签字符10
        总数
    End Enum

    ''' <summary>
    ''' Config_Content1, 2 and 3 share one ten-entry layout, with bases 4000, 4100 and 4200. 额定有功功率
    ''' is 8 in each.
    ''' </summary>
    Public Addr_Config_Content1 As UInt16 = 4000
    Public Enum Config_Content1
        使能设置
        交流线制_母排
        交流线制_PCS
        额定电压_母排
        额定电压_PCS
        额定频率_母排
        额定频率_PCS
        额定电流
        额定有功功率
        额定无功功率
        总数
    End Enum
    ''' <summary>
    ''' Same members and values as Config_Content1; only the base differs.
    ''' </summary>
    Public Addr_Config_Content2 As UInt16 = 4100
    Public Enum Config_Content2
        使能设置
        交流线制_母排
        交流线制_PCS
        额定电压_母排
        额定电压_PCS
        额定频率_母排
        额定频率_PCS
        额定电流
        额定有功功率
        额定无功功率
        总数
    End Enum
    Public Addr_Config_Content3 As UInt16 = 4200
    Public Enum Config_Content3
        使能设置
        交流线制_母排
        交流线制_PCS
        额定电压_母排
        额定电压_PCS
        额定频率_母排
        额定频率_PCS
        额定电流
        额定有功功率
        额定无功功率
        总数
    End Enum

    ''' <summary>
    ''' Config_Sync.总数 is 78. The next higher base is Addr_Config_DefXY at 6400.
    ''' </summary>
    Public Addr_Config_Sync As UInt16 = 4300
    ''' <summary>
    ''' 不带电母排电压 = 0 repeats the implicit default, so later members count on normally. Power-limit
    ''' curves X, Y and Z take 8–15, 16–23 and 24–31.
    ''' </summary>
    Public Enum Config_Sync
        不带电母排电压 = 0
        同步电压差
        同步正频差
        同步负频差
        同步相位差
        相位补偿
        同步失败时间
        同步失败动作

        功率限制曲线X1
        功率限制曲线X2
        功率限制曲线X3
        功率限制曲线X4
        功率限制曲线X5
        功率限制曲线X6
        功率限制曲线X7
        功率限制曲线X8

        功率限制曲线Y1
        功率限制曲线Y2
        功率限制曲线Y3
        功率限制曲线Y4
        功率限制曲线Y5
        功率限制曲线Y6
        功率限制曲线Y7
        功率限制曲线Y8

        功率限制曲线Z1
        功率限制曲线Z2
        功率限制曲线Z3
        功率限制曲线Z4
        功率限制曲线Z5
        功率限制曲线Z6
        功率限制曲线Z7
        功率限制曲线Z8

        控制方法选择
        ''' <summary>
        ''' PCS恒定功率 is 33, after 控制方法选择 at 32. 需求功率系数k and the two b entries follow at 36–38.
        ''' </summary>
        PCS恒定功率
        无功功率与功率因数控制设置
        无功功率与功率因数控制幅值
        需求功率系数k
        需求功率调整功率b
        调整功率b选择


        ''' <summary>
        ''' SOCb curve X points are 39–46 and Y points 47–54, so point i pairs X at 38 + i with Y at
        ''' 46 + i.
        ''' </summary>
        SOCb曲线X1
        SOCb曲线X2
        SOCb曲线X3
        SOCb曲线X4
        SOCb曲线X5
        SOCb曲线X6
        SOCb曲线X7
        SOCb曲线X8


        SOCb曲线Y1
        SOCb曲线Y2
        SOCb曲线Y3
        SOCb曲线Y4
        SOCb曲线Y5
        SOCb曲线Y6
        SOCb曲线Y7
        SOCb曲线Y8

        机组恒定功率
        频率下垂使能
        突加满载下垂频率
        突加截止下垂频率
        突卸满载下垂频率
        突卸截止下垂频率
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        多机通信数量
        通讯报警动作
        通信速率
        多机通信MSC_ID
        模块优先级
        智能ID使能
        ''' <summary>
        ''' PCS充放电设置 is 73. Four reserves at 74–77 bring 总数 to 78.
        ''' </summary>
        PCS充放电设置
        保留13
        保留14
        保留15
        保留16
        总数
    End Enum

    ''' <summary>
    ''' Thirteen remote key entries take 0–12. After them come three mode entries, the emergency
    ''' stop at 16, three reserves, and remote outputs 1–10 at 20–29. 总数 is 30.
    ''' </summary>
    Public Enum Fun_05
        遥控开机按键
        遥控停机按键
        遥控试机按键
        遥控自动按键
        遥控手动按键
        遥控市电合分闸按键
        遥控发电合分闸按键
        遥控上翻按键
        遥控下翻按键
        遥控向左按键
        遥控向右按键
        遥控确定按键翻页按键
        遥控消音按键
        ''' <summary>
        ''' VF模式, PQ模式 and VSG模式 are 13, 14 and 15.
        ''' </summary>
        VF模式
        PQ模式
        VSG模式
        遥控油机紧急报警停机
        保留3
        保留4
        保留5
        遥控输出口1输出
        遥控输出口2输出
        遥控输出口3输出
        遥控输出口4输出
        遥控输出口5输出
        遥控输出口6输出
        遥控输出口7输出
        遥控输出口8输出
        遥控输出口9输出
        遥控输出口10输出
        总数

    End Enum

End Module
