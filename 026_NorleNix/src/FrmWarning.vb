''' <summary>
''' A confirmation dialog shown before a configuration is written to a module. It lets the user also
''' request MAC, PLC and user-page picture writes, and on OK copies those choices into the ComCmd
''' flags. On load it localizes its text, picks which option panels to show from ContrConfigName and
''' ComStyle, and sizes itself to the visible panels. The picture option is enabled once a picture
''' is available, either already loaded or picked through a separate picture dialog. Cancel closes
''' without setting OK or touching ComCmd.
''' </summary>
Public Class FrmWarning

    ''' <summary>
    ''' Linguister reads this during Load, so it must be set before the form is shown to decide
    ''' whether the PLC checkbox is usable.
    ''' </summary>
    Public PLCEnable As Boolean = True

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Picture writes are refused without a USB connection, except for one configuration name.
        ' The early return leaves the ComCmd flags and DialogResult unchanged, so the dialog stays
        ' open.
        If (CheckBox3.Checked Or CheckBox3.Checked) And (Not USB_Com) And (ContrConfigName <> "HGM3020") Then
            MsgBox(Info(info_Text.只能通过USB连接后写入), MsgBoxStyle.Critical)
            Return
        End If
        ' OK always overwrites all three flags, so an unchecked box clears any earlier request.
        If CheckBox1.Checked Then
            ComCmd.WriteMAC = True
        Else
            ComCmd.WriteMAC = False
        End If
        ComCmd.WritePLC = CheckBox2.Checked
        ComCmd.WritePicture = CheckBox3.Checked
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub FrmWarning_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Linguister()
        ' Every panel is hidden and every box cleared first, so the checks below only need to
        ' switch things on.
        Panel1.Visible = False
        Panel2.Visible = False
        Panel3.Visible = False
        CheckBox1.Checked = False
        CheckBox2.Checked = False
        CheckBox3.Checked = False

        If ContrConfigName = "HGM7100" Or ContrConfigName = "HGM7110N" Or ContrConfigName = "HGM7120N" Then
            Label2.Visible = True
        Else
            Label2.Visible = False
        End If

        If ContrConfigName = "HGM6110LT" Or ContrConfigName = "HGM6120LT" Or ContrConfigName = "HGM6110Z" _
            Or ContrConfigName = "HGM6120Z" Or ContrConfigName = "HGM7110N" Or ContrConfigName = "HGM7120N" Then
            Panel3.Visible = True
        Else
            Panel3.Visible = False
        End If

        ' Panel1 is shown for one configuration, and two others get no panel here. Any other
        ' configuration gets Panel2 unless ComStyle is 4.
        If ContrConfigName = "HPC9800" Then
            Panel1.Visible = True
        ElseIf ContrConfigName = "HGM1790N" Or ContrConfigName = "HGM1790CAN" Then
        Else
            If ComStyle = 4 Then
            Else
                Panel2.Visible = True
            End If

        End If

        ' This runs after the block above, so it overrides any Panel2 it showed.
        If ContrConfigName = "EP4300" Then
            Panel2.Visible = False
        End If

        ' A picture loaded earlier enables the option immediately. Otherwise the box keeps its
        ' designer state until Button3 loads one.
        If isLoadPicture Then
            CheckBox3.Enabled = True
            PictureBox2.Image = userPagePic
        End If
        ' Called here as well because VisibleChanged is only handled for Panel1 and Panel2, not
        ' Panel3.
        Me.ResizeForm()

    End Sub

    Private Sub Linguister()
        If Language = _Language.简体中文 Then
            Me.Text = "警告"
            Me.CheckBox1.Text = " 写入MAC"
            Me.CheckBox2.Text = " 写入PLC"
            Me.CheckBox3.Text = " 写入用户信息页图片"
            Me.Button3.Text = "选择图片"
            Me.Button1.Text = "确定"
            Me.Button2.Text = "取消"
            Me.Label1.Text = "确认将配置写入模块?非专业人员请勿操作!"
            Me.Label2.Text = "提示：字符仅支持使用USB写入！"
            ' The Chinese layouts use a narrower form (331 versus 410), and Panel_B follows the
            ' form width.
            Me.Panel_T.Width = 310
            Me.Width = 331
            Me.Panel_B.Width = Me.Width
        ElseIf Language = _Language.繁体中文 Then
            Me.Text = "警告"
            Me.CheckBox1.Text = " 寫入MAC"
            Me.CheckBox2.Text = " 寫入PLC"
            Me.CheckBox3.Text = " 寫入用戶信息頁圖片"
            Me.Button3.Text = "選擇圖片"
            Me.Button1.Text = "確定"
            Me.Button2.Text = "取消"
            Me.Label1.Text = "確認將配置寫入模塊?非專業人員請勿操作!"
            Me.Label2.Text = "提示：字符僅支持使用USB寫入！"
            Me.Panel_T.Width = 310
            Me.Width = 331
            Me.Panel_B.Width = Me.Width
        Else
            Me.Text = "Warning"
            Me.CheckBox1.Text = "Set MAC"
            Me.CheckBox2.Text = " Set PLC"
            Me.CheckBox3.Text = "Set User Page Picture"
            Me.Button3.Text = "Select Picture"
            Me.Button1.Text = "Ok"
            Me.Button2.Text = "Cancel"
            Me.Label1.Text = "Are you sure to write the configuration in the module? " + vbNewLine + "Please don't operate if you are unprofessional!"
            Me.Label2.Text = "Tip: Characters only support USB writing!"
            Me.Panel_T.Width = 400
            Me.Width = 410
            Me.Panel_B.Width = Me.Width
        End If
        If PLCEnable Then
            Me.CheckBox2.Enabled = True
        Else
            Me.CheckBox2.Enabled = False
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' One configuration uses warnFrm64 and the others use warnFrm. Either way, userPagePic is
        ' shown only after the dialog returns OK.
        If ContrConfigName = "HGM3020" Then
            warnFrm64.DialogResult = DialogResult.None ' Mono keeps the last answer when it is closed
            If warnFrm64.ShowDialog() = DialogResult.OK Then
                CheckBox3.Enabled = True
                PictureBox2.Image = userPagePic
            End If
        Else
            warnFrm.DialogResult = DialogResult.None
            If warnFrm.ShowDialog() = DialogResult.OK Then
                CheckBox3.Enabled = True
                PictureBox2.Image = userPagePic
            End If
        End If
    End Sub

    Private Sub ResizeForm()
        ' Example: Panel_B 40, Panel_T 60 and only Panel2 visible at 80 gives 40+60+80+25 = 205.
        Me.Height = Panel_B.Height + Panel_T.Height + _
                        IIf(Panel1.Visible, Panel1.Height, 0) + _
                        IIf(Panel2.Visible, Panel2.Height, 0) + _
                        IIf(Panel3.Visible, Panel3.Height, 0) + 25

    End Sub

    Private Sub Panel1_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel2.VisibleChanged, Panel1.VisibleChanged
        Me.ResizeForm()
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub Panel_T_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel_T.Paint

    End Sub
End Class
