' Stand-in for ReadLog.exe, the separate data-file viewer; it is NOT part of this program. FrmMain's
' 打开dat文件 item (HGM9610/9620) starts ReadLog.exe from the program's folder with the language
' (InitValue(1): 0 Chinese, 1 English, 2 Traditional) as its argument; this plain viewer lets that
' call run. It asks for the data file (or takes its path as a second argument) and shows its name,
' size and bytes, or a message when the file is missing.
Imports System.IO

Module ReadLog
    Sub Main(ByVal Args() As String)
        Dim English As Boolean = Args.Length > 0 AndAlso Args(0) = "1"
        Dim Name As String = If(Args.Length > 1, Args(1), "")
        Application.EnableVisualStyles()
        If Name = "" Then
            Using Dlg As New OpenFileDialog With {.Filter = "dat|*.dat|*.*|*.*", .CheckFileExists = False}
                If Dlg.ShowDialog() <> DialogResult.OK Then Return
                Name = Dlg.FileName
            End Using
        End If
        Dim Box As New TextBox With {.Multiline = True, .ReadOnly = True, .WordWrap = False, .ScrollBars = ScrollBars.Both,
            .Dock = DockStyle.Fill, .Font = New Font(FontFamily.GenericMonospace, 9), .Text = Describe(Name, English)}
        Dim Frm As New Form With {.Text = "ReadLog (stand-in): " & Path.GetFileName(Name), .Width = 760, .Height = 520}
        Frm.Controls.Add(Box)
        Application.Run(Frm)
    End Sub

    ''' <summary>The file's name and size, then its bytes, 16 a line in hex after their offset.</summary>
    Function Describe(ByVal Name As String, ByVal English As Boolean) As String
        If Not File.Exists(Name) Then Return If(English, "File not found: ", "文件不存在: ") & Name
        Dim Bytes() As Byte = File.ReadAllBytes(Name)
        Dim Text As New System.Text.StringBuilder(If(English, "File: ", "文件: ") & Name & vbCrLf)
        Text.Append(If(English, "Size: ", "大小: ") & Bytes.Length & If(English, " bytes", " 字节") & vbCrLf & vbCrLf)
        For i As Integer = 0 To Bytes.Length - 1 Step 16
            Text.Append(i.ToString("X8") & " ")
            For j As Integer = i To Math.Min(i + 15, Bytes.Length - 1)
                Text.Append(" " & Bytes(j).ToString("X2"))
            Next
            Text.Append(vbCrLf)
        Next
        Return Text.ToString()
    End Function
End Module
