''' <summary>
''' The event log page: one row per entry of EventLog as the log read leaves it (type, event,
''' date and time, and for the longer log the further values). Its buttons ask the cycle to read
''' or clear the controller's log (steps 8 and 9).
''' </summary>
Public Class Frm_Event
    Inherits Form

    Friend DataGridView1 As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .ReadOnly = True, .RowHeadersVisible = False}
    Friend WithEvents BtnRead As New Button With {.Dock = DockStyle.Top}
    Friend WithEvents BtnClear As New Button With {.Dock = DockStyle.Top}

    Public Sub New()
        Controls.Add(DataGridView1)
        Controls.Add(BtnClear)
        Controls.Add(BtnRead)
    End Sub

    Private Sub Frm_Event_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        BtnRead.Text = IIf(InitValue(1) = 1, "Read", "读取")
        BtnClear.Text = IIf(InitValue(1) = 1, "Clear", "清除")
    End Sub

    Private Sub BtnRead_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnRead.Click
        ComCmd.ReadEventLog = True
    End Sub

    Private Sub BtnClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnClear.Click
        ComCmd.ClrEventLog = True
    End Sub

    ''' <summary>Shows EventLog, replacing the rows shown before.</summary>
    Public Sub ReadLog()
        DataGridView1.Rows.Clear()
        If EventLog Is Nothing Then Return
        Dim Cols As Integer = EventLog.GetLength(1)
        While DataGridView1.Columns.Count < Cols
            DataGridView1.Columns.Add("C" & DataGridView1.Columns.Count, CStr(DataGridView1.Columns.Count + 1))
        End While
        For r As Integer = 0 To EventLog.GetLength(0) - 1
            Dim Row(Cols - 1) As Object
            For c As Integer = 0 To Cols - 1
                Row(c) = EventLog(r, c)
            Next
            DataGridView1.Rows.Add(Row)
        Next
    End Sub
End Class

''' <summary>The longer event log of the HGM9310MPU/9320MPU.</summary>
Public Class Frm_Event_More
    Inherits Frm_Event
End Class

''' <summary>
''' Asks for an operator password and sets OperatePower to the level whose password it is: 1 the
''' engineer, 2 technician 1, 3 technician 2 (OperatePW). A password of none leaves OperatePower
''' as it was.
''' </summary>
Public Class InPW
    Inherits Form

    Friend WithEvents TextBox1 As New TextBox With {.PasswordChar = "*"c}
    Friend WithEvents Btn_OK As New Button
    Friend WithEvents Btn_Cancel As New Button With {.DialogResult = DialogResult.Cancel}

    Public Sub New()
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        MaximizeBox = False
        MinimizeBox = False
        ClientSize = New Size(260, 76)
        TextBox1.SetBounds(12, 12, 236, 20)
        Btn_OK.SetBounds(92, 42, 75, 24)
        Btn_Cancel.SetBounds(173, 42, 75, 24)
        Controls.AddRange(New Control() {TextBox1, Btn_OK, Btn_Cancel})
        AcceptButton = Btn_OK
        CancelButton = Btn_Cancel
    End Sub

    Private Sub InPW_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Text = Info(ParaSet.info_Text.提示)
        Btn_OK.Text = IIf(InitValue(1) = 1, "OK", "确定")
        Btn_Cancel.Text = IIf(InitValue(1) = 1, "Cancel", "取消")
        TextBox1.Text = ""
    End Sub

    Private Sub Btn_OK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_OK.Click
        Dim Level As Byte = Power(TextBox1.Text)
        If Level = 0 Then
            MsgBox(Info(ParaSet.info_Text.密码错误或无权操作), MsgBoxStyle.Exclamation, Info(ParaSet.info_Text.提示))
            TextBox1.SelectAll()
            Return
        End If
        OperatePower = Level
        DialogResult = DialogResult.OK
    End Sub

    ''' <summary>The level a password opens, 0 for none.</summary>
    Public Shared Function Power(ByVal Password As String) As Byte
        If Password = OperatePW(1, 0) Then Return 1
        If Password = OperatePW(0, 0) Then Return 2
        If Password = OperatePW(0, 1) Then Return 3
        Return 0
    End Function
End Class

''' <summary>
''' Changes the operator passwords: the engineer (level 1) sets all three, a technician only his
''' own. Both entries must agree; OK stores them in the settings.
''' </summary>
Public Class OperateSet
    Inherits Form

    Private ReadOnly Boxes(2) As TextBox
    Private ReadOnly Again(2) As TextBox
    Private WithEvents Btn_OK As New Button With {.Text = "OK"}

    Public Sub New()
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(380, 130)
        Dim Names() As String = {"技术员1/Technician 1", "技术员2/Technician 2", "工程师/Engineer"}
        For i As Integer = 0 To 2
            Controls.Add(New Label With {.Text = Names(i), .Bounds = New Rectangle(8, 12 + i * 28, 140, 20)})
            Boxes(i) = New TextBox With {.PasswordChar = "*"c, .Bounds = New Rectangle(150, 10 + i * 28, 105, 20)}
            Again(i) = New TextBox With {.PasswordChar = "*"c, .Bounds = New Rectangle(265, 10 + i * 28, 105, 20)}
            Controls.Add(Boxes(i))
            Controls.Add(Again(i))
        Next
        Btn_OK.SetBounds(295, 98, 75, 24)
        Controls.Add(Btn_OK)
    End Sub

    Private Sub OperateSet_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Text = Info(ParaSet.info_Text.修改)
        For i As Integer = 0 To 2
            Boxes(i).Text = "" : Again(i).Text = ""
            Boxes(i).Enabled = OperatePower = 1 Or OperatePower = i + 2
            Again(i).Enabled = Boxes(i).Enabled
        Next
    End Sub

    Private Sub Btn_OK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_OK.Click
        For i As Integer = 0 To 2
            If Boxes(i).Text <> Again(i).Text Then
                MsgBox(Info(ParaSet.info_Text.密码输入不一致), MsgBoxStyle.Exclamation, Info(ParaSet.info_Text.提示))
                Return
            End If
        Next
        If Boxes(0).Enabled And Boxes(0).Text <> "" Then OperatePW(0, 0) = Boxes(0).Text
        If Boxes(1).Enabled And Boxes(1).Text <> "" Then OperatePW(0, 1) = Boxes(1).Text
        If Boxes(2).Enabled And Boxes(2).Text <> "" Then OperatePW(1, 0) = Boxes(2).Text
        SaveConfig()
        DialogResult = DialogResult.OK
    End Sub
End Class

''' <summary>The program's name and version.</summary>
Public Class Frm_About
    Inherits Form

    Public Sub New()
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterParent
        MaximizeBox = False
        MinimizeBox = False
        ClientSize = New Size(300, 90)
        Dim Ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Bounds = New Rectangle(215, 58, 75, 24)}
        Controls.Add(New Label With {.Text = "iGMP6  V" & Application.ProductVersion, .Bounds = New Rectangle(12, 20, 276, 24)})
        Controls.Add(Ok)
        AcceptButton = Ok
    End Sub

    Private Sub Frm_About_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Text = Info(ParaSet.info_Text.关于)
    End Sub
