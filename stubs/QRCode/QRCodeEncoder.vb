' Stand-in for ThoughtWorks.QRCode's QRCodeEncoder, which no registry here serves: only the members
' that the program calls. The encoding itself is handed on to the QRCoder package.
Imports System.Drawing
Imports QRCoder

Namespace ThoughtWorks.QRCode.Codec
    Public Class QRCodeEncoder
        Public Enum ENCODE_MODE
            ALPHA_NUMERIC
            NUMERIC
            [BYTE]
        End Enum

        Public Enum ERROR_CORRECTION
            L
            M
            Q
            H
        End Enum

        Public QRCodeEncodeMode As ENCODE_MODE = ENCODE_MODE.BYTE
        Public QRCodeErrorCorrect As ERROR_CORRECTION = ERROR_CORRECTION.M
        Public QRCodeScale As Integer = 1
        ''' <summary>0 lets the encoder pick the smallest version that holds the text.</summary>
        Public QRCodeVersion As Integer = 0
        Public QRCodeBackgroundColor As Color = Color.White
        Public QRCodeForegroundColor As Color = Color.Black

        ''' <summary>Draws the code for content, QRCodeScale pixels a module.</summary>
        Public Function Encode(ByVal content As String) As Bitmap
            Dim ecc As QRCodeGenerator.ECCLevel = CType([Enum].Parse(GetType(QRCodeGenerator.ECCLevel), QRCodeErrorCorrect.ToString()), QRCodeGenerator.ECCLevel)
            Dim data As QRCodeData
            Using gen As New QRCodeGenerator()
                data = gen.CreateQrCode(content, ecc, False, False, QRCodeGenerator.EciMode.Default, If(QRCodeVersion > 0, QRCodeVersion, -1))
            End Using
            Dim n As Integer = data.ModuleMatrix.Count
            Dim bmp As New Bitmap(n * QRCodeScale, n * QRCodeScale)
            Using g As Graphics = Graphics.FromImage(bmp), fore As New SolidBrush(QRCodeForegroundColor)
                g.Clear(QRCodeBackgroundColor)
                For y As Integer = 0 To n - 1
                    For x As Integer = 0 To n - 1
                        If data.ModuleMatrix(y)(x) Then g.FillRectangle(fore, x * QRCodeScale, y * QRCodeScale, QRCodeScale, QRCodeScale)
                    Next
                Next
            End Using
            Return bmp
        End Function
    End Class
End Namespace
