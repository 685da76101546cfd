' Starts a fresh configuration for the controller model named in InitValue(0), and also opens an
' external log reader. After the user confirms, the new-file handler takes one of two paths. For
' the HGM9000-family names it resets the form's own configuration arrays and rebuilds TreeView1
' through TreeLanguage. For every other listed name it closes NorleNix.Common.fr, creates a
' model-specific controller object, stores it in CurrentContr and lets that object fill TreeView1.
' InitValue is the shared state here: TreeLanguage reads InitValue(0) and the log reader receives
' InitValue(1).
Imports NorleNix.Language
Imports System.Drawing.Printing
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets the editor to a blank configuration for the currently chosen model; the model itself
    ''' is not changed here, only re-read from InitValue(0).
    ''' </summary>
    Private Sub ToolStripSplitButton2_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton2.ButtonClick

        ' Only an Ok answer proceeds. Cancel or closing the box leaves the current configuration,
        ' tree and controller exactly as they were. The prompt and caption texts are looked up
        ' through Info, so they follow the active language tables.
        If MsgBox(Info(ParaSet.info_Text.新建), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Info(ParaSet.info_Text.警告)) = MsgBoxResult.Ok Then
            ' The model name is compared against literal strings, so it must match one of the
            ' listed names exactly. A name that matches no Case falls through silently: the user
            ' has confirmed, yet nothing is reset.
            Dim deckindstr As String = InitValue(0)
            Select Case deckindstr
                ' These names are handled inside the form itself rather than by a controller
                ' class. Each name in this list has a matching branch in TreeLanguage, which this
                ' branch relies on to repopulate the tree.
                Case "HGM9120", "HGM9210", "HGM9220", "HGM9310", "HGM9320", "HGM9310MPU(CAN)", "HGM9320MPU(CAN)", _
                     "HGM9410", "HGM9420", "HGM9510", "HGM9520", "HGM9560", "HGM9580", "HGM9610", "HGM9620", _
                     "HGM9530", "HGM9540"
                    ' This branch closes Define.fr, while every other branch closes
                    ' NorleNix.Common.fr before it builds a controller.
                    Define.fr.Close()
                    ' Starts the new configuration with PLC_Count at zero, before the
                    ' configuration arrays are rebuilt.
                    PLC_Count = 0
                    ' The order below matters. IndataConfig_Init and SetCurrentControl run first,
                    ' then the CopyTo overwrites Define.IndataConfig from index 0 with InitConfig.
                    ' Whatever those two calls wrote into the copied range is therefore replaced
                    ' by InitConfig's values.
                    IndataConfig_Init()
                    SetCurrentControl()
                    InitConfig.CopyTo(Define.IndataConfig, 0)
                    ' The window title becomes the model name, e.g. "HGM9510".
                    Text = InitValue(0)
                    ' Every branch hides and empties ToolStripTextBox4 and its label, so a new
                    ' file never starts with text left over from the previous one.
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    ToolStripTextBox4.Text = ""
                    系统工具TToolStripMenuItem.Visible = True
                    ' Receives the model name so the menus can reflect the selected type.
                    Display_MenuTypeName(InitValue(0))
                    ComCheck()
                    ' Must run before the two lines below. They index Nodes(0).Nodes(0), which
                    ' throws ArgumentOutOfRangeException if TreeLanguage built no root node or a
                    ' root without children.
                    TreeLanguage()

                    ' Opens the root and selects its first child, so the editor starts on the
                    ' first parameter page instead of with nothing selected.
                    Me.TreeView1.Nodes(0).Expand()
                    Me.TreeView1.SelectedNode = Me.TreeView1.Nodes(0).Nodes(0)
                ' From here on, each branch follows the same pattern. It clears and hides
                ' ToolStripTextBox4 and its label, and closes NorleNix.Common.fr. It then
                ' constructs the model's class with the model name and True, and calls LoadTree so
                ' the new object fills TreeView1. Assigning CurrentContr drops the reference to
                ' any previous controller.
                Case "HPC9800"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New HGM9800N.HGM9800N(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)
                ' HGM7110N, HGM7120N and HGM7100 all share the HGM7100N class; the model name
                ' passed in is what tells them apart.
                Case "HGM7110N", "HGM7120N", "HGM7100"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New HGM7100N.HGM7100N(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)
                    系统工具TToolStripMenuItem.Visible = True
                ' The two names are served by one class, HGM6100N. The "-5", CAN, 4G, LT and Z
                ' variants below each get their own class.
                Case "HGM6110N/NC", "HGM6120N/NC"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New HGM6100N.HGM6100N(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)
                Case "HGM6110N/NC-5", "HGM6120N/NC-5"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New HGM6100N_5.HGM6100N_5(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)
                Case "HGM6110CAN", "HGM6120CAN"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New HGM6100CAN.HGM6100CAN(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)
                Case "HGM6110N/CAN-4G", "HGM6120N/CAN-4G"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New HGM6100N_4G.HGM6100N_4G(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)
                Case "HGM6110LT", "HGM6120LT"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New HGM6100LT.HGM6100LT(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)
                Case "HGM6110Z", "HGM6120Z"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New HGM6100Z.HGM6100Z(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)
                Case "HGM410N", "HGM420N"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New HGM400N.HGM400N(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)
                Case "HGM1790N"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New HGM1790N.HGM1790N(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)
                Case "HGM1790CAN"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New HGM1790CAN.HGM1790CAN(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)
                ' Both names contain slashes and must be written exactly so; a name listing only
                ' one variant would not match.
                Case "HGM4010N/NC/CAN", "HGM4020N/NC/CAN"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New HGM4000N.HGM4000N(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)
                Case "HGM4010N/NC-5", "HGM4020N/NC-5"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New HGM4000N_5.HGM4000N_5(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)
                Case "HGM3020"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New HGM3020.HGM3020(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)
                Case "HGM4010N-DC"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New HGM4010N_DC.HGM4010N_DC(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)
                Case "HGM9530N/HMB9700"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New HGM9530N.HGM9530N(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)
                Case "HGM1791/HGM1791CAN"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New HGM1791.HGM1791(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)
                Case "HGM1791LT/HGM1791LT-CAN"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New HGM1791LT.HGM1791LT(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)
                Case "HGM4100LT"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New HGM4100LT.HGM4100LT(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)
                Case "HGM4100Z"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New HGM4100Z.HGM4100Z(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)
                Case "HGM7220S", "HGM7220N"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New HGM7200N.HGM7200N(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)
                    系统工具TToolStripMenuItem.Visible = True
                ' Unlike the other branches, this one shows the system-tools menu before closing
                ' NorleNix.Common.fr, not after LoadTree. The visible result is the same once the
                ' branch finishes.
                Case "HGM9410N/LT", "HGM9420N/LT"
                    系统工具TToolStripMenuItem.Visible = True
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New HGM9400N.HGM9400N(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)
                ' HGM9510N/HV and HGM9520N/HV go to HGM9500N. The -CHP names below go to the
                ' separate HGM9500N_CHP class, even though they share the number prefix.
                Case "HGM9510N/HV", "HGM9520N/HV"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New HGM9500N.HGM9500N(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)
                Case "HGM9510N-CHP", "HGM9520N-CHP"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New HGM9500N_CHP.HGM9500N_CHP(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)
                Case "HES7120-PV"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New HES7120_PV.HES7120_PV(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)
                    系统工具TToolStripMenuItem.Visible = True
                Case "HES9510"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New HES9510.HES9510(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)

                ' HGMS61 is served by the same HGMS62 class as the HGMS62 branch below; only the
                ' model name passed to the constructor differs.
                Case "HGMS61", "HGMS61"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New HGMS62.HGMS62(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)

                Case "HGMS62", "HGMS62"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New HGMS62.HGMS62(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)

                Case "EP4300"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New EP4300.EP4300(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)

                Case "HES9570"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New HES9570.HES9570(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)
                Case "HMU8-9570"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    ' The namespace is HMU8_9570, while the class name inside it is HMU89570
                    ' without the underscore.
                    CurrentContr = New HMU8_9570.HMU89570(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)
                Case "HGM9700"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New HGM9700.HGM9700(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)
                    系统工具TToolStripMenuItem.Visible = True
                Case "HGM8510-M"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New HGM8510.HGM8510(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)
                    系统工具TToolStripMenuItem.Visible = True
                ' Follows the same close, construct and LoadTree pattern; PCC95 does not touch the
                ' system-tools menu.
                Case "PCC95"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New PCC95.PCC95(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)

                Case "EP4301"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New EP4301.EP4301(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)

                ' The last listed name. Any name not matched above ends the Select without
                ' changing the form.
                Case "DALLETOR-SWT"
                    ToolStripTextBox4.Text = ""
                    ToolStripTextBox4.Visible = False
                    ToolStripLabel4.Visible = False
                    NorleNix.Common.fr.Close()
                    CurrentContr = New DALLETOR.DALLETOR(InitValue(0), True)
                    CurrentContr.LoadTree(TreeView1)

            End Select
        End If

    End Sub

    ''' <summary>
    ''' Starts ReadLog.exe from the application's startup folder, with InitValue(1) as its
    ''' command-line argument. Process.Start throws a Win32Exception if that executable is not
    ''' present.
    ''' </summary>
    Private Sub 打开dat文件ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 打开dat文件ToolStripMenuItem.Click

        Process.Start(Application.StartupPath & "\" & "ReadLog.exe", InitValue(1))
    End Sub

    ''' <summary>
    ''' Rebuilds TreeView1 for the HGM9000-family models handled inside the form, choosing one tree
    ''' builder per model group. The new-file handler calls it after the configuration arrays are
    ''' reset, then selects nodes in the tree it produces.
    ''' </summary>
    Public Sub TreeLanguage()
        ' The tree is rebuilt below: no node of the old tree stays selected meanwhile.
        TreeView1.SelectedNode = Nothing
        ' For a name with no Case, only the selection is cleared and the old tree stays. Names
        ' handled by controller classes are not listed here, because those classes fill the tree
        ' through LoadTree.
        Select Case InitValue(0)
            ' The 9210/9220, 9310/9320 and 9410/9420 pairs share one basic tree. 9120, 9560 and
            ' 9580 each have their own builder, and each pair below shares one.
            Case "HGM9210", "HGM9220", "HGM9310", "HGM9320", "HGM9410", "HGM9420"
                HGM9000_Basic()
            Case "HGM9510", "HGM9520"
                HGM9000_9510_20()
            Case "HGM9610", "HGM9620"
                HGM9000_9610_20()
            Case "HGM9560"
                HGM9000_9560()
            Case "HGM9580"
                HGM9000_9580()
            ' The MPU(CAN) names include the parentheses and must match them exactly to reach this
            ' builder.
            Case "HGM9310MPU(CAN)", "HGM9320MPU(CAN)"
                HGM9000_9300MPU()
            Case "HGM9120"
                HGM9000_9120()
            Case "HGM9530", "HGM9540"
                HGM9000_9530_40()
        End Select
    End Sub

End Class
