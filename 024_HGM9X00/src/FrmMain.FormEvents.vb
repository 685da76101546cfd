' Handles the main form's closing and keyboard events. On close, the configuration is saved and
' the user confirms before the application ends. While the PLC screen is shown, Delete or
' Backspace removes the currently selected PLC condition and output nodes. KeyPress collects
' Ctrl+J and Ctrl+Z presses in Define.KeyName. When it reads "JZ", extra entries under the third
' tree node are shown or removed. Which entries depend on the model in Define.InitValue(0), and
' their label language on InitValue(1).
Imports NorleNix.Menu.MenuManager
Imports Microsoft.VisualBasic
Imports System
Imports System.Windows.Forms
Imports System.Collections.Generic

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    Public Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The configuration is saved before the prompt, so it is kept even when the user cancels
        ' the close.
        Common.SaveConfig()
        Dim result As MsgBoxResult = MsgBox(Common.Info(ParaSet.info_Text.退出), vbOKCancel + MsgBoxStyle.Information, Common.Info(ParaSet.info_Text.提示))
        If result = MsgBoxResult.Ok Then
            ' End stops the whole application at once, so the normal close sequence does not
            ' continue after this line.
            e.Cancel = False
            End
        ElseIf result = MsgBoxResult.Cancel Then
            ' Cancelling keeps the main form open.
            e.Cancel = True
        End If

    End Sub

