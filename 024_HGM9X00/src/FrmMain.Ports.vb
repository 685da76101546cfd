' Builds the port choices for the main controller link and, for the HGM8510-M model, a second
' display link, then turns each selection into a connection kind and reopens the link. ComCheck
' clears and refills PortCboMain, the 端口U menu and PortCboShow. It draws on the model in
' InitValue(0), the language in InitValue(1), the saved main port in InitValue(2) and the serial
' ports present. Unless the model is HES7120-PV, it then selects a main port. Selecting an entry
' raises the SelectedIndexChanged handlers, which store the choice, set ComStyle or ComStyleShow,
' show the matching address fields and call OpenCom or OpenComShow. The menu handler only forwards
' a click to PortCboMain, so both paths meet in the same handler.
Imports System.Math
Imports System
Imports System.IO.Ports
Imports NorleNix
Imports NorleNix.Common
Imports System.Runtime.InteropServices.Marshal
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

#Region " 通讯及通讯格式事件 "

    ''' <summary>
    ''' Rebuilds the port lists and reopens the links. The menu gets the same entries, in the same
    ''' order, as PortCboMain, except for the leading none entry that HGM8510-M adds to the combo.
    ''' </summary>
    Public Sub ComCheck()
        ' When setDALLETOR returns True nothing below runs, so both port lists keep their current
        ' items.
        If setDALLETOR() Then Exit Sub
        ' From here on a failing statement is skipped and the next one runs, so an error inside,
        ' for example, OpenComShow does not stop the rest of the list building.
        On Error Resume Next
        '先检查串口;-)
        端口UToolStripMenuItem.DropDownItems.Clear()
        Me.PortCboMain.Items.Clear()

        ' Only HGM8510-M uses the display port; every other model hides it.
        If InitValue(0) = "HGM8510-M" Then
            SetDisplayShow(True)
            Me.PortCboShow.Items.Clear()
            '显示
            If InitValue(1) = 0 Then
                PortCboMain.Items.Add("无")
                PortCboShow.Items.Add("无")
            ElseIf InitValue(1) = 2 Then
                PortCboMain.Items.Add("無")
                PortCboShow.Items.Add("無")
            Else
                PortCboMain.Items.Add("None")
                PortCboShow.Items.Add("None")
            End If

            PortCboShow.Items.Add("TCP/IP")
            PortCboShow.Items.Add("USB")
            Me.PortCboShow.Items.AddRange(SerialPort.GetPortNames())

            ' Restores the previous display choice, but falls back to none when nothing is stored,
            ' when it equals the saved main port, or when it is no longer listed. After Clear the
            ' index is -1, so this selection raises PortCboShow_SelectedIndexChanged, which sets
            ' ComStyleShow.
            If PortShowSelectItemStr = "" Then
                PortCboShow.SelectedIndex = 0
            ElseIf PortShowSelectItemStr = InitValue(2) Then
                PortCboShow.SelectedIndex = 0
            Else
                PortCboShow.SelectedItem = PortShowSelectItemStr
                If PortCboShow.SelectedItem Is Nothing Then
                    PortCboShow.SelectedIndex = 0
                End If

            End If

            ' USB is not reopened here; none, serial and TCP choices clear the error flag and go
            ' through OpenComShow.
            If ComStyleShow <> _ComType.SUSB_Com Then
                Com_ErrShow = False
                OpenComShow()
            End If
        Else
            SetDisplayShow(False)
        End If

        ' Only these models and the HGM96, HGM71 and HPC98 families get a TCP/IP entry, added
        ' before USB and the serial ports in both lists.
        If InitValue(0).StartsWith("HGM96") Or InitValue(0).StartsWith("HGM71") Or InitValue(0).StartsWith("HPC98") Or _
        InitValue(0) = "HGM6110LT" Or InitValue(0) = "HGM6120LT" Or _
        InitValue(0) = "HGM6110Z" Or InitValue(0) = "HGM6120Z" Or InitValue(0) = "HGM9530N/HMB9700" _
        Or InitValue(0) = "HGM9410N/LT" Or InitValue(0) = "HGM9420N/LT" Or InitValue(0) = "HGM9510N/HV" Or InitValue(0) = "HGM9520N/HV" _
        Or InitValue(0) = "HES7120-PV" Or InitValue(0) = "HES9510" Or InitValue(0) = "HGM9510N-CHP" Or InitValue(0) = "HGM9520N-CHP" _
        Or InitValue(0) = "HES9570" Or InitValue(0) = "HGM9700" Or InitValue(0) = "HGM8510-M" Or InitValue(0) = "PCC95" _
        Then
            端口UToolStripMenuItem.DropDownItems.Add("TCP/IP")
            Me.PortCboMain.Items.Add("TCP/IP")
        End If

        If InitValue(0) <> "HGM3020" Then
            端口UToolStripMenuItem.DropDownItems.Add("USB")
            Me.PortCboMain.Items.Add("USB")
        End If

        ' HES7120-PV stops here, with no serial or Cloud entries, no selection and no OpenCom
        ' call.
        If InitValue(0) = "HES7120-PV" Then Exit Sub
        Me.PortCboMain.Items.AddRange(SerialPort.GetPortNames())
        ' Adds the serial names to the menu in the same order as the combo, which keeps the index
        ' mapping used by the menu click handler.
        For i As Byte = 0 To SerialPort.GetPortNames.GetLongLength(0) - 1
            端口UToolStripMenuItem.DropDownItems.Add(SerialPort.GetPortNames(i))
        Next

        ' When Cloud is unavailable, a saved Cloud port is cleared, so the selection below falls
        ' back to the first entry.
        If Cloud_Flag Then
            端口UToolStripMenuItem.DropDownItems.Add("Cloud")
            Me.PortCboMain.Items.Add("Cloud")
        ElseIf InitValue(2) = "Cloud" Then
            InitValue(2) = ""
        End If

        If Me.PortCboMain.Items.Count > 0 Then

            '指定端口
            If Len(InitValue(2)) = 0 Then
                ' For HGM8510-M the first entry is none; for other models it is TCP/IP, USB or the
                ' first serial port, depending on which were added.
                Me.PortCboMain.SelectedIndex = 0 '可能选定第一个是串口-;-)
                端口UToolStripMenuItem.DropDownItems(0).Select()
            Else
                ' If the saved text is not listed, SelectedItem stays Nothing and index 0 is used.
                Me.PortCboMain.SelectedItem = InitValue(2)
                If Me.PortCboMain.SelectedItem Is Nothing Then
                    Me.PortCboMain.SelectedIndex = 0
                End If

                '控件显示,控件关联控制
                If PortCboMain.Text = "Cloud" Then
                    ToolStripStatusLabel1.Visible = False
                    ToolStripStatusLabel2.Visible = False
                    ToolStripStatusLabel6.Visible = False
                    '将读写配置按钮置于可用状态
                    Me.TLSBtn_ReadConfig.Enabled = True
                    Me.TLSBtn_WriteConfig.Enabled = True

                    ToolStripLabel3.Visible = True '模块地址

                    MainModAddr.Visible = True

                    ToolStripLabel1.Visible = False 'ip1
                    IpAddr1.Visible = False

                End If
            End If

            ' ComStyle 2 is USB, as set by the main port handler, so only USB skips this reopen;
            ' none (0) still clears Com_Err and calls OpenCom.
            If ComStyle <> 2 Then
                Com_Err = False
                OpenCom()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps the clicked menu entry to the combo entry. For HGM8510-M the combo's extra none entry
    ''' shifts the index by one, so menu entry 0 (TCP/IP) selects combo index 1. Setting the index
    ''' raises the main port handler, which does the switch.
    ''' </summary>
    Private Sub 端口UToolStripMenuItem_DropDownItemClicked_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 端口UToolStripMenuItem.DropDownItemClicked

        For i As Byte = 0 To Me.端口UToolStripMenuItem.DropDownItems.Count Step 1
            If Me.端口UToolStripMenuItem.DropDownItems.Item(i).Selected = True Then
                PortCboMain.SelectedIndex = If(InitValue(0) = "HGM8510-M", i + 1, i) : Exit For
            End If
        Next

    End Sub

    Private Sub 端口UToolStripMenuItem_DropDownOpening(ByVal sender As Object, ByVal e As System.EventArgs) Handles 端口UToolStripMenuItem.DropDownOpening

    End Sub
    Private Sub ToolStripSplitButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PortCboMain.Click

    End Sub

    ''' <summary>
    ''' Turns the chosen main port into ComStyle: 0 none, 1 serial, 2 USB, 3 TCP/IP or an ID entry,
    ''' 4 Cloud. It then saves the choice in InitValue(2), shows the matching address field and
    ''' calls OpenCom.
    ''' </summary>
    Private Sub ToolStripSplitButton1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PortCboMain.SelectedIndexChanged

        ' DALLETOR-SWT ignores main port changes.
        If InitValue(0) = "DALLETOR-SWT" Then
            Exit Sub
        End If

        ' For HGM8510-M the main link may not share USB or a COM port with the display link.
        ' InitValue(2) still holds the previous main port here. The combo goes back to it, or to
        ' none when it was empty, an ID entry or the display's port. Setting the index raises this
        ' handler again.
        If InitValue(0) = "HGM8510-M" Then
            If PortCboMain.Text = "USB" And PortShowSelectItemStr = "USB" Then
                If InitValue(2) = "" Or InitValue(2) = "TCP/IP/ID" Then
                    Me.PortCboMain.SelectedIndex = 0
                Else
                    If InitValue(2) = PortShowSelectItemStr Then
                        Me.PortCboMain.SelectedIndex = 0
                    Else
                        Me.PortCboMain.SelectedItem = InitValue(2)
                    End If

                End If
                Exit Sub
            ElseIf PortCboMain.Text.StartsWith("COM") And PortShowSelectItemStr.StartsWith("COM") And PortCboMain.Text = PortShowSelectItemStr Then
                If InitValue(2) = "" Or InitValue(2) = "TCP/IP/ID" Then
                    Me.PortCboMain.SelectedIndex = 0
                Else
                    If InitValue(2) = PortShowSelectItemStr Then
                        Me.PortCboMain.SelectedIndex = 0
                    Else
                        Me.PortCboMain.SelectedItem = InitValue(2)
                    End If
                End If
                Exit Sub
            End If
        End If

        ' None on HGM8510-M clears the saved port and opens with ComStyle 0 without reaching the
        ' Select below.
        If InitValue(0) = "HGM8510-M" Then
            If PortCboMain.SelectedIndex = 0 Then
                ComStyle = 0
                '模块地址
                ToolStripLabel3.Visible = False
                MainModAddr.Visible = False
                ToolStripLabel1.Visible = False
                IpAddr1.Visible = False
                InitValue(2) = ""
                AdjustIPAddr2Position()
                '****************************************************
                OpenCom()
                Exit Sub
            End If
        End If
        InitValue(2) = PortCboMain.Text

        ToolStripStatusLabel1.Visible = True
        ToolStripStatusLabel2.Visible = True
        Select Case (InitValue(2))
            Case "USB"
                '模块地址
                ToolStripLabel3.Visible = False
                MainModAddr.Visible = False
                '****************************************************
                ToolStripLabel1.Visible = False 'ip1
                IpAddr1.Visible = False
                ComStyle = 2
            Case "TCP/IP"
                '模块地址
                ToolStripLabel3.Visible = False
                MainModAddr.Visible = False
                '****************************************************
                ToolStripLabel1.Visible = True 'ip1
                IpAddr1.Visible = True
                ' Drops the existing client so no connection from the earlier choice stays open.
                If Not TCPClient Is Nothing Then
                    TCPClient.DisConnect()
                    TCPClient = Nothing
                End If
                ComStyle = 3
            Case "Cloud"
                ToolStripStatusLabel1.Visible = False
                ToolStripStatusLabel2.Visible = False
                ToolStripStatusLabel6.Visible = False
                '将读写配置按钮置于可用状态
                Me.TLSBtn_ReadConfig.Enabled = True
                Me.TLSBtn_WriteConfig.Enabled = True

                '模块地址
                ToolStripLabel3.Visible = True
                MainModAddr.Visible = True
                '****************************************************
                ToolStripLabel1.Visible = False 'ip1
                IpAddr1.Visible = False
                ComStyle = 4
            Case Else
                ' Other entries containing ID are handled as TCP links. The saved port becomes the
                ' fixed text TCP/IP/ID, and MainIP is the text before the first space, so an entry
                ' "A B" gives "A".
                If InitValue(2).Contains("ID") Then
                    InitValue(2) = "TCP/IP/ID"
                    '模块地址
                    ToolStripLabel3.Visible = False
                    MainModAddr.Visible = False
                    '****************************************************
                    ToolStripLabel1.Visible = False 'ip1
                    IpAddr1.Visible = False
                    MainIP = PortCboMain.SelectedItem.ToString().Split(" ")(0).Trim
                    If Not TCPClient Is Nothing Then
                        TCPClient.DisConnect()
                        TCPClient = Nothing
                    End If
                    ComStyle = 3
                Else
                    '模块地址
                    ToolStripLabel3.Visible = True
                    MainModAddr.Visible = True
                    '****************************************************
                    ToolStripLabel1.Visible = False 'ip1
                    IpAddr1.Visible = False
                    ' Any remaining entry is taken as a serial port, which needs the module
                    ' address field.
                    ComStyle = 1
                End If

        End Select
        AdjustIPAddr2Position()
        OpenCom()
    End Sub

    Private Sub PortCboShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PortCboShow.Click

    End Sub
    ''' <summary>
    ''' Only HGM8510-M reacts to display port changes.
    ''' </summary>
    Private Sub PortCboShow_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PortCboShow.SelectedIndexChanged

        If InitValue(0) = "HGM8510-M" Then
            ' And binds tighter than Or, so this holds when both links are USB, or when the saved
            ' main port and the display are the same COM port. PortShowSelectItemStr still holds
            ' the previous display choice. It is restored if it is still listed and differs from
            ' the main port; otherwise the display goes to none.
            If PortCboMain.Text = "USB" And PortCboShow.Text = "USB" Or _
            (InitValue(2).StartsWith("COM") And PortCboShow.Text.StartsWith("COM") And InitValue(2) = PortCboShow.Text) Then

                If PortShowSelectItemStr = "TCP/IP/ID" Then
                    Me.PortCboShow.SelectedIndex = 0
                ElseIf PortShowSelectItemStr = PortCboMain.Text Then
                    Me.PortCboShow.SelectedIndex = 0
                Else
                    If PortCboShow.Items.Contains(PortShowSelectItemStr) Then
                        Me.PortCboShow.SelectedItem = PortShowSelectItemStr
                    Else
                        Me.PortCboShow.SelectedIndex = 0
                    End If
                End If
                Exit Sub
            End If
            PortShowSelectItemStr = PortCboShow.Text

            ' None and USB hide both the IP and the module address fields.
            If Me.PortCboShow.SelectedIndex = 0 Or PortCboShow.Text = "USB" Then
                ToolStripLabel7.Visible = False 'ip2
                IpAddr2.Visible = False
                TSLableModAddress.Visible = False
                ShowModAddr.Visible = False
                ComStyleShow = _ComType.SUSB_Com
            Else
                If PortShowSelectItemStr.StartsWith("COM") Then
                    ToolStripLabel7.Visible = False 'ip2
                    IpAddr2.Visible = False
                    TSLableModAddress.Visible = True
                    ShowModAddr.Visible = True
                    ComStyleShow = _ComType.SSerial_Com
                Else
                    ' Both TCP kinds drop the existing display client first.
                    If Not TCPClientShow Is Nothing Then
                        TCPClientShow.DisConnect()
                        TCPClientShow = Nothing
                    End If
                    ' ID entries take ShowIP from the text before the first space and save the
                    ' choice as TCP/IP/ID.
                    If PortShowSelectItemStr.Contains("ID") Then
                        PortShowSelectItemStr = "TCP/IP/ID"

                        ToolStripLabel7.Visible = False 'ip2
                        IpAddr2.Visible = False
                        TSLableModAddress.Visible = False
                        ShowModAddr.Visible = False

                        ShowIP = PortCboShow.SelectedItem.ToString().Split(" ")(0).Trim

                        ComStyleShow = _ComType.SSIP_Com
                    Else
                        ToolStripLabel7.Visible = True 'ip2
                        IpAddr2.Visible = True
                        TSLableModAddress.Visible = False
                        ShowModAddr.Visible = False
                    End If

                End If
            End If

            AdjustIPAddr2Position()
            ' None overrides the SUSB_Com set above with No, so ComCheck still calls OpenComShow
            ' for it, while USB keeps SUSB_Com.
            If PortCboShow.SelectedIndex = 0 Then
                ComStyleShow = _ComType.No
            End If
            OpenComShow()
        End If
    End Sub

#End Region

End Class
