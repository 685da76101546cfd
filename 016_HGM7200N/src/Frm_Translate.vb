Imports NorleNix.Common
''' <summary>
''' The language pack of the HGM7200N (system tools menu): a translation file (*.lang, UTF-16, one
''' display line a row) beside the reference language, written to the controller's menu strings.
''' Each line takes 22 display columns; its characters past ASCII are coded by their place in the
''' controller's font tables, and the ones the tables lack are added to them and written too.
''' </summary>
Public Class Frm_Translate
    Inherits Form

    Friend DataGridView1 As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .RowHeadersVisible = False}
    Friend WithEvents Button1 As New Button With {.Width = 100}
    Friend WithEvents Button2 As New Button With {.Width = 100, .Enabled = False}
    Private Bar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 32}
    Private Const FileDir As String = "\HGM7200Nlanguage"

    Public Sub New()
        DataGridView1.Columns.Add("Ref", "")
        DataGridView1.Columns.Add("Lang", "")
        DataGridView1.Columns(0).ReadOnly = True
        DataGridView1.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        DataGridView1.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        Bar.Controls.AddRange(New Control() {Button1, Button2})
        Controls.Add(DataGridView1)
        Controls.Add(Bar)
    End Sub

    Private Sub Frm_Translate_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Button1.Text = GetLanString(0, {"语言选择"}, {"語言選擇"}, {"Language"})
        Button2.Text = GetLanString(0, {"写入"}, {"寫入"}, {"Write"})
        DataGridView1.Columns(0).HeaderText = GetLanString(0, {"中文"}, {"中文"}, {"English"})
    End Sub

    ''' <summary>Puts a UTF-16 file's lines into the column, adding rows as needed.</summary>
    Friend Sub Fill(ByVal FileName As String, ByVal Column As Integer)
        If Not IO.File.Exists(FileName) Then Return
        Dim Lines() As String = IO.File.ReadAllLines(FileName, System.Text.Encoding.Unicode)
        If DataGridView1.RowCount < Lines.Length Then DataGridView1.RowCount = Lines.Length
        For i As Integer = 0 To Lines.Length - 1
            DataGridView1.Item(Column, i).Value = Lines(i)
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Using Open As New OpenFileDialog With {.Filter = "LanguageName.lang|*.lang", .InitialDirectory = Application.StartupPath & FileDir}
            If Open.ShowDialog(Me) <> DialogResult.OK Then Return
            LanguagePath = Open.FileName
            Fill(Application.StartupPath & FileDir & GetLanString(0, {"\Chinese.lang"}, {"\TraditionalChinese.lang"}, {"\English.lang"}), 0)
            Fill(Open.FileName, 1)
        End Using
        LanguageNameStr = IO.Path.GetFileNameWithoutExtension(LanguagePath)
        DataGridView1.Columns(1).HeaderText = LanguageNameStr
        Button2.Enabled = True
    End Sub

    ''' <summary>
    ''' Hands the pack to the communication cycle (its step for ComCmd.WriteLangString). Only a USB
    ''' link can write the controller's flash.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        If ComCmd.WriteLangString Then Return
        If ComData_Err Or Com_Err Then
            MsgBox(Info(ParaSet_7200N.info_Text.未连接), MsgBoxStyle.Exclamation, Info(ParaSet_7200N.info_Text.提示))
            Return
        End If
        If ComStyle <> _ComType.USB Then
            MsgBox(Info(ParaSet_7200N.info_Text.只能通过USB写入), MsgBoxStyle.Exclamation, Info(ParaSet_7200N.info_Text.提示))
            Return
        End If
        MakeMenuString()
        ComCmd.WriteLangString = True
    End Sub

    ''' <summary>
    ''' Builds MenuString from the translation column, adding the characters the font tables lack
    ''' (new method: ZK_Info.NewZK_Str, written with the pack when LangString_WriteZk is set; older
    ''' method: NewHZ_Str with Flag_WriteNewWord).
    ''' </summary>
    Friend Sub MakeMenuString()
        MenuString = ""
        WriteChinese = False
        For r As Integer = 0 To DataGridView1.RowCount - 1
            Dim Line As String = CStr(DataGridView1.Item(1, r).Value)
            HGM7200NMain_F.WriteZiKu(Line)
            MenuString &= LineCodes(Line)
        Next
        ZK_Info.LangString_WriteZk = WriteChinese
    End Sub

    ''' <summary>
    ''' One line in 22 display columns as hex: a character below 240 (below 256 for the older
    ''' method) is one byte of its code; a wider one takes two columns and is coded by its place in
    ''' the font tables as WriteZiKu and String_Conversion_Config do (two spaces when absent, one
    ''' space when it would start in the last column). Short lines are padded with spaces.
    ''' </summary>
    Friend Shared Function LineCodes(ByVal Line As String) As String
        Dim NewMethod As Boolean = WorkMain_7200N.PD_ZK_NewMethod()
        Dim Codes As New System.Text.StringBuilder
        Dim Cols As Integer = 0
        For Each c As Char In If(Line, "")
            If Cols >= 22 Then Exit For
            Dim Code As Integer = AscW(c)
            If Code < If(NewMethod, 240, 256) Then
                Codes.Append(Hex2(Code And &HFF))
                Cols += 1
            ElseIf Cols = 21 Then
                Codes.Append("20")
                Cols += 1
            Else
                Dim Glyph As Integer = -1
                If NewMethod Then
                    Dim k As Integer = InStr(ZK_Info.FixZk_Str, c)
                    If k > 0 Then
                        Glyph = 64000 + k - 1
                    ElseIf InStr(ZK_Info.NewZK_Str, c) > 0 Then
                        Glyph = 61440 + InStr(ZK_Info.NewZK_Str, c) - 1
                    End If
                Else
                    Dim k As Integer = InStr(ConstHZ_Str & NewHZ_Str, c)
                    If k > 0 Then Glyph = (250 + (k - 1) \ 256) * 256 + ((k - 1) And &HFF)
                End If
                Codes.Append(If(Glyph < 0, "2020", Hex2(Glyph >> 8) & Hex2(Glyph And &HFF)))
                Cols += 2
            End If
        Next
        While Cols < 22
            Codes.Append("20")
            Cols += 1
        End While
        Return Codes.ToString()
    End Function

    Private Shared Function Hex2(ByVal b As Integer) As String
        Return b.ToString("X2")
    End Function
End Class
