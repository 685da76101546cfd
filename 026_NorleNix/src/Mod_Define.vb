''' <summary>
''' The message texts that NorleNix itself shows, in the three languages; Info picks the one of
''' Common.Language.
''' </summary>
Public Module Mod_Define
    Public Enum info_Text
        通讯失败
        提示
        只能通过USB连接后写入
    End Enum

    Private ReadOnly info_Text_C() As String = {"通讯失败!", "提示", "只能通过USB连接后写入"}
    Private ReadOnly info_Text_TW() As String = {"通訊失敗!", "提示", "只能通過USB連接後寫入"}
    Private ReadOnly info_Text_E() As String = {"The communication failure!", "Info", "Only can be written in via USB connection."}

    Public Function Info(ByVal inftxt As info_Text) As String
        Select Case Common.Language
            Case Common._Language.简体中文
                Return info_Text_C(inftxt)
            Case Common._Language.繁体中文
                Return info_Text_TW(inftxt)
            Case Else
                Return info_Text_E(inftxt)
        End Select
    End Function
End Module
