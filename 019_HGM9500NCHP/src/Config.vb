Public Class Config
    Public Property Name As String      '名称
    Public Property Address As UInt16      '地址
    Public Property InitValue As UInt16   '默认值
    ''' <summary>
    ''' Device copy; WriteConfig sends IndataValue only where the two differ.
    ''' </summary>
    Public Property ModValue As UInt16    '修改参数
    Public Property IndataValue As UInt16  '从MODBUS中读到的值
End Class
