''' <summary>
''' Port and fleet modules wrap fixed tables with index-checked name lookups that return an empty
''' string or -1 when the index is out of range. Port names, like crew names, switch between
''' built-in and custom arrays on an i扩展 flag. Lookups chain into other modules: 所在海域 goes through a
''' 文化圈 record to 海域, 占有率 uses 势力, and the two-argument 命令 appends a 港口 name. 舰队坐标 yields (-1, -1)
''' for an unknown port, which 经纬度 renders as "???".
''' </summary>
Friend Module m港口
    ''' <summary>
    ''' Each port array has 97 entries. The 港口 property checks bounds against i港口名 but may read
    ''' i港口_自定义, so all the port arrays must share this bound.
    ''' </summary>
    Friend i港口(96) As c港口
    Friend i港口名(96) As c港口名
    Friend i港口_自定义(96) As c港口_自定义
    Friend i文化圈(20) As c文化圈
    Friend i建筑名(11) As c建筑名
    Friend i状况名(12) As c状况名
    Friend s类型() As String = {"港口", "城市"}
    Friend s建筑() As String = {"广场", "交易所", "造船厂", "码头", "酒馆", "同业公会", "王宫", "总督府", "旅馆", "遗迹", "教堂", "城门"}
    Public Property 港口(ByVal i As Integer) As String
        Get
            If i >= 0 AndAlso i <= UBound(i港口名) Then
                If i扩展.自定义港口名 Then
                    Return i港口_自定义(i).名称
                Else
                    Return i港口名(i).名称
                End If
            Else
                Return ""
            End If
        End Get
        Set(ByVal s As String)
            If i >= 0 AndAlso i <= UBound(i港口名) Then
                If i扩展.自定义港口名 Then
                    i港口_自定义(i).名称 = s
                Else
                    i港口名(i).名称 = s
                End If
            End If
        End Set
    End Property
    ''' <summary>
    ''' An out-of-range index falls back to s类型(1), so this never returns an empty string.
    ''' </summary>
    Public Function 港口类型(ByVal i As Integer) As Object
        If i >= 0 AndAlso i <= UBound(s类型) Then
            Return s类型(i)
        Else
            Return s类型(1)
        End If
    End Function
    Public Function 文化圈(ByVal i As Integer) As String
        If i >= 0 AndAlso i <= UBound(i文化圈) Then
            Return i文化圈(i).名称
        Else
            Return ""
        End If
    End Function
    Public Function 所在海域(ByVal i As Integer) As String
        If i >= 0 AndAlso i <= UBound(i文化圈) Then
            Return 海域(i文化圈(i).海域)
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' With custom port names on, the fixed s建筑 list replaces i建筑名. Both have 12 entries, and the
    ''' range check uses i建筑名 in either mode.
    ''' </summary>
    Public Function 建筑(ByVal i As Integer) As String
        If i扩展.自定义港口名 Then
            If i >= 0 AndAlso i <= UBound(i建筑名) Then
                Return s建筑(i)
            Else
                Return ""
            End If
        Else
            If i >= 0 AndAlso i <= UBound(i建筑名) Then
                Return i建筑名(i).名称
            Else
                Return ""
            End If
        End If
    End Function
    ''' <summary>
    ''' For example, faction 3 with n = 40 gives that faction's name followed by "x40". The bound
    ''' comes from i势力名 in m势力.
    ''' </summary>
    Public Function 占有率(ByVal i As Integer, ByVal n As Integer) As String
        If i >= 0 AndAlso i <= UBound(i势力名) Then
            Return 势力(i) & "x" & n
        Else
            Return ""
        End If
    End Function
    Public Function 状况(ByVal i As Integer) As String
        If i >= 0 AndAlso i <= UBound(i状况名) Then
            Return i状况名(i).名称
        Else
            Return ""
        End If
    End Function
End Module

Friend Module m舰队
    Friend i舰队(68) As c舰队
    Friend i标准船体(38) As c标准船体
    Friend i内置舰船(106) As c内置舰船
    Friend i命令名(9) As c命令名
    Public Function 提督(ByVal i As Integer) As Integer
        If i >= 0 AndAlso i <= UBound(i舰队) Then
            Return i舰队(i).提督
        Else
            Return -1
        End If
    End Function
    Public Function 标准船体(ByVal i As Integer) As String
        If i >= 0 AndAlso i <= UBound(i标准船体) Then
            Return i标准船体(i).名称
        Else
            Return ""
        End If
    End Function
    Public Function 内置舰船(ByVal i As Integer) As String
        If i >= 0 AndAlso i <= UBound(i内置舰船) Then
            Return i内置舰船(i).名称
        Else
            Return ""
        End If
    End Function
    Public Function 船体(ByVal i As Integer) As Integer
        If i >= 0 AndAlso i <= UBound(i内置舰船) Then
            Return i内置舰船(i).船体
        Else
            Return -1
        End If
    End Function
    ''' <summary>
    ''' When f is True, pt passes through unchanged and i is ignored. Otherwise the fleet is placed
    ''' at port i's 出海口, or at the (-1, -1) marker for an unknown port.
    ''' </summary>
    Public Function 舰队坐标(ByVal i As Integer, ByVal f As Boolean, ByVal pt As Point) As Point
        If f Then
            Return pt
        Else
            If i >= 0 AndAlso i <= UBound(i港口) Then
                Return i港口(i).出海口
            Else
                Dim r As New Point(-1, -1)
                Return r
            End If
        End If
    End Function
    ''' <summary>
    ''' Command 0 has a fixed label, so i命令名(0) is never read. Commands 1 to 9 come from the table.
    ''' </summary>
    Public Function 命令(ByVal i As Integer) As String
        Select Case i
            Case 0
                Return "追杀主角"
            Case 1 To UBound(i命令名)
                Return i命令名(i).名称
            Case Else
                Return ""
        End Select
    End Function
    ''' <summary>
    ''' type picks the command and i an optional target port. For example, type 2 with port 5 gives
    ''' the command name, "-", then the port name. An out-of-range port drops the suffix, and an
    ''' unknown type reads "不明" rather than an empty string.
    ''' </summary>
    Public Function 命令(ByVal type As Integer, ByVal i As Integer) As String
        Select Case type
            Case 0
                Return "追杀主角"
            Case 1 To UBound(i命令名)
                Dim s As String
                s = i命令名(type).名称
                If i >= 0 AndAlso i <= UBound(i港口) Then
                    Return s & "-" & 港口(i)
                Else
                    Return s
                End If
            Case Else
                Return "不明"
        End Select
    End Function
End Module
