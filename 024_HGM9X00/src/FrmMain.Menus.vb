' Menu and toolbar handlers of the main form: saving the configuration, switching or newly
' creating a controller model, opening the permission, update and about dialogs, and printing. The
' model name held in InitValue(0) steers every dispatch: a fixed list of models saves through the
' form's own SaveFile while other names go through CurrentContr.SaveFile, and printing picks a
' per-model PrintConfig. Both model-selection handlers derive InitValue(0) from the clicked item's
' name, then call SetCurrentControl, Display_MenuTypeName, ComCheck and TreeLanguage in that order
' before selecting a tree node.
Imports System.Windows.Forms
Imports System.IO
Imports NorleNix
Imports NorleNix.Common

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves straight to the path shown in ToolStripTextBox4; whenever the save returns False the
    ''' user is sent to the Save As dialog instead, so a failed quick save never ends silently.
    ''' </summary>
    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click, SaveToolStripButton.Click
        Select Case InitValue(0)
            ' This model list must match the one in the Save As handler, otherwise Save and Save
            ' As would write the same model through different savers.
            Case "HGM9120", "HGM9210", "HGM9220", "HGM9310", "HGM9320", "HGM9310MPU(CAN)", "HGM9320MPU(CAN)", "HGM9410", "HGM9420", "HGM9510", "HGM9520", "HGM9560", "HGM9580", "HGM9610", "HGM9620", "HGM9530", "HGM9540"
                If SaveFile(ToolStripTextBox4.Text) = True Then
                Else
                    另存为ToolStripMenuItem_Click(sender, e)
                End If
            Case Else
                If CurrentContr.SaveFile(ToolStripTextBox4.Text) = True Then
                Else
                    另存为ToolStripMenuItem_Click(sender, e)
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Lets the user pick a path, remembers it in the toolbar box for later quick saves, then saves
    ''' and reports success or error.
    ''' </summary>
    Private Sub 另存为ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 另存为ToolStripMenuItem.Click
        Dim SaveFileDialog1 As New SaveFileDialog()
        Dim f As Integer = 0
        Dim i As Integer = 0

        With SaveFileDialog1
            .FileName = ""
            ' Only the N/LT variants also offer the .lgm type; these names are not in the list
            ' below, so they always save through CurrentContr.
            If InitValue(0) = "HGM9410N/LT" Or InitValue(0) = "HGM9420N/LT" Then
                .Filter = "config.hgm|*.hgm|config.lgm|*.lgm"
            Else
                .Filter = "config.hgm|*.hgm"
            End If

            If .ShowDialog() = DialogResult.OK Then
                ' InitValue(1) equal to 1 picks the English label, any other value the Chinese
                ' one.
                ToolStripLabel4.Text = IIf(InitValue(1) = 1, "Config File:", "配置文件：")
                ToolStripLabel4.Visible = True
                ToolStripTextBox4.Text = .FileName
                ToolStripTextBox4.Visible = True

                Select Case InitValue(0)
                    Case "HGM9120", "HGM9210", "HGM9220", "HGM9310", "HGM9320", "HGM9310MPU(CAN)", "HGM9320MPU(CAN)", "HGM9410", "HGM9420", "HGM9510", "HGM9520", "HGM9560", "HGM9580", "HGM9610", "HGM9620", "HGM9530", "HGM9540"
                        If SaveFile(ToolStripTextBox4.Text) = True Then
                            MsgBox(Info(ParaSet.info_Text.文件保存成功), MsgBoxStyle.Information, Info(ParaSet.info_Text.保存))
                        Else
                            MsgBox(Info(ParaSet.info_Text.错误))
                        End If
                    Case Else
                        If CurrentContr.SaveFile(ToolStripTextBox4.Text) = True Then
                            MsgBox(Info(ParaSet.info_Text.文件保存成功), MsgBoxStyle.Information, Info(ParaSet.info_Text.保存))
                        Else
                            MsgBox(Info(ParaSet.info_Text.错误))
                        End If
                End Select

            End If

        End With
    End Sub
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Frm_About.ShowDialog()
    End Sub
    '菜单切换
    Private Sub HGM9X00MenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM9210MenuItem.Click, HGM9220MenuItem.Click, HGM9310MenuItem.Click, HGM9420MenuItem.Click, HGM9410MenuItem.Click, HGM9320MenuItem.Click, HGM9610MenuItem.Click, HGM9620MenuItem.Click, HGM9510MenuItem.Click, HGM9520MenuItem.Click, HGM9560MenuItem.Click, HGM9580MenuItem.Click, HGM9310MPUMenuItem.Click, HGM9320MPUMenuItem.Click, HGM9120MenuItem.Click, HGM9530ToolStripMenuItem.Click, HGM9540ToolStripMenuItem.Click
        ' Handles selecting a model for an existing configuration, without resetting its data.
        Dim SelectMenu As String = ""
        Dim t As ToolStripMenuItem
        t = sender
        ' The model comes from the first seven characters of the item name, e.g. "HGM9210MenuItem"
        ' gives "HGM9210"; the MPU items also yield only "HGM9310" or "HGM9320", which is why they
        ' are overwritten below.
        SelectMenu = t.Name.ToString.Substring(0, 7)
        InitValue(0) = SelectMenu
        If t.Name = HGM9310MPUMenuItem.Name Then
            InitValue(0) = "HGM9310MPU(CAN)"
        ElseIf t.Name = HGM9320MPUMenuItem.Name Then
            InitValue(0) = "HGM9320MPU(CAN)"
        End If
        SetCurrentControl()
        Text = InitValue(0)
        ' SelectMenu keeps the seven-character form even for the MPU models, unlike the
        ' new-configuration handler, which passes the full InitValue(0).
        Display_MenuTypeName(SelectMenu)
        ComCheck()

        TreeLanguage()
        TreeView1.Nodes.Item(0).Expand()
        ' Selects the root node here, whereas a new configuration selects its first child.
        TreeView1.SelectedNode = TreeView1.Nodes(0)
    End Sub
    Private Sub 密码修改ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 操作权限ToolStripMenuItem.Click
        InPW.DialogResult = Windows.Forms.DialogResult.None ' Mono keeps the last answer when it is closed
        If InPW.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
        Else
            ' The permission settings open only when the password dialog was not cancelled and
            ' left OperatePower above zero.
            If OperatePower > 0 Then
                OperateSet.ShowDialog()
                OperateSet.Close()
            End If
        End If
    End Sub
    Private Sub 在线更新ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 在线更新ToolStripMenuItem.Click
        Click_OnLineUpdate = True
        Frm_UpDate.ShowDialog()
        Frm_UpDate.Close()
    End Sub
    Private Sub HGM9XXXToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM9210ToolStripMenuItem1.Click, HGM9220ToolStripMenuItem1.Click, HGM9310ToolStripMenuItem1.Click, HGM9320ToolStripMenuItem1.Click, HGM9410ToolStripMenuItem1.Click, HGM9420ToolStripMenuItem1.Click, HGM9510ToolStripMenuItem1.Click, HGM9520ToolStripMenuItem1.Click, HGM9610ToolStripMenuItem1.Click, HGM9620ToolStripMenuItem1.Click, HGM9560ToolStripMenuItem.Click, HGM9560ToolStripMenuItem1.Click, HGM9580ToolStripMenuItem.Click, HGM9580ToolStripMenuItem1.Click, HGM9310MPUToolStripMenuItem1.Click, HGM9320MPUToolStripMenuItem1.Click, HGM9310MPUToolStripMenuItem.Click, HGM9320MPUToolStripMenuItem.Click, HGM9120ToolStripMenuItem1.Click, HGM9120ToolStripMenuItem.Click, HGM9210ToolStripMenuItem.Click, HGM9220ToolStripMenuItem.Click, HGM9310ToolStripMenuItem.Click, HGM9320ToolStripMenuItem.Click, HGM9410ToolStripMenuItem.Click, HGM9420ToolStripMenuItem.Click, HGM9510ToolStripMenuItem.Click, HGM9520ToolStripMenuItem.Click, HGM9610ToolStripMenuItem.Click, HGM9620ToolStripMenuItem.Click, HGM9530ToolStripMenuItem2.Click, HGM9540ToolStripMenuItem2.Click, HGM9530ToolStripMenuItem1.Click, HGM9540ToolStripMenuItem1.Click
        ' Starts a fresh configuration for the chosen model, but only after the user confirms the
        ' warning; Cancel leaves everything unchanged.
        If MsgBox(Info(ParaSet.info_Text.新建), MsgBoxStyle.OkCancel Or MsgBoxStyle.Exclamation, Info(ParaSet.info_Text.警告)) = MsgBoxResult.Ok Then
            系统工具TToolStripMenuItem.Visible = True
            打印PToolStripMenuItem.Visible = True
            Dim SelectMenu As String = ""
            Dim t As ToolStripMenuItem
            Define.fr.Close()
            t = sender
            SelectMenu = t.Name.ToString.Substring(0, 7)
            InitValue(0) = SelectMenu

            If t.Name = HGM9310MPUToolStripMenuItem.Name Or t.Name = HGM9310MPUToolStripMenuItem1.Name Then
                InitValue(0) = "HGM9310MPU(CAN)"
            ElseIf t.Name = HGM9320MPUToolStripMenuItem.Name Or t.Name = HGM9320MPUToolStripMenuItem1.Name Then
                InitValue(0) = "HGM9320MPU(CAN)"
            End If

            ' This handler only ever shows the .dat menu item, for the 9610 and 9620 models; it
            ' never hides it.
            If InitValue(0) = "HGM9610" Or InitValue(0) = "HGM9620" Then
                打开dat文件ToolStripMenuItem.Visible = True
            End If

            ' Order matters: the PLC count and working data are reset, the control for the new
            ' model is set, and only then are the defaults in InitConfig copied over IndataConfig
            ' from index 0, which needs IndataConfig to be at least as long as InitConfig.
            Mod_PLCReadWrite.PLC_Count = 0
            IndataConfig_Init()
            SetCurrentControl()

            InitConfig.CopyTo(IndataConfig, 0)
            Text = InitValue(0)
            ' The file path is hidden and cleared, so the next Save passes an empty path to the
            ' saver.
            ToolStripTextBox4.Visible = False
            ToolStripLabel4.Visible = False
            Display_MenuTypeName(InitValue(0))
            ComCheck()
            ToolStripTextBox4.Text = ""
            TreeLanguage()
            TreeView1.Nodes.Item(0).Expand()
            TreeView1.SelectedNode = TreeView1.Nodes(0).Nodes(0)
            NorleNix.Common.fr.Close()
        End If


    End Sub

    Private Sub 打印PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click
        ' Fun_Name_init runs before any model's print routine; 9560, 9580, 9120 and the two MPU
        ' models have their own printers, and every other name, the N/LT variants included, uses
        ' printButton_Click.
        Fun_Name_init()
        If InitValue(0) = "HGM9560" Then
            HGM9560.PrintConfig()
            Exit Sub
        ElseIf InitValue(0) = "HGM9580" Then
            HGM9580.PrintConfig()
        ElseIf InitValue(0) = "HGM9120" Then
            HGM91XX.PrintConfig()
        ElseIf InitValue(0) = "HGM9310MPU(CAN)" Or InitValue(0) = "HGM9320MPU(CAN)" Then
            HGM93XXMPU.PrintConfig()
        Else
            printButton_Click()
        End If

    End Sub
End Class
