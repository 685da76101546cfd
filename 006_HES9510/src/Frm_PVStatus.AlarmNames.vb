Partial Public Class Frm_PVStatus
    ''' <summary>The texts joined to a sensor's name for its four alarms (JoinStr order).</summary>
    Private ReadOnly JoinStr_C() As String = {"开路", "高", "低", "错误"}
    Private ReadOnly JoinStr_TW() As String = {"開路", "高", "低", "錯誤"}
    Private ReadOnly JoinStr_E() As String = {" Open", " High", " Low", " Wrong"}

    Private Sub Frm_PVStatus_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Linguister()
    End Sub

    ''' <summary>
    ''' A sensor's alarm text: its configured name followed by the JoinStr text of index. An empty
    ''' name gives "", so the built-in alarm text is used instead.
    ''' </summary>
    Private Function GetUserDefineStr(ByVal index As Byte, ByVal tempStr As String) As String
        If tempStr = "" Then Return ""
        Return tempStr & GetLanString(index, JoinStr_C, JoinStr_TW, JoinStr_E)
    End Function
End Class
