Imports HGM9X00

''' <summary>The HGM9000 family's screens as FrmMain opens them: PLC conditions and the event log.</summary>
Public Class Part_024_FamilyTests

    Private Shared Function NewMain() As FrmMain
        Define.InitValue(1) = "0"
        Define.InitValue(2) = "USB"
        ' The monitor block, as the cycle's first step sizes it.
        ReDim Define.RealTimeData(265)
        Dim f As New FrmMain
        NorleNix.Common.Frm_MDI = f
        NorleNix.Common.TopLable = f.Label1
        Return f
    End Function

    ''' <summary>
    ''' A stored logic row becomes a condition node (RestoreNode) and goes back unchanged
    ''' (StoreNode); a value edited in the condition dialog lands in the row, bytes 0-3 kept.
    ''' </summary>
    <Fact>
    Public Sub PlcConditionEditGoesBackIntoItsRow()
        Define.InitValue(0) = "HGM9510"
        Define.InitValue(1) = "0"
        Dim Rows()() As Byte = {New Byte() {1, 2, 3, 4, 3, 6, 0, 1, &H88, &H13, 0, 0, &HEC, &H13, 0, 0},
                                New Byte() {5, 6, 7, 8, 5, 0, 0, 0, &H15, 8, &H1E, &H11, 0, 0, 0, 0},
                                New Byte() {0, 0, 0, 0, 11, 0, 0, 0, 5, 1, 0, 0, 0, 0, 0, 0}}
        For i As Integer = 0 To 2
            For j As Integer = 0 To 15
                PLC_Logic_Data(i, j) = Rows(i)(j)
            Next
            Dim Node As New PLC_Condition_Node
            Mod_PLCReadWrite.RestoreNode(Node, i, PLC_Logic_Data)
            Mod_PLCReadWrite.StoreNode(Node, i, PLC_Logic_Data)
            For j As Integer = 0 To 15
                Assert.Equal(Rows(i)(j), PLC_Logic_Data(i, j))
            Next
        Next

        Dim Edited As New PLC_Condition_Node
        Mod_PLCReadWrite.RestoreNode(Edited, 0, PLC_Logic_Data)
        Assert.Equal(5000, Edited.Operator_Value1)
        Using f As New Frm_PLC_Condition With {.EditNode = Edited}
            f.Show()
            Assert.Equal(50D, f.Nud_Value1.Value)
            f.Nud_Value1.Value = 45D
            f.Btn_OK.PerformClick()
        End Using
        Mod_PLCReadWrite.StoreNode(Edited, 0, PLC_Logic_Data)
        Assert.Equal(New Byte() {1, 2, 3, 4, 3, 6, 0, 1, &H94, &H11, 0, 0, &HEC, &H13, 0, 0},
                     Enumerable.Range(0, 16).Select(Function(j) PLC_Logic_Data(0, j)).ToArray())
    End Sub

    ''' <summary>The event log page's Read button has the cycle (step 8) read the controller's log into the page.</summary>
    <Fact>
    Public Sub EventLogPageReadsTheLogThroughTheCycle()
        Line.UseStandIn()
        Define.COM = NorleNix.Common.COM
        Using f = NewMain()
            f.HGM9210MenuItem.PerformClick()
            f.中文ToolStripMenuItem.PerformClick()
            Define.ModAddr = 1
            ' One record: a shutdown alarm (type 1, code 0) on 2024-12-14 at 16:30:05, a byte each.
            For Each Reg In {({10000, 1}), ({10002, &H100}), ({10003, &H180C}), ({10004, &HE10}), ({10005, &H1E05})}
                Assert.True(HGM9X00.Common.ReadWriteData(1, 6, Reg(0), Reg(1)))
            Next
            f.TreeView1.SelectedNode = f.TreeView1.Nodes(1).Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "历史记录及模块信息")
            Dim Page = Assert.IsType(Of Frm_Event)(Define.fr)
            ' What the page's Read button asks (PerformClick needs the window shown).
            Define.ComCmd.ReadEventLog = True
            Define.ComCmd.ReadUcode = False
            Define.WorkNum = 7
            Dim Shown = Line.Closing(Sub() WorkMain.HGM7200_Main())
            Assert.Equal({HGM9X00.Common.Info(ParaSet.info_Text.读历史记录成功)}, Shown)
            Assert.False(Define.ComCmd.ReadEventLog)
            Assert.Equal(1, Page.DataGridView1.Rows.Count)
            Assert.Equal(HGM9X00.Common.Info(ParaSet.info_Text.停机报警事件), Page.DataGridView1.Rows(0).Cells(0).Value)
            Assert.Equal("2024-12-14", Page.DataGridView1.Rows(0).Cells(2).Value)
            Assert.Equal("16:30:05", Page.DataGridView1.Rows(0).Cells(3).Value)
            Define.fr.Close()
        End Using
    End Sub

    ''' <summary>
    ''' The MIO14 sensor and speed screens, set on module 2 as FrmMain's tree sets them, show its block
    ''' (217 words on) and store an edit back into it as FrmMain's write has them do.
    ''' </summary>
    <Fact>
    Public Sub Mio14ScreensShowModuleTwosBlockAndStoreAnEdit()
        Define.InitValue(0) = "HGM9310MPU(CAN)"
        Define.InitValue(1) = "0"
        Initial_Value.IndataConfig_Init()
        Define.MIO14Module = 1
        Define.FlexSensor8 = Define.FlexibleSensor_Num8.扩展AIN8模块可编程传感器2
        Define.IndataConfig(3324 + 43 + 217) = 1 : Define.IndataConfig(3326 + 43 + 217) = 1 : Define.IndataConfig(3328 + 43 + 217) = 98
        Define.IndataConfig(3511 + 217) = 118 : Define.IndataConfig(3528 + 217) = 1
        Define.ReadWriteFlag = False
        Using Sensor As New Frm_EXPSensorMIO14, Speed As New Frm_Speed_MIO14
            Sensor.Show()
            Assert.Equal(98L, Sensor.EditConfig_2.CValue)
            Assert.Equal(1, Sensor.ComboBox3.SelectedIndex)
            Sensor.ComboBox3.SelectedIndex = 2
            Sensor.Enabled = False : Sensor.Enabled = True
            Assert.Equal(2US, Define.IndataConfig(3326 + 43 + 217))
            Speed.Show()
            Assert.Equal(118L, Speed.EditConfig_13.CValue)
            Speed.ComboBox0.SelectedIndex = 0
            Speed.Enabled = False : Speed.Enabled = True
            Assert.Equal(0US, Define.IndataConfig(3528 + 217))
            Assert.Equal(118US, Define.IndataConfig(3511 + 217))
        End Using
    End Sub

    ''' <summary>
    ''' 文件 → 打印 for HGM9520 writes the file it prints with the synchroniser block's lines (slots 500
    ''' to 646) to its last, 1092, and for HGM9610 the network and SD card lines from their own
    ''' words (964, 987); the printing itself needs a printer, which CI has not.
    ''' </summary>
    <Fact>
    Public Sub PrintWritesTheHGM9520AndHGM9610Configurations()
        Initial_Value.IndataConfig_Init()
        Array.Clear(Define.IndataConfig, 0, Define.IndataConfig.Length)
        Using f = NewMain()
            f.HGM9520MenuItem.PerformClick()
            Line.Closing(Sub() f.打印PToolStripMenuItem.PerformClick())
            Dim Lines = IO.File.ReadAllLines(Application.StartupPath & "\PrintConfigHGM7XXXTemp.hgm")
            Assert.Equal(Define.GetName(1092) & "=0", Lines.Last())
            f.HGM9610MenuItem.PerformClick()
            Define.IndataConfig(964) = 1
            Line.Closing(Sub() f.打印PToolStripMenuItem.PerformClick())
            Lines = IO.File.ReadAllLines(Application.StartupPath & "\PrintConfigHGM7XXXTemp.hgm")
            Assert.Equal({"网络使能=使能", "SD卡使能=不使能"}, {Lines(Lines.Length - 7), Lines.Last()})
            Define.fr.Close()
        End Using
    End Sub

    ''' <summary>
    ''' The MIO14 speed screen picked again from the tree, while it is still in the window, is shown
    ''' without AutoSize: Mono then raises neither the join nor the activation that turn it off, and
    ''' a maximised AutoSize screen re-lays itself out without end in the write's reply wait.
    ''' </summary>
    <Fact>
    Public Sub Mio14SpeedScreenPickedAgainIsShownWithoutAutoSize()
        Initial_Value.IndataConfig_Init()
        Using f = NewMain()
            Define.RealTimeData(170) = 9311 : Define.RealTimeData(171) = 98
            f.HGM9310MPUMenuItem.PerformClick()
            Dim Mio14 = f.TreeView1.Nodes(0).Nodes("MIO14_1")
            Dim Speed = Mio14.Nodes.Cast(Of TreeNode).First(Function(n) n.Text = "转速设置")
            f.TreeView1.SelectedNode = Speed
            f.TreeView1.SelectedNode = Mio14.Nodes(0)
            f.TreeView1.SelectedNode = Speed
            Assert.IsType(Of Frm_Speed_MIO14)(Define.fr)
            Assert.False(Define.fr.AutoSize)
            Define.fr.Close()
        End Using
    End Sub
End Class
