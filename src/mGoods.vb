''' <summary>
''' The goods table in exe (c交易品, 47 records from &amp;H177018). Lookups return "" outside it.
''' </summary>
Friend Module m交易品
    Friend i交易品(46) As c交易品
    Public Function 交易品(ByVal i As Integer) As String
        If i >= 0 AndAlso i <= UBound(i交易品) Then
            Return i交易品(i).名称
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' The text of a port's specialty column: the good's name, "(需3000)" while the port's
    ''' 发展度 is below the good's 发展度要求 of 3000, and "(隐)" when the good is hidden.
    ''' </summary>
    Public Function 特产(ByVal i As Integer, ByVal 发展度要求 As Integer, ByVal 发展度 As Integer, ByVal 隐藏 As Boolean) As String
        If i < 0 OrElse i > UBound(i交易品) Then Return ""
        Dim s As String = 交易品(i)
        If 发展度 < 发展度要求 Then s &= "(需" & 发展度要求 & ")"
        If 隐藏 Then s &= "(隐)"
        Return s
    End Function
End Module
