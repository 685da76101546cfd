Partial Class FrmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.另存为ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.打印PToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.打开dat文件ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.HGM91XXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM91XXToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9120ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9120ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9120MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM92XXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM92XXToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM92XXToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9210ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9210ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9210MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9220ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9220ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9220MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM93XXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM93XXToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM93XXToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9310ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9310ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9310MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9320ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9320ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9320MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9310MPUToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9310MPUToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9310MPUMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9320MPUToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9320MPUToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9320MPUMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM94XXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM94XXToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM94XXToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9410ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9410ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9410MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9420ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9420ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9420MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM95XXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM95XXToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM95XXToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9510ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9510ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9510MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9520ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9520ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9520MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9530ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9530ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9530ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9540ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9540ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9540ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9560ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9560ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9560MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9580ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9580ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9580MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM96XXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM96XXToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM96XXToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9610ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9610ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9610MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9620ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9620ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9620MenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6110NNCCANToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6110NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6120NNCCANToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6120NNCCANToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6110NNC5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6110NNC5ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6120NNC5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6120NNC5ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6110CANToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6110CANToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6120CANToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6120CANToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6110NNCCAN4GToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6110NNCCAN4GToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6120NNCCAN4GToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6120NNCCAN4GToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6110LTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6110LTToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6120LTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6120LTToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6110ZToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6110ZToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6120ZToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6120ZToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM410ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM410NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM420ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM420NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGMToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM4010NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM4020NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM4020NToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM4010NNCCAN5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM4010NNC5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM4020NNCCAN5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM4020NNC5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM4010NDCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM4010NDCToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM4100LTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM4100LTToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM4100ZToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM4100ZToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM1790NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM1790NToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM1790CANToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM1790CANToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM1791ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM1791ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM1791LTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM1791LTToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM7110NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM7110NToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM7120NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM7120NToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM7220NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM7220NToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM7220SToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM7220SToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9410NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9410NToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9420NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9420NToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9510NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9510NToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9520NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9520NToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9510NCHPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9510NCHPToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9520NCHPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9520NCHPToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9530NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9530NToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM98XXNToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGMToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9700TSM1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM9700TSM2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM8510TSM1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM8510TSM2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGMS61ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGMS61ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGMS62ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGMS62ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EP4300ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EP4300ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EP4301ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ep4301ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DALLETORSWTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DALLETORSWTToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HES7120PVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HES7120PVToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HES9510ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HES9510ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HES9570ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HES9570ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HMU89570ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HUM89570ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMPCC95 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TSMPCC95_1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6110NNCCANToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6120NNCCANToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM61XXNToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6100NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM61XXLTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM61XXLTToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6100ZToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6100ZToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGMToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM4000NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM4000NToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM71XXNToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM71XXNToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM94XXNToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM94XXNToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM4XXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM410ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM420ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.模块MToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.连接EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.端口UToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.波特率ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BpsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BpsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BpsToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BpsToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BpsToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.停止位ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.无校验ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.奇校验ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.偶校验ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.读取配置RToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.写入配置WToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.选项TToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.语言ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.中文ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.繁体中文ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.英文ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.操作权限ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.在线更新ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.配置转换ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HGM6100UToHGM6100NToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.系统工具TToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.语言ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.简体中文ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.繁体中文ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.英文EnglishToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSplitButton2 = New System.Windows.Forms.ToolStripSplitButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TLSBtn_ReadConfig = New System.Windows.Forms.ToolStripButton()
        Me.TLSBtn_WriteConfig = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.PortCboMain = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.MainModAddr = New System.Windows.Forms.ToolStripComboBox()
        Me.TslLabelDisplay = New System.Windows.Forms.ToolStripLabel()
        Me.PortCboShow = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.TSLableModAddress = New System.Windows.Forms.ToolStripLabel()
        Me.ShowModAddr = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripComboBox2 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripTextBox4 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripProgressBar2 = New System.Windows.Forms.ToolStripProgressBar()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.TLSBtnCancel = New System.Windows.Forms.ToolStripSplitButton()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.IpAddr1 = New IpAddr()
        Me.IpAddr2 = New IpAddr()
        Me.TmrMain = New System.Windows.Forms.Timer(Me.components)
        Me.TmrAlarm = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.连接EToolStripMenuItem, Me.模块MToolStripMenuItem, Me.选项TToolStripMenuItem, Me.系统工具TToolStripMenuItem, Me.语言ToolStripMenuItem1, Me.HelpMenu, Me.ToolStripMenuItem9, Me.ToolStripMenuItem7, Me.ToolStripMenuItem8, Me.ToolStripMenuItem10})
        Me.MenuStrip.Name = "MenuStrip"
        '
        'ToolStrip
        '
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenToolStripButton, Me.SaveToolStripButton, Me.ToolStripSplitButton2, Me.ToolStripSeparator1, Me.TLSBtn_ReadConfig, Me.TLSBtn_WriteConfig, Me.ToolStripSeparator6, Me.ToolStripLabel5, Me.PortCboMain, Me.ToolStripButton7, Me.ToolStripLabel1, Me.ToolStripLabel3, Me.MainModAddr, Me.TslLabelDisplay, Me.PortCboShow, Me.ToolStripLabel7, Me.TSLableModAddress, Me.ShowModAddr, Me.ToolStripComboBox1, Me.ToolStripComboBox2, Me.ToolStripLabel4, Me.ToolStripTextBox4})
        Me.ToolStrip.Name = "ToolStrip"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel6, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel5, Me.ToolStripProgressBar2, Me.ToolStripProgressBar1, Me.TLSBtnCancel})
        Me.StatusStrip.Name = "StatusStrip"
        Me.ToolStrip.Location = New System.Drawing.Point(0, 25)
        Me.StatusStrip.Location = New System.Drawing.Point(0, 678)
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.HGM91XXToolStripMenuItem1, Me.HGM92XXToolStripMenuItem1, Me.HGM93XXToolStripMenuItem1, Me.HGM94XXToolStripMenuItem1, Me.HGM95XXToolStripMenuItem1, Me.HGM96XXToolStripMenuItem1, Me.HGM4XXToolStripMenuItem, Me.ToolStripSeparator2, Me.OpenToolStripMenuItem, Me.SaveToolStripMenuItem, Me.另存为ToolStripMenuItem, Me.打印PToolStripMenuItem, Me.打开dat文件ToolStripMenuItem, Me.ToolStripSeparator4, Me.ExitToolStripMenuItem})
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Text = "文件(&F)"
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Text = "新建(&N)"
        '
        'OpenToolStripMenuItem
        '
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        Me.OpenToolStripMenuItem.Text = "打开(&O)"
        '
        'SaveToolStripMenuItem
        '
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        Me.SaveToolStripMenuItem.Text = "保存(&S)"
        '
        '另存为ToolStripMenuItem
        '
        Me.另存为ToolStripMenuItem.Name = "另存为ToolStripMenuItem"
        Me.另存为ToolStripMenuItem.Text = "另存为(&A)"
        '
        '打印PToolStripMenuItem
        '
        Me.打印PToolStripMenuItem.Name = "打印PToolStripMenuItem"
        Me.打印PToolStripMenuItem.Text = "打印(&P)"
        '
        '打开dat文件ToolStripMenuItem
        '
        Me.打开dat文件ToolStripMenuItem.Name = "打开dat文件ToolStripMenuItem"
        Me.打开dat文件ToolStripMenuItem.Text = "打开dat文件"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "退出(&X)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'HGM91XXToolStripMenuItem
        '
        Me.HGM91XXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9120ToolStripMenuItem})
        Me.HGM91XXToolStripMenuItem.Name = "HGM91XXToolStripMenuItem"
        Me.HGM91XXToolStripMenuItem.Tag = "HGM91XX"
        Me.HGM91XXToolStripMenuItem.Text = "HGM91XX"
        '
        'HGM91XXToolStripMenuItem1
        '
        Me.HGM91XXToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9120ToolStripMenuItem1})
        Me.HGM91XXToolStripMenuItem1.Name = "HGM91XXToolStripMenuItem1"
        Me.HGM91XXToolStripMenuItem1.Tag = "HGM91XX"
        Me.HGM91XXToolStripMenuItem1.Text = "HGM91XX"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9120MenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Tag = "HGM91XX"
        Me.ToolStripMenuItem1.Text = "HGM91XX"
        '
        'HGM9120ToolStripMenuItem
        '
        Me.HGM9120ToolStripMenuItem.Name = "HGM9120ToolStripMenuItem"
        Me.HGM9120ToolStripMenuItem.Tag = "HGM9120"
        Me.HGM9120ToolStripMenuItem.Text = "HGM9120"
        '
        'HGM9120ToolStripMenuItem1
        '
        Me.HGM9120ToolStripMenuItem1.Name = "HGM9120ToolStripMenuItem1"
        Me.HGM9120ToolStripMenuItem1.Tag = "HGM9120"
        Me.HGM9120ToolStripMenuItem1.Text = "HGM9120"
        '
        'HGM9120MenuItem
        '
        Me.HGM9120MenuItem.Name = "HGM9120MenuItem"
        Me.HGM9120MenuItem.Tag = "HGM9120"
        Me.HGM9120MenuItem.Text = "HGM9120"
        '
        'HGM92XXToolStripMenuItem
        '
        Me.HGM92XXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9210ToolStripMenuItem, Me.HGM9220ToolStripMenuItem})
        Me.HGM92XXToolStripMenuItem.Name = "HGM92XXToolStripMenuItem"
        Me.HGM92XXToolStripMenuItem.Tag = "HGM92XX"
        Me.HGM92XXToolStripMenuItem.Text = "HGM92XX"
        '
        'HGM92XXToolStripMenuItem1
        '
        Me.HGM92XXToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9210ToolStripMenuItem1, Me.HGM9220ToolStripMenuItem1})
        Me.HGM92XXToolStripMenuItem1.Name = "HGM92XXToolStripMenuItem1"
        Me.HGM92XXToolStripMenuItem1.Tag = "HGM92XX"
        Me.HGM92XXToolStripMenuItem1.Text = "HGM92XX"
        '
        'HGM92XXToolStripMenuItem2
        '
        Me.HGM92XXToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9210MenuItem, Me.HGM9220MenuItem})
        Me.HGM92XXToolStripMenuItem2.Name = "HGM92XXToolStripMenuItem2"
        Me.HGM92XXToolStripMenuItem2.Tag = "HGM92XX"
        Me.HGM92XXToolStripMenuItem2.Text = "HGM92XX"
        '
        'HGM9210ToolStripMenuItem
        '
        Me.HGM9210ToolStripMenuItem.Name = "HGM9210ToolStripMenuItem"
        Me.HGM9210ToolStripMenuItem.Tag = "HGM9210"
        Me.HGM9210ToolStripMenuItem.Text = "HGM9210"
        '
        'HGM9210ToolStripMenuItem1
        '
        Me.HGM9210ToolStripMenuItem1.Name = "HGM9210ToolStripMenuItem1"
        Me.HGM9210ToolStripMenuItem1.Tag = "HGM9210"
        Me.HGM9210ToolStripMenuItem1.Text = "HGM9210"
        '
        'HGM9210MenuItem
        '
        Me.HGM9210MenuItem.Name = "HGM9210MenuItem"
        Me.HGM9210MenuItem.Tag = "HGM9210"
        Me.HGM9210MenuItem.Text = "HGM9210"
        '
        'HGM9220ToolStripMenuItem
        '
        Me.HGM9220ToolStripMenuItem.Name = "HGM9220ToolStripMenuItem"
        Me.HGM9220ToolStripMenuItem.Tag = "HGM9220"
        Me.HGM9220ToolStripMenuItem.Text = "HGM9220"
        '
        'HGM9220ToolStripMenuItem1
        '
        Me.HGM9220ToolStripMenuItem1.Name = "HGM9220ToolStripMenuItem1"
        Me.HGM9220ToolStripMenuItem1.Tag = "HGM9220"
        Me.HGM9220ToolStripMenuItem1.Text = "HGM9220"
        '
        'HGM9220MenuItem
        '
        Me.HGM9220MenuItem.Name = "HGM9220MenuItem"
        Me.HGM9220MenuItem.Tag = "HGM9220"
        Me.HGM9220MenuItem.Text = "HGM9220"
        '
        'HGM93XXToolStripMenuItem
        '
        Me.HGM93XXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9310ToolStripMenuItem, Me.HGM9320ToolStripMenuItem, Me.HGM9310MPUToolStripMenuItem, Me.HGM9320MPUToolStripMenuItem})
        Me.HGM93XXToolStripMenuItem.Name = "HGM93XXToolStripMenuItem"
        Me.HGM93XXToolStripMenuItem.Tag = "HGM93XX"
        Me.HGM93XXToolStripMenuItem.Text = "HGM93XX"
        '
        'HGM93XXToolStripMenuItem1
        '
        Me.HGM93XXToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9310ToolStripMenuItem1, Me.HGM9320ToolStripMenuItem1, Me.HGM9310MPUToolStripMenuItem1, Me.HGM9320MPUToolStripMenuItem1})
        Me.HGM93XXToolStripMenuItem1.Name = "HGM93XXToolStripMenuItem1"
        Me.HGM93XXToolStripMenuItem1.Tag = "HGM93XX"
        Me.HGM93XXToolStripMenuItem1.Text = "HGM93XX"
        '
        'HGM93XXToolStripMenuItem2
        '
        Me.HGM93XXToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9310MenuItem, Me.HGM9320MenuItem, Me.HGM9310MPUMenuItem, Me.HGM9320MPUMenuItem})
        Me.HGM93XXToolStripMenuItem2.Name = "HGM93XXToolStripMenuItem2"
        Me.HGM93XXToolStripMenuItem2.Tag = "HGM93XX"
        Me.HGM93XXToolStripMenuItem2.Text = "HGM93XX"
        '
        'HGM9310ToolStripMenuItem
        '
        Me.HGM9310ToolStripMenuItem.Name = "HGM9310ToolStripMenuItem"
        Me.HGM9310ToolStripMenuItem.Tag = "HGM9310"
        Me.HGM9310ToolStripMenuItem.Text = "HGM9310"
        '
        'HGM9310ToolStripMenuItem1
        '
        Me.HGM9310ToolStripMenuItem1.Name = "HGM9310ToolStripMenuItem1"
        Me.HGM9310ToolStripMenuItem1.Tag = "HGM9310"
        Me.HGM9310ToolStripMenuItem1.Text = "HGM9310"
        '
        'HGM9310MenuItem
        '
        Me.HGM9310MenuItem.Name = "HGM9310MenuItem"
        Me.HGM9310MenuItem.Tag = "HGM9310"
        Me.HGM9310MenuItem.Text = "HGM9310"
        '
        'HGM9320ToolStripMenuItem
        '
        Me.HGM9320ToolStripMenuItem.Name = "HGM9320ToolStripMenuItem"
        Me.HGM9320ToolStripMenuItem.Tag = "HGM9320"
        Me.HGM9320ToolStripMenuItem.Text = "HGM9320"
        '
        'HGM9320ToolStripMenuItem1
        '
        Me.HGM9320ToolStripMenuItem1.Name = "HGM9320ToolStripMenuItem1"
        Me.HGM9320ToolStripMenuItem1.Tag = "HGM9320"
        Me.HGM9320ToolStripMenuItem1.Text = "HGM9320"
        '
        'HGM9320MenuItem
        '
        Me.HGM9320MenuItem.Name = "HGM9320MenuItem"
        Me.HGM9320MenuItem.Tag = "HGM9320"
        Me.HGM9320MenuItem.Text = "HGM9320"
        '
        'HGM9310MPUToolStripMenuItem
        '
        Me.HGM9310MPUToolStripMenuItem.Name = "HGM9310MPUToolStripMenuItem"
        Me.HGM9310MPUToolStripMenuItem.Tag = "HGM9310MPU(CAN)"
        Me.HGM9310MPUToolStripMenuItem.Text = "HGM9310MPU(CAN)"
        '
        'HGM9310MPUToolStripMenuItem1
        '
        Me.HGM9310MPUToolStripMenuItem1.Name = "HGM9310MPUToolStripMenuItem1"
        Me.HGM9310MPUToolStripMenuItem1.Tag = "HGM9310MPU(CAN)"
        Me.HGM9310MPUToolStripMenuItem1.Text = "HGM9310MPU(CAN)"
        '
        'HGM9310MPUMenuItem
        '
        Me.HGM9310MPUMenuItem.Name = "HGM9310MPUMenuItem"
        Me.HGM9310MPUMenuItem.Tag = "HGM9310MPU(CAN)"
        Me.HGM9310MPUMenuItem.Text = "HGM9310MPU(CAN)"
        '
        'HGM9320MPUToolStripMenuItem
        '
        Me.HGM9320MPUToolStripMenuItem.Name = "HGM9320MPUToolStripMenuItem"
        Me.HGM9320MPUToolStripMenuItem.Tag = "HGM9320MPU(CAN)"
        Me.HGM9320MPUToolStripMenuItem.Text = "HGM9320MPU(CAN)"
        '
        'HGM9320MPUToolStripMenuItem1
        '
        Me.HGM9320MPUToolStripMenuItem1.Name = "HGM9320MPUToolStripMenuItem1"
        Me.HGM9320MPUToolStripMenuItem1.Tag = "HGM9320MPU(CAN)"
        Me.HGM9320MPUToolStripMenuItem1.Text = "HGM9320MPU(CAN)"
        '
        'HGM9320MPUMenuItem
        '
        Me.HGM9320MPUMenuItem.Name = "HGM9320MPUMenuItem"
        Me.HGM9320MPUMenuItem.Tag = "HGM9320MPU(CAN)"
        Me.HGM9320MPUMenuItem.Text = "HGM9320MPU(CAN)"
        '
        'HGM94XXToolStripMenuItem
        '
        Me.HGM94XXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9410ToolStripMenuItem, Me.HGM9420ToolStripMenuItem})
        Me.HGM94XXToolStripMenuItem.Name = "HGM94XXToolStripMenuItem"
        Me.HGM94XXToolStripMenuItem.Tag = "HGM94XX"
        Me.HGM94XXToolStripMenuItem.Text = "HGM94XX"
        '
        'HGM94XXToolStripMenuItem1
        '
        Me.HGM94XXToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9410ToolStripMenuItem1, Me.HGM9420ToolStripMenuItem1})
        Me.HGM94XXToolStripMenuItem1.Name = "HGM94XXToolStripMenuItem1"
        Me.HGM94XXToolStripMenuItem1.Tag = "HGM94XX"
        Me.HGM94XXToolStripMenuItem1.Text = "HGM94XX"
        '
        'HGM94XXToolStripMenuItem2
        '
        Me.HGM94XXToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9410MenuItem, Me.HGM9420MenuItem})
        Me.HGM94XXToolStripMenuItem2.Name = "HGM94XXToolStripMenuItem2"
        Me.HGM94XXToolStripMenuItem2.Tag = "HGM94XX"
        Me.HGM94XXToolStripMenuItem2.Text = "HGM94XX"
        '
        'HGM9410ToolStripMenuItem
        '
        Me.HGM9410ToolStripMenuItem.Name = "HGM9410ToolStripMenuItem"
        Me.HGM9410ToolStripMenuItem.Tag = "HGM9410"
        Me.HGM9410ToolStripMenuItem.Text = "HGM9410"
        '
        'HGM9410ToolStripMenuItem1
        '
        Me.HGM9410ToolStripMenuItem1.Name = "HGM9410ToolStripMenuItem1"
        Me.HGM9410ToolStripMenuItem1.Tag = "HGM9410"
        Me.HGM9410ToolStripMenuItem1.Text = "HGM9410"
        '
        'HGM9410MenuItem
        '
        Me.HGM9410MenuItem.Name = "HGM9410MenuItem"
        Me.HGM9410MenuItem.Tag = "HGM9410"
        Me.HGM9410MenuItem.Text = "HGM9410"
        '
        'HGM9420ToolStripMenuItem
        '
        Me.HGM9420ToolStripMenuItem.Name = "HGM9420ToolStripMenuItem"
        Me.HGM9420ToolStripMenuItem.Tag = "HGM9420"
        Me.HGM9420ToolStripMenuItem.Text = "HGM9420"
        '
        'HGM9420ToolStripMenuItem1
        '
        Me.HGM9420ToolStripMenuItem1.Name = "HGM9420ToolStripMenuItem1"
        Me.HGM9420ToolStripMenuItem1.Tag = "HGM9420"
        Me.HGM9420ToolStripMenuItem1.Text = "HGM9420"
        '
        'HGM9420MenuItem
        '
        Me.HGM9420MenuItem.Name = "HGM9420MenuItem"
        Me.HGM9420MenuItem.Tag = "HGM9420"
        Me.HGM9420MenuItem.Text = "HGM9420"
        '
        'HGM95XXToolStripMenuItem
        '
        Me.HGM95XXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9510ToolStripMenuItem, Me.HGM9520ToolStripMenuItem, Me.HGM9530ToolStripMenuItem2, Me.HGM9540ToolStripMenuItem2, Me.HGM9560ToolStripMenuItem, Me.HGM9580ToolStripMenuItem})
        Me.HGM95XXToolStripMenuItem.Name = "HGM95XXToolStripMenuItem"
        Me.HGM95XXToolStripMenuItem.Tag = "HGM95XX"
        Me.HGM95XXToolStripMenuItem.Text = "HGM95XX"
        '
        'HGM95XXToolStripMenuItem1
        '
        Me.HGM95XXToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9510ToolStripMenuItem1, Me.HGM9520ToolStripMenuItem1, Me.HGM9530ToolStripMenuItem1, Me.HGM9540ToolStripMenuItem1, Me.HGM9560ToolStripMenuItem1, Me.HGM9580ToolStripMenuItem1})
        Me.HGM95XXToolStripMenuItem1.Name = "HGM95XXToolStripMenuItem1"
        Me.HGM95XXToolStripMenuItem1.Tag = "HGM95XX"
        Me.HGM95XXToolStripMenuItem1.Text = "HGM95XX"
        '
        'HGM95XXToolStripMenuItem2
        '
        Me.HGM95XXToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9510MenuItem, Me.HGM9520MenuItem, Me.HGM9530ToolStripMenuItem, Me.HGM9540ToolStripMenuItem, Me.HGM9560MenuItem, Me.HGM9580MenuItem})
        Me.HGM95XXToolStripMenuItem2.Name = "HGM95XXToolStripMenuItem2"
        Me.HGM95XXToolStripMenuItem2.Tag = "HGM95XX"
        Me.HGM95XXToolStripMenuItem2.Text = "HGM95XX"
        '
        'HGM9510ToolStripMenuItem
        '
        Me.HGM9510ToolStripMenuItem.Name = "HGM9510ToolStripMenuItem"
        Me.HGM9510ToolStripMenuItem.Tag = "HGM9510"
        Me.HGM9510ToolStripMenuItem.Text = "HGM9510"
        '
        'HGM9510ToolStripMenuItem1
        '
        Me.HGM9510ToolStripMenuItem1.Name = "HGM9510ToolStripMenuItem1"
        Me.HGM9510ToolStripMenuItem1.Tag = "HGM9510"
        Me.HGM9510ToolStripMenuItem1.Text = "HGM9510"
        '
        'HGM9510MenuItem
        '
        Me.HGM9510MenuItem.Name = "HGM9510MenuItem"
        Me.HGM9510MenuItem.Tag = "HGM9510"
        Me.HGM9510MenuItem.Text = "HGM9510"
        '
        'HGM9520ToolStripMenuItem
        '
        Me.HGM9520ToolStripMenuItem.Name = "HGM9520ToolStripMenuItem"
        Me.HGM9520ToolStripMenuItem.Tag = "HGM9520"
        Me.HGM9520ToolStripMenuItem.Text = "HGM9520"
        '
        'HGM9520ToolStripMenuItem1
        '
        Me.HGM9520ToolStripMenuItem1.Name = "HGM9520ToolStripMenuItem1"
        Me.HGM9520ToolStripMenuItem1.Tag = "HGM9520"
        Me.HGM9520ToolStripMenuItem1.Text = "HGM9520"
        '
        'HGM9520MenuItem
        '
        Me.HGM9520MenuItem.Name = "HGM9520MenuItem"
        Me.HGM9520MenuItem.Tag = "HGM9520"
        Me.HGM9520MenuItem.Text = "HGM9520"
        '
        'HGM9530ToolStripMenuItem2
        '
        Me.HGM9530ToolStripMenuItem2.Name = "HGM9530ToolStripMenuItem2"
        Me.HGM9530ToolStripMenuItem2.Tag = "HGM9530"
        Me.HGM9530ToolStripMenuItem2.Text = "HGM9530"
        '
        'HGM9530ToolStripMenuItem1
        '
        Me.HGM9530ToolStripMenuItem1.Name = "HGM9530ToolStripMenuItem1"
        Me.HGM9530ToolStripMenuItem1.Tag = "HGM9530"
        Me.HGM9530ToolStripMenuItem1.Text = "HGM9530"
        '
        'HGM9530ToolStripMenuItem
        '
        Me.HGM9530ToolStripMenuItem.Name = "HGM9530ToolStripMenuItem"
        Me.HGM9530ToolStripMenuItem.Tag = "HGM9530"
        Me.HGM9530ToolStripMenuItem.Text = "HGM9530"
        '
        'HGM9540ToolStripMenuItem2
        '
        Me.HGM9540ToolStripMenuItem2.Name = "HGM9540ToolStripMenuItem2"
        Me.HGM9540ToolStripMenuItem2.Tag = "HGM9540"
        Me.HGM9540ToolStripMenuItem2.Text = "HGM9540"
        '
        'HGM9540ToolStripMenuItem1
        '
        Me.HGM9540ToolStripMenuItem1.Name = "HGM9540ToolStripMenuItem1"
        Me.HGM9540ToolStripMenuItem1.Tag = "HGM9540"
        Me.HGM9540ToolStripMenuItem1.Text = "HGM9540"
        '
        'HGM9540ToolStripMenuItem
        '
        Me.HGM9540ToolStripMenuItem.Name = "HGM9540ToolStripMenuItem"
        Me.HGM9540ToolStripMenuItem.Tag = "HGM9540"
        Me.HGM9540ToolStripMenuItem.Text = "HGM9540"
        '
        'HGM9560ToolStripMenuItem
        '
        Me.HGM9560ToolStripMenuItem.Name = "HGM9560ToolStripMenuItem"
        Me.HGM9560ToolStripMenuItem.Tag = "HGM9560"
        Me.HGM9560ToolStripMenuItem.Text = "HGM9560"
        '
        'HGM9560ToolStripMenuItem1
        '
        Me.HGM9560ToolStripMenuItem1.Name = "HGM9560ToolStripMenuItem1"
        Me.HGM9560ToolStripMenuItem1.Tag = "HGM9560"
        Me.HGM9560ToolStripMenuItem1.Text = "HGM9560"
        '
        'HGM9560MenuItem
        '
        Me.HGM9560MenuItem.Name = "HGM9560MenuItem"
        Me.HGM9560MenuItem.Tag = "HGM9560"
        Me.HGM9560MenuItem.Text = "HGM9560"
        '
        'HGM9580ToolStripMenuItem
        '
        Me.HGM9580ToolStripMenuItem.Name = "HGM9580ToolStripMenuItem"
        Me.HGM9580ToolStripMenuItem.Tag = "HGM9580"
        Me.HGM9580ToolStripMenuItem.Text = "HGM9580"
        '
        'HGM9580ToolStripMenuItem1
        '
        Me.HGM9580ToolStripMenuItem1.Name = "HGM9580ToolStripMenuItem1"
        Me.HGM9580ToolStripMenuItem1.Tag = "HGM9580"
        Me.HGM9580ToolStripMenuItem1.Text = "HGM9580"
        '
        'HGM9580MenuItem
        '
        Me.HGM9580MenuItem.Name = "HGM9580MenuItem"
        Me.HGM9580MenuItem.Tag = "HGM9580"
        Me.HGM9580MenuItem.Text = "HGM9580"
        '
        'HGM96XXToolStripMenuItem
        '
        Me.HGM96XXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9610ToolStripMenuItem, Me.HGM9620ToolStripMenuItem})
        Me.HGM96XXToolStripMenuItem.Name = "HGM96XXToolStripMenuItem"
        Me.HGM96XXToolStripMenuItem.Tag = "HGM96XX"
        Me.HGM96XXToolStripMenuItem.Text = "HGM96XX"
        '
        'HGM96XXToolStripMenuItem1
        '
        Me.HGM96XXToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9610ToolStripMenuItem1, Me.HGM9620ToolStripMenuItem1})
        Me.HGM96XXToolStripMenuItem1.Name = "HGM96XXToolStripMenuItem1"
        Me.HGM96XXToolStripMenuItem1.Tag = "HGM96XX"
        Me.HGM96XXToolStripMenuItem1.Text = "HGM96XX"
        '
        'HGM96XXToolStripMenuItem2
        '
        Me.HGM96XXToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9610MenuItem, Me.HGM9620MenuItem})
        Me.HGM96XXToolStripMenuItem2.Name = "HGM96XXToolStripMenuItem2"
        Me.HGM96XXToolStripMenuItem2.Tag = "HGM96XX"
        Me.HGM96XXToolStripMenuItem2.Text = "HGM96XX"
        '
        'HGM9610ToolStripMenuItem
        '
        Me.HGM9610ToolStripMenuItem.Name = "HGM9610ToolStripMenuItem"
        Me.HGM9610ToolStripMenuItem.Tag = "HGM9610"
        Me.HGM9610ToolStripMenuItem.Text = "HGM9610"
        '
        'HGM9610ToolStripMenuItem1
        '
        Me.HGM9610ToolStripMenuItem1.Name = "HGM9610ToolStripMenuItem1"
        Me.HGM9610ToolStripMenuItem1.Tag = "HGM9610"
        Me.HGM9610ToolStripMenuItem1.Text = "HGM9610"
        '
        'HGM9610MenuItem
        '
        Me.HGM9610MenuItem.Name = "HGM9610MenuItem"
        Me.HGM9610MenuItem.Tag = "HGM9610"
        Me.HGM9610MenuItem.Text = "HGM9610"
        '
        'HGM9620ToolStripMenuItem
        '
        Me.HGM9620ToolStripMenuItem.Name = "HGM9620ToolStripMenuItem"
        Me.HGM9620ToolStripMenuItem.Tag = "HGM9620"
        Me.HGM9620ToolStripMenuItem.Text = "HGM9620"
        '
        'HGM9620ToolStripMenuItem1
        '
        Me.HGM9620ToolStripMenuItem1.Name = "HGM9620ToolStripMenuItem1"
        Me.HGM9620ToolStripMenuItem1.Tag = "HGM9620"
        Me.HGM9620ToolStripMenuItem1.Text = "HGM9620"
        '
        'HGM9620MenuItem
        '
        Me.HGM9620MenuItem.Name = "HGM9620MenuItem"
        Me.HGM9620MenuItem.Tag = "HGM9620"
        Me.HGM9620MenuItem.Text = "HGM9620"
        '
        'HGM6110NNCCANToolStripMenuItem
        '
        Me.HGM6110NNCCANToolStripMenuItem.Name = "HGM6110NNCCANToolStripMenuItem"
        Me.HGM6110NNCCANToolStripMenuItem.Tag = "HGM6110N/NC"
        Me.HGM6110NNCCANToolStripMenuItem.Text = "HGM6110N/NC"
        '
        'HGM6110NToolStripMenuItem
        '
        Me.HGM6110NToolStripMenuItem.Name = "HGM6110NToolStripMenuItem"
        Me.HGM6110NToolStripMenuItem.Tag = "HGM6110N/NC"
        Me.HGM6110NToolStripMenuItem.Text = "HGM6110N/NC"
        '
        'HGM6120NNCCANToolStripMenuItem1
        '
        Me.HGM6120NNCCANToolStripMenuItem1.Name = "HGM6120NNCCANToolStripMenuItem1"
        Me.HGM6120NNCCANToolStripMenuItem1.Tag = "HGM6120N/NC"
        Me.HGM6120NNCCANToolStripMenuItem1.Text = "HGM6120N/NC"
        '
        'HGM6120NNCCANToolStripMenuItem
        '
        Me.HGM6120NNCCANToolStripMenuItem.Name = "HGM6120NNCCANToolStripMenuItem"
        Me.HGM6120NNCCANToolStripMenuItem.Tag = "HGM6120N/NC"
        Me.HGM6120NNCCANToolStripMenuItem.Text = "HGM6120N/NC"
        '
        'HGM6110NNC5ToolStripMenuItem
        '
        Me.HGM6110NNC5ToolStripMenuItem.Name = "HGM6110NNC5ToolStripMenuItem"
        Me.HGM6110NNC5ToolStripMenuItem.Tag = "HGM6110N/NC-5"
        Me.HGM6110NNC5ToolStripMenuItem.Text = "HGM6110N/NC-5"
        '
        'HGM6110NNC5ToolStripMenuItem1
        '
        Me.HGM6110NNC5ToolStripMenuItem1.Name = "HGM6110NNC5ToolStripMenuItem1"
        Me.HGM6110NNC5ToolStripMenuItem1.Tag = "HGM6110N/NC-5"
        Me.HGM6110NNC5ToolStripMenuItem1.Text = "HGM6110N/NC-5"
        '
        'HGM6120NNC5ToolStripMenuItem
        '
        Me.HGM6120NNC5ToolStripMenuItem.Name = "HGM6120NNC5ToolStripMenuItem"
        Me.HGM6120NNC5ToolStripMenuItem.Tag = "HGM6120N/NC-5"
        Me.HGM6120NNC5ToolStripMenuItem.Text = "HGM6120N/NC-5"
        '
        'HGM6120NNC5ToolStripMenuItem1
        '
        Me.HGM6120NNC5ToolStripMenuItem1.Name = "HGM6120NNC5ToolStripMenuItem1"
        Me.HGM6120NNC5ToolStripMenuItem1.Tag = "HGM6120N/NC-5"
        Me.HGM6120NNC5ToolStripMenuItem1.Text = "HGM6120N/NC-5"
        '
        'HGM6110CANToolStripMenuItem
        '
        Me.HGM6110CANToolStripMenuItem.Name = "HGM6110CANToolStripMenuItem"
        Me.HGM6110CANToolStripMenuItem.Tag = "HGM6110CAN"
        Me.HGM6110CANToolStripMenuItem.Text = "HGM6110CAN"
        '
        'HGM6110CANToolStripMenuItem1
        '
        Me.HGM6110CANToolStripMenuItem1.Name = "HGM6110CANToolStripMenuItem1"
        Me.HGM6110CANToolStripMenuItem1.Tag = "HGM6110CAN"
        Me.HGM6110CANToolStripMenuItem1.Text = "HGM6110CAN"
        '
        'HGM6120CANToolStripMenuItem
        '
        Me.HGM6120CANToolStripMenuItem.Name = "HGM6120CANToolStripMenuItem"
        Me.HGM6120CANToolStripMenuItem.Tag = "HGM6120CAN"
        Me.HGM6120CANToolStripMenuItem.Text = "HGM6120CAN"
        '
        'HGM6120CANToolStripMenuItem1
        '
        Me.HGM6120CANToolStripMenuItem1.Name = "HGM6120CANToolStripMenuItem1"
        Me.HGM6120CANToolStripMenuItem1.Tag = "HGM6120CAN"
        Me.HGM6120CANToolStripMenuItem1.Text = "HGM6120CAN"
        '
        'HGM6110NNCCAN4GToolStripMenuItem
        '
        Me.HGM6110NNCCAN4GToolStripMenuItem.Name = "HGM6110NNCCAN4GToolStripMenuItem"
        Me.HGM6110NNCCAN4GToolStripMenuItem.Tag = "HGM6110N/CAN-4G"
        Me.HGM6110NNCCAN4GToolStripMenuItem.Text = "HGM6110N/CAN-4G"
        '
        'HGM6110NNCCAN4GToolStripMenuItem1
        '
        Me.HGM6110NNCCAN4GToolStripMenuItem1.Name = "HGM6110NNCCAN4GToolStripMenuItem1"
        Me.HGM6110NNCCAN4GToolStripMenuItem1.Tag = "HGM6110N/CAN-4G"
        Me.HGM6110NNCCAN4GToolStripMenuItem1.Text = "HGM6110N/CAN-4G"
        '
        'HGM6120NNCCAN4GToolStripMenuItem
        '
        Me.HGM6120NNCCAN4GToolStripMenuItem.Name = "HGM6120NNCCAN4GToolStripMenuItem"
        Me.HGM6120NNCCAN4GToolStripMenuItem.Tag = "HGM6120N/CAN-4G"
        Me.HGM6120NNCCAN4GToolStripMenuItem.Text = "HGM6120N/CAN-4G"
        '
        'HGM6120NNCCAN4GToolStripMenuItem1
        '
        Me.HGM6120NNCCAN4GToolStripMenuItem1.Name = "HGM6120NNCCAN4GToolStripMenuItem1"
        Me.HGM6120NNCCAN4GToolStripMenuItem1.Tag = "HGM6120N/CAN-4G"
        Me.HGM6120NNCCAN4GToolStripMenuItem1.Text = "HGM6120N/CAN-4G"
        '
        'HGM6110LTToolStripMenuItem
        '
        Me.HGM6110LTToolStripMenuItem.Name = "HGM6110LTToolStripMenuItem"
        Me.HGM6110LTToolStripMenuItem.Tag = "HGM6110LT"
        Me.HGM6110LTToolStripMenuItem.Text = "HGM6110LT"
        '
        'HGM6110LTToolStripMenuItem1
        '
        Me.HGM6110LTToolStripMenuItem1.Name = "HGM6110LTToolStripMenuItem1"
        Me.HGM6110LTToolStripMenuItem1.Tag = "HGM6110LT"
        Me.HGM6110LTToolStripMenuItem1.Text = "HGM6110LT"
        '
        'HGM6120LTToolStripMenuItem
        '
        Me.HGM6120LTToolStripMenuItem.Name = "HGM6120LTToolStripMenuItem"
        Me.HGM6120LTToolStripMenuItem.Tag = "HGM6120LT"
        Me.HGM6120LTToolStripMenuItem.Text = "HGM6120LT"
        '
        'HGM6120LTToolStripMenuItem1
        '
        Me.HGM6120LTToolStripMenuItem1.Name = "HGM6120LTToolStripMenuItem1"
        Me.HGM6120LTToolStripMenuItem1.Tag = "HGM6120LT"
        Me.HGM6120LTToolStripMenuItem1.Text = "HGM6120LT"
        '
        'HGM6110ZToolStripMenuItem
        '
        Me.HGM6110ZToolStripMenuItem.Name = "HGM6110ZToolStripMenuItem"
        Me.HGM6110ZToolStripMenuItem.Tag = "HGM6110Z"
        Me.HGM6110ZToolStripMenuItem.Text = "HGM6110Z"
        '
        'HGM6110ZToolStripMenuItem1
        '
        Me.HGM6110ZToolStripMenuItem1.Name = "HGM6110ZToolStripMenuItem1"
        Me.HGM6110ZToolStripMenuItem1.Tag = "HGM6110Z"
        Me.HGM6110ZToolStripMenuItem1.Text = "HGM6110Z"
        '
        'HGM6120ZToolStripMenuItem
        '
        Me.HGM6120ZToolStripMenuItem.Name = "HGM6120ZToolStripMenuItem"
        Me.HGM6120ZToolStripMenuItem.Tag = "HGM6120Z"
        Me.HGM6120ZToolStripMenuItem.Text = "HGM6120Z"
        '
        'HGM6120ZToolStripMenuItem1
        '
        Me.HGM6120ZToolStripMenuItem1.Name = "HGM6120ZToolStripMenuItem1"
        Me.HGM6120ZToolStripMenuItem1.Tag = "HGM6120Z"
        Me.HGM6120ZToolStripMenuItem1.Text = "HGM6120Z"
        '
        'HGM410ToolStripMenuItem
        '
        Me.HGM410ToolStripMenuItem.Name = "HGM410ToolStripMenuItem"
        Me.HGM410ToolStripMenuItem.Tag = "HGM410N"
        Me.HGM410ToolStripMenuItem.Text = "HGM410N"
        '
        'HGM410NToolStripMenuItem
        '
        Me.HGM410NToolStripMenuItem.Name = "HGM410NToolStripMenuItem"
        Me.HGM410NToolStripMenuItem.Tag = "HGM410N"
        Me.HGM410NToolStripMenuItem.Text = "HGM410N"
        '
        'HGM420ToolStripMenuItem
        '
        Me.HGM420ToolStripMenuItem.Name = "HGM420ToolStripMenuItem"
        Me.HGM420ToolStripMenuItem.Tag = "HGM420N"
        Me.HGM420ToolStripMenuItem.Text = "HGM420N"
        '
        'HGM420NToolStripMenuItem
        '
        Me.HGM420NToolStripMenuItem.Name = "HGM420NToolStripMenuItem"
        Me.HGM420NToolStripMenuItem.Tag = "HGM420N"
        Me.HGM420NToolStripMenuItem.Text = "HGM420N"
        '
        'HGMToolStripMenuItem1
        '
        Me.HGMToolStripMenuItem1.Name = "HGMToolStripMenuItem1"
        Me.HGMToolStripMenuItem1.Tag = "HGM4010N/NC/CAN"
        Me.HGMToolStripMenuItem1.Text = "HGM4010N/NC/CAN"
        '
        'HGM4010NToolStripMenuItem
        '
        Me.HGM4010NToolStripMenuItem.Name = "HGM4010NToolStripMenuItem"
        Me.HGM4010NToolStripMenuItem.Tag = "HGM4010N/NC/CAN"
        Me.HGM4010NToolStripMenuItem.Text = "HGM4010N/NC/CAN"
        '
        'HGM4020NToolStripMenuItem
        '
        Me.HGM4020NToolStripMenuItem.Name = "HGM4020NToolStripMenuItem"
        Me.HGM4020NToolStripMenuItem.Tag = "HGM4020N/NC/CAN"
        Me.HGM4020NToolStripMenuItem.Text = "HGM4020N/NC/CAN"
        '
        'HGM4020NToolStripMenuItem1
        '
        Me.HGM4020NToolStripMenuItem1.Name = "HGM4020NToolStripMenuItem1"
        Me.HGM4020NToolStripMenuItem1.Tag = "HGM4020N/NC/CAN"
        Me.HGM4020NToolStripMenuItem1.Text = "HGM4020N/NC/CAN"
        '
        'HGM4010NNCCAN5ToolStripMenuItem
        '
        Me.HGM4010NNCCAN5ToolStripMenuItem.Name = "HGM4010NNCCAN5ToolStripMenuItem"
        Me.HGM4010NNCCAN5ToolStripMenuItem.Tag = "HGM4010N/NC-5"
        Me.HGM4010NNCCAN5ToolStripMenuItem.Text = "HGM4010N/NC-5"
        '
        'HGM4010NNC5ToolStripMenuItem
        '
        Me.HGM4010NNC5ToolStripMenuItem.Name = "HGM4010NNC5ToolStripMenuItem"
        Me.HGM4010NNC5ToolStripMenuItem.Tag = "HGM4010N/NC-5"
        Me.HGM4010NNC5ToolStripMenuItem.Text = "HGM4010N/NC-5"
        '
        'HGM4020NNCCAN5ToolStripMenuItem
        '
        Me.HGM4020NNCCAN5ToolStripMenuItem.Name = "HGM4020NNCCAN5ToolStripMenuItem"
        Me.HGM4020NNCCAN5ToolStripMenuItem.Tag = "HGM4020N/NC-5"
        Me.HGM4020NNCCAN5ToolStripMenuItem.Text = "HGM4020N/NC-5"
        '
        'HGM4020NNC5ToolStripMenuItem
        '
        Me.HGM4020NNC5ToolStripMenuItem.Name = "HGM4020NNC5ToolStripMenuItem"
        Me.HGM4020NNC5ToolStripMenuItem.Tag = "HGM4020N/NC-5"
        Me.HGM4020NNC5ToolStripMenuItem.Text = "HGM4020N/NC-5"
        '
        'HGM4010NDCToolStripMenuItem
        '
        Me.HGM4010NDCToolStripMenuItem.Name = "HGM4010NDCToolStripMenuItem"
        Me.HGM4010NDCToolStripMenuItem.Tag = "HGM4010N-DC"
        Me.HGM4010NDCToolStripMenuItem.Text = "HGM4010N-DC"
        '
        'HGM4010NDCToolStripMenuItem1
        '
        Me.HGM4010NDCToolStripMenuItem1.Name = "HGM4010NDCToolStripMenuItem1"
        Me.HGM4010NDCToolStripMenuItem1.Tag = "HGM4010N-DC"
        Me.HGM4010NDCToolStripMenuItem1.Text = "HGM4010N-DC"
        '
        'HGM4100LTToolStripMenuItem
        '
        Me.HGM4100LTToolStripMenuItem.Name = "HGM4100LTToolStripMenuItem"
        Me.HGM4100LTToolStripMenuItem.Tag = "HGM4100LT"
        Me.HGM4100LTToolStripMenuItem.Text = "HGM4100LT"
        '
        'HGM4100LTToolStripMenuItem1
        '
        Me.HGM4100LTToolStripMenuItem1.Name = "HGM4100LTToolStripMenuItem1"
        Me.HGM4100LTToolStripMenuItem1.Tag = "HGM4100LT"
        Me.HGM4100LTToolStripMenuItem1.Text = "HGM4100LT"
        '
        'HGM4100ZToolStripMenuItem
        '
        Me.HGM4100ZToolStripMenuItem.Name = "HGM4100ZToolStripMenuItem"
        Me.HGM4100ZToolStripMenuItem.Tag = "HGM4100Z"
        Me.HGM4100ZToolStripMenuItem.Text = "HGM4100Z"
        '
        'HGM4100ZToolStripMenuItem1
        '
        Me.HGM4100ZToolStripMenuItem1.Name = "HGM4100ZToolStripMenuItem1"
        Me.HGM4100ZToolStripMenuItem1.Tag = "HGM4100Z"
        Me.HGM4100ZToolStripMenuItem1.Text = "HGM4100Z"
        '
        'HGM1790NToolStripMenuItem
        '
        Me.HGM1790NToolStripMenuItem.Name = "HGM1790NToolStripMenuItem"
        Me.HGM1790NToolStripMenuItem.Tag = "HGM1790N"
        Me.HGM1790NToolStripMenuItem.Text = "HGM1790N"
        '
        'HGM1790NToolStripMenuItem1
        '
        Me.HGM1790NToolStripMenuItem1.Name = "HGM1790NToolStripMenuItem1"
        Me.HGM1790NToolStripMenuItem1.Tag = "HGM1790N"
        Me.HGM1790NToolStripMenuItem1.Text = "HGM1790N"
        '
        'HGM1790CANToolStripMenuItem
        '
        Me.HGM1790CANToolStripMenuItem.Name = "HGM1790CANToolStripMenuItem"
        Me.HGM1790CANToolStripMenuItem.Tag = "HGM1790CAN"
        Me.HGM1790CANToolStripMenuItem.Text = "HGM1790CAN"
        '
        'HGM1790CANToolStripMenuItem1
        '
        Me.HGM1790CANToolStripMenuItem1.Name = "HGM1790CANToolStripMenuItem1"
        Me.HGM1790CANToolStripMenuItem1.Tag = "HGM1790CAN"
        Me.HGM1790CANToolStripMenuItem1.Text = "HGM1790CAN"
        '
        'HGM1791ToolStripMenuItem
        '
        Me.HGM1791ToolStripMenuItem.Name = "HGM1791ToolStripMenuItem"
        Me.HGM1791ToolStripMenuItem.Tag = "HGM1791/HGM1791CAN"
        Me.HGM1791ToolStripMenuItem.Text = "HGM1791/HGM1791CAN"
        '
        'HGM1791ToolStripMenuItem1
        '
        Me.HGM1791ToolStripMenuItem1.Name = "HGM1791ToolStripMenuItem1"
        Me.HGM1791ToolStripMenuItem1.Tag = "HGM1791/HGM1791CAN"
        Me.HGM1791ToolStripMenuItem1.Text = "HGM1791/HGM1791CAN"
        '
        'HGM1791LTToolStripMenuItem
        '
        Me.HGM1791LTToolStripMenuItem.Name = "HGM1791LTToolStripMenuItem"
        Me.HGM1791LTToolStripMenuItem.Tag = "HGM1791LT/HGM1791LT-CAN"
        Me.HGM1791LTToolStripMenuItem.Text = "HGM1791LT/HGM1791LT-CAN"
        '
        'HGM1791LTToolStripMenuItem1
        '
        Me.HGM1791LTToolStripMenuItem1.Name = "HGM1791LTToolStripMenuItem1"
        Me.HGM1791LTToolStripMenuItem1.Tag = "HGM1791LT/HGM1791LT-CAN"
        Me.HGM1791LTToolStripMenuItem1.Text = "HGM1791LT/HGM1791LT-CAN"
        '
        'HGM7110NToolStripMenuItem
        '
        Me.HGM7110NToolStripMenuItem.Name = "HGM7110NToolStripMenuItem"
        Me.HGM7110NToolStripMenuItem.Tag = "HGM7110N"
        Me.HGM7110NToolStripMenuItem.Text = "HGM7110N"
        '
        'HGM7110NToolStripMenuItem1
        '
        Me.HGM7110NToolStripMenuItem1.Name = "HGM7110NToolStripMenuItem1"
        Me.HGM7110NToolStripMenuItem1.Tag = "HGM7110N"
        Me.HGM7110NToolStripMenuItem1.Text = "HGM7110N"
        '
        'HGM7120NToolStripMenuItem
        '
        Me.HGM7120NToolStripMenuItem.Name = "HGM7120NToolStripMenuItem"
        Me.HGM7120NToolStripMenuItem.Tag = "HGM7120N"
        Me.HGM7120NToolStripMenuItem.Text = "HGM7120N"
        '
        'HGM7120NToolStripMenuItem1
        '
        Me.HGM7120NToolStripMenuItem1.Name = "HGM7120NToolStripMenuItem1"
        Me.HGM7120NToolStripMenuItem1.Tag = "HGM7120N"
        Me.HGM7120NToolStripMenuItem1.Text = "HGM7120N"
        '
        'HGM7220NToolStripMenuItem
        '
        Me.HGM7220NToolStripMenuItem.Name = "HGM7220NToolStripMenuItem"
        Me.HGM7220NToolStripMenuItem.Tag = "HGM7220N"
        Me.HGM7220NToolStripMenuItem.Text = "HGM7220N"
        '
        'HGM7220NToolStripMenuItem1
        '
        Me.HGM7220NToolStripMenuItem1.Name = "HGM7220NToolStripMenuItem1"
        Me.HGM7220NToolStripMenuItem1.Tag = "HGM7220N"
        Me.HGM7220NToolStripMenuItem1.Text = "HGM7220N"
        '
        'HGM7220SToolStripMenuItem
        '
        Me.HGM7220SToolStripMenuItem.Name = "HGM7220SToolStripMenuItem"
        Me.HGM7220SToolStripMenuItem.Tag = "HGM7220S"
        Me.HGM7220SToolStripMenuItem.Text = "HGM7220S"
        '
        'HGM7220SToolStripMenuItem1
        '
        Me.HGM7220SToolStripMenuItem1.Name = "HGM7220SToolStripMenuItem1"
        Me.HGM7220SToolStripMenuItem1.Tag = "HGM7220S"
        Me.HGM7220SToolStripMenuItem1.Text = "HGM7220S"
        '
        'HGM9410NToolStripMenuItem
        '
        Me.HGM9410NToolStripMenuItem.Name = "HGM9410NToolStripMenuItem"
        Me.HGM9410NToolStripMenuItem.Tag = "HGM9410N/LT"
        Me.HGM9410NToolStripMenuItem.Text = "HGM9410N/LT"
        '
        'HGM9410NToolStripMenuItem1
        '
        Me.HGM9410NToolStripMenuItem1.Name = "HGM9410NToolStripMenuItem1"
        Me.HGM9410NToolStripMenuItem1.Tag = "HGM9410N/LT"
        Me.HGM9410NToolStripMenuItem1.Text = "HGM9410N/LT"
        '
        'HGM9420NToolStripMenuItem
        '
        Me.HGM9420NToolStripMenuItem.Name = "HGM9420NToolStripMenuItem"
        Me.HGM9420NToolStripMenuItem.Tag = "HGM9420N/LT"
        Me.HGM9420NToolStripMenuItem.Text = "HGM9420N/LT"
        '
        'HGM9420NToolStripMenuItem1
        '
        Me.HGM9420NToolStripMenuItem1.Name = "HGM9420NToolStripMenuItem1"
        Me.HGM9420NToolStripMenuItem1.Tag = "HGM9420N/LT"
        Me.HGM9420NToolStripMenuItem1.Text = "HGM9420N/LT"
        '
        'HGM9510NToolStripMenuItem
        '
        Me.HGM9510NToolStripMenuItem.Name = "HGM9510NToolStripMenuItem"
        Me.HGM9510NToolStripMenuItem.Tag = "HGM9510N/HV"
        Me.HGM9510NToolStripMenuItem.Text = "HGM9510N/HV"
        '
        'HGM9510NToolStripMenuItem1
        '
        Me.HGM9510NToolStripMenuItem1.Name = "HGM9510NToolStripMenuItem1"
        Me.HGM9510NToolStripMenuItem1.Tag = "HGM9510N/HV"
        Me.HGM9510NToolStripMenuItem1.Text = "HGM9510N/HV"
        '
        'HGM9520NToolStripMenuItem
        '
        Me.HGM9520NToolStripMenuItem.Name = "HGM9520NToolStripMenuItem"
        Me.HGM9520NToolStripMenuItem.Tag = "HGM9520N/HV"
        Me.HGM9520NToolStripMenuItem.Text = "HGM9520N/HV"
        '
        'HGM9520NToolStripMenuItem1
        '
        Me.HGM9520NToolStripMenuItem1.Name = "HGM9520NToolStripMenuItem1"
        Me.HGM9520NToolStripMenuItem1.Tag = "HGM9520N/HV"
        Me.HGM9520NToolStripMenuItem1.Text = "HGM9520N/HV"
        '
        'HGM9510NCHPToolStripMenuItem
        '
        Me.HGM9510NCHPToolStripMenuItem.Name = "HGM9510NCHPToolStripMenuItem"
        Me.HGM9510NCHPToolStripMenuItem.Tag = "HGM9510N-CHP"
        Me.HGM9510NCHPToolStripMenuItem.Text = "HGM9510N-CHP"
        '
        'HGM9510NCHPToolStripMenuItem1
        '
        Me.HGM9510NCHPToolStripMenuItem1.Name = "HGM9510NCHPToolStripMenuItem1"
        Me.HGM9510NCHPToolStripMenuItem1.Tag = "HGM9510N-CHP"
        Me.HGM9510NCHPToolStripMenuItem1.Text = "HGM9510N-CHP"
        '
        'HGM9520NCHPToolStripMenuItem
        '
        Me.HGM9520NCHPToolStripMenuItem.Name = "HGM9520NCHPToolStripMenuItem"
        Me.HGM9520NCHPToolStripMenuItem.Tag = "HGM9520N-CHP"
        Me.HGM9520NCHPToolStripMenuItem.Text = "HGM9520N-CHP"
        '
        'HGM9520NCHPToolStripMenuItem1
        '
        Me.HGM9520NCHPToolStripMenuItem1.Name = "HGM9520NCHPToolStripMenuItem1"
        Me.HGM9520NCHPToolStripMenuItem1.Tag = "HGM9520N-CHP"
        Me.HGM9520NCHPToolStripMenuItem1.Text = "HGM9520N-CHP"
        '
        'HGM9530NToolStripMenuItem
        '
        Me.HGM9530NToolStripMenuItem.Name = "HGM9530NToolStripMenuItem"
        Me.HGM9530NToolStripMenuItem.Tag = "HGM9530N/HMB9700"
        Me.HGM9530NToolStripMenuItem.Text = "HGM9530N/HMB9700"
        '
        'HGM9530NToolStripMenuItem1
        '
        Me.HGM9530NToolStripMenuItem1.Name = "HGM9530NToolStripMenuItem1"
        Me.HGM9530NToolStripMenuItem1.Tag = "HGM9530N/HMB9700"
        Me.HGM9530NToolStripMenuItem1.Text = "HGM9530N/HMB9700"
        '
        'HGM98XXNToolStripMenuItem
        '
        Me.HGM98XXNToolStripMenuItem.Name = "HGM98XXNToolStripMenuItem"
        Me.HGM98XXNToolStripMenuItem.Tag = "HPC9800"
        Me.HGM98XXNToolStripMenuItem.Text = "HPC9800"
        '
        'HGMToolStripMenuItem2
        '
        Me.HGMToolStripMenuItem2.Name = "HGMToolStripMenuItem2"
        Me.HGMToolStripMenuItem2.Tag = "HPC9800"
        Me.HGMToolStripMenuItem2.Text = "HPC9800"
        '
        'HGM9700TSM1
        '
        Me.HGM9700TSM1.Name = "HGM9700TSM1"
        Me.HGM9700TSM1.Tag = "HGM9700"
        Me.HGM9700TSM1.Text = "HGM9700"
        '
        'HGM9700TSM2
        '
        Me.HGM9700TSM2.Name = "HGM9700TSM2"
        Me.HGM9700TSM2.Tag = "HGM9700"
        Me.HGM9700TSM2.Text = "HGM9700"
        '
        'HGM8510TSM1
        '
        Me.HGM8510TSM1.Name = "HGM8510TSM1"
        Me.HGM8510TSM1.Tag = "HGM8510-M"
        Me.HGM8510TSM1.Text = "HGM8510"
        '
        'HGM8510TSM2
        '
        Me.HGM8510TSM2.Name = "HGM8510TSM2"
        Me.HGM8510TSM2.Tag = "HGM8510-M"
        Me.HGM8510TSM2.Text = "HGM8510"
        '
        'HGMS61ToolStripMenuItem
        '
        Me.HGMS61ToolStripMenuItem.Name = "HGMS61ToolStripMenuItem"
        Me.HGMS61ToolStripMenuItem.Tag = "HGMS61"
        Me.HGMS61ToolStripMenuItem.Text = "HGMS61"
        '
        'HGMS61ToolStripMenuItem1
        '
        Me.HGMS61ToolStripMenuItem1.Name = "HGMS61ToolStripMenuItem1"
        Me.HGMS61ToolStripMenuItem1.Tag = "HGMS61"
        Me.HGMS61ToolStripMenuItem1.Text = "HGMS61"
        '
        'HGMS62ToolStripMenuItem
        '
        Me.HGMS62ToolStripMenuItem.Name = "HGMS62ToolStripMenuItem"
        Me.HGMS62ToolStripMenuItem.Tag = "HGMS62"
        Me.HGMS62ToolStripMenuItem.Text = "HGMS62"
        '
        'HGMS62ToolStripMenuItem1
        '
        Me.HGMS62ToolStripMenuItem1.Name = "HGMS62ToolStripMenuItem1"
        Me.HGMS62ToolStripMenuItem1.Tag = "HGMS62"
        Me.HGMS62ToolStripMenuItem1.Text = "HGMS62"
        '
        'EP4300ToolStripMenuItem
        '
        Me.EP4300ToolStripMenuItem.Name = "EP4300ToolStripMenuItem"
        Me.EP4300ToolStripMenuItem.Tag = "EP4300"
        Me.EP4300ToolStripMenuItem.Text = "EP4300"
        '
        'EP4300ToolStripMenuItem1
        '
        Me.EP4300ToolStripMenuItem1.Name = "EP4300ToolStripMenuItem1"
        Me.EP4300ToolStripMenuItem1.Tag = "EP4300"
        Me.EP4300ToolStripMenuItem1.Text = "EP4300"
        '
        'EP4301ToolStripMenuItem
        '
        Me.EP4301ToolStripMenuItem.Name = "EP4301ToolStripMenuItem"
        Me.EP4301ToolStripMenuItem.Tag = "EP4301"
        Me.EP4301ToolStripMenuItem.Text = "EP4301"
        '
        'Ep4301ToolStripMenuItem1
        '
        Me.Ep4301ToolStripMenuItem1.Name = "Ep4301ToolStripMenuItem1"
        Me.Ep4301ToolStripMenuItem1.Tag = "EP4301"
        Me.Ep4301ToolStripMenuItem1.Text = "EP4301"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Tag = "HGM3020"
        Me.ToolStripMenuItem13.Text = "HGM3020"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Tag = "HGM3020"
        Me.ToolStripMenuItem14.Text = "HGM3020"
        '
        'DALLETORSWTToolStripMenuItem
        '
        Me.DALLETORSWTToolStripMenuItem.Name = "DALLETORSWTToolStripMenuItem"
        Me.DALLETORSWTToolStripMenuItem.Tag = "DALLETOR-SWT"
        Me.DALLETORSWTToolStripMenuItem.Text = "DALLETOR-SWT"
        '
        'DALLETORSWTToolStripMenuItem1
        '
        Me.DALLETORSWTToolStripMenuItem1.Name = "DALLETORSWTToolStripMenuItem1"
        Me.DALLETORSWTToolStripMenuItem1.Tag = "DALLETOR-SWT"
        Me.DALLETORSWTToolStripMenuItem1.Text = "DALLETOR-SWT"
        '
        'HES7120PVToolStripMenuItem
        '
        Me.HES7120PVToolStripMenuItem.Name = "HES7120PVToolStripMenuItem"
        Me.HES7120PVToolStripMenuItem.Tag = "HES7120-PV"
        Me.HES7120PVToolStripMenuItem.Text = "HES7120-PV"
        '
        'HES7120PVToolStripMenuItem1
        '
        Me.HES7120PVToolStripMenuItem1.Name = "HES7120PVToolStripMenuItem1"
        Me.HES7120PVToolStripMenuItem1.Tag = "HES7120-PV"
        Me.HES7120PVToolStripMenuItem1.Text = "HES7120-PV"
        '
        'HES9510ToolStripMenuItem
        '
        Me.HES9510ToolStripMenuItem.Name = "HES9510ToolStripMenuItem"
        Me.HES9510ToolStripMenuItem.Tag = "HES9510"
        Me.HES9510ToolStripMenuItem.Text = "HES9510"
        '
        'HES9510ToolStripMenuItem1
        '
        Me.HES9510ToolStripMenuItem1.Name = "HES9510ToolStripMenuItem1"
        Me.HES9510ToolStripMenuItem1.Tag = "HES9510"
        Me.HES9510ToolStripMenuItem1.Text = "HES9510"
        '
        'HES9570ToolStripMenuItem
        '
        Me.HES9570ToolStripMenuItem.Name = "HES9570ToolStripMenuItem"
        Me.HES9570ToolStripMenuItem.Tag = "HES9570"
        Me.HES9570ToolStripMenuItem.Text = "HES9570"
        '
        'HES9570ToolStripMenuItem1
        '
        Me.HES9570ToolStripMenuItem1.Name = "HES9570ToolStripMenuItem1"
        Me.HES9570ToolStripMenuItem1.Tag = "HES9570"
        Me.HES9570ToolStripMenuItem1.Text = "HES9570"
        '
        'HMU89570ToolStripMenuItem
        '
        Me.HMU89570ToolStripMenuItem.Name = "HMU89570ToolStripMenuItem"
        Me.HMU89570ToolStripMenuItem.Tag = "HMU8-9570"
        Me.HMU89570ToolStripMenuItem.Text = "HMU8-9570"
        '
        'HUM89570ToolStripMenuItem
        '
        Me.HUM89570ToolStripMenuItem.Name = "HUM89570ToolStripMenuItem"
        Me.HUM89570ToolStripMenuItem.Tag = "HMU8-9570"
        Me.HUM89570ToolStripMenuItem.Text = "HMU8-9570"
        '
        'TSMPCC95
        '
        Me.TSMPCC95.Name = "TSMPCC95"
        Me.TSMPCC95.Tag = "PCC95"
        Me.TSMPCC95.Text = "PCC95"
        '
        'TSMPCC95_1
        '
        Me.TSMPCC95_1.Name = "TSMPCC95_1"
        Me.TSMPCC95_1.Tag = "PCC95"
        Me.TSMPCC95_1.Text = "PCC95"
        '
        'HGM6110NNCCANToolStripMenuItem1
        '
        Me.HGM6110NNCCANToolStripMenuItem1.Name = "HGM6110NNCCANToolStripMenuItem1"
        Me.HGM6110NNCCANToolStripMenuItem1.Tag = "HGM6110N/NC"
        Me.HGM6110NNCCANToolStripMenuItem1.Text = "HGM6110N/NC/CAN"
        '
        'HGM6120NNCCANToolStripMenuItem2
        '
        Me.HGM6120NNCCANToolStripMenuItem2.Name = "HGM6120NNCCANToolStripMenuItem2"
        Me.HGM6120NNCCANToolStripMenuItem2.Tag = "HGM6120N/NC"
        Me.HGM6120NNCCANToolStripMenuItem2.Text = "HGM6120N/NC/CAN"
        '
        'HGM61XXNToolStripMenuItem
        '
        Me.HGM61XXNToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM6110NNCCANToolStripMenuItem, Me.HGM6120NNCCANToolStripMenuItem1, Me.HGM6110NNC5ToolStripMenuItem, Me.HGM6120NNC5ToolStripMenuItem, Me.HGM6110CANToolStripMenuItem, Me.HGM6120CANToolStripMenuItem, Me.HGM6110NNCCAN4GToolStripMenuItem, Me.HGM6120NNCCAN4GToolStripMenuItem})
        Me.HGM61XXNToolStripMenuItem.Name = "HGM61XXNToolStripMenuItem"
        Me.HGM61XXNToolStripMenuItem.Text = "HGM61XXN"
        '
        'HGM6100NToolStripMenuItem
        '
        Me.HGM6100NToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM6110NToolStripMenuItem, Me.HGM6120NNCCANToolStripMenuItem, Me.HGM6110NNC5ToolStripMenuItem1, Me.HGM6120NNC5ToolStripMenuItem1, Me.HGM6110CANToolStripMenuItem1, Me.HGM6120CANToolStripMenuItem1, Me.HGM6110NNCCAN4GToolStripMenuItem1, Me.HGM6120NNCCAN4GToolStripMenuItem1})
        Me.HGM6100NToolStripMenuItem.Name = "HGM6100NToolStripMenuItem"
        Me.HGM6100NToolStripMenuItem.Text = "HGM61XXN"
        '
        'HGM61XXLTToolStripMenuItem
        '
        Me.HGM61XXLTToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM6110LTToolStripMenuItem, Me.HGM6120LTToolStripMenuItem})
        Me.HGM61XXLTToolStripMenuItem.Name = "HGM61XXLTToolStripMenuItem"
        Me.HGM61XXLTToolStripMenuItem.Text = "HGM61XXLT"
        '
        'HGM61XXLTToolStripMenuItem2
        '
        Me.HGM61XXLTToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM6110LTToolStripMenuItem1, Me.HGM6120LTToolStripMenuItem1})
        Me.HGM61XXLTToolStripMenuItem2.Name = "HGM61XXLTToolStripMenuItem2"
        Me.HGM61XXLTToolStripMenuItem2.Text = "HGM61XXLT"
        '
        'HGM6100ZToolStripMenuItem
        '
        Me.HGM6100ZToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM6110ZToolStripMenuItem, Me.HGM6120ZToolStripMenuItem})
        Me.HGM6100ZToolStripMenuItem.Name = "HGM6100ZToolStripMenuItem"
        Me.HGM6100ZToolStripMenuItem.Text = "HGM61XXZ"
        '
        'HGM6100ZToolStripMenuItem1
        '
        Me.HGM6100ZToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM6110ZToolStripMenuItem1, Me.HGM6120ZToolStripMenuItem1})
        Me.HGM6100ZToolStripMenuItem1.Name = "HGM6100ZToolStripMenuItem1"
        Me.HGM6100ZToolStripMenuItem1.Text = "HGM61XXZ"
        '
        'HGMToolStripMenuItem
        '
        Me.HGMToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM410ToolStripMenuItem, Me.HGM420ToolStripMenuItem})
        Me.HGMToolStripMenuItem.Name = "HGMToolStripMenuItem"
        Me.HGMToolStripMenuItem.Text = "HGM4XXN"
        '
        'HGToolStripMenuItem
        '
        Me.HGToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM410NToolStripMenuItem, Me.HGM420NToolStripMenuItem})
        Me.HGToolStripMenuItem.Name = "HGToolStripMenuItem"
        Me.HGToolStripMenuItem.Text = "HGM4XXN"
        '
        'HGM4000NToolStripMenuItem
        '
        Me.HGM4000NToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGMToolStripMenuItem1, Me.HGM4020NToolStripMenuItem, Me.HGM4010NNCCAN5ToolStripMenuItem, Me.HGM4020NNCCAN5ToolStripMenuItem, Me.HGM4010NDCToolStripMenuItem})
        Me.HGM4000NToolStripMenuItem.Name = "HGM4000NToolStripMenuItem"
        Me.HGM4000NToolStripMenuItem.Text = "HGM40XXN"
        '
        'HGM4000NToolStripMenuItem1
        '
        Me.HGM4000NToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM4010NToolStripMenuItem, Me.HGM4020NToolStripMenuItem1, Me.HGM4010NNC5ToolStripMenuItem, Me.HGM4020NNC5ToolStripMenuItem, Me.HGM4010NDCToolStripMenuItem1})
        Me.HGM4000NToolStripMenuItem1.Name = "HGM4000NToolStripMenuItem1"
        Me.HGM4000NToolStripMenuItem1.Text = "HGM40XXN"
        '
        'HGM71XXNToolStripMenuItem
        '
        Me.HGM71XXNToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM7110NToolStripMenuItem, Me.HGM7120NToolStripMenuItem})
        Me.HGM71XXNToolStripMenuItem.Name = "HGM71XXNToolStripMenuItem"
        Me.HGM71XXNToolStripMenuItem.Text = "HGM71XXN"
        '
        'HGM71XXNToolStripMenuItem1
        '
        Me.HGM71XXNToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM7110NToolStripMenuItem1, Me.HGM7120NToolStripMenuItem1})
        Me.HGM71XXNToolStripMenuItem1.Name = "HGM71XXNToolStripMenuItem1"
        Me.HGM71XXNToolStripMenuItem1.Text = "HGM71XXN"
        '
        'HGM94XXNToolStripMenuItem
        '
        Me.HGM94XXNToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9410NToolStripMenuItem, Me.HGM9420NToolStripMenuItem})
        Me.HGM94XXNToolStripMenuItem.Name = "HGM94XXNToolStripMenuItem"
        Me.HGM94XXNToolStripMenuItem.Text = "HGM94XXN/LT"
        '
        'HGM94XXNToolStripMenuItem1
        '
        Me.HGM94XXNToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM9410NToolStripMenuItem1, Me.HGM9420NToolStripMenuItem1})
        Me.HGM94XXNToolStripMenuItem1.Name = "HGM94XXNToolStripMenuItem1"
        Me.HGM94XXNToolStripMenuItem1.Text = "HGM94XXN/LT"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HES9570ToolStripMenuItem, Me.HMU89570ToolStripMenuItem})
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Text = "HES9570/HMU8-9570"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HES9570ToolStripMenuItem1, Me.HUM89570ToolStripMenuItem})
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Text = "HES9570/HMU8-9570"
        '
        'HGM4XXToolStripMenuItem
        '
        Me.HGM4XXToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM410ToolStripMenuItem1, Me.HGM420ToolStripMenuItem1})
        Me.HGM4XXToolStripMenuItem.Name = "HGM4XXToolStripMenuItem"
        Me.HGM4XXToolStripMenuItem.Text = "HGM4XXN"
        '
        'HGM410ToolStripMenuItem1
        '
        Me.HGM410ToolStripMenuItem1.Name = "HGM410ToolStripMenuItem1"
        Me.HGM410ToolStripMenuItem1.Tag = "HGM410N"
        Me.HGM410ToolStripMenuItem1.Text = "HGM410N"
        '
        'HGM420ToolStripMenuItem1
        '
        Me.HGM420ToolStripMenuItem1.Name = "HGM420ToolStripMenuItem1"
        Me.HGM420ToolStripMenuItem1.Tag = "HGM420N"
        Me.HGM420ToolStripMenuItem1.Text = "HGM420N"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        '
        '模块MToolStripMenuItem
        '
        Me.模块MToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.HGM92XXToolStripMenuItem2, Me.HGM93XXToolStripMenuItem2, Me.HGM94XXToolStripMenuItem2, Me.HGM95XXToolStripMenuItem2, Me.HGM96XXToolStripMenuItem2, Me.HGM6100NToolStripMenuItem, Me.HGM61XXLTToolStripMenuItem2, Me.HGM6100ZToolStripMenuItem1, Me.HGToolStripMenuItem, Me.HGM4000NToolStripMenuItem1, Me.HGM4100LTToolStripMenuItem1, Me.HGM4100ZToolStripMenuItem1, Me.HGM1790NToolStripMenuItem1, Me.HGM1790CANToolStripMenuItem1, Me.HGM1791ToolStripMenuItem1, Me.HGM1791LTToolStripMenuItem1, Me.HGM71XXNToolStripMenuItem1, Me.HGM7220NToolStripMenuItem1, Me.HGM7220SToolStripMenuItem1, Me.HGM94XXNToolStripMenuItem1, Me.HGM9510NToolStripMenuItem1, Me.HGM9520NToolStripMenuItem1, Me.HGM9510NCHPToolStripMenuItem1, Me.HGM9520NCHPToolStripMenuItem1, Me.HGM9530NToolStripMenuItem1, Me.HGMToolStripMenuItem2, Me.HGM9700TSM2, Me.HGM8510TSM2, Me.HGMS61ToolStripMenuItem1, Me.HGMS62ToolStripMenuItem1, Me.EP4300ToolStripMenuItem1, Me.Ep4301ToolStripMenuItem1, Me.ToolStripMenuItem14, Me.DALLETORSWTToolStripMenuItem1, Me.ToolStripSeparator5, Me.HES7120PVToolStripMenuItem1, Me.HES9510ToolStripMenuItem1, Me.ToolStripMenuItem4, Me.ToolStripSeparator9, Me.TSMPCC95_1})
        Me.模块MToolStripMenuItem.Name = "模块MToolStripMenuItem"
        Me.模块MToolStripMenuItem.Text = "模块(&M)"
        '
        '连接EToolStripMenuItem
        '
        Me.连接EToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.端口UToolStripMenuItem, Me.波特率ToolStripMenuItem, Me.停止位ToolStripMenuItem, Me.ToolStripMenuItem2, Me.toolStripSeparator13, Me.读取配置RToolStripMenuItem, Me.写入配置WToolStripMenuItem})
        Me.连接EToolStripMenuItem.Name = "连接EToolStripMenuItem"
        Me.连接EToolStripMenuItem.Text = "连接(&E)"
        '
        '端口UToolStripMenuItem
        '
        Me.端口UToolStripMenuItem.Name = "端口UToolStripMenuItem"
        Me.端口UToolStripMenuItem.Text = "端口(&U)"
        '
        '波特率ToolStripMenuItem
        '
        Me.波特率ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BpsToolStripMenuItem, Me.BpsToolStripMenuItem1, Me.BpsToolStripMenuItem2, Me.BpsToolStripMenuItem3, Me.BpsToolStripMenuItem4})
        Me.波特率ToolStripMenuItem.Name = "波特率ToolStripMenuItem"
        Me.波特率ToolStripMenuItem.Text = "波特率"
        '
        'BpsToolStripMenuItem
        '
        Me.BpsToolStripMenuItem.Name = "BpsToolStripMenuItem"
        Me.BpsToolStripMenuItem.Text = "2400bps"
        '
        'BpsToolStripMenuItem1
        '
        Me.BpsToolStripMenuItem1.Name = "BpsToolStripMenuItem1"
        Me.BpsToolStripMenuItem1.Text = "4800bps"
        '
        'BpsToolStripMenuItem2
        '
        Me.BpsToolStripMenuItem2.Checked = True
        Me.BpsToolStripMenuItem2.Name = "BpsToolStripMenuItem2"
        Me.BpsToolStripMenuItem2.Text = "9600bps"
        '
        'BpsToolStripMenuItem3
        '
        Me.BpsToolStripMenuItem3.Name = "BpsToolStripMenuItem3"
        Me.BpsToolStripMenuItem3.Text = "19200bps"
        '
        'BpsToolStripMenuItem4
        '
        Me.BpsToolStripMenuItem4.Name = "BpsToolStripMenuItem4"
        Me.BpsToolStripMenuItem4.Text = "115200bps"
        '
        '停止位ToolStripMenuItem
        '
        Me.停止位ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem5, Me.ToolStripMenuItem6})
        Me.停止位ToolStripMenuItem.Name = "停止位ToolStripMenuItem"
        Me.停止位ToolStripMenuItem.Text = "停止位"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Text = "1"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Checked = True
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Text = "2"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.无校验ToolStripMenuItem, Me.奇校验ToolStripMenuItem, Me.偶校验ToolStripMenuItem})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Text = "校验位"
        '
        '无校验ToolStripMenuItem
        '
        Me.无校验ToolStripMenuItem.Checked = True
        Me.无校验ToolStripMenuItem.Name = "无校验ToolStripMenuItem"
        Me.无校验ToolStripMenuItem.Text = "无校验"
        '
        '奇校验ToolStripMenuItem
        '
        Me.奇校验ToolStripMenuItem.Name = "奇校验ToolStripMenuItem"
        Me.奇校验ToolStripMenuItem.Text = "奇校验"
        '
        '偶校验ToolStripMenuItem
        '
        Me.偶校验ToolStripMenuItem.Name = "偶校验ToolStripMenuItem"
        Me.偶校验ToolStripMenuItem.Text = "偶校验"
        '
        'toolStripSeparator13
        '
        Me.toolStripSeparator13.Name = "toolStripSeparator13"
        '
        '读取配置RToolStripMenuItem
        '
        Me.读取配置RToolStripMenuItem.Name = "读取配置RToolStripMenuItem"
        Me.读取配置RToolStripMenuItem.Text = "读取配置(&R)"
        '
        '写入配置WToolStripMenuItem
        '
        Me.写入配置WToolStripMenuItem.Name = "写入配置WToolStripMenuItem"
        Me.写入配置WToolStripMenuItem.Text = "写入配置(&W)"
        '
        '选项TToolStripMenuItem
        '
        Me.选项TToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.语言ToolStripMenuItem, Me.操作权限ToolStripMenuItem, Me.在线更新ToolStripMenuItem, Me.配置转换ToolStripMenuItem})
        Me.选项TToolStripMenuItem.Name = "选项TToolStripMenuItem"
        Me.选项TToolStripMenuItem.Text = "选项(&T)"
        '
        '语言ToolStripMenuItem
        '
        Me.语言ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.中文ToolStripMenuItem, Me.繁体中文ToolStripMenuItem, Me.英文ToolStripMenuItem})
        Me.语言ToolStripMenuItem.Name = "语言ToolStripMenuItem"
        Me.语言ToolStripMenuItem.Text = "语言"
        '
        '中文ToolStripMenuItem
        '
        Me.中文ToolStripMenuItem.Checked = True
        Me.中文ToolStripMenuItem.Name = "中文ToolStripMenuItem"
        Me.中文ToolStripMenuItem.Text = "简体中文"
        '
        '繁体中文ToolStripMenuItem
        '
        Me.繁体中文ToolStripMenuItem.Name = "繁体中文ToolStripMenuItem"
        Me.繁体中文ToolStripMenuItem.Text = "繁体中文"
        '
        '英文ToolStripMenuItem
        '
        Me.英文ToolStripMenuItem.Name = "英文ToolStripMenuItem"
        Me.英文ToolStripMenuItem.Text = "英文"
        '
        '操作权限ToolStripMenuItem
        '
        Me.操作权限ToolStripMenuItem.Name = "操作权限ToolStripMenuItem"
        Me.操作权限ToolStripMenuItem.Text = "操作权限"
        '
        '在线更新ToolStripMenuItem
        '
        Me.在线更新ToolStripMenuItem.Name = "在线更新ToolStripMenuItem"
        Me.在线更新ToolStripMenuItem.Text = "在线更新"
        '
        '配置转换ToolStripMenuItem
        '
        Me.配置转换ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM6100UToHGM6100NToolStripMenuItem})
        Me.配置转换ToolStripMenuItem.Name = "配置转换ToolStripMenuItem"
        Me.配置转换ToolStripMenuItem.Text = "配置转换"
        '
        'HGM6100UToHGM6100NToolStripMenuItem
        '
        Me.HGM6100UToHGM6100NToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM6110NNCCANToolStripMenuItem1, Me.HGM6120NNCCANToolStripMenuItem2})
        Me.HGM6100UToHGM6100NToolStripMenuItem.Name = "HGM6100UToHGM6100NToolStripMenuItem"
        Me.HGM6100UToHGM6100NToolStripMenuItem.Text = "HGM6100U To HGM6100N"
        '
        '系统工具TToolStripMenuItem
        '
        Me.系统工具TToolStripMenuItem.Name = "系统工具TToolStripMenuItem"
        Me.系统工具TToolStripMenuItem.Text = "系统工具(&T)"
        '
        '语言ToolStripMenuItem1
        '
        Me.语言ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.简体中文ToolStripMenuItem, Me.繁体中文ToolStripMenuItem1, Me.英文EnglishToolStripMenuItem})
        Me.语言ToolStripMenuItem1.Name = "语言ToolStripMenuItem1"
        Me.语言ToolStripMenuItem1.Text = "语言(Language)"
        '
        '简体中文ToolStripMenuItem
        '
        Me.简体中文ToolStripMenuItem.Checked = True
        Me.简体中文ToolStripMenuItem.Name = "简体中文ToolStripMenuItem"
        Me.简体中文ToolStripMenuItem.Text = "简体中文"
        '
        '繁体中文ToolStripMenuItem1
        '
        Me.繁体中文ToolStripMenuItem1.Name = "繁体中文ToolStripMenuItem1"
        Me.繁体中文ToolStripMenuItem1.Text = "繁體中文"
        '
        '英文EnglishToolStripMenuItem
        '
        Me.英文EnglishToolStripMenuItem.Name = "英文EnglishToolStripMenuItem"
        Me.英文EnglishToolStripMenuItem.Text = "英文(English)"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.ToolStripSeparator8, Me.AboutToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Text = "帮助(&H)"
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.Text = "目录(&C)"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Text = "关于(&A)"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripMenuItem9.Items.AddRange(New Object() {"USBCAN-II", "USBCAN-E-U", "USBCAN-2E-U"})
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(100, 25)
        Me.ToolStripMenuItem9.Visible = False
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripMenuItem7.Items.AddRange(New Object() {"0", "1", "2", "3"})
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(40, 25)
        Me.ToolStripMenuItem7.Visible = False
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripMenuItem8.Items.AddRange(New Object() {"CAN1", "CAN2"})
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(60, 25)
        Me.ToolStripMenuItem8.Visible = False
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Visible = False
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Text = "打开CAN"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        Me.OpenToolStripButton.Text = "打开"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        Me.SaveToolStripButton.Text = "保存"
        '
        'ToolStripSplitButton2
        '
        Me.ToolStripSplitButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HGM91XXToolStripMenuItem, Me.HGM92XXToolStripMenuItem, Me.HGM93XXToolStripMenuItem, Me.HGM94XXToolStripMenuItem, Me.HGM95XXToolStripMenuItem, Me.HGM96XXToolStripMenuItem, Me.HGM61XXNToolStripMenuItem, Me.HGM61XXLTToolStripMenuItem, Me.HGM6100ZToolStripMenuItem, Me.HGMToolStripMenuItem, Me.HGM4000NToolStripMenuItem, Me.HGM4100LTToolStripMenuItem, Me.HGM4100ZToolStripMenuItem, Me.HGM1790NToolStripMenuItem, Me.HGM1790CANToolStripMenuItem, Me.HGM1791ToolStripMenuItem, Me.HGM1791LTToolStripMenuItem, Me.HGM71XXNToolStripMenuItem, Me.HGM7220NToolStripMenuItem, Me.HGM7220SToolStripMenuItem, Me.HGM94XXNToolStripMenuItem, Me.HGM9510NToolStripMenuItem, Me.HGM9520NToolStripMenuItem, Me.HGM9510NCHPToolStripMenuItem, Me.HGM9520NCHPToolStripMenuItem, Me.HGM9530NToolStripMenuItem, Me.HGM98XXNToolStripMenuItem, Me.HGM9700TSM1, Me.HGM8510TSM1, Me.HGMS61ToolStripMenuItem, Me.HGMS62ToolStripMenuItem, Me.EP4300ToolStripMenuItem, Me.EP4301ToolStripMenuItem, Me.ToolStripMenuItem13, Me.DALLETORSWTToolStripMenuItem, Me.ToolStripSeparator3, Me.HES7120PVToolStripMenuItem, Me.HES9510ToolStripMenuItem, Me.ToolStripMenuItem3, Me.ToolStripSeparator7, Me.TSMPCC95})
        Me.ToolStripSplitButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripSplitButton2.Name = "ToolStripSplitButton2"
        Me.ToolStripSplitButton2.Text = "新建"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'TLSBtn_ReadConfig
        '
        Me.TLSBtn_ReadConfig.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TLSBtn_ReadConfig.Name = "TLSBtn_ReadConfig"
        Me.TLSBtn_ReadConfig.Text = "读取配置"
        '
        'TLSBtn_WriteConfig
        '
        Me.TLSBtn_WriteConfig.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TLSBtn_WriteConfig.Name = "TLSBtn_WriteConfig"
        Me.TLSBtn_WriteConfig.Text = "写入配置"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Text = "端口："
        '
        'PortCboMain
        '
        Me.PortCboMain.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PortCboMain.Size = New System.Drawing.Size(110, 25)
        Me.PortCboMain.Name = "PortCboMain"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Text = "刷新"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Margin = New System.Windows.Forms.Padding(0, 1, 155, 2)
        Me.ToolStripLabel1.Visible = False
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Text = "IP地址："
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Text = "模块地址："
        '
        'MainModAddr
        '
        Me.MainModAddr.Size = New System.Drawing.Size(50, 25)
        Me.MainModAddr.Text = "1"
        Me.MainModAddr.Name = "MainModAddr"
        '
        'TslLabelDisplay
        '
        Me.TslLabelDisplay.Name = "TslLabelDisplay"
        Me.TslLabelDisplay.Text = "显示端口："
        '
        'PortCboShow
        '
        Me.PortCboShow.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.PortCboShow.Size = New System.Drawing.Size(110, 25)
        Me.PortCboShow.Name = "PortCboShow"
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.Margin = New System.Windows.Forms.Padding(0, 1, 155, 2)
        Me.ToolStripLabel7.Visible = False
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Text = "显示IP："
        '
        'TSLableModAddress
        '
        Me.TSLableModAddress.Visible = False
        Me.TSLableModAddress.Name = "TSLableModAddress"
        Me.TSLableModAddress.Text = "显示地址："
        '
        'ShowModAddr
        '
        Me.ShowModAddr.Size = New System.Drawing.Size(50, 25)
        Me.ShowModAddr.Text = "1"
        Me.ShowModAddr.Visible = False
        Me.ShowModAddr.Name = "ShowModAddr"
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ToolStripComboBox1.Items.AddRange(New Object() {"125Kbps", "250Kbps", "500Kbps"})
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(80, 25)
        Me.ToolStripComboBox1.Visible = False
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        '
        'ToolStripComboBox2
        '
        Me.ToolStripComboBox2.Size = New System.Drawing.Size(50, 25)
        Me.ToolStripComboBox2.Visible = False
        Me.ToolStripComboBox2.Name = "ToolStripComboBox2"
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Visible = False
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Text = "配置文件："
        '
        'ToolStripTextBox4
        '
        Me.ToolStripTextBox4.ReadOnly = True
        Me.ToolStripTextBox4.Size = New System.Drawing.Size(260, 25)
        Me.ToolStripTextBox4.Visible = False
        Me.ToolStripTextBox4.Name = "ToolStripTextBox4"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Spring = True
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        '
        'ToolStripProgressBar2
        '
        Me.ToolStripProgressBar2.Size = New System.Drawing.Size(100, 16)
        Me.ToolStripProgressBar2.Visible = False
        Me.ToolStripProgressBar2.Name = "ToolStripProgressBar2"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(150, 16)
        Me.ToolStripProgressBar1.Visible = False
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        '
        'TLSBtnCancel
        '
        Me.TLSBtnCancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.TLSBtnCancel.Visible = False
        Me.TLSBtnCancel.Name = "TLSBtnCancel"
        Me.TLSBtnCancel.Text = "取消"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TreeView1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(230, 600)
        '
        'TreeView1
        '
        Me.TreeView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeView1.HideSelection = False
        Me.TreeView1.Name = "TreeView1"
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.Color.FromArgb(255, 215, 228, 242)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(16, 600)
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(255, 215, 228, 242)
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = Global.HGM9X00.My.Resources.Resources.fix
        Me.PictureBox1.Location = New System.Drawing.Point(230, 74)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(16, 16)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(255, 215, 228, 242)
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Bold)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(800, 24)
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'IpAddr1
        '
        Me.IpAddr1.Name = "IpAddr1"
        Me.IpAddr1.Size = New System.Drawing.Size(151, 21)
        Me.IpAddr1.Visible = False
        '
        'IpAddr2
        '
        Me.IpAddr2.Name = "IpAddr2"
        Me.IpAddr2.Size = New System.Drawing.Size(151, 21)
        Me.IpAddr2.Visible = False
        '
        'TmrMain
        '
        Me.TmrMain.Interval = 100
        '
        'TmrAlarm
        '
        Me.TmrAlarm.Enabled = True
        Me.TmrAlarm.Interval = 500
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'FrmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1100, 700)
        Me.IsMdiContainer = True
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Splitter1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.IpAddr1)
        Me.Controls.Add(Me.IpAddr2)
        Me.PictureBox1.BringToFront()
        Me.IpAddr1.BringToFront()
        Me.IpAddr2.BringToFront()
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "FrmMain"
        Me.Text = "iGMP6"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