End Class

''' <summary>
''' Picks a user sensor curve: eight points (X the sensor's resistance, Y the value) and its kind.
''' OK leaves them in NorleNix.Common.selectCurve for the sensor screens.
''' </summary>
Public Class frm_SelectCurve
    Inherits Form

    Private Grid As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .RowHeadersVisible = False}
    Private Kind As New ComboBox With {.Dock = DockStyle.Top, .DropDownStyle = ComboBoxStyle.DropDownList}
    Private WithEvents Btn_OK As New Button With {.Dock = DockStyle.Bottom, .Text = "OK"}

    Public Sub New()
        ClientSize = New Size(260, 260)
        StartPosition = FormStartPosition.CenterParent
        Grid.Columns.Add("X", "X")
        Grid.Columns.Add("Y", "Y")
        Grid.Rows.Add(8)
        Kind.Items.AddRange([Enum].GetNames(GetType(NorleNix.Common.CurveType)))
        Kind.SelectedIndex = 0
        Controls.Add(Grid)
        Controls.Add(Kind)
        Controls.Add(Btn_OK)
    End Sub

    Private Sub Btn_OK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Btn_OK.Click
        Dim p(7) As Point
        For i As Integer = 0 To 7
            p(i) = New Point(Val(Grid.Rows(i).Cells(0).Value), Val(Grid.Rows(i).Cells(1).Value))
        Next
        NorleNix.Common.selectCurve.PointXY = p
        NorleNix.Common.selectCurve.CurveType = Kind.SelectedIndex
        DialogResult = DialogResult.OK
    End Sub
End Class

''' <summary>
''' Picks the picture of the controller's user page: the image chosen is fitted to the page
''' (Columns by Pages * 8 dots), made black and white, and left in NorleNix.Common.userPagePic and,
''' a byte per column and 8 rows with the top row in bit 0, in the page's picture data.
''' </summary>
Public Class Frm_DownLoadPic
    Inherits Form

    Protected Columns As Integer = NorleNix.Common.picWidth
    Protected Pages As Integer = 8

    Protected Overridable Sub SetDot(ByVal Page As Integer, ByVal Column As Integer, ByVal Bit As Integer)
        NorleNix.Common.PicData(Page, Column) = NorleNix.Common.PicData(Page, Column) Or CByte(1 << Bit)
    End Sub

    Protected Overridable Sub ClearDots()
        Array.Clear(NorleNix.Common.PicData, 0, NorleNix.Common.PicData.Length)
    End Sub

    ''' <summary>The file dialog opens once the form is shown: closed inside its Shown, the form gets
    ''' no Shown at its next showing under Mono.</summary>
    Private Sub Frm_DownLoadPic_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        BeginInvoke(New MethodInvoker(AddressOf PickPicture))
    End Sub

    Private Sub PickPicture()
        Dim Open As New OpenFileDialog With {.Filter = "*.bmp;*.png;*.jpg|*.bmp;*.png;*.jpg"}
        If Open.ShowDialog(Me) <> DialogResult.OK Then
            DialogResult = DialogResult.Cancel
            Return
        End If
        Dim Pic As New Bitmap(Columns, Pages * 8)
        Using Src As New Bitmap(Open.FileName), g As Graphics = Graphics.FromImage(Pic)
            g.Clear(Color.White)
            g.DrawImage(Src, 0, 0, Columns, Pages * 8)
        End Using
        ClearDots()
        For y As Integer = 0 To Pages * 8 - 1
            For x As Integer = 0 To Columns - 1
                Dim Dark As Boolean = Pic.GetPixel(x, y).GetBrightness() < 0.5
                Pic.SetPixel(x, y, IIf(Dark, Color.Black, Color.White))
                If Dark Then SetDot(y \ 8, x, y Mod 8)
            Next
        Next
        NorleNix.Common.userPagePic = Pic
        DialogResult = DialogResult.OK
    End Sub
End Class

''' <summary>The 128-dot-wide page of the smaller displays.</summary>
Public Class Frm_DownLoadPic64
    Inherits Frm_DownLoadPic
    Public Sub New()
        Columns = NorleNix.Common.picWidth64
    End Sub
