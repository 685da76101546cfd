' Turns a form into a remote panel for the controller and keeps it in step with live data. Load
' sets ReadMonitorData, nests each button image inside its background image, localizes the mode
' label and buttons, then starts Timer1 and runs one tick at once. Each tick either greys the
' display when Common.ComData_Err is set, or lights images and LEDs from single bits of
' Define_8510.RealTimeByteData and shows the current dispatch mode from RealTimeData(405). Clicks
' only store a numeric command code in Common.ComCmd.RemoteControl. Closing the form clears
' ReadMonitorData.
Imports NorleNix

Public Class Frm_Control
    ''' <summary>
    ''' Clears the flag that Load and every tick set to True, so it stays False only if no tick runs
    ''' after the form has closed.
    ''' </summary>
    Private Sub Frm_GenStatus_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        NorleNix.Common.ComCmd.ReadMonitorData = False
    End Sub

    Private Sub Frm_GenStatus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NorleNix.Common.ComCmd.ReadMonitorData = True
        ' Making each button image a child of its background image means Location is measured
        ' inside that parent, and a Transparent BackColor shows the parent's image behind the
        ' button.
        PictureBox11.Controls.Add(PictureBox23) '市电框
        PictureBox12.Controls.Add(PictureBox24)
        PictureBox6.Controls.Add(PictureBox25)
        PictureBox7.Controls.Add(PictureBox27)
        PictureBox8.Controls.Add(PictureBox26)
        PictureBox9.Controls.Add(PictureBox28)
        PictureBox5.Controls.Add(PictureBox13) '消音
        ' These offsets are in the parent's client coordinates. For example, (75, 3) places
        ' PictureBox23 75 pixels right of PictureBox11's left edge, not the form's.
        PictureBox23.Location = New Point(75, 3)
        PictureBox24.Location = New Point(75, 13)
        ' 控制面板的背景控件的位置
        PictureBox25.Location = New Point(2, 2)
        PictureBox27.Location = New Point(2, 2)
        PictureBox26.Location = New Point(2, 2)
        PictureBox28.Location = New Point(2, 2)
        PictureBox13.Location = New Point(2, 2)
        PictureBox37.Controls.Add(PictureBox33) '合闸
        PictureBox36.Controls.Add(PictureBox29) '分闸
        ' 控制面板的背景控件的位置
        PictureBox33.Location = New Point(3, 3)
        PictureBox29.Location = New Point(3, 3)
        PictureBox15.Controls.Add(PictureBox16) '试灯
        PictureBox3.Controls.Add(PictureBox14)
        PictureBox16.Location = New Point(2, 2)
        PictureBox14.Location = New Point(2, 2)
        ' Any language value other than the two Chinese ones falls through to the English texts.
        ' SetTip follows the same three-way rule.
        If Common.Language = Common._Language.CSimple Then
            Me.Label122.Text = "调度模式"
            Me.Button1.Text = "自动平时模式"
            Me.Button2.Text = "自动平时2模式"
            Me.Button3.Text = "自动战时模式"
            Me.Button4.Text = "自动战时2模式"
        ElseIf Common.Language = Common._Language.CTraditional Then
            Me.Label122.Text = "調度模式"
            Me.Button1.Text = "自動平時模式"
            Me.Button2.Text = "自動平時2模式"
            Me.Button3.Text = "自動戰時模式"
            Me.Button4.Text = "自動戰時2模式"
        Else
            Me.Label122.Text = "Call Mode"
            Me.Button1.Text = "Auto Normal Mode"
            Me.Button2.Text = "Auto Normal Mode 2"
            Me.Button3.Text = "Auto War Mode"
            Me.Button4.Text = "Auto War Mode 2"
        End If
        ' Calling the tick handler directly fills the display at once instead of after the first
        ' timer interval. Passing Nothing is harmless because the handler reads neither argument.
        Timer1.Enabled = True
        Timer1_Tick(Nothing, Nothing)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The flag is set again on every tick, so monitoring stays on while the form is open even
        ' if other code has cleared it.
        Common.ComCmd.ReadMonitorData = True
        ' On a communication error, disabling Panel2 blocks input to everything inside it. Every
        ' status image is then reset, so nothing stale is left looking live.
        If Common.ComData_Err Then
            Panel2.Enabled = False
            PictureBox10.Image = My.Resources.Resources.load_gray '负载
            PictureBox11.Image = My.Resources.Resources.mains_CO_gray '市电框
            PictureBox12.Image = My.Resources.Resources.gem_CO_gray  '发电框
            PictureBox18.Image = My.Resources.Resources.main_gray   '市电
            PictureBox19.Image = My.Resources.Resources.gen_gray '发电
            PictureBox38.Image = My.Resources.Resources.Load_6110_Gray  '负载6110
            PictureBox37.Image = My.Resources.Resources.Close '合闸
            PictureBox36.Image = My.Resources.Resources.Open '分闸
            PictureBox34.Image = My.Resources.Resources.gen_gray '发电机
            PictureBox6.Image = My.Resources.Resources._auto '自动
            PictureBox7.Image = My.Resources.Resources.start '开机
            PictureBox8.Image = My.Resources.Resources.manual '手动
            PictureBox9.Image = My.Resources.Resources._stop '停机
            PictureBox20.Image = My.Resources.Resources.Led_Q_gray
            PictureBox21.Image = My.Resources.Resources.Led_Q_gray
            PictureBox22.Image = My.Resources.Resources.Led_Q_gray
            PictureBox4.Image = My.Resources.Resources.Led_Q_gray
            PictureBox1.Image = My.Resources.Resources.Led_Q_gray
            PictureBox17.Image = My.Resources.Resources.linegray
            ' Shows dashes in place of a mode name while no valid data is available.
            Label132.Text = "- - -"
        Else
            Panel2.Enabled = True
            ' Each indicator follows one bit of one data word: word 149 bits 3, 2 and 5 drive the
            ' line, generator and mute LED, and word 146 bit 5 drives the load image. A set bit
            ' picks the green or red image; a clear bit picks grey.
            If SharedFun.BitUshortN(Define_8510.RealTimeByteData(149), 3) Then
                PictureBox17.Image = My.Resources.Resources.lineGreen
            Else
                PictureBox17.Image = My.Resources.Resources.linegray
            End If
            If SharedFun.BitUshortN(Define_8510.RealTimeByteData(146), 5) Then
                PictureBox38.Image = My.Resources.Resources.Load_6110_Green '负载6110
            Else
                PictureBox38.Image = My.Resources.Resources.Load_6110_Gray '负载6110
            End If
            If SharedFun.BitUshortN(Define_8510.RealTimeByteData(149), 2) Then
                PictureBox34.Image = My.Resources.Resources.gen_green  '合闸发电
            Else
                PictureBox34.Image = My.Resources.Resources.gen_gray   '合闸发电
            End If

            ' Word 0 bits 9, 10 and 11 each drive one output LED, red when the bit is set.
            If SharedFun.BitUshortN(Define_8510.RealTimeByteData(0), 9) Then
                PictureBox20.Image = My.Resources.Resources.Led_Q_red '合闸输出
            Else
                PictureBox20.Image = My.Resources.Resources.Led_Q_gray '合闸输出
            End If
            If SharedFun.BitUshortN(Define_8510.RealTimeByteData(0), 10) Then
                PictureBox21.Image = My.Resources.Resources.Led_Q_red '分闸输出
            Else
                PictureBox21.Image = My.Resources.Resources.Led_Q_gray '分闸输出 
            End If
            If SharedFun.BitUshortN(Define_8510.RealTimeByteData(0), 11) Then
                PictureBox22.Image = My.Resources.Resources.Led_Q_red '停机输出
            Else
                PictureBox22.Image = My.Resources.Resources.Led_Q_gray '停机输出 
            End If
            If SharedFun.BitUshortN(Define_8510.RealTimeByteData(149), 5) Then
                PictureBox4.Image = My.Resources.Resources.Led_Q_red '消音报警
            Else
                PictureBox4.Image = My.Resources.Resources.Led_Q_gray '消音报警
            End If
            ' Only AutoMode_C's length is checked, so the TW and E arrays must be at least as
            ' long. For example, with four entries, values 0 to 3 get a name and 4 or more shows
            ' the error text.
            If Define_8510.RealTimeData(405) > ParaSet_8510.AutoMode_C.Length - 1 Then
                Label132.Text = "** Error **"
            Else
                ' The mode value is passed as the index together with the three language arrays.
                Label132.Text = SharedFun.GetLanString(Define_8510.RealTimeData(405), ParaSet_8510.AutoMode_C, ParaSet_8510.AutoMode_TW, ParaSet_8510.AutoMode_E)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each click handler below only stores a command code. The codes in this form are 1 start, 2
    ''' stop, 3 test, 4 auto, 5 manual, 6 and 7 close and open, 13 mute, 19 lamp test, and 42 to 45
    ''' for the mode buttons.
    ''' </summary>
    Private Sub PictureBox13_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox13.Click
        '消音
        Common.ComCmd.RemoteControl = 13
    End Sub
    ''''''''''''''''''' 开机 关机 停机 自动 手动 面板 '''''''''''''''''
    Private Sub PictureBox25_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox25.Click
        '切换到自动模式
        Common.ComCmd.RemoteControl = 4
    End Sub
    ''' <summary>
    ''' Sends the same code, 6, as PictureBox33, even though its tooltip describes a mains
    ''' open/close toggle.
    ''' </summary>
    Private Sub PictureBox23_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox23.Click
        Common.ComCmd.RemoteControl = 6
    End Sub
    Private Sub PictureBox27_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox27.Click
        '开机
        Common.ComCmd.RemoteControl = 1
    End Sub
    Private Sub PictureBox26_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox26.Click
        '手动模式
        Common.ComCmd.RemoteControl = 5
    End Sub
    Private Sub PictureBox28_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox28.Click
        '停机
        Common.ComCmd.RemoteControl = 2
    End Sub
    ''' <summary>
    ''' Sends the same code, 7, as PictureBox29, even though its tooltip describes a generator
    ''' open/close toggle.
    ''' </summary>
    Private Sub PictureBox24_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox24.Click
        Common.ComCmd.RemoteControl = 7
    End Sub
    Private Sub PictureBox33_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox33.Click
        '合闸
        Common.ComCmd.RemoteControl = 6
    End Sub
    Private Sub PictureBox29_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox29.Click
        '分闸
        Common.ComCmd.RemoteControl = 7
    End Sub
    ''' <summary>
    ''' Chooses one of the three tooltip texts by Common.Language and attaches it through the form's
    ''' single ToolTip1.
    ''' </summary>
    Private Sub SetTip(ByRef pic As Windows.Forms.PictureBox, ByVal str_C As String, ByVal str_TW As String, ByVal str_E As String)
        If Common.Language = Common._Language.CSimple Then
            Me.ToolTip1.SetToolTip(pic, str_C)
        ElseIf Common.Language = Common._Language.CTraditional Then
            Me.ToolTip1.SetToolTip(pic, str_TW)
        Else
            Me.ToolTip1.SetToolTip(pic, str_E)
        End If
    End Sub
    ''' <summary>
    ''' One handler serves all eleven command images; the cast holds because only PictureBox events
    ''' are wired here. An alpha of 50 gives a faint purple tint over the parent image. The tooltip
    ''' is chosen by comparing control names.
    ''' </summary>
    Private Sub PictureBox23_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox23.MouseEnter, PictureBox24.MouseEnter, PictureBox25.MouseEnter, PictureBox27.MouseEnter, PictureBox26.MouseEnter, PictureBox28.MouseEnter, PictureBox13.MouseEnter, PictureBox16.MouseEnter, PictureBox14.MouseEnter, PictureBox33.MouseEnter, PictureBox29.MouseEnter
        Dim pic As Windows.Forms.PictureBox = sender
        pic.BackColor = Color.FromArgb(50, 172, 0, 247)
        pic.Cursor = Cursors.Hand
        Select Case pic.Name
            Case PictureBox27.Name
                SetTip(pic, "开机", "開機", "Start")
            Case PictureBox28.Name
                SetTip(pic, "停机", "停機", "Stop")
            Case PictureBox25.Name
                SetTip(pic, "自动", "自動", "Auto")
            Case PictureBox26.Name
                SetTip(pic, "手动", "手動", "Manual")
            Case PictureBox23.Name
                SetTip(pic, "市电合/分闸", "市電合/分閘", "Mains Open/Close")
            Case PictureBox24.Name
                SetTip(pic, "发电合/分闸", "發電合/分閘", "Gen Open/Close")
            Case PictureBox33.Name
                SetTip(pic, "合闸", "合閘", "Close")
            Case PictureBox29.Name
                SetTip(pic, "分闸", "分閘", "Open")
            Case PictureBox13.Name
                SetTip(pic, "消音", "消音", "Muffle")
            Case PictureBox16.Name
                SetTip(pic, "试灯", "試燈", "Lamp Test")
            Case PictureBox14.Name
                SetTip(pic, "试机", "試機", "Test")
        End Select
    End Sub
    ''' <summary>
    ''' Restores transparency so the parent's background image shows fully again.
    ''' </summary>
    Private Sub PictureBox23_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox23.MouseLeave, PictureBox24.MouseLeave, PictureBox25.MouseLeave, PictureBox27.MouseLeave, PictureBox26.MouseLeave, PictureBox28.MouseLeave, PictureBox13.MouseLeave, PictureBox16.MouseLeave, PictureBox14.MouseLeave, PictureBox33.MouseLeave, PictureBox29.MouseLeave
        Dim pic As Windows.Forms.PictureBox = sender
        pic.BackColor = Color.Transparent
    End Sub
    ''' <summary>
    ''' Reapplies the hover tint after a click, so the image stays highlighted while the pointer is
    ''' still over it.
    ''' </summary>
    Private Sub PictureBox23_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox23.MouseUp, PictureBox24.MouseUp, PictureBox25.MouseUp, PictureBox27.MouseUp, PictureBox26.MouseUp, PictureBox28.MouseUp, PictureBox13.MouseUp, PictureBox16.MouseUp, PictureBox14.MouseUp, PictureBox33.MouseUp, PictureBox29.MouseUp
        Dim pic As Windows.Forms.PictureBox = sender
        pic.BackColor = Color.FromArgb(50, 172, 0, 247)
    End Sub
    ''' <summary>
    ''' Shows the closed-switch image when bit N of the byte is set, and the open-switch image
    ''' otherwise.
    ''' </summary>
    Private Sub SetInputPic(ByVal Bit As Byte, ByVal N As Byte, ByVal Pbox As Windows.Forms.PictureBox)
        If SharedFun.BitByteN(Bit, N) Then  '开关量 status = 0: 断开, status = 1: 接通
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub
    ''' <summary>
    ''' Shows the lit LED image when bit N of the byte is set, and the unlit image otherwise.
    ''' </summary>
    Private Sub SetOutputPic(ByVal Bit As Byte, ByVal N As Byte, ByVal Pbox As Windows.Forms.PictureBox)
        If SharedFun.BitByteN(Bit, N) Then '输出量 0:关闭 1:开启 
            Pbox.Image = My.Resources.LED亮
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub
    '================ 控制面板 ============================
    Private Sub PictureBox18_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox18.MouseEnter, PictureBox19.MouseEnter, PictureBox10.MouseEnter
        ' These status images get a tooltip only; unlike the command images they get no tint or
        ' hand cursor.
        Dim pic As Windows.Forms.PictureBox = sender
        Select Case pic.Name
            Case PictureBox18.Name
                SetTip(pic, "市电", "市電", "Mains")
            Case PictureBox19.Name
                SetTip(pic, "发电", "發電", "Gen")
            Case PictureBox10.Name
                SetTip(pic, "负载", "負載", "Load")
        End Select
    End Sub

    ''' <summary>
    ''' PictureBox34 and PictureBox38 each have their own handler but reuse the texts of the status
    ''' images above.
    ''' </summary>
    Private Sub PictureBox34_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox34.MouseEnter
        SetTip(PictureBox34, "发电", "發電", "Gen")
    End Sub

    Private Sub PictureBox38_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox38.MouseEnter
        SetTip(PictureBox38, "负载", "負載", "Load")
    End Sub
    Private Sub PictureBox16_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox16.Click
        '试灯 
        Common.ComCmd.RemoteControl = 19
    End Sub
    Private Sub PictureBox14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox14.Click
        '试机
        Common.ComCmd.RemoteControl = 3
    End Sub

    ''' <summary>
    ''' The codes do not follow button order: Button2 sends 44 while Button3 sends 43.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        '自动平时
        Common.ComCmd.RemoteControl = 42
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        '自动平时2
        Common.ComCmd.RemoteControl = 44
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        Common.ComCmd.RemoteControl = 43
    End Sub

    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        Common.ComCmd.RemoteControl = 45
    End Sub

    Private Sub PictureBox40_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
End Class
