Imports System.Net
Imports System.Xml
Imports System.IO
Imports System.Security.Cryptography
Imports System.Math
Imports System.Windows.Forms.Form
Imports System.Text.RegularExpressions
Imports System.ComponentModel
Imports System.Configuration



Public Class Frm_UpDate
    Public Enum ReturnInfo
        OK
        网络连接失败
        软件还未上传
        文件格式错误
        网络连接超时
    End Enum

    Private httpURL_XML As String = My.Settings.UpDateURL_XML
    Private httpURL_Exe As String = My.Settings.UpDateURL_Exe
    Private httpIP_Ping As String = My.Settings.UpDateIP_Ping
    Private xmlDoc As New XmlDocument()
    Private xmlNode As XmlNode
    Private Net_Info As ReturnInfo
    Private NetVersion As String
    Private ExitErr As Boolean = False
    ''' <summary>
    ''' Declared WithEvents so that the asynchronous download started in Button1_Click reports back
    ''' through WebClient1_DownloadFileCompleted.
    ''' </summary>
    Private WithEvents WebClient1 As New Net.WebClient()

    ''' <summary>
    ''' The entries follow the same order as the return codes of ChkVersionType (0 newer on server,
    ''' 1 already latest, 2 and 3 version format errors), so a code can index this array directly.
    ''' </summary>
    Public ChkType_Result() As String = {"有最新版本是否更新?", "您的测试软件已经是最新版本!", "您的版本号有误，请通知厂商！", "版本号有误，请通知厂商！"}


    '升级按钮
    Private Sub Linguister()
        ' InitValue(1) selects the UI language: 0 gives Simplified Chinese, 2 gives Traditional
        ' Chinese, and any other value gives English. The same test is repeated in CheckForUpdate
        ' and ReadInformation.
        If InitValue(1) = 0 Then
            Button1.Text = "升级"      '更新
            ' For a check the user started by hand, the second button only closes the form. For
            ' the automatic startup check it postpones the update instead, and Button2_Click then
            ' continues to the main window.
            If Click_OnLineUpdate Then
                Button2.Text = "退出"
            Else
                Button2.Text = "暂不升级"  '以后再说
            End If
            CheckBox1.Text = "近期不再提醒升级"
            Me.Text = "检测更新"
            Button3.Text = "应用"
        ElseIf InitValue(1) = 2 Then
            Button1.Text = "升級"      '更新
            If Click_OnLineUpdate Then
                Button2.Text = "退出"
            Else
                Button2.Text = "暫不升級"  '以后再说
            End If
            CheckBox1.Text = "近期不再提醒升級"
            Me.Text = "檢測更新"
            Button3.Text = "應用"
        Else
            Button1.Text = "Upgrade"      '更新
            If Click_OnLineUpdate Then
                Button2.Text = "Exit"
            Else
                Button2.Text = "Later"  '以后再说
            End If
            CheckBox1.Text = "Don't remind me again."
            Me.Text = "Check for Updates"
            Button3.Text = "Apply"
        End If

    End Sub
    Private Sub UpDate_Load(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Opening the per-user configuration makes a corrupt user settings file surface here.
            ' Deleting the file named in the exception lets the settings be recreated from
            ' defaults before My.Settings is read below.
            Dim cfa As System.Configuration.Configuration = System.Configuration.ConfigurationManager.OpenExeConfiguration(System.Configuration.ConfigurationUserLevel.PerUserRoamingAndLocal)
        Catch xe As ConfigurationErrorsException
            File.Delete(xe.Filename)
        End Try
        ' Making the link label a child of the picture box lets it draw over the picture.
        PictureBox1.Controls.Add(LinkLabel1)
        PictureBox2.Visible = False
        ' ReadInitValue is called only on the automatic path. Captions are set before
        ' CheckForUpdate, because that method may close the form straight away.
        If Click_OnLineUpdate = False Then ReadInitValue()
        Linguister()
        CheckForUpdate()
    End Sub

    '下载按钮
    Private Sub Button1_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles Button1.Click
        Try
            If Click_OnLineUpdate = False Then
                Shell("explorer.exe  " & httpURL_Exe & NetVersion & ".rar", AppWinStyle.MinimizedFocus)
            Else
                Shell("explorer.exe  " & httpURL_Exe & NetVersion & ".rar", AppWinStyle.MinimizedFocus)
            End If

            Me.Close()
        Catch ex As Exception
            Try
                Dim Dlg As New SaveFileDialog()
                With Dlg
                    .FileName = "iGMP6" & NetVersion & ".rar"
                    .Filter = "|*.rar"
                    If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                        PictureBox2.Visible = True
                        Dim m_FileUrl As New Uri(httpURL_Exe & NetVersion & ".rar")
                        ' The download runs in the background with PictureBox2 shown as a busy
                        ' indicator. The form stays open, and the completion handler hides the
                        ' indicator and reports the result.
                        WebClient1.DownloadFileAsync(m_FileUrl, .FileName)
                    End If
                End With
            Catch eee As Exception
                PictureBox2.Visible = False
                MsgBox("下载失败", Microsoft.VisualBasic.MsgBoxStyle.Exclamation, Info(info_Text.错误))
            End Try
        End Try
    End Sub


    Private Sub WebClient1_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles WebClient1.DownloadFileCompleted
        PictureBox2.Visible = False
        ' A cancelled download counts as a failure just like one that raised an error.
        If e.Error IsNot Nothing OrElse e.Cancelled Then
            MsgBox("下载失败", Microsoft.VisualBasic.MsgBoxStyle.Exclamation, Info(info_Text.错误))
        Else
            MsgBox("下载成功", Microsoft.VisualBasic.MsgBoxStyle.Information, Info(info_Text.提示))
        End If
    End Sub

    '暂不升级or退出按钮
    Private Sub Button2_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles Button2.Click
        ' In the automatic startup check the main window has not been shown yet, so it must be
        ' shown before this form closes.
        If Click_OnLineUpdate = False Then
            FrmMain.Show()
            Me.Close()
        Else
            Me.Close()
        End If

    End Sub

    Private Function IsOverSixMonths(ByVal startDate As Date, ByVal endDate As Date) As Boolean
        Dim TotalDays As Double
        Dim MyTimeSpane As TimeSpan
        Dim MonthsBetween As Double
        ' The difference includes the time of day. A start date parsed as midnight 180 days ago,
        ' checked at noon, gives 180.5 days and counts as over.
        MyTimeSpane = endDate - startDate
        TotalDays = MyTimeSpane.TotalDays
        MonthsBetween = 6 * 30 ' 6个月的天数，这里假设每月按30天计算
        ' Six months is taken as 180 days and compared with a strict greater-than. Exactly 180
        ' days is not over, 181 is. Abs also makes the test work when the dates are swapped.
        If Abs(TotalDays) > MonthsBetween Then ' 使用Abs来确保结果为正数
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub CheckForUpdate()
        Dim startDate As Date
        Dim endDate As Date
        Dim TVNum As Byte
        ' The running build's version string is what ChkVersionType compares with the server's
        ' VersionNumber.
        Dim Ver As String = Application.ProductVersion.ToString()
        If Not Click_OnLineUpdate Then  '软件自动检测更新
            Try
                endDate = DateTime.Now
                ' An empty or unreadable stored date comes back as six calendar months ago. That
                ' is always at least 181 days, so IsOverSixMonths returns True and the check goes
                ' ahead.
                startDate = ConvertStringToDateTime(My.Settings.UpDateInfo)
                ' Skipping happens only when both conditions hold: fewer than 180 days since the
                ' user ticked "don't remind" and the flag InitValue(6) still at 0. Once the period
                ' has passed, the flag is reset to 1 below.
                If Not IsOverSixMonths(startDate, endDate) And InitValue(6) = 0 Then
                    FrmMain.Show()
                    Me.Close()
                    Exit Sub ' 如果不到六个月且勾选了近期不再提醒，则不检测更新
                End If
                InitValue(6) = 1  '只在后台检测一次升级
                My.Settings.Update = 1
                Net_Info = ReadInformation()
                ' On the automatic path any network or file problem is silent: the user simply
                ' goes on to the main window.
                If Net_Info <> ReturnInfo.OK Then
                    FrmMain.Show()
                    Me.Close()
                    Exit Sub
                End If
            Catch ex As Exception
                ' If something in the block above threw, the reminder flag alone decides whether
                ' to still fetch the update information or go straight to the main window.
                If Not InitValue(6) = 0 Then    '如果近期不再提醒的选项没打勾
                    InitValue(6) = 1  '只在后台检测一次升级
                    My.Settings.Update = 1
                    Net_Info = ReadInformation()
                Else
                    FrmMain.Show()
                    Me.Close()
                    Exit Sub
                End If
            End Try
            TVNum = ChkVersionType(Ver, NetVersion)
            ' The form stays open only when the server version is newer (code 0). Any other result
            ' hands over to the main window.
            If TVNum = 0 Then
                If InitValue(1) = 0 Then
                    Label1.Text = "当前版本:" & "V" & Ver & vbNewLine + "最新版本:" + NetVersion

                ElseIf InitValue(1) = 2 Then
                    Label1.Text = "當前版本:" & "V" & Ver & vbNewLine + "最新版本:" + NetVersion

                Else
                    Label1.Text = "Current Version:V" + Ver + vbNewLine + "Latest  Version:" + NetVersion

                End If

            Else
                FrmMain.Show()
                Me.Close()
            End If

        Else  '手动检测更新
            ' The check box mirrors the stored reminder flag, where 0 means "don't remind".
            If Val(InitValue(6)) = 0 Then
                CheckBox1.Checked = True
            Else
                CheckBox1.Checked = False
            End If
            Net_Info = ReadInformation()
            ' In a manual check each failure is shown to the user and the upgrade button is
            ' disabled, so nothing can be downloaded without a valid server version.
            Select Case Net_Info
                Case ReturnInfo.网络连接失败
                    Label1.Text = Info(info_Text.网络检测失败)
                    Button1.Enabled = False
                    Exit Sub
                Case ReturnInfo.软件还未上传
                    Label1.Text = Info(info_Text.该型号控制器的测试软件尚未上传)
                    Button1.Enabled = False
                    Exit Sub
                Case ReturnInfo.文件格式错误
                    Label1.Text = Info(info_Text.文件错误请与厂家联系)
                    Button1.Enabled = False
                    Exit Sub
                Case ReturnInfo.网络连接超时
                    Label1.Text = Info(info_Text.网络连接超时)
                    Button1.Enabled = False
                    Exit Sub
                Case Else

            End Select

            TVNum = ChkVersionType(Ver, NetVersion)
            Select Case TVNum
                Case 0
                    Button1.Enabled = True
                    If InitValue(1) = 0 Then
                        Label1.Text = "当前版本:" & "V" & Ver & vbNewLine + "最新版本:" + NetVersion
                    ElseIf InitValue(1) = 2 Then
                        Label1.Text = "當前版本:" & "V" & Ver & vbNewLine + "最新版本:" + NetVersion
                    Else
                        Label1.Text = "Current Version:V" + Ver + vbNewLine + "Latest  Version:" + NetVersion
                    End If

                Case 1
                    ' The release notes loaded by ReadInformation are cleared when there is
                    ' nothing newer to install.
                    TreeView1.Nodes.Clear()
                    Button1.Enabled = False
                    If InitValue(1) = 0 Then
                        Label1.Text = "当前版本:" & "V" & Ver & vbNewLine + "您的测试软件已经是最新版本!"
                    ElseIf InitValue(1) = 2 Then
                        Label1.Text = "當前版本:" & "V" & Ver & vbNewLine + "您的測試軟件已經是最新版本!"
                    Else
                        Label1.Text = "Current Version:V" + Ver + vbNewLine + "Your test software is the latest version!"
                    End If


                Case 2
                    TreeView1.Nodes.Clear()
                    Button1.Enabled = False
                    If InitValue(1) = 0 Then
                        Label1.Text = "您的版本号有误，请通知厂商！"
                    ElseIf InitValue(1) = 2 Then
                        Label1.Text = "您的版本號有誤，請通知廠商！"
                    Else
                        Label1.Text = "The version is wrong,inform the manufacturer  please!"
                    End If

                Case 3
                    TreeView1.Nodes.Clear()
                    Button1.Enabled = False
                    If InitValue(1) = 0 Then
                        Label1.Text = "版本号有误，请通知厂商！"
                    ElseIf InitValue(1) = 2 Then
                        Label1.Text = "版本號有誤，請通知廠商！"
                    Else
                        Label1.Text = "The version is wrong,inform the manufacturer  please!"
                    End If

                Case Else
            End Select
        End If
    End Sub

    Public Function ReadInformation() As ReturnInfo
        ' The tree is cleared first so that a failed fetch leaves no notes from an earlier read.
        TreeView1.Nodes.Clear()
        Dim hWebRequest As HttpWebRequest
        Dim hWebResponse As HttpWebResponse

        Dim m_WC As New WebClient
        Try
            If My.Computer.Network.IsAvailable Then
                ' A one-second ping to the configured host rules out an unreachable server before
                ' the HTTP request is made.
                If Not My.Computer.Network.Ping(httpIP_Ping, 1000) Then
                    Return ReturnInfo.网络连接失败
                End If
                hWebRequest = HttpWebRequest.Create(httpURL_XML)
                hWebRequest.Method = "GET"
                ' The automatic startup check waits 3 seconds so that startup is not held up for
                ' long. A manual check allows 5 seconds.
                If Click_OnLineUpdate = False Then
                    hWebRequest.Timeout = 3000
                Else
                    hWebRequest.Timeout = 5000
                End If

                hWebRequest.KeepAlive = False
                hWebResponse = hWebRequest.GetResponse()
                Try
                    ' Content that cannot be parsed as XML is reported as a file format error
                    ' rather than a network failure.
                    xmlDoc.Load(hWebResponse.GetResponseStream())
                Catch ext1 As Exception
                    Return ReturnInfo.文件格式错误
                End Try
                Try

                    ' The language node of the XML is chosen with the same InitValue(1) mapping
                    ' used for captions: "Chinese", "Traditional" or "English".
                    If InitValue(1) = 0 Then
                        LoadTreeview("Chinese")
                    ElseIf InitValue(1) = 2 Then
                        LoadTreeview("Traditional")
                    Else
                        LoadTreeview("English")
                    End If
                    NetVersion = GetPara("VersionNumber")
                    NetVersion = NetVersion.Replace(" ", "")
                    Return ReturnInfo.OK
                Catch ext2 As Exception
                    Return ReturnInfo.文件格式错误
                End Try
            Else
                Return ReturnInfo.网络连接失败
            End If
        Catch webex As WebException
            ' An HTTP error status such as 404 raises ProtocolError and is read as "software not
            ' uploaded yet". A timeout has its own result, and every other failure counts as a
            ' connection failure.
            Select Case webex.Status
                Case WebExceptionStatus.ProtocolError
                    Return ReturnInfo.软件还未上传
                Case System.Net.WebExceptionStatus.Timeout
                    Return ReturnInfo.网络连接超时
                Case Else
                    Return ReturnInfo.网络连接失败
            End Select
        Catch ex As Exception
            Return ReturnInfo.网络连接失败
        Finally
            ' The response is closed on every exit path, including the early returns inside the
            ' Try.
            If hWebResponse IsNot Nothing Then hWebResponse.Close()
            m_WC.Dispose()
        End Try
    End Function

    Public Function GetPara(ByVal NodeName As String) As String
        Dim s As String
        If xmlDoc Is Nothing Then Return Nothing
        ' The document root must be a "Controller" element. Otherwise root is Nothing and the next
        ' line throws, which ReadInformation reports as a format error.
        Dim root As XmlNode = xmlDoc.SelectSingleNode("Controller")
        ' An XPath starting with "//" searches the whole document, not just below root, and takes
        ' the first match. A missing node leaves xmlNode as Nothing, so reading InnerText throws.
        xmlNode = root.SelectSingleNode("//" + NodeName)
        s = xmlNode.InnerText
        Return s
    End Function

    Public Sub LoadTreeview(ByVal NodeName As String)
        Dim cnt As Integer

        TreeView1.Nodes.Clear()
        ' The first element with the language name anywhere in the document supplies the notes. If
        ' it is missing, the tree stays empty and no error is raised.
        xmlNode = xmlDoc.SelectSingleNode("//" & NodeName)
        If Not xmlNode Is Nothing Then
            Dim xlc As XmlNodeList = xmlNode.ChildNodes()
            cnt = 0
            Dim TimeStr As String = ""
            For Each xl0 As XmlNode In xlc
                If xl0.NodeType = XmlNodeType.Element Then
                    If xl0.Attributes.ItemOf("time") IsNot Nothing Then
                        TimeStr = xl0.Attributes.ItemOf("time").Value
                    Else
                        TimeStr = ""
                    End If
                    ' Each top-level entry is labelled with its element name and, when present,
                    ' its "time" attribute, separated by two spaces.
                    Dim TNode As New TreeNode(xl0.Name + "  " + TimeStr)
                    TreeView1.Nodes.Add(TNode)
                    RecTreeNode(TNode, xl0)
                End If
                ' The counter goes up for every child node, not just elements, so at most ten
                ' child nodes are examined.
                cnt = cnt + 1
                If cnt >= 10 Then Exit For
            Next
        End If
        ' Only the first entry is expanded, so the latest notes show in full while later entries
        ' stay collapsed.
        If TreeView1.Nodes.Count > 0 Then TreeView1.Nodes(0).ExpandAll()
    End Sub

    Private Sub RecTreeNode(ByVal TNode As TreeNode, ByVal XN As XmlNode)
        Dim xl0 As XmlNode
        Dim xlc As XmlNodeList
        If XN.HasChildNodes Then
            xlc = XN.ChildNodes
            For Each xl0 In xlc
                If xl0.NodeType = XmlNodeType.Element Then
                    ' InnerText includes all text below the element, so a nested element's text
                    ' appears both in its parent's label and in its own child node.
                    Dim TNn As New TreeNode(xl0.InnerText)

                    TNode.Nodes.Add(TNn)
                    RecTreeNode(TNn, xl0)
                End If
            Next
        End If
    End Sub

    '返回值为:
    '0: ver2 > ver1
    '1: ver1 >= ver2
    '2: ver 1格式错误
    '3: ver 2格式错误
    Public Function ChkVersionType(ByVal Ver1 As String, ByVal Ver2 As String) As Byte
        Dim v1() As String, v2() As String
        Dim pat As String = "^(\d+\.){3}\d+$"
        Dim r As New Regex(pat)
        Dim TV1 As Byte, TV2 As Byte

        Ver1 = Trim(Ver1.Replace("V", ""))
        Ver1 = Trim(Ver1.Replace("v", ""))
        Ver2 = Trim(Ver2.Replace("V", ""))
        Ver2 = Trim(Ver2.Replace("v", ""))

        ' The pattern allows exactly four dot-separated numeric parts. Both strings are checked
        ' before splitting, so v2 always has as many parts as v1.
        If Not r.Match(Ver1).Success Then Return 2
        If Not r.Match(Ver2).Success Then Return 3
        v1 = Ver1.Split(New Char() {"."c})
        v2 = Ver2.Split(New Char() {"."c})
        For TV1 = 0 To (v1.Length - 1) Step 1

            If Val(v1(TV1)) < Val(v2(TV1)) Then Exit For
            If Val(v1(TV1)) > Val(v2(TV1)) Then Return 1
        Next TV1
        If TV1 <= v1.Length - 1 Then
            Return 0
        Else
            Return 1
        End If
    End Function


    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Shell("explorer.exe  " & "http://www.vendor.example", AppWinStyle.MinimizedFocus)
    End Sub

    Private Sub CheckBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.Click
        Dim dateToday As DateTime = DateTime.Now
        If CheckBox1.Checked Then
            ' The date is saved in the same year/month/day form that ConvertStringToDateTime
            ' splits on "/". This fixes the start of the roughly six-month quiet period.
            InitValue(6) = "0"  ' 0 for checked, do not remind for now
            My.Settings.UpDateInfo = dateToday.ToString("yyyy/MM/dd")
        Else
            ' Unticking only clears the flag and leaves the stored date as it was.
            InitValue(6) = "1"    ' 1 for not checked, remind
        End If
    End Sub

    Private Function ConvertStringToDateTime(ByVal dateString As String) As DateTime
        Try
            ' Assume the date format is always in "yyyy/MM/dd" for best practice
            If String.IsNullOrEmpty(dateString) Then
                Return DateTime.Now.AddMonths(-6) ' Return 6 months ago as default value
            End If

            dateString = dateString.Trim() ' Trim any leading or trailing whitespace

            ' The string must have exactly three parts separated by "/". Non-numeric parts make
            ' Integer.Parse throw, which the Catch below also turns into the six-months-ago
            ' default.
            Dim dateParts() As String = dateString.Split(New Char() {"/"c})
            If dateParts.Length <> 3 Then
                Throw New FormatException("日期格式不正确")
            End If

            Dim year As Integer = Integer.Parse(dateParts(0))
            Dim month As Integer = Integer.Parse(dateParts(1))
            Dim day As Integer = Integer.Parse(dateParts(2))

            ' Years are limited to 1900 through 2100. DaysInMonth then rejects impossible days,
            ' such as 30 for February.
            If year < 1900 OrElse year > 2100 Then ' We are assuming a range for year
                Throw New ArgumentOutOfRangeException("年份超出范围")
            End If

            If month < 1 OrElse month > 12 Then
                Throw New ArgumentOutOfRangeException("月份超出范围")
            End If

            If day < 1 OrElse day > DateTime.DaysInMonth(year, month) Then
                Throw New ArgumentOutOfRangeException("日期超出范围")
            End If

            Return New DateTime(year, month, day)
        Catch ex As Exception
            Return DateTime.Now.AddMonths(-6) ' Return 6 months ago as default value if conversion fails
        End Try
    End Function
End Class
