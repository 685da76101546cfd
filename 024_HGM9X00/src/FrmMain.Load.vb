' Sets up the main window when it loads. Startup runs in this order: decide between cloud mode
' (launched with an argument) and normal mode, and handle other running copies; share the port
' object and form controls through Common; build a controller object from the model string in
' Define.InitValue(0); apply the language and tree defaults; mirror the serial settings in the
' menus; then open a UDP listener and a polling timer. The two address combo boxes feed
' Define.ModAddr and Common.ModAddrShow, and their handlers clamp typed values to 1..254.
Imports System.Threading
Imports System.IO.Ports
Imports NorleNix
Imports NorleNix.Language
Imports System.Net.Sockets
Imports System.Runtime.InteropServices
Imports Microsoft.Win32

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Load runs once before the form is first shown, so everything other parts read from Common
    ''' and Define is set here.
    ''' </summary>
    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '在加载窗体时检查是否已经有该进程运行

        Dim instance() As Process
        ' GetProcessesByName includes the current process, so l > 1 means at least one other copy
        ' with the same process name is running.
        Dim instanceName As String = Process.GetCurrentProcess.ProcessName
        instance = Process.GetProcessesByName(instanceName)
        Dim l As Integer = instance.Length
      
        Try
            ' args(0) is the program path, so a second element marks a cloud launch.
            Dim args() As String = Environment.GetCommandLineArgs()
            If args.Length >= 2 Then
                Mod_HTTP.Cloud_Flag = True
                Mod_HTTP.GuidStr = Guid.NewGuid.ToString()  '每次赋予一个新的特征码
                Dim str As String = args(1)
                ' Keeps the text from "hostid=" to the end. If it is absent, IndexOf returns -1
                ' and Right gets length + 1, which returns the whole string.
                str = Microsoft.VisualBasic.Right(str, str.Length - str.IndexOf("hostid=")).Trim()
                ' Example: "x?hostid=42&srv=abc" gives str "hostid=42&srv=abc", then s =
                ' {"hostid=42", "srv=abc"}, so YunMaoID becomes "42" and CloudServer_URL becomes
                ' "abc". With no "&", s(1) throws, the empty Catch swallows it, and the remaining
                ' cloud steps are skipped.
                Dim s() As String = Split(str, "&")

                Mod_HTTP.YunMaoID = Microsoft.VisualBasic.Right(s(0), s(0).Length - s(0).IndexOf("=") - 1)
                Mod_HTTP.CloudServer_URL = Microsoft.VisualBasic.Right(s(1), s(1).Length - s(1).IndexOf("=") - 1)
           
                Define.InitValue(2) = "Cloud"

                ' In cloud mode the newest launch wins: every same-named process whose start time
                ' differs from this one is killed. A failed Kill ends the loop through the Catch.
                If l > 1 Then
                    Dim p As Process
                    p = Process.GetCurrentProcess()
                    Dim t As System.DateTime = p.StartTime
                    For Each p0 As Process In instance
                        If p0.StartTime <> t Then
                            p0.Kill()
                        End If
                    Next
                End If

            Else
                ' The registry query runs only in normal mode, and only while the CloudSet setting
                ' is off.
                If My.Settings.CloudSet = False Then
                    Common.QueryRegistry(False)

                End If

                If l > 1 Then
                    ' Asks the user about the second copy and then requests Close. Close does not
                    ' end this handler, so the setup below still runs.
                    MsgBox(Common.Info(ParaSet.info_Text.是否打开此应用程序), MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, Common.Info(ParaSet.info_Text.提示))
                    Me.Close()
                End If

            End If
        Catch ex As Exception
        End Try

        ' l = Nothing resets the Integer to 0. Neither local is read again below.
        instanceName = Nothing
        l = Nothing


        ' Shares the serial port object so that code outside this form uses the same port
        ' settings.
        NorleNix.Common.COM = Define.COM

        NorleNix.Common.FrmSelectCurve = New frm_SelectCurve
        '添加模块地址
        Dim WComboItem = 0
        ' Holds 254 entries, indices 0..253. WComboItem is incremented before it is stored, so
        ' entry i gets the number i + 1, giving "1" to "254".
        Dim ModAddr() As String = New String(253) {}
        While WComboItem < 254
            WComboItem += 1
            ModAddr(WComboItem - 1) = WComboItem
        End While
        ' Both combo boxes get the same address list, which limits dropdown picks to 1..254.
        MainModAddr.Items.AddRange(ModAddr)
        ShowModAddr.Items.AddRange(ModAddr)

        ' Publishes the form and its controls through Common so that child forms and other modules
        ' can reach them.
        NorleNix.Common.Frm_MDI = Me '将当前主窗体值传给变量，以作压入子窗体之用
        '''''----------------------------------------指向当前窗体中某些控件
        NorleNix.Common.TopLable = Label1
        NorleNix.Common.ProgressBar = ToolStripProgressBar1
        NorleNix.Common.ProgressBarFont = ToolStripProgressBar2
        NorleNix.Common.ToolStripStatusLabel4 = ToolStripStatusLabel4
        NorleNix.Common.MainMenu = MenuStrip
        NorleNix.Common.MainTool = ToolStrip
        NorleNix.Common.BtnCancel = TLSBtnCancel
        NorleNix.Common.TreeView_Main = TreeView1

        打开dat文件ToolStripMenuItem.Visible = False
        系统工具TToolStripMenuItem.Visible = False
        打印PToolStripMenuItem.Visible = False
        ' Everything optional is hidden first, and the Select below turns on only what the chosen
        ' model needs.
        ToolStripComboBox2.Visible = False
        ToolStripMenuItem7.Visible = False
        ToolStripMenuItem8.Visible = False
        ToolStripMenuItem9.Visible = False
        ToolStripMenuItem10.Visible = False
        ToolStripComboBox1.Visible = False
        ' The display part starts hidden. Only the case that calls SetDisplayShow(True) below
        ' turns it back on.
        SetDisplayShow(False)


        ' Picks the controller class from the model string. The first case group only changes menu
        ' visibility and does not assign Define.CurrentContr.
        Select Case Define.InitValue(0)
            Case "HGM9120", "HGM9210", "HGM9220", "HGM9310", "HGM9320", "HGM9310MPU(CAN)", "HGM9320MPU(CAN)", "HGM9410", "HGM9420", "HGM9510", "HGM9520", "HGM9560", "HGM9580", "HGM9610", "HGM9620", "HGM9530", "HGM9540"
                系统工具TToolStripMenuItem.Visible = True
                打印PToolStripMenuItem.Visible = True
                ' Among that group, the dat-file menu is shown only for these two model strings.
                If Define.InitValue(0) = "HGM9610" Or Define.InitValue(0) = "HGM9620" Then
                    打开dat文件ToolStripMenuItem.Visible = True
                End If

            ' Several pairs of model strings share one class. The string is passed into the
            ' constructor, which can tell them apart.
            Case "HGM6110N/NC"
                Define.CurrentContr = New HGM6100N.HGM6100N(Define.InitValue(0), True)
            Case "HGM6120N/NC"
                Define.CurrentContr = New HGM6100N.HGM6100N(Define.InitValue(0), True)
            Case "HGM6110N/NC-5"
                Define.CurrentContr = New HGM6100N_5.HGM6100N_5(Define.InitValue(0), True)
            Case "HGM6120N/NC-5"
                Define.CurrentContr = New HGM6100N_5.HGM6100N_5(Define.InitValue(0), True)
            Case "HGM6110CAN"
                Define.CurrentContr = New HGM6100CAN.HGM6100CAN(Define.InitValue(0), True)
            Case "HGM6120CAN"
                Define.CurrentContr = New HGM6100CAN.HGM6100CAN(Define.InitValue(0), True)
            Case "HGM6110N/CAN-4G"
                Define.CurrentContr = New HGM6100N_4G.HGM6100N_4G(Define.InitValue(0), True)
            Case "HGM6120N/CAN-4G"
                Define.CurrentContr = New HGM6100N_4G.HGM6100N_4G(Define.InitValue(0), True)
            Case "HGM6110LT"
                Define.CurrentContr = New HGM6100LT.HGM6100LT(Define.InitValue(0), True)
            Case "HGM6120LT"
                Define.CurrentContr = New HGM6100LT.HGM6100LT(Define.InitValue(0), True)
            Case "HGM6110Z"
                Define.CurrentContr = New HGM6100Z.HGM6100Z(Define.InitValue(0), True)
            Case "HGM6120Z"
                Define.CurrentContr = New HGM6100Z.HGM6100Z(Define.InitValue(0), True)
            Case "HGM410N"
                Define.CurrentContr = New HGM400N.HGM400N(Define.InitValue(0), True)
            Case "HGM420N"
                Define.CurrentContr = New HGM400N.HGM400N(Define.InitValue(0), True)
            Case "HGM1790N"
                Define.CurrentContr = New HGM1790N.HGM1790N(Define.InitValue(0), True)
            Case "HGM1790CAN"
                Define.CurrentContr = New HGM1790CAN.HGM1790CAN(Define.InitValue(0), True)
            Case "HGM4010N/NC/CAN", "HGM4020N/NC/CAN"
                Define.CurrentContr = New HGM4000N.HGM4000N(Define.InitValue(0), True)
            Case "HGM4010N/NC-5", "HGM4020N/NC-5"
                Define.CurrentContr = New HGM4000N_5.HGM4000N_5(Define.InitValue(0), True)
            Case "HGM4010N-DC"
                Define.CurrentContr = New HGM4010N_DC.HGM4010N_DC(Define.InitValue(0), True)
            ' Cases that show the system tools menu do it here, because it was hidden above.
            Case "HGM7110N", "HGM7120N"
                系统工具TToolStripMenuItem.Visible = True
                Define.CurrentContr = New HGM7100N.HGM7100N(Define.InitValue(0), True)
            Case "HPC9800"
                Define.CurrentContr = New HGM9800N.HGM9800N(Define.InitValue(0), True)
            Case "HGM9530N/HMB9700"
                Define.CurrentContr = New HGM9530N.HGM9530N(Define.InitValue(0), True)
            Case "HGM1791/HGM1791CAN"
                Define.CurrentContr = New HGM1791.HGM1791(Define.InitValue(0), True)
            Case "HGM1791LT/HGM1791LT-CAN"
                Define.CurrentContr = New HGM1791LT.HGM1791LT(Define.InitValue(0), True)
            Case "HGM4100LT"
                Define.CurrentContr = New HGM4100LT.HGM4100LT(Define.InitValue(0), True)
            Case "HGM4100Z"
                Define.CurrentContr = New HGM4100Z.HGM4100Z(Define.InitValue(0), True)
            Case "HGM7220S", "HGM7220N"
                系统工具TToolStripMenuItem.Visible = True
                Define.CurrentContr = New HGM7200N.HGM7200N(Define.InitValue(0), True)
            Case "HGM9410N/LT", "HGM9420N/LT"
                Define.CurrentContr = New HGM9400N.HGM9400N(Define.InitValue(0), True)
                系统工具TToolStripMenuItem.Visible = True
            Case "HGM9510N/HV", "HGM9520N/HV"
                Define.CurrentContr = New HGM9500N.HGM9500N(Define.InitValue(0), True)
            Case "HGM9510N-CHP", "HGM9520N-CHP"
                Define.CurrentContr = New HGM9500N_CHP.HGM9500N_CHP(Define.InitValue(0), True)
            Case "HES7120-PV"
                Define.CurrentContr = New HES7120_PV.HES7120_PV(Define.InitValue(0), True)
                系统工具TToolStripMenuItem.Visible = True

            Case "HES9510"
                Define.CurrentContr = New HES9510.HES9510(Define.InitValue(0), True)
                系统工具TToolStripMenuItem.Visible = True
            ' Both the 61 and the 62 strings build the same 62 class.
            Case "HGMS61", "HGMS61"
                Define.CurrentContr = New HGMS62.HGMS62(Define.InitValue(0), True)
            Case "HGMS62", "HGMS62"
                Define.CurrentContr = New HGMS62.HGMS62(Define.InitValue(0), True)
            Case "EP4300"
                Define.CurrentContr = New EP4300.EP4300(Define.InitValue(0), True)
            Case "HES9570"
                Define.CurrentContr = New HES9570.HES9570(Define.InitValue(0), True)
            Case "HMU8-9570"
                Define.CurrentContr = New HMU8_9570.HMU89570(Define.InitValue(0), True)
            Case "HGM9700"
                Define.CurrentContr = New HGM9700.HGM9700(Define.InitValue(0), True)
            Case "HGM8510-M"
                Define.CurrentContr = New HGM8510.HGM8510(Define.InitValue(0), True)
                ' This is the only model that turns the display part back on.
                SetDisplayShow(True)
            Case "PCC95"
                Define.CurrentContr = New PCC95.PCC95(Define.InitValue(0), True)
            Case "EP4301"
                Define.CurrentContr = New EP4301.EP4301(Define.InitValue(0), True)
            Case "DALLETOR-SWT"
                Define.CurrentContr = New DALLETOR.DALLETOR(Define.InitValue(0), True)
            Case "HGM3020"
                Define.CurrentContr = New HGM3020.HGM3020(Define.InitValue(0), True)
            ' Unknown model strings fall back to a default. InitValue(0) is overwritten too, so
            ' the menu caption and everything later see the fallback model.
            Case Else
                Define.InitValue(0) = "HGM6110N/NC"
                Define.CurrentContr = New HGM6100N.HGM6100N(Define.InitValue(0), True)

        End Select

        ' Runs after the controller exists, and before the port check and the menu caption.
        HGM7200MainF.Works()
        ComCheck()  '对端口进行检测，并刷新菜单列表
        Mod_QRcode.ReadPrintConfig() '读取配置文件

        '--------------------------------在主菜单栏增加控件，测试显示当前的控制器
        Display_MenuTypeName(Define.InitValue(0))

        ' The tree is cleared before the language click below, so any nodes present afterward come
        ' from that click.
        TreeView1.Nodes.Clear()  '清空树事件列表，

        '语言选择
        If Define.InitValue(1) = 0 Then
            中文ToolStripMenuItem.PerformClick()
        ElseIf Define.InitValue(1) = 2 Then
            繁体中文ToolStripMenuItem.PerformClick()
        ElseIf Define.InitValue(1) = 1 Then
            英文ToolStripMenuItem.PerformClick()
        End If
        ' Set only after the language clicks, so code that runs during those clicks still sees the
        ' earlier LFlag value.
        LFlag = True

        ' Requires at least one root node by now. If InitValue(1) is not 0, 1 or 2, no language
        ' click runs, and Item(0) then depends on what is already in the tree.
        If TreeView1.Nodes.Item(0).Nodes.Count = 0 Then
            If Define.InitValue(1) = 0 Then
                ' Adds a second root node whose label matches the selected language (0 simplified,
                ' 2 traditional, otherwise English).
                TreeView1.Nodes.Add("模块配置")
            ElseIf Define.InitValue(1) = 2 Then
                TreeView1.Nodes.Add("模塊配置")
            Else
                TreeView1.Nodes.Add("Module")
            End If

            ' Switches the model string to the default before clicking its menu item, so that
            ' handler sees a matching InitValue(0).
            Define.InitValue(0) = "HGM9210"
            '默认进入第一个界面

            ToolStripTextBox4.Visible = False
            ' The text box is hidden and emptied before the click, so the default screen opens
            ' without leftover text.
            ToolStripLabel4.Visible = False
            ToolStripTextBox4.Text = ""

            HGM9210MenuItem.PerformClick()

        End If

        TreeView1.Nodes.Item(0).Expand()
        ' Nodes.Item(1) is the second root node, which is present after the Add above.
        TreeView1.SelectedNode = TreeView1.Nodes.Item(1)
        Me.WindowState = FormWindowState.Maximized

        ' Runs after the window is maximized, so it works with the final form size.
        AdjustIPAddrPosition()

        ' Creates the picture-download forms once and shares them through Common for later use.
        NorleNix.Common.warnFrm95 = New Frm_DownLoadPic95
        NorleNix.Common.warnFrm = New Frm_DownLoadPic
        NorleNix.Common.warnFrm64 = New Frm_DownLoadPic64

        ' Stop bit values other than One and Two leave both menu checks at their designer state.
        If Define.COM.StopBits = StopBits.Two Then
            ToolStripMenuItem6.Checked = True
            ToolStripMenuItem5.Checked = False
        ElseIf Define.COM.StopBits = StopBits.One Then
            ToolStripMenuItem5.Checked = True
            ToolStripMenuItem6.Checked = False
        End If

        ' Only these five baud rates have menu items. Any other rate leaves all checks unchanged.
        If Define.COM.BaudRate = 2400 Then
            BpsToolStripMenuItem.Checked = True
            BpsToolStripMenuItem1.Checked = False
            BpsToolStripMenuItem2.Checked = False
            BpsToolStripMenuItem3.Checked = False
            BpsToolStripMenuItem4.Checked = False
        ElseIf Define.COM.BaudRate = 4800 Then
            BpsToolStripMenuItem.Checked = False
            BpsToolStripMenuItem1.Checked = True
            BpsToolStripMenuItem2.Checked = False
            BpsToolStripMenuItem3.Checked = False
            BpsToolStripMenuItem4.Checked = False
        ElseIf Define.COM.BaudRate = 9600 Then
            BpsToolStripMenuItem.Checked = False
            BpsToolStripMenuItem1.Checked = False
            BpsToolStripMenuItem2.Checked = True
            BpsToolStripMenuItem3.Checked = False
            BpsToolStripMenuItem4.Checked = False
        ElseIf Define.COM.BaudRate = 19200 Then
            BpsToolStripMenuItem.Checked = False
            BpsToolStripMenuItem1.Checked = False
            BpsToolStripMenuItem2.Checked = False
            BpsToolStripMenuItem3.Checked = True
            BpsToolStripMenuItem4.Checked = False
        ElseIf Define.COM.BaudRate = 115200 Then
            BpsToolStripMenuItem.Checked = False
            BpsToolStripMenuItem1.Checked = False
            BpsToolStripMenuItem2.Checked = False
            BpsToolStripMenuItem3.Checked = False
            BpsToolStripMenuItem4.Checked = True
        End If

        ' Mark and Space parity have no menu item and leave the checks unchanged.
        If Define.COM.Parity = Parity.None Then
            无校验ToolStripMenuItem.Checked = True
            奇校验ToolStripMenuItem.Checked = False
            偶校验ToolStripMenuItem.Checked = False
        ElseIf Define.COM.Parity = Parity.Odd Then
            无校验ToolStripMenuItem.Checked = False
            奇校验ToolStripMenuItem.Checked = True
            偶校验ToolStripMenuItem.Checked = False
        ElseIf Define.COM.Parity = Parity.Even Then
            无校验ToolStripMenuItem.Checked = False
            奇校验ToolStripMenuItem.Checked = False
            偶校验ToolStripMenuItem.Checked = True
        End If

   
        Try
            ' UdpClient(5008) binds local UDP port 5008. If the bind fails, for example because
            ' the port is already taken, the Catch shows the error and the timer below is
            ' never created, so ComTimer_Timer never runs.
            Receive = New UdpClient(5008)
            ' Fires every 2000 ms. A System.Timers.Timer without a SynchronizingObject raises
            ' Elapsed on a thread-pool thread, not on the UI thread.
            ComTimer = New System.Timers.Timer(2000)
            AddHandler ComTimer.Elapsed, AddressOf ComTimer_Timer
            ComTimer.Enabled = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation Or MsgBoxStyle.OkOnly)
        End Try
    End Sub


    Private Sub TSCModAddress_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowModAddr.SelectedIndexChanged

        ' A pick from the list is always 1..254, so no clamp is needed here.
        NorleNix.Common.ModAddrShow = Val(ShowModAddr.Text)

    End Sub
    Private Sub TSCModAddress_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowModAddr.TextChanged

        ' Out-of-range or non-numeric text becomes 1. For example, "300" gives 1, "abc" gives Val
        ' 0 and then 1, and "12" stays 12.
        NorleNix.Common.ModAddrShow = IIf(Val(ShowModAddr.Text) > 254 Or Val(ShowModAddr.Text) < 1, 1, Val(ShowModAddr.Text))

        ' Str puts a leading space before non-negative numbers, so this comparison is true for
        ' every valid entry, and the text is rewritten with the clamped number.
        If ShowModAddr.Text <> Str(NorleNix.Common.ModAddrShow) Then
            ShowModAddr.Text = Val(NorleNix.Common.ModAddrShow)

        End If
        ' Rewriting Text moves the caret, so it is put back at the end to allow continued typing.
        ShowModAddr.SelectionStart = ShowModAddr.Text.Length


    End Sub


    ''' <summary>
    ''' The text comes straight from the list, whose entries are 1..254, so it is stored without a
    ''' clamp.
    ''' </summary>
    Private Sub ToolStripTextBox3_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MainModAddr.SelectedIndexChanged
        Define.ModAddr = MainModAddr.Text
        NorleNix.Common.ModAddr = Define.ModAddr
    End Sub

    Private Sub ToolStripTextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MainModAddr.TextChanged

        ' Uses the same clamp as the display address: values outside 1..254, or non-numeric text,
        ' become 1.
        Define.ModAddr = IIf(Val(MainModAddr.Text) > 254 Or Val(MainModAddr.Text) < 1, 1, Val(MainModAddr.Text))
        If MainModAddr.Text <> Str(Define.ModAddr) Then
            ' Writes the clamped value back, so an entry such as "0" is shown as "1".
            MainModAddr.Text = Define.ModAddr
        End If
        ' Common.ModAddr is updated after the clamp, so it matches Define.ModAddr.
        NorleNix.Common.ModAddr = Define.ModAddr
        MainModAddr.SelectionStart = MainModAddr.Text.Length

    End Sub


End Class
