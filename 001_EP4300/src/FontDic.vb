''' <summary>
'''外围程序员。专用方法集中在此
''' </summary>
Module FontDic
    ''' <summary>
    ''' 字库
    ''' </summary>
    ''' <remarks>被GDI使用</remarks>
    Public a As Dictionary(Of UShort, FontEntity)
    ''' <summary>
    ''' 启动初始化字库标志
    ''' </summary>
    ''' <remarks>避免字库启动被多次执行</remarks>
    Private DicFlag As Boolean = False
    ''' <summary>
    ''' Private, so only code in this module can set it; starts False.
    ''' </summary>
    Private DicIsRun As Boolean = False
    ''' <summary>
    ''' Nothing until assigned, so indexing it earlier throws.
    ''' </summary>
    Private UnicodeUsage() As UShort   'usage
    '用于取第n个字库的entity
    Public FontUsage() As FontEntity
End Module
