' Handles the read-configuration command. It finds out which controller model is attached,
' rebuilds the form for that model when it differs from the one loaded, and then sets
' ComCmd.RConfig so the read can start. ReadMoudleInfo supplies the attached model in
' CurrentMonitorModuleName, and InitValue(0) holds the model the form is built for. Comparing the
' two decides whether the tree, title, menus and CurrentContr are rebuilt. A DALLETOR-SWT model on
' a started CAN link skips all of this, a pending RConfig or WConfig request blocks a new one, and
' every path that stops early returns before RConfig is set.
Imports NorleNix.Common
Imports NorleNix.Mod_HTTP

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The steps run in a fixed order: the pending-request guard, then the model read, then a
    ''' Select that rebuilds form state, then the request itself. InitValue(0) must name the new
    ''' model before CurrentContr, the tree and the title are built from it.
    ''' </summary>
    Private Sub TLSBtn_ReadConfig_Click(sender As System.Object, e As System.EventArgs)
        Dim str As String = ""
        ' With CAN started and the DALLETOR-SWT model loaded, the read is requested at once. No
        ' connection check, cloud lookup or module reload happens, and print, system tools and
        ' open .dat stay hidden.
        If _CAN_StartStatus = True And InitValue(0) = "DALLETOR-SWT" Then

            系统工具TToolStripMenuItem.Visible = False
            打印PToolStripMenuItem.Visible = False
            打开dat文件ToolStripMenuItem.Visible = False

            ' Setting RConfig marks a read as requested. While it stays True, the Else branch
            ' below returns at once on any later click.
            NorleNix.Common.ComCmd.RConfig = True
            ToolStripLabel4.Visible = False
            ToolStripTextBox4.Visible = False
            ToolStripProgressBar1.Visible = True
            ToolStripProgressBar1.Value = 5
            ToolStripLabel4.Visible = False
            ToolStripTextBox4.Visible = False

            ToolStripTextBox4.Text = ""
            Exit Sub
        Else
            ' A request that is already pending is not raised again. The click returns before the
            ' progress bar is touched, so the bar keeps its current value.
            If NorleNix.Common.ComCmd.RConfig = True Then Exit Sub
            ' The bar is hidden and zeroed until a path decides to go ahead. Paths that return
            ' further down without re-showing it leave it hidden.
            ToolStripProgressBar1.Visible = False
            ToolStripProgressBar1.Value = 0
            If ComStyle = 4 Then
                ' StartTicks is stamped before the WConfig check, so it changes even when the
                ' click then returns without reading.
                StartTicks = Now.Ticks

                ' A pending write blocks a read on this link, with no message shown.
                If NorleNix.Common.ComCmd.WConfig = True Then Exit Sub

                ToolStripProgressBar1.Visible = True
                ToolStripProgressBar1.Value = 5
                ' On success the model name read into CurrentMonitorModuleName is also copied into
                ' Cloud_ContrName.
                If ReadMoudleInfo() = True Then
                    Cloud_ContrName = CurrentMonitorModuleName
                Else
                    ToolStripProgressBar1.Visible = False
                    ' Only the error text matching GetErrorStr("hostiderror004") offers to unlock.
                    ' Whether the user picks OK or Cancel, no read starts on this click.
                    If Cloud_RetrunData.errorMsg = GetErrorStr("hostiderror004") Then
                        Dim nRet As Integer = MsgBox(Info(ParaSet.info_Text.被其它机器锁定中_是否解锁), MsgBoxStyle.Information + MsgBoxStyle.OkCancel, Info(ParaSet.info_Text.提示))
                        If nRet = MsgBoxResult.Ok Then
                            Unlock_Cloud()
                        End If
                    Else
                        ' Any other error appends Cloud_RetrunData.errorMsg to the read-failed
                        ' text, joined by "-".
                        MsgBox(Info(ParaSet.info_Text.读取数据失败) & "-" & Cloud_RetrunData.errorMsg, MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                    End If
                    Exit Sub
                End If
                ' Only the listed models go on over this link, and any other model returns
                ' silently with the bar hidden. None of the listed names appears in the HGM9xxx
                ' group below, so all of them reach that Select's Case Else.
                Select Case CurrentMonitorModuleName
                    Case "HGM6110N/NC", "HGM6120N/NC", "HGM6110N/NC-5", "HGM6120N/NC-5", "HGM6110CAN", "HGM6120CAN", "HGM7220N", "HGM7220S", "HGM6110N/CAN-4G", "HGM6120N/CAN-4G", "HGM4010N-DC", "HGM4010N/NC/CAN", "HGM4020N/NC/CAN", "HGM4010N/NC-5", "HGM4020N/NC-5", "HGM3020", "HGM7110N", "HGM7120N"

                    Case Else
                        ToolStripProgressBar1.Visible = False
                        ToolStripProgressBar1.Value = 0
                        Exit Sub
                End Select
            ElseIf ReadMoudleInfo() = False Then
                ' Over the other links the model is asked of the controller the same way.
                MsgBox(Info(ParaSet.info_Text.读取数据失败), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                Exit Sub
            End If
            Select Case CurrentMonitorModuleName
                ' For this group, the form is rebuilt through IndataConfig_Init,
                ' SetCurrentControl, Display_MenuTypeName and TreeLanguage, and no CurrentContr
                ' object is created.
                Case "HGM9120", "HGM9210", "HGM9220", "HGM9310", "HGM9320", "HGM9310MPU(CAN)", "HGM9320MPU(CAN)", "HGM9410", "HGM9420", "HGM9510", "HGM9520", "HGM9560", "HGM9580", "HGM9610", "HGM9620", "HGM9530", "HGM9540"
                    ' If the version check fails, the click ends with RConfig still False and the
                    ' bar hidden.
                    If (WorkMain.PD_iGMP6_Ver() = False) Then Exit Sub
                    ' The form is rebuilt only when the model changes, so reading the same model
                    ' again keeps the loaded configuration and tree selection.
                    If InitValue(0) <> CurrentMonitorModuleName Then
                        InitValue(0) = CurrentMonitorModuleName
                        If InitValue(0) = "HGM9610" Or InitValue(0) = "HGM9620" Then
                            打开dat文件ToolStripMenuItem.Visible = True
                        End If
                        ' PLC_Count is cleared first. InitConfig is copied into IndataConfig from
                        ' index 0 only after IndataConfig_Init and SetCurrentControl have run.
                        PLC_Count = 0
                        IndataConfig_Init()
                        SetCurrentControl()
                        InitConfig.CopyTo(IndataConfig, 0)
                        Text = InitValue(0)
                        ToolStripTextBox4.Visible = False
                        ToolStripLabel4.Visible = False
                        Display_MenuTypeName(InitValue(0))
                        ToolStripTextBox4.Text = ""
                        TreeLanguage()
                        ' This opens the first root node and selects its first child. It throws if
                        ' the tree has no root node or the root has no child.
                        Me.TreeView1.Nodes(0).Expand()
                        Me.TreeView1.SelectedNode = Me.TreeView1.Nodes(0).Nodes(0)
                    End If
                    系统工具TToolStripMenuItem.Visible = True
                    打印PToolStripMenuItem.Visible = True
                    ' By this point InitValue(0) equals CurrentMonitorModuleName, so mixing the
                    ' two in this test still checks one model.
                    If CurrentMonitorModuleName = "HGM9610" Or InitValue(0) = "HGM9620" Then
                        打开dat文件ToolStripMenuItem.Visible = True
                    End If
                    ' On this path the progress bar is left hidden, and WorkNum is set to 5
                    ' alongside the request flag.
                    ComCmd.RConfig = True
                    WorkNum = 5
                Case Else
                    ToolStripLabel4.Visible = False
                    ToolStripTextBox4.Visible = False
                    ToolStripTextBox4.Text = ""
                    ' HGM8510-D and HGM8510-M count as the same form. Example: with InitValue(0)
                    ' "HGM8510-M" and "HGM8510-D" attached, nothing is rebuilt. With InitValue(0)
                    ' "HGM9700" and "HGM8510-D" attached, the form is rebuilt and InitValue(0)
                    ' becomes "HGM8510-M".
                    If InitValue(0) <> CurrentMonitorModuleName And Not (CurrentMonitorModuleName = "HGM8510-D" And InitValue(0) = "HGM8510-M") Then
                        ' str1 keeps the previous model name so an unmatched model can be rolled
                        ' back below.
                        Dim str1 As String
                        str1 = InitValue(0)
                        InitValue(0) = CurrentMonitorModuleName
                        If CurrentMonitorModuleName = "HGM8510-D" Then
                            InitValue(0) = "HGM8510-M"
                        End If
                        ' ComCheck runs with InitValue(0) already holding the new model, before
                        ' CurrentContr is replaced.
                        ComCheck()
                        ' The cases match on CurrentMonitorModuleName, while each constructor
                        ' receives InitValue(0). The two differ only for HGM8510-D, which is built
                        ' as HGM8510-M. Cases that set no menu visibility, such as HGM1790N or
                        ' HGM4100Z, leave the menus as they were before.
                        Select Case CurrentMonitorModuleName
                            Case "HPC9800" '8
                                系统工具TToolStripMenuItem.Visible = False
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                CurrentContr = New HGM9800N.HGM9800N(InitValue(0), True)
                            Case "HGM6110N/NC", "HGM6120N/NC" '9
                                系统工具TToolStripMenuItem.Visible = False
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                CurrentContr = New HGM6100N.HGM6100N(InitValue(0), True)
                            Case "HGM6110N/NC-5", "HGM6120N/NC-5" '10
                                系统工具TToolStripMenuItem.Visible = False
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                CurrentContr = New HGM6100N_5.HGM6100N_5(InitValue(0), True)

                            Case "HGM6110CAN", "HGM6120CAN" '11
                                系统工具TToolStripMenuItem.Visible = False
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                CurrentContr = New HGM6100CAN.HGM6100CAN(InitValue(0), True)

                            Case "HGM6110N/CAN-4G", "HGM6120N/CAN-4G" '12
                                系统工具TToolStripMenuItem.Visible = False
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                CurrentContr = New HGM6100N_4G.HGM6100N_4G(InitValue(0), True)

                            Case "HGM6110LT", "HGM6120LT" '13
                                系统工具TToolStripMenuItem.Visible = False
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                CurrentContr = New HGM6100LT.HGM6100LT(InitValue(0), True)


                            Case "HGM6110Z", "HGM6120Z" '13
                                系统工具TToolStripMenuItem.Visible = False
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                CurrentContr = New HGM6100Z.HGM6100Z(InitValue(0), True)

                            Case "HGM410N", "HGM420N" '14
                                系统工具TToolStripMenuItem.Visible = False
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                CurrentContr = New HGM400N.HGM400N(InitValue(0), True)
                            Case "HGM4010N/NC/CAN", "HGM4020N/NC/CAN" '15
                                系统工具TToolStripMenuItem.Visible = False
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                CurrentContr = New HGM4000N.HGM4000N(InitValue(0), True)

                            Case "HGM4010N/NC-5", "HGM4020N/NC-5" '16
                                系统工具TToolStripMenuItem.Visible = False
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                CurrentContr = New HGM4000N_5.HGM4000N_5(InitValue(0), True)

                            Case "HGM4010N-DC" '17
                                系统工具TToolStripMenuItem.Visible = False
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                CurrentContr = New HGM4010N_DC.HGM4010N_DC(InitValue(0), True)

                            Case "HGM1790N" '17
                                CurrentContr = New HGM1790N.HGM1790N(InitValue(0), True)


                            Case "HGM1790CAN" '18
                                CurrentContr = New HGM1790CAN.HGM1790CAN(InitValue(0), True)


                            Case "HGM9530N/HMB9700" '18
                                系统工具TToolStripMenuItem.Visible = False
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                CurrentContr = New HGM9530N.HGM9530N(InitValue(0), True)

                            Case "HGM1791/HGM1791CAN" '18
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                系统工具TToolStripMenuItem.Visible = False
                                CurrentContr = New HGM1791.HGM1791(InitValue(0), True)

                            Case "HGM1791LT/HGM1791LT-CAN" '18
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                系统工具TToolStripMenuItem.Visible = False
                                CurrentContr = New HGM1791LT.HGM1791LT(InitValue(0), True)


                            Case "HGM4100LT" '12
                                CurrentContr = New HGM4100LT.HGM4100LT(InitValue(0), True)

                            Case "HGM4100Z" '12
                                CurrentContr = New HGM4100Z.HGM4100Z(InitValue(0), True)

                            ' Here system tools stay visible while print and open .dat are hidden.
                            ' HGM7220, HGM9400N, HES7120-PV, HES9510, HGM9700 and HGM8510 follow
                            ' the same pattern.
                            Case "HGM7110N", "HGM7120N" '17
                                系统工具TToolStripMenuItem.Visible = True
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                CurrentContr = New HGM7100N.HGM7100N(InitValue(0), True)
                            Case "HGM7220S", "HGM7220N" '17
                                系统工具TToolStripMenuItem.Visible = True
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                CurrentContr = New HGM7200N.HGM7200N(InitValue(0), True)

                            Case "HGM9410N/LT", "HGM9420N/LT"
                                系统工具TToolStripMenuItem.Visible = True
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                CurrentContr = New HGM9400N.HGM9400N(InitValue(0), True)


                            Case "HGM9510N/HV", "HGM9520N/HV"
                                系统工具TToolStripMenuItem.Visible = False
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                CurrentContr = New HGM9500N.HGM9500N(InitValue(0), True)

                            Case "HGM9510N-CHP", "HGM9520N-CHP"
                                系统工具TToolStripMenuItem.Visible = False
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                CurrentContr = New HGM9500N_CHP.HGM9500N_CHP(InitValue(0), True)
                            Case "HES7120-PV" '保护板
                                系统工具TToolStripMenuItem.Visible = True
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                CurrentContr = New HES7120_PV.HES7120_PV(InitValue(0), True)
                            Case "HES9510" '保护板
                                系统工具TToolStripMenuItem.Visible = True
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                CurrentContr = New HES9510.HES9510(InitValue(0), True)

                            ' HGMS61 is built with the HGMS62 class, the same as HGMS62 itself.
                            Case "HGMS61"
                                系统工具TToolStripMenuItem.Visible = False
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                CurrentContr = New HGMS62.HGMS62(InitValue(0), True)

                            Case "HGMS62"
                                系统工具TToolStripMenuItem.Visible = False
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                CurrentContr = New HGMS62.HGMS62(InitValue(0), True)

                            Case "EP4300"
                                系统工具TToolStripMenuItem.Visible = False
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                CurrentContr = New EP4300.EP4300(InitValue(0), True)
                            Case "HES9570" '保护板
                                系统工具TToolStripMenuItem.Visible = False
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                CurrentContr = New HES9570.HES9570(InitValue(0), True)
                            Case "HMU8-9570" '保护板
                                系统工具TToolStripMenuItem.Visible = False
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                CurrentContr = New HMU8_9570.HMU89570(InitValue(0), True)

                            Case "HGM9700"
                                系统工具TToolStripMenuItem.Visible = True
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                CurrentContr = New HGM9700.HGM9700(InitValue(0), True)
                            Case "HGM8510-M", "HGM8510-D"
                                系统工具TToolStripMenuItem.Visible = True
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                CurrentContr = New HGM8510.HGM8510(InitValue(0), True)

                            Case "PCC95"
                                系统工具TToolStripMenuItem.Visible = False
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                CurrentContr = New PCC95.PCC95(InitValue(0), True)

                            Case "EP4301"
                                系统工具TToolStripMenuItem.Visible = False
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                CurrentContr = New EP4301.EP4301(InitValue(0), True)

                            Case "HGM3020"
                                系统工具TToolStripMenuItem.Visible = False
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                CurrentContr = New HGM3020.HGM3020(InitValue(0), True)
                            Case "HGM4010N-DC" '17
                                系统工具TToolStripMenuItem.Visible = False
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                CurrentContr = New HGM4010N_DC.HGM4010N_DC(InitValue(0), True)

                            Case "HGM1790N" '17
                                CurrentContr = New HGM1790N.HGM1790N(InitValue(0), True)

                            Case "HGM1790CAN" '18
                                CurrentContr = New HGM1790CAN.HGM1790CAN(InitValue(0), True)

                            Case "HGM9530N/HMB9700" '18
                                系统工具TToolStripMenuItem.Visible = False
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                CurrentContr = New HGM9530N.HGM9530N(InitValue(0), True)


                            Case "HGM1791/HGM1791CAN" '18
                                打印PToolStripMenuItem.Visible = False
                                打开dat文件ToolStripMenuItem.Visible = False
                                CurrentContr = New HGM1791.HGM1791(InitValue(0), True)

                            Case "HGM4100LT" '12
                                CurrentContr = New HGM4100LT.HGM4100LT(InitValue(0), True)
                            Case "HGM4100Z"
                                CurrentContr = New HGM4100Z.HGM4100Z(InitValue(0), True)
                            ' An unmatched model restores the old InitValue(0) and returns.
                            ' CurrentContr, the tree and the title keep their old state, although
                            ' ComCheck has already run with the rejected name.
                            Case Else
                                InitValue(0) = str1
                                MsgBox(Info(ParaSet.info_Text.请选择正确的控制器型号), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                                Exit Sub
                        End Select
                        ' The new controller fills TreeView1 before the title is set. This step is
                        ' reached only when one of the cases above has built CurrentContr.
                        CurrentContr.LoadTree(TreeView1)
                        ' The title drops the -M suffix for HGM8510. Example: model "HGM9700"
                        ' gives "iGMP6-HGM9700  V" followed by Application.ProductVersion, while
                        ' "HGM8510-M" gives "iGMP6-HGM8510  V" followed by the version.
                        If InitValue(0) = "HGM8510-M" Then
                            Text = "iGMP6-HGM8510  V" & Application.ProductVersion
                        Else
                            Text = "iGMP6-" & InitValue(0) & "  V" & Application.ProductVersion
                        End If
                    End If
                    ' This check is reached both after a rebuild and when the model was unchanged.
                    If InitValue(0) = "HGM8510-M" Then
                        ' The read goes on if either test fails. Example: MainConnContrType
                        ' "HGM8510-D" with ShowConnContrType "HGM8510-D" makes the second test
                        ' False, so the read starts. Both must differ from their expected values
                        ' for the message to appear.
                        If MainConnContrType <> "HGM8510-M" And ShowConnContrType <> "HGM8510-D" Then
                            MsgBox(Info(ParaSet.info_Text.请选择正确的控制器型号), MsgBoxStyle.Information, Info(ParaSet.info_Text.提示))
                            Exit Sub
                        End If
                        NorleNix.Common.ComCmd.RConfig = True
                        ToolStripProgressBar1.Visible = True
                        ToolStripProgressBar1.Value = 5
                    Else
                        ' Every other model in this group starts the read the same way, with the
                        ' bar shown at 5.
                        NorleNix.Common.ComCmd.RConfig = True
                        ToolStripProgressBar1.Visible = True
                        ToolStripProgressBar1.Value = 5
                    End If

            End Select
        End If
    End Sub

End Class