#Region "Disp_inputs"
    ''' <summary>
    ''' Only acts when fr is the PLC form. If both a condition node and an output node are selected,
    ''' one key press deletes both.
    ''' </summary>
    Private Sub FrmMain_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        If fr IsNot My.Forms.m_Frm_PLC Then Exit Sub '若不是PLC画面，按键删除不起效果
        If e.KeyValue = System.Windows.Forms.Keys.Delete Or e.KeyValue = System.Windows.Forms.Keys.Back Then
            If PLC_Condition_Node.CurrentNode IsNot Nothing Then '判断是否选中了当前节点
                PLC_Condition_Node.CurrentNode.DeleteMyself() '删除时，把相应的菜单节点影藏
                ' The reference is cleared after deletion, so a second Delete press does not act
                ' on a node that was already removed.
                PLC_Condition_Node.CurrentNode = Nothing
            End If
            If PLC_OUT_Node.CurrentOUT IsNot Nothing Then
                PLC_OUT_Node.CurrentOUT.DeleteMyself()  '删除时，把相应的菜单节点影藏
                PLC_OUT_Node.CurrentOUT = Nothing
            End If
        End If

    End Sub

    ''' <summary>
    ''' vbLf is character 10 (Ctrl+J) and Chr(26) is Ctrl+Z. Example: Ctrl+J gives "J", then Ctrl+Z
    ''' gives "JZ", which triggers the toggle. Any other key resets the buffer to "". "JJZ" does not
    ''' match, so the user must press another key and start again.
    ''' </summary>
    Private Sub FrmMain_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Me.KeyPress
        '响应2个按键 'J'和'Z'，通过按键模拟器输入字符，连续按下为'JZ'
        If (e.KeyChar = vbLf) Then
            Define.KeyName = Define.KeyName & "J"
        ElseIf (e.KeyChar = Chr(26)) Then
            Define.KeyName = Define.KeyName & "Z"
        Else
            Define.KeyName = ""
        End If
        If Define.KeyName = "JZ" Then
            Dim j As Integer
            Select Case Define.InitValue(0)
                Case "HGM9120", "HGM9210", "HGM9220", "HGM9310", "HGM9320", "HGM9310MPU(CAN)", "HGM9320MPU(CAN)", "HGM9410", "HGM9420", "HGM9510", "HGM9520", "HGM9560", "HGM9580", "HGM9610", "HGM9620", "HGM9530", "HGM9540"
                    ' More than one child means the extra entries are showing. Removal runs
                    ' backward from the last index down to 1, so the remaining indices stay valid
                    ' and child 0 is always kept.
                    If TreeView1.Nodes(2).Nodes.Count > 1 Then '如果“数据校准节点数目>1 则影藏
                        For j = TreeView1.Nodes(2).Nodes.Count - 1 To 1 Step -1
                            TreeView1.Nodes(2).Nodes(j).Remove()
                        Next
                        TreeView1.SelectedNode = TreeView1.Nodes(1)
                    Else
                        ' InitValue(1) chooses the label set: 0 gives simplified Chinese, 2 gives
                        ' traditional Chinese, and any other value gives English.
                        If (( _
                            InitValue(1)) = 0) Then
                            TreeView1.Nodes(2).Nodes.Add("数据校准")
                            TreeView1.Nodes(2).Nodes.Add("AIN24校准")
                            TreeView1.Nodes(2).Nodes.Add("AIN24-S02校准")
                            TreeView1.Nodes(2).Nodes.Add("扩展E01模块")
                        Else
                            If (( _
                                 InitValue(1)) = 2) Then
                                TreeView1.Nodes(2).Nodes.Add("數據校準")
                                TreeView1.Nodes(2).Nodes.Add("AIN24校準")
                                TreeView1.Nodes(2).Nodes.Add("AIN24-S02校準")
                                TreeView1.Nodes(2).Nodes.Add("擴展E01模塊")
                            Else
                                TreeView1.Nodes(2).Nodes.Add("Data Calibrate")
                                TreeView1.Nodes(2).Nodes.Add("AIN24 Calibrate")
                                TreeView1.Nodes(2).Nodes.Add("AIN24-S02 Calibrate")
                                ' Only this entry is added with a key, "ExpAdjust". The other
                                ' three are added by text alone.
                                TreeView1.Nodes(2).Nodes.Add("ExpAdjust", "Expansion E01")
                            End If
                        End If
                        ' Selects the first added entry (index 1). ChildIndex = 1 and PNodeIndex =
                        ' 2 record that same position.
                        TreeView1.SelectedNode = TreeView1.Nodes(2).Nodes(1)
                        ChildIndex = 1
                        PNodeIndex = 2
                    End If
                Case "HPC9800"
                    '先查看 第三个节点是否有成员，即数据校准，若有，则影藏数据校准
                    If TreeView1.Nodes(2).Nodes.Count > 1 Then
                        ' For this model, at most two entries beyond child 0 are removed, checking
                        ' the count again before the second removal.
                        TreeView1.Nodes(2).Nodes(1).Remove()
                        If TreeView1.Nodes(2).Nodes.Count > 1 Then
                            TreeView1.Nodes(2).Nodes(1).Remove()
                        End If
                        TreeView1.SelectedNode = TreeView1.Nodes(1)
                    Else
                        If (InitValue(1) = 0) Then
                            TreeView1.Nodes(2).Nodes.Add("DataAdjust", "数据校准")
                        ElseIf (InitValue(1) = 2) Then
                            TreeView1.Nodes(2).Nodes.Add("DataAdjust", "數據校準")
                        Else
                            TreeView1.Nodes(2).Nodes.Add("DataAdjust", "Data Calibrate")
                        End If
                        TreeView1.SelectedNode = TreeView1.Nodes(2).Nodes(1)
                    End If
                ' Same toggle, but the added entry is a clear-parameters item, still keyed
                ' "DataAdjust".
                Case "HMU8-9570"
                    If TreeView1.Nodes(2).Nodes.Count > 1 Then
                        TreeView1.Nodes(2).Nodes(1).Remove()
                        If TreeView1.Nodes(2).Nodes.Count > 1 Then
                            TreeView1.Nodes(2).Nodes(1).Remove()
                        End If
                        TreeView1.SelectedNode = TreeView1.Nodes(1)
                    Else
                        If (InitValue(1) = 0) Then
                            TreeView1.Nodes(2).Nodes.Add("DataAdjust", "清除参数")
                        ElseIf (InitValue(1) = 2) Then
                            TreeView1.Nodes(2).Nodes.Add("DataAdjust", "清除參數")
                        Else
                            TreeView1.Nodes(2).Nodes.Add("DataAdjust", "Clear Parameters")
                        End If
                        TreeView1.SelectedNode = TreeView1.Nodes(2).Nodes(1)
                    End If
                ' Any model not listed above gets the single data-calibration entry.
                Case Else
                    If TreeView1.Nodes(2).Nodes.Count > 1 Then
                        TreeView1.Nodes(2).Nodes(1).Remove()
                        If TreeView1.Nodes(2).Nodes.Count > 1 Then
                            TreeView1.Nodes(2).Nodes(1).Remove()
                        End If
                        TreeView1.SelectedNode = TreeView1.Nodes(1)
                    Else
                        If (InitValue(1) = 0) Then
                            TreeView1.Nodes(2).Nodes.Add("DataAdjust", "数据校准")
                        ElseIf (InitValue(1) = 2) Then
                            TreeView1.Nodes(2).Nodes.Add("DataAdjust", "數據校準")
                        Else
                            TreeView1.Nodes(2).Nodes.Add("DataAdjust", "Data Calibrate")
                        End If
                        TreeView1.SelectedNode = TreeView1.Nodes(2).Nodes(1)
                    End If
            End Select
            ' The buffer is cleared after a match, so the next toggle needs a fresh Ctrl+J, Ctrl+Z
            ' sequence.
            Define.KeyName = ""
        End If

    End Sub
#End Region
End Class
