''' <summary>
''' The oscilloscope screen's work: while it is open the cycle streams the live words to it
''' (EventDataAccept), reads the tuning block 1200 for it (EventSetData) and tells it when a
''' capture starts (EventStartCmd). Each curve box picks a quantity; the settings group under it
''' shows and writes the P, I and MAX of the control loop of that quantity.
''' </summary>
Partial Public Class Frm_SBQ
    ''' <summary>The live word of each Cuve entry (speed, D/Q volt and current, bus current, power).</summary>
    Private ReadOnly CuveData() As Integer = {EnumData.转速, EnumData.d轴电压, EnumData.d轴电流, EnumData.q轴电压, EnumData.q轴电流, EnumData.母排电流, EnumData.功率}
    ''' <summary>The first register (P; I and MAX follow) of the loop of each Cuve entry.</summary>
    Private ReadOnly CuveLoop() As Integer = {Config_1200.转速环比例增益, Config_1200.D轴电流环比例增益, Config_1200.D轴电流环比例增益, Config_1200.Q轴电流环比例增益, Config_1200.Q轴电流环比例增益, Config_1200.母线电流比例增益, Config_1200.功率环比例增益}
    Private CurveBoxes() As ComboBox
    ''' <summary>Per settings group: its curve box, the P/I/MAX boxes, the P/I/MAX/current labels, its write button.</summary>
    Private GroupBoxes() As ComboBox
    Private GroupNuds()() As NumericUpDown
    Private GroupLabels()() As Label
    Private GroupButtons() As Button

    Private Sub Frm_SBQ_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        CurveBoxes = {ComboBox1, ComboBox2, ComboBox3, ComboBox4, ComboBox5, ComboBox6, ComboBox7, ComboBox8}
        GroupBoxes = {ComboBox1, ComboBox2, ComboBox4, ComboBox6, ComboBox7, ComboBox8}
        GroupNuds = {New NumericUpDown() {NumericUpDown1, NumericUpDown2, NumericUpDown3},
                     New NumericUpDown() {NumericUpDown8, NumericUpDown7, NumericUpDown6},
                     New NumericUpDown() {NumericUpDown12, NumericUpDown11, NumericUpDown10},
                     New NumericUpDown() {NumericUpDown16, NumericUpDown15, NumericUpDown14},
                     New NumericUpDown() {NumericUpDown20, NumericUpDown19, NumericUpDown18},
                     New NumericUpDown() {NumericUpDown24, NumericUpDown23, NumericUpDown22}}
        GroupLabels = {New Label() {Label10, Label11, Label12, Label14},
                       New Label() {Label18, Label17, Label16, Label3},
                       New Label() {Label29, Label28, Label27, Label25},
                       New Label() {Label40, Label39, Label38, Label36},
                       New Label() {Label51, Label50, Label49, Label47},
                       New Label() {Label62, Label61, Label60, Label58}}
        GroupButtons = {Button13, Button14, Button15, Button16, Button17, Button18}
        For i As Integer = 0 To CurveBoxes.Length - 1
            AddComboItem(CurveBoxes(i), ParaSet_1548.Cuve_C, ParaSet_1548.Cuve_TW, ParaSet_1548.Cuve_E)
            CurveBoxes(i).SelectedIndex = i Mod CurveBoxes(i).Items.Count
        Next
        ReDim Cures(CurveBoxes.Length - 1)
        For i As Integer = 0 To Cures.Length - 1
            Cures(i).Data = New List(Of Double)
        Next
        CheckBox1.Checked = CheckCurve(0)
        CheckBox2.Checked = CheckCurve(1)
        CheckBox3.Checked = CheckCurve(2)
        CheckBox4.Checked = CheckCurve(3)
        CheckBox6.Checked = CheckCurve(4)
        CheckBox7.Checked = CheckCurve(5)
        AddHandler WorkMain_1548.EventDataAccept, AddressOf DoDataNewList
        AddHandler WorkMain_1548.EventStartCmd, AddressOf DoStartCmd
        AddHandler WorkMain_1548.EventSetData, AddressOf setData
        frmSBQShow = True
        frmSBQOpen = True
    End Sub

    Private Shared Sub AddComboItem(ByVal Combo As ComboBox, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        Combo.Items.Clear()
        For i As Integer = 0 To Str_C.Length - 1
            Combo.Items.Add(GetLanString(i, Str_C, Str_TW, Str_E))
        Next
    End Sub

    ''' <summary>Start: the controller streams, and the next poll starts the capture (EventStartCmd).</summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        NotifyStop = False
        If NotifyState <> 1 Then NotifyStart = True
        initOnce = False
        ComCmd.StartReadSQB = True
    End Sub

    ''' <summary>Stop: no more points are taken.</summary>
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button4.Click
        ComCmd.StartReadSQB = False
        playFlag = 0
    End Sub

    ''' <summary>A capture starts: the points of the last one are dropped.</summary>
    Public Sub DoStartCmd(ByVal okFlag As Boolean)
        If Not okFlag Then Exit Sub
        playFlag = 1
        For i As Integer = 0 To Cures.Length - 1
            Cures(i).Data.Clear()
        Next
    End Sub

    ''' <summary>
    ''' One set of live words: each curve takes the value of its quantity, the labels show the D/Q
    ''' axis values and the temperatures. The list is cleared after this returns.
    ''' </summary>
    Public Sub DoDataNewList(ByVal DataList As List(Of UShort))
        If playFlag = 0 OrElse DataList.Count < Monitor.总数 Then Exit Sub
        For i As Integer = 0 To CurveBoxes.Length - 1
            If CurveBoxes(i).SelectedIndex >= 0 Then
                Dim v As Integer = DataList(CuveData(CurveBoxes(i).SelectedIndex))
                Cures(i).Data.Add(If(v > 32767, v - 65536, v))
            End If
        Next
        Label_DV.Text = DataList(Monitor.d轴电压)
        Label_DA.Text = DataList(Monitor.d轴电流)
        Label_QV.Text = DataList(Monitor.q轴电压)
        Label_QA.Text = DataList(Monitor.q轴电流)
        Label_JDTemp.Text = DataList(Monitor.电机温度数值)
        Label_QDQTemp.Text = DataList(Monitor.驱动器温度数值)
        AxTChart1.Invalidate()
    End Sub

    ''' <summary>Plots curve 1 and each ticked curve (曲线2-8), its last points four pixels apart, scaled to their range.</summary>
    Private Sub AxTChart1_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles AxTChart1.Paint
        If Cures Is Nothing Then Exit Sub
        Dim ticks() As CheckBox = {Nothing, CheckBox1, CheckBox2, CheckBox3, CheckBox4, CheckBox5, CheckBox6, CheckBox7}
        Dim pens() As Color = {Color.Red, Color.Lime, Color.Yellow, Color.Cyan, Color.Magenta, Color.Orange, Color.White, Color.DeepSkyBlue}
        Dim w As Integer = Math.Max(AxTChart1.Width, 2), h As Integer = AxTChart1.Height - 1
        Dim shown = Enumerable.Range(0, Cures.Length).Where(Function(i) (ticks(i) Is Nothing OrElse ticks(i).Checked) AndAlso Cures(i).Data.Count > 1).ToList()
        If shown.Count = 0 Then Exit Sub
        Dim pts = shown.Select(Function(i) Cures(i).Data.Skip(Math.Max(0, Cures(i).Data.Count - w \ 4)).ToList()).ToList()
        Dim lo As Double = pts.Min(Function(l) l.Min()), hi As Double = pts.Max(Function(l) l.Max())
        If hi = lo Then hi = lo + 1
        For k As Integer = 0 To shown.Count - 1
            Using pen As New Pen(pens(shown(k)))
                e.Graphics.DrawLines(pen, pts(k).Select(Function(v, x) New PointF(4 * x, CSng(h - (v - lo) * h / (hi - lo)))).ToArray())
            End Using
        Next
    End Sub

    ''' <summary>Block 1200 was read again: each settings group shows its loop's P, I, MAX and the live value.</summary>
    Public Sub setData()
        For g As Integer = 0 To GroupBoxes.Length - 1
            Dim k As Integer = GroupBoxes(g).SelectedIndex
            If k < 0 Then Continue For
            For j As Integer = 0 To 2
                GroupLabels(g)(j).Text = BigConfig_1200.ConfigList(CuveLoop(k) + j).ModValue / 10 ^ GroupNuds(g)(j).DecimalPlaces
            Next
            GroupLabels(g)(3).Text = RealTimeData(CuveData(k))
        Next
    End Sub

    ''' <summary>写入: the group's P, I and MAX go to its loop's registers through the cycle (SQBJZData).</summary>
    Private Sub WriteLoop_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button13.Click, Button14.Click, Button15.Click, Button16.Click, Button17.Click, Button18.Click
        Dim g As Integer = Array.IndexOf(GroupButtons, sender)
        Dim k As Integer = GroupBoxes(g).SelectedIndex
        If k < 0 Then Exit Sub
        ReDim JZAddrDataBuf(2)
        ReDim JZDataBuf(2)
        For j As Integer = 0 To 2
            JZAddrDataBuf(j) = Addr_1200 + CuveLoop(k) + j
            JZDataBuf(j) = CInt(GroupNuds(g)(j).Value * 10 ^ GroupNuds(g)(j).DecimalPlaces) And &HFFFF
        Next
        ComCmd.SQBJZData = True
    End Sub
End Class

''' <summary>One curve of the oscilloscope: the points taken since the capture started.</summary>
Public Structure _CureItem
    Dim Data As List(Of Double)
End Structure
