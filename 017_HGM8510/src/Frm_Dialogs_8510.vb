' The HGM8510's dialogs and record screens that the screens open and no part holds, in their
' plainest working form.

''' <summary>Whether a display picture has been loaded (from a file or the picture dialog).</summary>
Module ModDefine
    Public isLoadPicture As Boolean = False
End Module

''' <summary>
''' Shows the eight points of the curve that CurveDefine names. A user curve (Curve_User, and the
''' fuel curve) is edited here: OK stores the points into the block from Curve_Pro_BaseX and
''' Curve_Pro_BaseY on. A built-in curve shows its fixed points from the curve tables of
''' Mod_SersorPoint. The block is the one of the sensor being edited (SensorType).
''' </summary>
Public Class Frm_curve
    Inherits Form

    Protected WithEvents Grid As New DataGridView
    Private WithEvents BtnOK As New Button
    Private WithEvents BtnCancel As New Button

    Public Sub New()
        Text = CurveDefine.Curve_Caption & " - " & CurveDefine.Curve_Name
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(300, 290)
        Grid.SetBounds(5, 5, 290, 245)
        Grid.AllowUserToAddRows = False
        Grid.AllowUserToDeleteRows = False
        Grid.Columns.Add("X", "X")
        Grid.Columns.Add("Y", "Y")
        Grid.ReadOnly = Not Editable()
        BtnOK.SetBounds(130, 258, 75, 25)
        BtnOK.Text = "OK"
        BtnCancel.SetBounds(215, 258, 75, 25)
        BtnCancel.Text = "Cancel"
        BtnCancel.DialogResult = DialogResult.Cancel
        Controls.AddRange(New Control() {Grid, BtnOK, BtnCancel})
        AcceptButton = BtnOK
        CancelButton = BtnCancel
        For i As Integer = 0 To 7
            Grid.Rows.Add(PointValue(0, i), PointValue(1, i))
        Next
    End Sub

    ''' <summary>The block the curve's points are words of.</summary>
    Protected Overridable Function Block() As BigConfig
        If CurveDefine.Curve_Type = _Curve_Type.油耗 Then Return BigConfig_Sensor
        Select Case SensorType
            Case _SensorType.EXPAIN24_1
                Return BigConfig_EXPAIN24_1
            Case _SensorType.EXPAIN24_2
                Return BigConfig_EXPAIN24_2
            Case _SensorType.EXPAIN8
                Return BigConfig_EXPAIN8
            Case Else
                Return BigConfig_Sensor
        End Select
    End Function

    Protected Overridable Function Editable() As Boolean
        Return CurveDefine.Curve_User Or CurveDefine.Curve_Type = _Curve_Type.油耗
    End Function

    ''' <summary>Point i of the curve: row 0 the X values, row 1 the Y values.</summary>
    Private Function PointValue(ByVal row As Integer, ByVal i As Integer) As Integer
        Dim Table(,) As String
        Select Case CurveDefine.Curve_Type
            Case _Curve_Type.油压
                Table = Edit_OilIn_Curve
            Case _Curve_Type.液位
                Table = Edit_FuelIn_Curve
            Case Else
                Table = Edit_TemIn_Curve
        End Select
        If Editable() Or Table Is Nothing OrElse CurveDefine.Curve_Index > Table.GetUpperBound(1) Then
            Return Block().ConfigList(If(row = 0, CurveDefine.Curve_Pro_BaseX, CurveDefine.Curve_Pro_BaseY) + i).IndataValue
        End If
        Return CInt(Val(Mid$(Table(row, CurveDefine.Curve_Index), i * 5 + 1, 5)))
    End Function

    ''' <summary>
    ''' Stores the points of a user curve. Each X must not be less than the one before; a value that
    ''' is not a number from 0 to 65535 keeps the point as it was.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOK.Click
        If Editable() Then
            For i As Integer = 1 To 7
                If Val(Grid.Rows(i).Cells(0).Value) < Val(Grid.Rows(i - 1).Cells(0).Value) Then
                    MsgBox(Info(info_Text.该点的坐标不能小于前一个坐标点), MsgBoxStyle.Information, Info(info_Text.提示))
                    Exit Sub
                End If
            Next
            Dim v As Integer
            For i As Integer = 0 To 7
                If Integer.TryParse(CStr(Grid.Rows(i).Cells(0).Value), v) AndAlso v >= 0 AndAlso v <= 65535 Then
                    Block().ConfigList(CurveDefine.Curve_Pro_BaseX + i).IndataValue = v
                End If
                If Integer.TryParse(CStr(Grid.Rows(i).Cells(1).Value), v) AndAlso v >= 0 AndAlso v <= 65535 Then
                    Block().ConfigList(CurveDefine.Curve_Pro_BaseY + i).IndataValue = v
                End If
            Next
        End If
        DialogResult = DialogResult.OK
    End Sub
