' Keeps a monitoring form refreshed from the shared RealTimeData register array. On load it saves
' the four alarm captions, sets ComCmd.ReadMonitorData and starts Timer1, then runs one tick at
' once. Each tick, if ComData_Err is clear, scales and formats the registers into labels through
' Reg, Reg32 and ShowRow, and rebuilds the alarm lists through ShowAlarm. Labels keep their last
' values while ComData_Err is set.
Imports NorleNix.Common

Partial Public Class Frm_Monitor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Controls are declared WithEvents so that handlers can bind to them with Handles clauses.
    ''' </summary>
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents G10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label170 As System.Windows.Forms.Label
    Friend WithEvents Label168 As System.Windows.Forms.Label
    Friend WithEvents Label155 As System.Windows.Forms.Label
    Friend WithEvents Label160 As System.Windows.Forms.Label
    Friend WithEvents Label166 As System.Windows.Forms.Label
    Friend WithEvents Label162 As System.Windows.Forms.Label
    Friend WithEvents l12 As System.Windows.Forms.Label
    Friend WithEvents Label158 As System.Windows.Forms.Label
    Friend WithEvents G8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label180 As System.Windows.Forms.Label
    Friend WithEvents Label153 As System.Windows.Forms.Label
    Friend WithEvents l10 As System.Windows.Forms.Label
    Friend WithEvents Label151 As System.Windows.Forms.Label
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents Label149 As System.Windows.Forms.Label
    Friend WithEvents Label176 As System.Windows.Forms.Label
    Friend WithEvents Label147 As System.Windows.Forms.Label
    Friend WithEvents G9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label143 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label175 As System.Windows.Forms.Label
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label179 As System.Windows.Forms.Label
    Friend WithEvents l11 As System.Windows.Forms.Label
    Friend WithEvents Label177 As System.Windows.Forms.Label
    Friend WithEvents G7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label167 As System.Windows.Forms.Label
    Friend WithEvents Label159 As System.Windows.Forms.Label
    Friend WithEvents Label161 As System.Windows.Forms.Label
    Friend WithEvents Label165 As System.Windows.Forms.Label
    Friend WithEvents Label169 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label164 As System.Windows.Forms.Label
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label200 As System.Windows.Forms.Label
    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button

    Private Sub Frm_Monitor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs before the captions are copied below, so the copies hold whatever text it leaves on
        ' them.
        Linguister()
        '防止重新登录时要重新抄一遍数据
        ComCmd.ReadMonitorData = True
        ' The captions are saved once because ShowAlarm rewrites Caption.Text with a count on
        ' every tick. Rereading Label181.Text later would stack the counts, as in "X(2)(2)".
        LabelZH = Label181.Text
        LabelPV = Label163.Text
        LabelBSQ = Label182.Text
        LabelJZ = Label62.Text
        Timer1.Enabled = True
        ' Calling the handler directly fills the labels at once instead of after the first
        ' interval. The handler ignores sender and e, so Nothing is enough.
        Timer1_Tick(Nothing, Nothing)
    End Sub

    ''' <summary>The alarm captions as the language left them; a count is added after them.</summary>
    Private LabelZH As String
    Private LabelPV As String
    Private LabelBSQ As String
    Private LabelJZ As String

    ''' <summary>
    ''' Shows the monitoring registers (RealTimeData, read by the communication cycle while
    ''' ReadMonitorData is set): PV from 0, storage (PCS) from 40, system from 100, generator from
    ''' 140, the alarm words 200 to 203 (system, PV, PCS, generator), the versions from 330 and the
    ''' module date and time at 341 to 347. Values in tenths, hundredths or thousandths are scaled.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The indicator is set before the early exit so it still turns red during an error. The
        ' value labels are left as they were.
        PictureBox2.BackColor = If(ComData_Err, Color.Red, Color.Lime)
        If ComData_Err Then Exit Sub
        '光伏
        ShowRow({Label5, Label8, Label11, Label14}, 0, 10, "0.0")
        ShowRow({Label6, Label9, Label12, Label15}, 4, 10, "0.0")
        ShowRow({Label7, Label10, Label13, Label16}, 8, 10, "0.0")
        ShowRow({Label25, Label29, Label33}, 12, 10, "0.0")
        ShowRow({Label27, Label32, Label34}, 15, 10, "0.0")
        Label66.Text = getPVStates(RealTimeData(18))
        ' Signed scaling: a raw 65526 becomes -10, which shows as "-1.0".
        Label28.Text = Format(Reg(19, 10, True), "0.0")
        Label172.Text = Format(Reg(20, 10), "0.0")
        Label26.Text = Format(Reg(21, 10, True), "0.0")
        Label18.Text = Format(Reg(22, 100), "0.00")
        ' Reg32 uses registers 23 and 24, so the next single register is 25. For example, 23 = 1
        ' and 24 = 5 give 65541.
        Label24.Text = Format(Reg32(23), "0")
        Label20.Text = Format(Reg(25, 1000, True), "0.000")
        Label36.Text = Format(Reg(26, 10), "0.0")
        Label30.Text = Format(Reg32(27), "0")
        '储能
        ShowRow({Label42, Label40, Label38}, 40, 10, "0.0")
        ShowRow({Label41, Label39, Label37}, 43, 10, "0.0")
        ShowRow({Label46, Label47, Label48}, 46, 10, "0.0", True)
        Label67.Text = Common_U89570.GetStr(RealTimeData(49), BatState_C, BatState_TW, BatState_E)
        Label51.Text = Format(Reg(50, 10), "0.0")
        ShowRow({Label53, Label55}, 51, 10, "0.0", True)
        Label59.Text = Format(Reg(53, 1000, True), "0.000")
        ShowRow({Label61, Label64}, 54, 10, "0.0", True)
        Label201.Text = Format(Reg(56, 100), "0.00")
        ShowRow({Label70, Label72}, 57, 10, "0.0")
        Label74.Text = Format(Reg32(59), "0")
        Label76.Text = Format(Reg32(61), "0")
        Label78.Text = Format(Reg(63, 10), "0.0")
        Label80.Text = Format(Reg32(64), "0")
        ShowRow({Label82, Label84}, 66, 1, "0")
        Label185.Text = getPCSWork(RealTimeData(68))
        Label183.Text = getPCSState(RealTimeData(69))
        For k As Integer = 0 To 3
            ' Each register is shown as four hex digits. For example, 10 gives "A", padded to
            ' "000A".
            CType({Label187, Label189, Label191, Label193}(k), Label).Text = Hex(RealTimeData(70 + k)).PadLeft(4, "0"c)
        Next
        Label199.Text = Format(Reg(74, 10), "0.0")
        '系统
        Label135.Text = Format(Reg(100, 10), "0.0")
        Label123.Text = Format(Reg(101, 10), "0.0")
        ' A 32-bit value kept in tenths: 12345 shows as "1234.5".
        Label113.Text = Format(Reg32(103) / 10, "0.0")
        Label115.Text = Format(Reg(105, 10, True), "0.0")
        ' Register pairs 106–107 and then 111–112, 113–114, 115–116 and 117–118 are read as 32-bit
        ' values. The signed row 108–110 lies between them.
        Label125.Text = Format(Reg32(106), "0")
        ShowRow({Label117, Label121, Label119}, 108, 1, "0", True)
        Label129.Text = Format(Reg32(111), "0")
        Label133.Text = Format(Reg32(113), "0")
        Label127.Text = Format(Reg32(115), "0")
        Label131.Text = Format(Reg32(117), "0")
        Label137.Text = Common_U89570.GetStr(RealTimeData(119), AppMode_C, AppMode_TW, AppMode_E)
        '机组
        ShowRow({Label88, Label89, Label90, Label93, Label92, Label91}, 140, 1, "0")
        Label97.Text = Format(Reg(146, 100), "0.00")
        ' Twelve signed registers, 147 to 158, are shown in tenths. The next row takes 159 to 162
        ' in thousandths.
        ShowRow({Label164, Label167, Label169, Label100, Label173, Label175, Label177, Label179,
                 Label147, Label149, Label151, Label153}, 147, 10, "0.0", True)
        ShowRow({Label155, Label158, Label160, Label162}, 159, 1000, "0.000", True)
        ' The 32-bit value covers 163–164, so the state word is 165.
        Label104.Text = Format(Reg32(163), "0") & "h"
        Label105.Text = Common_U89570.GetStr(RealTimeData(165), GenState_C, GenState_TW, GenState_E)
        Label196.Text = Common_U89570.GetStr(RealTimeData(166), GenMode_C, GenMode_TW, GenMode_E)
        Label112.Text = Format(Reg(167), "0") & "%"
        Label108.Text = Format(Reg(168, 10), "0.0")
        Label109.Text = Format(Reg32(169), "0")
        '报警
        Dim Total As Integer = 0
        ' The system word has its own string tables. The other three words share the DevAlarm
        ' tables.
        Total += ShowAlarm(Label181, ListBox1, LabelZH, RealTimeData(200), SysAlarm_C, SysAlarm_TW, SysAlarm_E)
        Total += ShowAlarm(Label163, ListBox4, LabelPV, RealTimeData(201), DevAlarm_C, DevAlarm_TW, DevAlarm_E)
        Total += ShowAlarm(Label182, ListBox2, LabelBSQ, RealTimeData(202), DevAlarm_C, DevAlarm_TW, DevAlarm_E)
        Total += ShowAlarm(Label62, ListBox3, LabelJZ, RealTimeData(203), DevAlarm_C, DevAlarm_TW, DevAlarm_E)
        PictureBox1.BackColor = If(Total > 0, Color.Red, Color.Lime)
        '版本及模块时间
        Label141.Text = "V" & (RealTimeData(330) >> 8) & "." & (RealTimeData(330) And 255)
        Label140.Text = "V" & (RealTimeData(331) >> 8) & "." & (RealTimeData(331) And 255)
        ' Each part is padded to two digits, and "20" is placed before the two-digit year.
        Label139.Text = "20" & Format(RealTimeData(332), "00") & "-" & Format(RealTimeData(333), "00") & "-" & Format(RealTimeData(334), "00")
        Label152.Text = "20" & Format(RealTimeData(341), "00") & "-" & Format(RealTimeData(342), "00") & "-" & Format(RealTimeData(343), "00")
        ' The time is read from 345 to 347. Register 344 is not shown.
        Label148.Text = Format(RealTimeData(345), "00") & ":" & Format(RealTimeData(346), "00") & ":" & Format(RealTimeData(347), "00")
    End Sub

    ''' <summary>Register i over Scale; above 32767 it counts as negative when Signed.</summary>
    Private Function Reg(ByVal i As Integer, Optional ByVal Scale As Double = 1, Optional ByVal Signed As Boolean = False) As Double
        ' Only raw values above 32767 wrap. The subtraction reads them as two's complement, so
        ' 65535 gives -1, while 32767 stays positive.
        Dim v As Double = RealTimeData(i)
        If Signed AndAlso v > 32767 Then v -= 65536
        Return v / Scale
    End Function

    ''' <summary>Registers i (high word) and i + 1 (low word) as one number.</summary>
    Private Function Reg32(ByVal i As Integer) As Double
        ' The arithmetic is done in Double, so the high-word product cannot overflow an integer
        ' type. The result is unsigned: high 2 and low 3 give 131075.
        Return CDbl(RealTimeData(i)) * 65536 + RealTimeData(i + 1)
    End Function

    ''' <summary>Shows consecutive registers from First on the labels, in their order.</summary>
    Private Sub ShowRow(ByVal Labels() As Label, ByVal First As Integer, ByVal Scale As Double, ByVal Fmt As String, Optional ByVal Signed As Boolean = False)
        ' Label k gets register First + k. An empty array writes nothing.
        For k As Integer = 0 To Labels.Length - 1
            Labels(k).Text = Format(Reg(First + k, Scale, Signed), Fmt)
        Next
    End Sub

    ''' <summary>
    ''' Lists the alarms of one word under its caption with their count, e.g. "PV报警(2)"; with
    ''' none the caption and list are hidden. Returns the count.
    ''' </summary>
    Private Function ShowAlarm(ByVal Caption As Label, ByVal List As ListBox, ByVal CaptionText As String, ByVal Word As UShort, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String) As Integer
        Dim Alarms As New List(Of String)
        ' The range of indexes passed to GetAlarmStr runs from 0 to the last index of the Chinese
        ' table.
        GetAlarmStr(Alarms, Word, 0, Str_C.Length - 1, Str_C, Str_TW, Str_E)
        Caption.Visible = Alarms.Count > 0
        List.Visible = Alarms.Count > 0
        ' The text is updated even when the caption is hidden, so it is already correct when an
        ' alarm makes it visible again.
        Caption.Text = CaptionText & "(" & Alarms.Count & ")"
        ' The list is rebuilt only when the alarms or their order differ. Without this check it
        ' would be cleared on every tick, which would drop the user's selection and scroll
        ' position. The Cast works because this method adds only strings to the list.
        If Not Alarms.SequenceEqual(List.Items.Cast(Of String)) Then
            List.Items.Clear()
            List.Items.AddRange(Alarms.ToArray)
        End If
        Return Alarms.Count
    End Function
End Class