End Class

''' <summary>The 240 by 128 dot page, held in PicData95.</summary>
Public Class Frm_DownLoadPic95
    Inherits Frm_DownLoadPic
    Public Sub New()
        Columns = NorleNix.Common.picWidth95
        Pages = 16
    End Sub

    Protected Overrides Sub SetDot(ByVal Page As Integer, ByVal Column As Integer, ByVal Bit As Integer)
        NorleNix.Common.PicData95(Page, Column) = NorleNix.Common.PicData95(Page, Column) Or CByte(1 << Bit)
    End Sub

    Protected Overrides Sub ClearDots()
        Array.Clear(NorleNix.Common.PicData95, 0, NorleNix.Common.PicData95.Length)
    End Sub
End Class

''' <summary>
''' Writes a translation of the controller's display texts (the "system tools" page). Button1
''' opens a .lang file (one text a line, UTF-16) beside the reference texts of the language in use;
''' Button2 lays the translation out for the display (WriteZiKu) and asks the communication cycle
''' to write it (ComCmd.WriteLangString), which enables Button2 again when done.
''' </summary>
Public Class Frm_Translate
    Inherits Form

    Friend DataGridView1 As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .RowHeadersVisible = False}
    Friend WithEvents Button1 As New Button With {.Width = 100}
    Friend WithEvents Button2 As New Button With {.Width = 100, .Enabled = False}
    Private Bar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 32}
    Private Const FileDir As String = "\HGM9000language"

    Public Sub New()
        DataGridView1.Columns.Add("Ref", "")
        DataGridView1.Columns.Add("Lang", "")
        DataGridView1.Columns(0).ReadOnly = True
        Bar.Controls.AddRange(New Control() {Button1, Button2})
        Controls.Add(DataGridView1)
        Controls.Add(Bar)
    End Sub

    Private Sub Frm_Translate_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Button1.Text = Choose(Val(InitValue(1)) + 1, "语言选择", "Language", "語言選擇")
        Button2.Text = Choose(Val(InitValue(1)) + 1, "写入", "Write", "寫入")
    End Sub

    Private Sub Fill(ByVal FileName As String, ByVal Column As Integer)
        If Not My.Computer.FileSystem.FileExists(FileName) Then Return
        Dim Lines() As String = IO.File.ReadAllLines(FileName, System.Text.Encoding.Unicode)
        If DataGridView1.RowCount < Lines.Length Then DataGridView1.RowCount = Lines.Length
        For i As Integer = 0 To Lines.Length - 1
            DataGridView1.Item(Column, i).Value = Lines(i)
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Dim Open As New OpenFileDialog With {.Filter = "LanguageName.lang|*.lang", .InitialDirectory = Application.StartupPath & FileDir}
        If Open.ShowDialog(Me) <> DialogResult.OK Then Return
        LanguagePath = Open.FileName
        Fill(Application.StartupPath & FileDir & Choose(Val(InitValue(1)) + 1, "\Chinese.lang", "\English.lang", "\TraditionalChinese.lang"), 0)
        Fill(Open.FileName, 1)
        LanguageNameStr = IO.Path.GetFileNameWithoutExtension(Open.FileName)
        DataGridView1.Columns(1).HeaderText = LanguageNameStr
        Button2.Enabled = True
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        If ComCmd.WriteLangString Then Return
        If NorleNix.Common.ComData_Err Or NorleNix.Common.Com_Err Then
            MsgBox(Info(ParaSet.info_Text.未连接), MsgBoxStyle.Exclamation, Info(ParaSet.info_Text.提示))
            Return
        End If
        MenuString = ""
        For r As Integer = 0 To DataGridView1.RowCount - 1
            WriteZiKu(CStr(DataGridView1.Item(1, r).Value))
        Next
        Button2.Enabled = False
        ComCmd.WriteLangString = True
    End Sub
End Class
