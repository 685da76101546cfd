' Reads the saved print settings and draws one label page. ReadPrintConfig copies the settings
' into the shared PrinterPara and builds its font. PrinterBarCode, given a page's
' PrintPageEventArgs, draws the image, a label and the ID on two text lines. PrinterPara.fontU is
' set only by ReadPrintConfig, so that must run before PrinterBarCode.
Imports ThoughtWorks.QRCode.Codec
Imports ThoughtWorks.QRCode.Codec.Data


Public Module Mod_QRcode
    Public BarCode As String
    Public PrinterPara As _PrinterPara

    Structure _PrinterPara

        Dim 打印机名称 As String
        Dim 纸张宽度 As Integer
        Dim 纸张高度 As Integer
        Dim 二维码上边距 As Integer
        Dim 二维码左边距 As Integer
        Dim 字串上边距 As Integer
        Dim 字串左边距 As Integer
        Dim 字串行间距 As Integer
        Dim 打印张数 As Integer
        ''' <summary>
        ''' Kept as a string but used as a number for the image size and text offset, so it must
        ''' hold numeric text.
        ''' </summary>
        Dim 二维码大小 As String
        Dim 纠错率 As String
        Dim fontU As Font
        Dim fontName As String
        Dim fontSize As Single
        Dim fontBolid As Boolean
    End Structure

    Sub PrinterBarCode(ByVal image As Bitmap, ByVal ID As String, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim Parameter As String
        Dim Displaylength As Integer

        e.Graphics.DrawImage(image, New RectangleF(PrinterPara.二维码左边距, PrinterPara.二维码上边距, PrinterPara.二维码大小, PrinterPara.二维码大小))
        Parameter = Trim(ID)
        Displaylength = Parameter.Length
        ' Forces the ID toward 24 characters. A 30-character ID is cut to 24, and a 16-character
        ' ID gets ten asterisks and is then cut to 24. An ID under 14 characters stays short, for
        ' example 10 characters become 20.
        If Displaylength > 24 Then
            Parameter = Mid(Parameter, 1, 24)
        ElseIf Displaylength < 24 Then
            Parameter = Mid(Parameter + "**********", 1, 24)
        End If
        If ContrConfigName = "HGM7100" Or ContrConfigName = "HGM7110N" Or ContrConfigName = "HGM7120N" Or ContrConfigName = "HGM7200" Or ContrConfigName = "HGM7220S" Or ContrConfigName = "HGM7220N" Or ContrConfigName = "HGM6100N-4G" Or ContrConfigName = "HGM6110N/CAN-4G" Or ContrConfigName = "HGM6120N/CAN-4G" Then
            e.Graphics.DrawString("ID:", PrinterPara.fontU, Brushes.Black, PrinterPara.二维码大小 + PrinterPara.字串左边距 + PrinterPara.二维码左边距, PrinterPara.字串上边距)
        Else
            e.Graphics.DrawString("IMEI:", PrinterPara.fontU, Brushes.Black, PrinterPara.二维码大小 + PrinterPara.字串左边距 + PrinterPara.二维码左边距, PrinterPara.字串上边距)
        End If

        Dim printstring As String

        ' Of the 24 characters, 1–12 go on the first line and 13–24 on the second, each as two
        ' groups of six, like "ABCDEF GHIJKL".
        printstring = Mid(Parameter, 1, 6) & " " & Mid(Parameter, 7, 6)
        ' Shifts the text right by four font sizes past the label's start to leave room for "ID:"
        ' or "IMEI:".
        e.Graphics.DrawString(printstring, PrinterPara.fontU, Brushes.Black, PrinterPara.fontU.Size * 4 + PrinterPara.二维码大小 + PrinterPara.字串左边距 + PrinterPara.二维码左边距, PrinterPara.字串上边距)
        printstring = Mid(Parameter, 13, 6) & " " & Mid(Parameter, 19, 6)
        ' The second line sits one font height plus the line spacing, minus one, below the first.
        e.Graphics.DrawString(printstring, PrinterPara.fontU, Brushes.Black, PrinterPara.fontU.Size * 4 + PrinterPara.二维码大小 + PrinterPara.字串左边距 + PrinterPara.二维码左边距, PrinterPara.fontU.Height + PrinterPara.字串行间距 - 1 + PrinterPara.字串上边距)
    End Sub
    Sub ReadPrintConfig()
        PrinterPara.打印机名称 = My.Settings.打印机名称
        PrinterPara.纸张宽度 = My.Settings.纸张长度
        PrinterPara.纸张高度 = My.Settings.纸张宽度
        PrinterPara.二维码上边距 = My.Settings.二维码上边距
        PrinterPara.二维码左边距 = My.Settings.二维码左边距
        PrinterPara.字串上边距 = My.Settings.字串上边距
        PrinterPara.字串左边距 = My.Settings.字串左边距
        PrinterPara.字串行间距 = My.Settings.字串行间距
        PrinterPara.打印张数 = My.Settings.打印张数
        PrinterPara.二维码大小 = CStr(My.Settings.二维码大小)
        PrinterPara.纠错率 = CStr(My.Settings.纠错率)
        PrinterPara.fontName = My.Settings.fontName
        PrinterPara.fontSize = My.Settings.fontSize
        PrinterPara.fontBolid = My.Settings.fontBolid
        ' The saved bold flag picks Bold or Regular.
        PrinterPara.fontU = New Font(PrinterPara.fontName, PrinterPara.fontSize, If(PrinterPara.fontBolid, FontStyle.Bold, FontStyle.Regular))
    End Sub

End Module
