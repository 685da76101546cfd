''' <summary>
''' The model menus of the models that have their own controller class (every model outside the
''' HGM9000 family, whose items FrmMain.Menus handles). Each item holds its model name in Tag.
''' </summary>
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A single handler serves every item in this list, and all the work is done in SelectModel.
    ''' The model name comes from the item's Tag, not from its Name. The HGM9000 handlers in
    ''' FrmMain.Menus work the other way and cut the name to seven characters, which could not hold
    ''' names such as "HGM4010N/NC/CAN".
    ''' </summary>
    Private Sub ModelMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        HGM6110NNCCANToolStripMenuItem.Click, HGM6110NToolStripMenuItem.Click, HGM6120NNCCANToolStripMenuItem1.Click, HGM6120NNCCANToolStripMenuItem.Click,
        HGM6110NNC5ToolStripMenuItem.Click, HGM6110NNC5ToolStripMenuItem1.Click, HGM6120NNC5ToolStripMenuItem.Click, HGM6120NNC5ToolStripMenuItem1.Click,
        HGM6110CANToolStripMenuItem.Click, HGM6110CANToolStripMenuItem1.Click, HGM6120CANToolStripMenuItem.Click, HGM6120CANToolStripMenuItem1.Click,
        HGM6110NNCCAN4GToolStripMenuItem.Click, HGM6110NNCCAN4GToolStripMenuItem1.Click, HGM6120NNCCAN4GToolStripMenuItem.Click, HGM6120NNCCAN4GToolStripMenuItem1.Click,
        HGM6110LTToolStripMenuItem.Click, HGM6110LTToolStripMenuItem1.Click, HGM6120LTToolStripMenuItem.Click, HGM6120LTToolStripMenuItem1.Click,
        HGM6110ZToolStripMenuItem.Click, HGM6110ZToolStripMenuItem1.Click, HGM6120ZToolStripMenuItem.Click, HGM6120ZToolStripMenuItem1.Click,
        HGM410ToolStripMenuItem.Click, HGM410ToolStripMenuItem1.Click, HGM410NToolStripMenuItem.Click, HGM420ToolStripMenuItem.Click, HGM420ToolStripMenuItem1.Click, HGM420NToolStripMenuItem.Click,
        HGMToolStripMenuItem1.Click, HGM4010NToolStripMenuItem.Click, HGM4020NToolStripMenuItem.Click, HGM4020NToolStripMenuItem1.Click,
        HGM4010NNCCAN5ToolStripMenuItem.Click, HGM4010NNC5ToolStripMenuItem.Click, HGM4020NNCCAN5ToolStripMenuItem.Click, HGM4020NNC5ToolStripMenuItem.Click,
        HGM4010NDCToolStripMenuItem.Click, HGM4010NDCToolStripMenuItem1.Click, HGM4100LTToolStripMenuItem.Click, HGM4100LTToolStripMenuItem1.Click,
        HGM4100ZToolStripMenuItem.Click, HGM4100ZToolStripMenuItem1.Click, HGM1790NToolStripMenuItem.Click, HGM1790NToolStripMenuItem1.Click,
        HGM1790CANToolStripMenuItem.Click, HGM1790CANToolStripMenuItem1.Click, HGM1791ToolStripMenuItem.Click, HGM1791ToolStripMenuItem1.Click,
        HGM1791LTToolStripMenuItem.Click, HGM1791LTToolStripMenuItem1.Click, HGM7110NToolStripMenuItem.Click, HGM7110NToolStripMenuItem1.Click,
        HGM7120NToolStripMenuItem.Click, HGM7120NToolStripMenuItem1.Click, HGM7220NToolStripMenuItem.Click, HGM7220NToolStripMenuItem1.Click,
        HGM7220SToolStripMenuItem.Click, HGM7220SToolStripMenuItem1.Click, HGM9410NToolStripMenuItem.Click, HGM9410NToolStripMenuItem1.Click,
        HGM9420NToolStripMenuItem.Click, HGM9420NToolStripMenuItem1.Click, HGM9510NToolStripMenuItem.Click, HGM9510NToolStripMenuItem1.Click,
        HGM9520NToolStripMenuItem.Click, HGM9520NToolStripMenuItem1.Click, HGM9510NCHPToolStripMenuItem.Click, HGM9510NCHPToolStripMenuItem1.Click,
        HGM9520NCHPToolStripMenuItem.Click, HGM9520NCHPToolStripMenuItem1.Click, HGM9530NToolStripMenuItem.Click, HGM9530NToolStripMenuItem1.Click,
        HGM98XXNToolStripMenuItem.Click, HGMToolStripMenuItem2.Click, HGM9700TSM1.Click, HGM9700TSM2.Click, HGM8510TSM1.Click, HGM8510TSM2.Click,
        HGMS61ToolStripMenuItem.Click, HGMS61ToolStripMenuItem1.Click, HGMS62ToolStripMenuItem.Click, HGMS62ToolStripMenuItem1.Click,
        EP4300ToolStripMenuItem.Click, EP4300ToolStripMenuItem1.Click, EP4301ToolStripMenuItem.Click, Ep4301ToolStripMenuItem1.Click,
        ToolStripMenuItem13.Click, ToolStripMenuItem14.Click, DALLETORSWTToolStripMenuItem.Click, DALLETORSWTToolStripMenuItem1.Click,
        HES7120PVToolStripMenuItem.Click, HES7120PVToolStripMenuItem1.Click, HES9510ToolStripMenuItem.Click, HES9510ToolStripMenuItem1.Click,
        HES9570ToolStripMenuItem.Click, HES9570ToolStripMenuItem1.Click, HMU89570ToolStripMenuItem.Click, HUM89570ToolStripMenuItem.Click,
        TSMPCC95.Click, TSMPCC95_1.Click
        ' CType throws InvalidCastException if the sender is not a ToolStripMenuItem. A Tag that
        ' matches no Case in SelectModel still sets InitValue(0) and the caption, but CurrentContr
        ' keeps the previous controller, and LoadTree refills the tree from that controller.
        SelectModel(CType(sender, ToolStripMenuItem).Tag)
    End Sub

    ''' <summary>
    ''' Converts a configuration of the older HGM6100 into one of the HGM6100N model chosen: the
    ''' command file's values are taken over by the model's controller, which saves them as a
    ''' configuration file beside it.
    ''' </summary>
    Private Sub HGM6100UConvert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HGM6110NNCCANToolStripMenuItem1.Click, HGM6120NNCCANToolStripMenuItem2.Click
        ' The model is switched and its tree loaded before the file dialog opens. Cancelling the
        ' dialog therefore still leaves the chosen model active, and the conversion runs on the
        ' new controller.
        SelectModel(CType(sender, ToolStripMenuItem).Tag)
        Dim myopen As New OpenFileDialog
        ' The filter shows only .cmd files. A file of another type can still be chosen by typing
        ' its name.
        myopen.Filter = "*.cmd|*.cmd"
        If myopen.ShowDialog(Me) = DialogResult.OK Then
            ' ReadAllText loads the whole file as one string, so the controller receives both the
            ' path and the full text. Any read error propagates from here, because nothing catches
            ' it.
            If CurrentContr.ConvertConfigFile(myopen.FileName, My.Computer.FileSystem.ReadAllText(myopen.FileName)) Then
                MsgBox(Info(ParaSet.info_Text.文件保存成功), MsgBoxStyle.Information, Info(ParaSet.info_Text.保存))
            Else
                ' The controller's False result is always reported as a wrong file type, whatever
                ' made the conversion fail.
                MsgBox(Info(ParaSet.info_Text.文件类型错误), MsgBoxStyle.Exclamation, Info(ParaSet.info_Text.提示))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Picks a model by name, as a read from the controller does (FrmMain.ReadConfig): the open screen and
    ''' the file field are cleared, the ports are checked for the model, its controller class is
    ''' built (the same class FrmMain_Load, New and OpenFile give it) and fills TreeView1.
    ''' </summary>
    Private Sub SelectModel(ByVal ModName As String)
        ' The path is cleared so the previous model's file is not reused. Until Save As sets a new
        ' path, Save in FrmMain.Menus passes this empty text to CurrentContr.SaveFile.
        ToolStripTextBox4.Text = ""
        ToolStripTextBox4.Visible = False
        ToolStripLabel4.Visible = False
        ' Both fr forms are closed: the one the HGM9000 handlers close and the one the controller
        ' branches of New close. Whichever was showing, neither stays open for the new model.
        Define.fr.Close()
        NorleNix.Common.fr.Close()
        ' The name is stored before ComCheck and before the controller is built. Both that call
        ' and the constructor arguments then see the new model.
        InitValue(0) = ModName
        ComCheck()
        系统工具TToolStripMenuItem.Visible = False
        打印PToolStripMenuItem.Visible = False
        打开dat文件ToolStripMenuItem.Visible = False
        ' The three menus hidden above are the starting state. Only the HGM7100N, HGM7200N,
        ' HGM9400N, HES7120-PV, HES9510, HGM9700 and HGM8510 branches show the system tools menu
        ' again. The print and dat-file menus stay hidden for every model chosen here.
        Select Case ModName
            Case "HPC9800"
                ' Every constructor gets InitValue(0) unchanged and True, so one class can serve
                ' both names of a pair, such as "HGM6110N/NC" and "HGM6120N/NC".
                CurrentContr = New HGM9800N.HGM9800N(InitValue(0), True)
            Case "HGM6110N/NC", "HGM6120N/NC"
                CurrentContr = New HGM6100N.HGM6100N(InitValue(0), True)
            Case "HGM6110N/NC-5", "HGM6120N/NC-5"
                CurrentContr = New HGM6100N_5.HGM6100N_5(InitValue(0), True)
            Case "HGM6110CAN", "HGM6120CAN"
                CurrentContr = New HGM6100CAN.HGM6100CAN(InitValue(0), True)
            Case "HGM6110N/CAN-4G", "HGM6120N/CAN-4G"
                CurrentContr = New HGM6100N_4G.HGM6100N_4G(InitValue(0), True)
            Case "HGM6110LT", "HGM6120LT"
                CurrentContr = New HGM6100LT.HGM6100LT(InitValue(0), True)
            Case "HGM6110Z", "HGM6120Z"
                CurrentContr = New HGM6100Z.HGM6100Z(InitValue(0), True)
            Case "HGM410N", "HGM420N"
                CurrentContr = New HGM400N.HGM400N(InitValue(0), True)
            Case "HGM4010N/NC/CAN", "HGM4020N/NC/CAN"
                CurrentContr = New HGM4000N.HGM4000N(InitValue(0), True)
            Case "HGM4010N/NC-5", "HGM4020N/NC-5"
                CurrentContr = New HGM4000N_5.HGM4000N_5(InitValue(0), True)
            Case "HGM4010N-DC"
                CurrentContr = New HGM4010N_DC.HGM4010N_DC(InitValue(0), True)
            Case "HGM1790N"
                CurrentContr = New HGM1790N.HGM1790N(InitValue(0), True)
            Case "HGM1790CAN"
                CurrentContr = New HGM1790CAN.HGM1790CAN(InitValue(0), True)
            Case "HGM9530N/HMB9700"
                CurrentContr = New HGM9530N.HGM9530N(InitValue(0), True)
            Case "HGM1791/HGM1791CAN"
                CurrentContr = New HGM1791.HGM1791(InitValue(0), True)
            Case "HGM1791LT/HGM1791LT-CAN"
                CurrentContr = New HGM1791LT.HGM1791LT(InitValue(0), True)
            Case "HGM4100LT"
                CurrentContr = New HGM4100LT.HGM4100LT(InitValue(0), True)
            Case "HGM4100Z"
                CurrentContr = New HGM4100Z.HGM4100Z(InitValue(0), True)
            Case "HGM7110N", "HGM7120N"
                系统工具TToolStripMenuItem.Visible = True
                CurrentContr = New HGM7100N.HGM7100N(InitValue(0), True)
            Case "HGM7220S", "HGM7220N"
                系统工具TToolStripMenuItem.Visible = True
                CurrentContr = New HGM7200N.HGM7200N(InitValue(0), True)
            Case "HGM9410N/LT", "HGM9420N/LT"
                系统工具TToolStripMenuItem.Visible = True
                CurrentContr = New HGM9400N.HGM9400N(InitValue(0), True)
            Case "HGM9510N/HV", "HGM9520N/HV"
                CurrentContr = New HGM9500N.HGM9500N(InitValue(0), True)
            Case "HGM9510N-CHP", "HGM9520N-CHP"
                CurrentContr = New HGM9500N_CHP.HGM9500N_CHP(InitValue(0), True)
            Case "HES7120-PV"
                系统工具TToolStripMenuItem.Visible = True
                CurrentContr = New HES7120_PV.HES7120_PV(InitValue(0), True)
            Case "HES9510"
                系统工具TToolStripMenuItem.Visible = True
                CurrentContr = New HES9510.HES9510(InitValue(0), True)
            ' Both names build the HGMS62 class. The constructor receives "HGMS61" or "HGMS62" as
            ' its model name.
            Case "HGMS61", "HGMS62"
                CurrentContr = New HGMS62.HGMS62(InitValue(0), True)
            Case "EP4300"
                CurrentContr = New EP4300.EP4300(InitValue(0), True)
            Case "EP4301"
                CurrentContr = New EP4301.EP4301(InitValue(0), True)
            Case "HES9570"
                CurrentContr = New HES9570.HES9570(InitValue(0), True)
            ' The Tag is "HMU8-9570", but the class is HMU89570 in the HMU8_9570 namespace. A new
            ' Case must use the exact Tag text.
            Case "HMU8-9570"
                CurrentContr = New HMU8_9570.HMU89570(InitValue(0), True)
            Case "HGM9700"
                系统工具TToolStripMenuItem.Visible = True
                CurrentContr = New HGM9700.HGM9700(InitValue(0), True)
            Case "HGM8510-M"
                系统工具TToolStripMenuItem.Visible = True
                CurrentContr = New HGM8510.HGM8510(InitValue(0), True)
            Case "PCC95"
                CurrentContr = New PCC95.PCC95(InitValue(0), True)
            Case "HGM3020"
                CurrentContr = New HGM3020.HGM3020(InitValue(0), True)
            Case "DALLETOR-SWT"
                CurrentContr = New DALLETOR.DALLETOR(InitValue(0), True)
        End Select
        ' The selection is cleared before the tree is rebuilt, as TreeLanguage also does, so no
        ' node of the old tree stays selected while LoadTree replaces the nodes.
        TreeView1.SelectedNode = Nothing
        ' This runs once, after the Select, on whatever CurrentContr now holds, so every branch
        ' only has to assign the controller.
        CurrentContr.LoadTree(TreeView1)
        ' HGM8510-M is the only model whose caption differs from its Tag: it drops the "-M"
        ' suffix.
        If InitValue(0) = "HGM8510-M" Then
            Text = "iGMP6-HGM8510  V" & Application.ProductVersion
        Else
            ' For example, "HGM9700" gives a caption of "iGMP6-HGM9700  V" followed by the
            ' application's ProductVersion, with two spaces before the V.
            Text = "iGMP6-" & InitValue(0) & "  V" & Application.ProductVersion
        End If
    End Sub

End Class
