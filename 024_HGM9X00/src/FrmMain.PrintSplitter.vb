' Prints a two-column configuration listing, switches the interface to Traditional Chinese, opens
' the system tool window, reconnects TCP when the IP address changes, and manages the collapsible
' tree panel beside the splitter. pd_PrintPage keeps reading from streamToPrint and counting in
' PageNum across calls, so each page continues where the previous one stopped. The menu handlers
' share the child form field fr: the current form is closed before a replacement is assigned and
' shown maximized inside this MDI parent. InitValue(0) selects behaviour by model name and
' InitValue(1) holds the language code that printing also checks. TreeFix decides whether entering
' the splitter toggles Panel1.
Imports NorleNix
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports System.Configuration
Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each call prints one page. PageNum is only incremented here, never reset, so numbering
    ''' continues from whatever value it already held.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal ev As System.Drawing.Printing.PrintPageEventArgs)

        Dim i = 0
        Dim X As Single
        Dim Y As Single
        Dim Text As String
        Dim LinesPerPage As Integer
        Dim yPos As Single = 0

        X = ev.MarginBounds.Left - 50
        Y = ev.MarginBounds.Top - 50
        Text = Nothing
        ' Column capacity is the number of font lines fitting the margin height plus 7, doubled
        ' for two columns; e.g. margin height 900 and font height 15 give 60 + 7 = 67 per column,
        ' 134 per page.
        LinesPerPage = 2 * (CInt(ev.MarginBounds.Height / printFont.GetHeight(ev.Graphics)) + 7)

        PageNum = PageNum + 1
        ' Language code 0 gives Simplified Chinese headings, 2 gives Traditional Chinese, and any
        ' other value gives English. The branches differ only in heading text and the second
        ' column's horizontal offset.
        If InitValue(1) = 0 Then    '中文
            ' Title and page number use fixed y positions (10 and 30), independent of the top
            ' margin.
            ev.Graphics.DrawString("HGM9XXX模块配置清单", New Font("Arial", 14), Brushes.Black, X, 10, New StringFormat)
            ev.Graphics.DrawString("第" & PageNum & "页", New Font("Arial", 10), Brushes.Black, ev.MarginBounds.Width - 100, 30, New StringFormat)

            While i < LinesPerPage

                ' Reading advances the shared stream. Nothing means the text is exhausted, so the
                ' page ends early with its remaining rows blank.
                Text = streamToPrint.ReadLine()

                If Text Is Nothing Then
                    Exit While
                End If

                ' The first half of the lines fills the left column. Later lines restart at the
                ' top, shifted right; e.g. with 134 lines, i = 67 gives (67 - 67) × height, the
                ' top of column two.
                If i < LinesPerPage / 2 Then
                    yPos = Y + i * printFont.GetHeight(ev.Graphics)
                    ev.Graphics.DrawString(Text, printFont, Brushes.Black, X, yPos, New StringFormat)

                Else
                    yPos = Y + (i - LinesPerPage / 2) * printFont.GetHeight(ev.Graphics)
                    ev.Graphics.DrawString(Text, printFont, Brushes.Black, X + 300, yPos, New StringFormat)

                End If

                i = i + 1
            End While
        ElseIf InitValue(1) = 2 Then    '繁体中文
            ev.Graphics.DrawString("HGM9XXX模塊配置清單", New Font("Arial", 14), Brushes.Black, X, 10, New StringFormat)
            ev.Graphics.DrawString("第" & PageNum & "頁", New Font("Arial", 10), Brushes.Black, ev.MarginBounds.Width - 100, 30, New StringFormat)

            While i < LinesPerPage

                Text = streamToPrint.ReadLine()

                If Text Is Nothing Then
                    Exit While
                End If

                If i < LinesPerPage / 2 Then
                    yPos = Y + i * printFont.GetHeight(ev.Graphics)
                    ev.Graphics.DrawString(Text, printFont, Brushes.Black, X, yPos, New StringFormat)

                Else
                    yPos = Y + (i - LinesPerPage / 2) * printFont.GetHeight(ev.Graphics)
                    ev.Graphics.DrawString(Text, printFont, Brushes.Black, X + 300, yPos, New StringFormat)

                End If

                i = i + 1
            End While
        Else    '英文
            ev.Graphics.DrawString("HGM9XXX Configuration", New Font("Arial", 14), Brushes.Black, X, 10, New StringFormat)
            ev.Graphics.DrawString("Page " & PageNum, New Font("Arial", 10), Brushes.Black, ev.MarginBounds.Width - 100, 30, New StringFormat)

            While i < LinesPerPage

                Text = streamToPrint.ReadLine()

                If Text Is Nothing Then
                    Exit While
                End If

                If i < LinesPerPage / 2 Then
                    yPos = Y + i * printFont.GetHeight(ev.Graphics)
                    ev.Graphics.DrawString(Text, printFont, Brushes.Black, X, yPos, New StringFormat)

                Else
                    yPos = Y + (i - LinesPerPage / 2) * printFont.GetHeight(ev.Graphics)
                    ' The English layout shifts the second column by 400 instead of 300.
                    ev.Graphics.DrawString(Text, printFont, Brushes.Black, X + 400, yPos, New StringFormat)

                End If

                i = i + 1
            End While
        End If


        ' HasMorePages makes the PrintDocument raise PrintPage again. A page that consumes exactly
        ' the last line ends the job here, with no empty extra page.
        If (Not streamToPrint.EndOfStream) Then
            ev.HasMorePages = True
        Else
            ev.HasMorePages = False
            MsgBox(Info(info_Text.打印完毕), MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub

    ''' <summary>
    ''' fr must already hold a form, because Close is called on it first. Models not listed fall
    ''' back to the default Frm_Translate instance.
    ''' </summary>
    Private Sub 系统工具TToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 系统工具TToolStripMenuItem.Click

        fr.Close()
        ' Clears the tree selection so no tree node appears selected while the tool window is
        ' open.
        Me.TreeView1.SelectedNode = Nothing
        '根据视窗类型选窗口
        If InitValue(0) = "HGM7110N" Or InitValue(0) = "HGM7120N" Or InitValue(0) = "HGM7100" Then
            fr = New HGM7100N.Frm_Translate
        ElseIf InitValue(0) = "HGM7220S" Or InitValue(0) = "HGM7220N" Then
            fr = New HGM7200N.Frm_Translate
        ElseIf InitValue(0) = "HGM9410N/LT" Or InitValue(0) = "HGM9420N/LT" Then
            fr = New HGM9400N.Frm_Translate
        ElseIf InitValue(0) = "HES7120-PV" Then
            fr = New HES7120_PV.Frm_Translate
        Else
            fr = Frm_Translate
        End If


        Me.Label1.Text = 系统工具TToolStripMenuItem.Text
        ' Title follows the pattern "iGMP6-<model>  V<product version>".
        Me.Text = "iGMP6-" & InitValue(0) & "  V" & Application.ProductVersion
        fr.AutoScroll = True        '该窗体不超出大小，生成滚动条，
        fr.AutoSize = True
        fr.AutoSizeMode = AutoSizeMode.GrowAndShrink         '让内部的子控件不变形，与AutoSize共用

        ' MdiParent must be set before Show so the form opens inside this window.
        fr.MdiParent = Me
        fr.ControlBox = False    '隐藏最大化等几个按钮

        fr.WindowState = FormWindowState.Maximized        '窗体最大化
        fr.Show()


    End Sub


    ''' <summary>
    ''' Acts only for communication style 3 with an existing TCP client. The client is disconnected
    ''' and cleared before OpenCom, so OpenCom never sees the old connection.
    ''' </summary>
    Private Sub IpAddr1_IpAddr_ValueChange(ByVal sender As Object, ByVal e As System.EventArgs) Handles IpAddr1.IpAddr_ValueChange
        If NorleNix.Common.ComStyle = 3 Then
            If Not NorleNix.Common.TCPClient Is Nothing Then
                NorleNix.Common.TCPClient.DisConnect()
                NorleNix.Common.TCPClient = Nothing
                OpenCom()
            End If
        End If
    End Sub


    Private Sub 繁体中文ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 繁体中文ToolStripMenuItem.Click, 繁体中文ToolStripMenuItem1.Click
        Try
            ' Addresses are parsed first. Non-numeric text makes CInt throw, which skips the whole
            ' language change; the Finally block still runs.
            Dim addresscp = CInt(ShowModAddr.Text)
            Dim addressSy = CInt(MainModAddr.Text)

            ' Two parallel sets of language menu items are kept checked in step.
            Me.英文ToolStripMenuItem.Checked = Not True
            Me.中文ToolStripMenuItem.Checked = Not True
            Me.繁体中文ToolStripMenuItem.Checked = True
            Me.英文EnglishToolStripMenuItem.Checked = Not True
            Me.简体中文ToolStripMenuItem.Checked = Not True
            Me.繁体中文ToolStripMenuItem1.Checked = True

            ' Code 2 is the value pd_PrintPage tests for Traditional Chinese headings.
            ' Common.Language receives the same code.
            InitValue(1) = 2
            NorleNix.Common.Language = CType(2, NorleNix.Common._Language)

            ' Listed HGM9xxx models rebuild the tree through TreeLanguage. All other models reload
            ' it through CurrentContr.LoadTree.
            Select Case InitValue(0)
                Case "HGM9120", "HGM9210", "HGM9220", "HGM9310", "HGM9320", "HGM9310MPU(CAN)", "HGM9320MPU(CAN)", "HGM9410", "HGM9420", "HGM9510", _
                "HGM9520", "HGM9560", "HGM9580", "HGM9610", "HGM9620", "HGM9530", "HGM9540"
                    ' With LFlag false there is no child form to restore. Otherwise the open form
                    ' is closed and only the calibration form is reopened; Frm_About is left
                    ' closed.
                    If LFlag = False Then
                        Call TreeLanguage()
                        changeLanguage("zh-TW", Me)
                    Else
                        fr.Close()
                        Call TreeLanguage()
                        changeLanguage("zh-TW", Me)
                        If (fr.Name = "Frm_Calibrate_VoltCurrent") Or (fr.Name = "Frm_About") Then
                            '第一种情况，若主窗口语言改变时打开数据采集窗口，主窗口语言切换为相应语言
                            If fr.Name = "Frm_Calibrate_VoltCurrent" Then
                                ' HGM9120 has its own calibration form.
                                If InitValue(0) = "HGM9120" Then
                                    fr = Frm_Calibrate_VoltCurrent_9120
                                Else
                                    fr = Frm_Calibrate_VoltCurrent
                                End If
                                ' The caption is the English text whatever language was chosen.
                                fr.Text = "Data Calibrate"
                                Me.Label1.Text = "Data Calibrate"
                                Me.Text = InitValue(0)
                                fr.AutoScroll = True        '该窗体不超出大小，生成滚动条，
                                fr.AutoSize = True
                                fr.AutoSizeMode = AutoSizeMode.GrowAndShrink         '让内部的子控件不变形，与AutoSize共用

                                fr.MdiParent = Me
                                fr.ControlBox = False    '隐藏最大化等几个按钮

                                fr.WindowState = FormWindowState.Maximized        '窗体最大化
                                fr.Show()

                            End If
                        Else
                        End If
                        ' Indexing Nodes(0) requires the rebuilt tree to have at least one node.
                        TreeView1.Nodes(0).Expand()
                        TreeView1.SelectedNode = TreeView1.Nodes(0)
                    End If
                    ' Alarm names and PLC alarm strings are rebuilt after the language change.
                    Initial_Value.AlarmName(False)
                    PLC_Define.InitPLCAlarmStr()
                Case Else
                    changeLanguage("zh-TW", Me)
                    ' The HGM8510-M model is titled as HGM8510.
                    If InitValue(0) = "HGM8510-M" Then
                        Me.Text = "iGMP6-HGM8510  V" & Application.ProductVersion
                    Else
                        Me.Text = "iGMP6-" & InitValue(0) & "  V" & Application.ProductVersion
                    End If

                    CurrentContr.LoadTree(TreeView1)
            End Select
            ' The parsed integers are written back as text, so "007" returns as "7".
            ShowModAddr.Text = addresscp
            MainModAddr.Text = addressSy
            ComCheck()

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            ' Runs even after an error. With the Cloud port, the read and write configuration
            ' buttons are re-enabled.
            AdjustIPAddrPosition()
            If Me.PortCboMain.Text = "Cloud" Then
                Me.TLSBtn_ReadConfig.Enabled = True
                Me.TLSBtn_WriteConfig.Enabled = True
            End If
            Init_StrName()
            ShowCanState()
        End Try
    End Sub

    ''' <summary>
    ''' Draws the arrow directly on the splitter's surface instead of in its Paint handler, so any
    ''' repaint erases it until this is called again. SplitState true gives "&lt;" and false gives
    ''' "&gt;". The Finally block disposes the graphics, font and brush even if drawing fails.
    ''' </summary>
    Private Sub DrawSplit()
        Dim g As Graphics = Me.Splitter1.CreateGraphics()

        Dim f As Font = New Font("宋体", 14)
        Dim b1 As SolidBrush = New SolidBrush(Color.Black)
        Try
            g.Clear(Me.Splitter1.BackColor)
            If (SplitState = True) Then
                g.DrawString("<", f, b1, Me.Splitter1.Width / 2 - 8, Me.Splitter1.Height / 2 - 20)
            Else
                g.DrawString(">", f, b1, Me.Splitter1.Width / 2 - 8, Me.Splitter1.Height / 2 - 20)
            End If
        Finally
            g.Dispose()
            f.Dispose()
            b1.Dispose()
        End Try
    End Sub
    Private Sub Splitter1_MouseCaptureChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Splitter1.MouseCaptureChanged
    End Sub

    Private Sub Splitter1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Splitter1.MouseMove
    End Sub

    Private Sub Splitter1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Splitter1.MouseUp


    End Sub

    Private Sub Splitter1_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Splitter1.Paint

    End Sub

    Private Sub FrmMain_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
    End Sub

    Private Sub FrmMain_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
    End Sub

    Private Sub Splitter1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Splitter1.MouseEnter
        ' When the panel is pinned (TreeFix), entering the splitter leaves it unchanged. When
        ' unpinned, each entry toggles its visibility.
        If Not TreeFix Then
            If Not Panel1.Visible Then
                Panel1.Visible = True
            Else
                Panel1.Visible = False
            End If
        Else
        End If

    End Sub

    Private Sub Splitter1_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Splitter1.LocationChanged
        ' Keeps the pin picture at the splitter's position.
        Me.PictureBox1.Location = New Point(Me.Splitter1.Location.X, Me.Splitter1.Location.Y)
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Unpinning hides the panel and shows the unfix image. Pinning shows the panel and the fix
        ' image.
        If TreeFix Then
            TreeFix = Not TreeFix
            Panel1.Visible = False
            PictureBox1.Image = My.Resources.unfix
        Else
            TreeFix = Not TreeFix
            Panel1.Visible = True
            PictureBox1.Image = My.Resources.fix
        End If
    End Sub

    Private Sub PictureBox1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseEnter
        ' Hover uses alpha 230. MouseLeave restores an opaque colour with alpha 255.
        PictureBox1.BackColor = Color.FromArgb(230, 220, 210, 255)

    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        PictureBox1.BackColor = Color.FromArgb(255, 215, 228, 242)

    End Sub
    Public Sub Display_MenuTypeName(ByVal tsmstring As String)
    End Sub
End Class