End Class

''' <summary>The kW and kvar output curves of the load levels, user curves in the synchronising block.</summary>
Public Class Frm_Powercurve
    Inherits Frm_curve

    Protected Overrides Function Block() As BigConfig
        Return BigConfig_Sync
    End Function

    Protected Overrides Function Editable() As Boolean
        Return True
    End Function
End Class

''' <summary>
''' Draws the series Frm_Data gives it in Tag (Points(series, sample)), each as a line across the
''' window, all on one scale from the smallest to the largest value.
''' </summary>
Public Class Frm_DataCurve
    Inherits Form

    Private ReadOnly Colors() As Color = {Color.Red, Color.Green, Color.Blue, Color.Orange, Color.Purple, Color.Brown, Color.Black}

    Public Sub New()
        ClientSize = New Size(800, 400)
        StartPosition = FormStartPosition.CenterParent
        DoubleBuffered = True
        BackColor = Color.White
    End Sub

    Private Sub Frm_DataCurve_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Me.Paint
        Dim P(,) As Double = TryCast(Tag, Double(,))
        If P Is Nothing OrElse P.GetLength(1) < 2 Then Exit Sub
        Dim Min As Double = Double.MaxValue, Max As Double = Double.MinValue
        For Each v As Double In P
            Min = Math.Min(Min, v)
            Max = Math.Max(Max, v)
        Next
        If Max = Min Then Max = Min + 1
        Dim W As Integer = ClientSize.Width - 20, H As Integer = ClientSize.Height - 20
        For s As Integer = 0 To P.GetLength(0) - 1
            Dim Pts(P.GetLength(1) - 1) As PointF
            For k As Integer = 0 To Pts.Length - 1
                Pts(k) = New PointF(10 + CSng(k * W / (Pts.Length - 1)), 10 + CSng(H - (P(s, k) - Min) * H / (Max - Min)))
            Next
            Using Pen As New Pen(Colors(s Mod Colors.Length))
                e.Graphics.DrawLines(Pen, Pts)
            End Using
        Next
    End Sub
End Class

''' <summary>
''' The display module's user picture: Open loads a picture file, scaled to 480 x 272, into PicData
''' (RGB565, as WritePicture sends it) and ListPicDataStr (RGB888, as the .hgm file keeps it); Write
''' asks the polling cycle to send it to the display module.
''' </summary>
Public Class Frm_DownLoadPic
    Inherits Form

    Private WithEvents BtnOpen As New Button With {.Text = "Open"}
    Private WithEvents BtnWrite As New Button With {.Text = "Write"}
    Private Pic As New PictureBox With {.SizeMode = PictureBoxSizeMode.Zoom}

    Public Sub New()
        ClientSize = New Size(500, 330)
        StartPosition = FormStartPosition.CenterParent
        Pic.SetBounds(10, 10, pic_W, pic_H)
        BtnOpen.SetBounds(330, 295, 75, 25)
        BtnWrite.SetBounds(415, 295, 75, 25)
        Controls.AddRange(New Control() {Pic, BtnOpen, BtnWrite})
        Pic.Image = Common.userPagePic
    End Sub

    ''' <summary>The 16-bit colour of an RGB888 colour: 5 bits red, 6 green, 5 blue.</summary>
    Public Function RGB888ToRGB565(ByVal R As Byte, ByVal G As Byte, ByVal B As Byte) As UShort
        Return CUShort((CInt(R) >> 3) << 11 Or (CInt(G) >> 2) << 5 Or (CInt(B) >> 3))
    End Function

    Private Sub BtnOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOpen.Click
        Using Dlg As New OpenFileDialog With {.Filter = "Picture|*.bmp;*.jpg;*.png;*.gif|*.*|*.*"}
            If Dlg.ShowDialog() <> DialogResult.OK Then Exit Sub
            Dim bmp As New Bitmap(pic_W, pic_H)
            Using Src As Image = Image.FromFile(Dlg.FileName), g As Graphics = Graphics.FromImage(bmp)
                g.DrawImage(Src, 0, 0, pic_W, pic_H)
            End Using
            ListPicDataStr.Clear()
            For i As Integer = 0 To pic_H - 1
                For j As Integer = 0 To pic_W - 1
                    Dim c As Color = bmp.GetPixel(j, i)
                    ListPicDataStr.Add(CUInt(c.R) << 16 Or CUInt(c.G) << 8 Or c.B)
                    PicData(i, j) = RGB888ToRGB565(c.R, c.G, c.B)
                Next
            Next
            Common.userPagePic = bmp
            ModDefine.isLoadPicture = True
            Pic.Image = bmp
        End Using
    End Sub

    Private Sub BtnWrite_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnWrite.Click
        If ModDefine.isLoadPicture Then ComCmd.WritePicture = True
    End Sub
End Class

''' <summary>
''' The detailed event log: Read fetches the list of recorded events (ReadMoreEventLog_Big); a
''' double-click reads the 60 samples around the chosen event (ReadMoreEventLog_Small) and shows them
''' in Frm_Data.
''' </summary>
Public Class Frm_ReadLog
    Inherits Form

    Private WithEvents BtnRead As New Button With {.Dock = DockStyle.Top, .Text = "Read"}
    Private WithEvents List As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True}

    Public Sub New()
        List.Columns.Add("No.", 50)
        List.Columns.Add("Type", 150)
        List.Columns.Add("Event", 250)
        List.Columns.Add("Date", 100)
        List.Columns.Add("Time", 100)
        Controls.Add(List)
        Controls.Add(BtnRead)
        AddHandler Common_8510.ReadMoreOverEvent_Big, AddressOf ShowRecords
        AddHandler WorkMain_8510.ReadMoreOverEvent_Small, AddressOf ShowSamples
        ShowRecords()
    End Sub

    Private Sub BtnRead_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnRead.Click
        Common.ProgressBar.Visible = True
        ComCmd.ReadMoreEventLog_Big = True
    End Sub

    Private Sub ShowRecords()
        If IsDisposed Then Exit Sub
        List.Items.Clear()
        If EventRecord Is Nothing Then Exit Sub
        For i As Integer = 0 To EventRecord.Length - 1
            List.Items.Add(New ListViewItem(New String() {CStr(i + 1), EventRecord(i).EventType, EventRecord(i).EventItem, EventRecord(i).EventDate, EventRecord(i).EventTime}))
        Next
    End Sub

    Private Sub List_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles List.DoubleClick
        If List.SelectedIndices.Count = 0 Then Exit Sub
        selectID = List.SelectedIndices(0)
        MoreEventRecord_SmallAddr = EventRecord(selectID).MoreEvent_SmallAddr
        Common.ProgressBar.Visible = True
        ComCmd.ReadMoreEventLog_Small = True
    End Sub

    Private Sub ShowSamples()
        If IsDisposed OrElse Not Visible Then Exit Sub
        Using frm As New Frm_Data
            frm.Tag = MoreEventRecord
            frm.ShowDialog()
        End Using
    End Sub

    Private Sub Frm_ReadLog_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        RemoveHandler Common_8510.ReadMoreOverEvent_Big, AddressOf ShowRecords
        RemoveHandler WorkMain_8510.ReadMoreOverEvent_Small, AddressOf ShowSamples
    End Sub
End Class

''' <summary>The data analysis node opens the same detailed event log.</summary>
Public Class Frm_DataAnalysis
    Inherits Frm_ReadLog
End Class
