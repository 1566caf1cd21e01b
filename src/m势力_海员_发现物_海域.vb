''' <summary>
''' Four modules hold fixed-size tables of faction, crew, discovery and sea-area records, and wrap
''' them in index-checked lookups that mostly return an empty string or -1 for an out-of-range
''' index. Several lookups switch between two parallel name arrays on flags of i扩展, so the same
''' index reads built-in or custom names depending on that flag at call time. Crew names flow from
''' the 名字, 教名 and 姓氏 fields through 海员名 into 姓名格式, which joins them with "·" by format type. 默认Q形象
''' reads bytes and integers from exe at fixed offsets, and 经纬度 turns map points into degree strings
''' using i扩展's dividing lines.
''' </summary>
Friend Module m势力
    ''' <summary>
    ''' Valid indices are 0 to 24. 总司令 checks against i势力 while 势力 checks against i势力名, so both
    ''' arrays need the same bound to accept the same indices.
    ''' </summary>
    Friend i势力(24) As c势力
    Friend i势力名(24) As c势力名
    Friend i关系名(2) As c关系名
    ''' <summary>
    ''' 风格 maps indices 0 to 3 onto these labels and returns an empty string for any other index.
    ''' </summary>
    Friend s风格() As String = {"商人", "海盗", "军人", "征服者"}
    ''' <summary>
    ''' An out-of-range index reads as an empty string, and a write to it is dropped without error.
    ''' </summary>
    Public Property 势力(ByVal i As Integer) As String
        Get
            If i >= 0 AndAlso i <= UBound(i势力名) Then
                Return i势力名(i).名称
            Else
                Return ""
            End If
        End Get
        Set(ByVal s As String)
            If i >= 0 AndAlso i <= UBound(i势力名) Then
                i势力名(i).名称 = s
            End If
        End Set
    End Property
    ''' <summary>
    ''' -1 marks an out-of-range faction index, so it cannot be confused with a valid commander
    ''' index 0.
    ''' </summary>
    Public Function 总司令(ByVal i As Integer) As Integer
        If i >= 0 AndAlso i <= UBound(i势力) Then
            Return i势力(i).总司令
        Else
            Return -1
        End If
    End Function
    Public Function 风格(ByVal i As Integer) As String
        If i >= 0 AndAlso i <= UBound(s风格) Then
            Return s风格(i)
        Else
            Return ""
        End If
    End Function
End Module

Friend Module m海员
    ''' <summary>
    ''' All four crew arrays have 235 entries. The name properties check bounds against i海员名 only,
    ''' so the custom-name array must keep the same length.
    ''' </summary>
    Friend i海员(234) As c海员
    Friend i海员名(234) As c海员名
    Friend i海员名_自定义(234) As c海员名_自定义
    Friend i角色(234) As c角色
    Friend i星座(11) As c星座
    Friend i头像区域(6) As c头像区域
    Friend i个性(8) As c个性
    Friend s性别() As String = {"男", "女"}
    ''' <summary>
    ''' Reads and writes go to i海员名_自定义 when i扩展.自定义海员姓名 is set, otherwise to i海员名. 教名 and 姓氏 follow
    ''' the same pattern, so toggling the flag changes which stored name every accessor sees.
    ''' </summary>
    Public Property 名字(ByVal i As Integer) As String
        Get
            If i >= 0 AndAlso i <= UBound(i海员名) Then
                If i扩展.自定义海员姓名 Then
                    Return i海员名_自定义(i).名字
                Else
                    Return i海员名(i).名字
                End If
            Else
                Return ""
            End If
        End Get
        Set(ByVal s As String)
            If i >= 0 AndAlso i <= UBound(i海员名) Then
                If i扩展.自定义海员姓名 Then
                    i海员名_自定义(i).名字 = s
                Else
                    i海员名(i).名字 = s
                End If
            End If
        End Set
    End Property
    Public Property 教名(ByVal i As Integer) As String
        Get
            If i >= 0 AndAlso i <= UBound(i海员名) Then
                If i扩展.自定义海员姓名 Then
                    Return i海员名_自定义(i).教名
                Else
                    Return i海员名(i).教名
                End If
            Else
                Return ""
            End If
        End Get
        Set(ByVal s As String)
            If i >= 0 AndAlso i <= UBound(i海员名) Then
                If i扩展.自定义海员姓名 Then
                    i海员名_自定义(i).教名 = s
                Else
                    i海员名(i).教名 = s
                End If
            End If
        End Set
    End Property
    Public Property 姓氏(ByVal i As Integer) As String
        Get
            If i >= 0 AndAlso i <= UBound(i海员名) Then
                If i扩展.自定义海员姓名 Then
                    Return i海员名_自定义(i).姓氏
                Else
                    Return i海员名(i).姓氏
                End If
            Else
                Return ""
            End If
        End Get
        Set(ByVal s As String)
            If i >= 0 AndAlso i <= UBound(i海员名) Then
                If i扩展.自定义海员姓名 Then
                    i海员名_自定义(i).姓氏 = s
                Else
                    i海员名(i).姓氏 = s
                End If
            End If
        End Set
    End Property
    ''' <summary>
    ''' Picks the same name source as 名字 and passes its three parts to 姓名格式, so the default type 0
    ''' returns just the 名字 part.
    ''' </summary>
    Public Function 海员名(ByVal i As Integer, Optional ByVal type As Integer = 0) As String
        If i >= 0 AndAlso i <= UBound(i海员名) Then
            If i扩展.自定义海员姓名 Then
                With i海员名_自定义(i)
                    Return 姓名格式(.名字, .姓氏, .教名, type)
                End With
            Else
                With i海员名(i)
                    Return 姓名格式(.名字, .姓氏, .教名, type)
                End With

            End If
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Empty parts are skipped together with their separator. For example, fn "A", mn "B" and an
    ''' empty ln give "A·B" for type 2 and "A" for type 1. Any type other than 0, 1 or 2 yields an
    ''' empty string.
    ''' </summary>
    Public Function 姓名格式(ByVal fn As String, ByVal ln As String, ByVal mn As String, Optional ByVal type As Integer = 0) As String
        Select Case type
            Case 0 '名字 (显示格式)
                Return fn
            Case 1 '名字·姓氏 (任免、登船、下船、签订船长契约、……)
                Return fn & If(Len(ln) = 0, "", "·" & ln)
            Case 2 '名字·教名·姓氏 (游戏初始、英雄列表、……)
                Return fn & If(Len(mn) = 0, "", "·" & mn) & If(Len(ln) = 0, "", "·" & ln)
            Case Else
                Return ""
        End Select
    End Function
    ''' <summary>
    ''' Repeats the range check of 海员名, so an out-of-range index gives an empty string either way.
    ''' </summary>
    Public Function 海员(ByVal i As Integer, Optional ByVal type As Integer = 0) As String '显示用。不是名称！
        If i >= 0 AndAlso i <= UBound(i海员名) Then
            Return 海员名(i, type)
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' The bound comes from i海员名 but the value is read from i海员, so the two arrays must stay the
    ''' same length.
    ''' </summary>
    Public Function 所属势力(ByVal i As Integer) As Integer
        If i >= 0 AndAlso i <= UBound(i海员名) Then
            Return i海员(i).势力
        Else
            Return -1
        End If
    End Function
    ''' <summary>
    ''' An in-range i is used directly. Otherwise it falls back to id Mod 12, so id 30 gives entry
    ''' 6. id must be non-negative, because VB's Mod keeps the sign of the dividend.
    ''' </summary>
    Public Function 星座(ByVal i As Integer, ByVal id As Integer) As String
        If i >= 0 AndAlso i <= UBound(i星座) Then
            Return i星座(i).名称
        Else
            Return i星座(id Mod 12).名称
        End If
    End Function
    Public Function 性别(ByVal i As Integer) As String
        If i >= 0 AndAlso i <= UBound(s性别) Then
            Return s性别(i)
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' An out-of-range index falls back to entry 1. The rectangle is always 80 by 96 and sits at
    ''' that entry's 坐标.
    ''' </summary>
    Public Function 头像区域(ByVal i As Integer) As Rectangle
        Dim j As Integer
        If i >= 0 AndAlso i <= UBound(i头像区域) Then
            j = i
        Else
            j = 1
        End If
        Dim p As Point = i头像区域(j).坐标
        Dim s As New Size(80, 96)
        Dim r As New Rectangle(p, s)
        Return r
    End Function
    ''' <summary>
    ''' No range check happens here. With the custom flag set, i must be a valid i角色 index;
    ''' otherwise 默认Q形象 handles the range and returns -1 for unknown indices.
    ''' </summary>
    Public Function Q形象(ByVal i As Integer) As Integer
        If i扩展.自定义Q形象 Then
            Return i角色(i).Q形象
        Else
            Return 默认Q形象(i)
        End If
    End Function
    ''' <summary>
    ''' Indices 0 to 38 map to themselves with one exception. For 39 to 214, a per-crew byte at i -
    ''' 39 + 102624 is read: for example i = 50 reads 102635. If that byte b is below 10, it selects
    ''' an integer at b * 4 + 102580; that integer, minus 4196864 plus 1, is the offset of the
    ''' returned value.
    ''' </summary>
    Public Function 默认Q形象(ByVal i As Integer) As Integer
        Select Case i
            Case 0 To 38 '主副角
                ' Substring(5, 1) needs btnWorld.Text to have at least six characters, with a
                ' digit at the sixth, or CInt throws.
                If i = exe.ReadByte(102427) AndAlso CInt(frmMain.btnWorld.Text.Substring(5, 1)) = 0 Then
                    Return 40 '前一个改用海鸥形象
                Else
                    Return i
                End If
            Case 39 To UBound(i海员) '普通海员
                Dim q As Integer
                If i <= 214 AndAlso exe.ReadByte(i - 39 + 102624) < 10 Then '职业大于等于10的时候对Q形象的影响未知，需要更多的实验
                    Dim b As Byte = exe.ReadByte(i - 39 + 102624)
                    q = exe.ReadInt(b * 4 + 102580)
                    q = exe.ReadInt(q - 4196864 + 1)
                    Return q '自定义职业。
                ElseIf i < 98 OrElse i = 192 OrElse (199 <= i AndAlso i <= 201) Then
                    Return exe.ReadInt(102572)
                Else '800多职业
                    Return exe.ReadInt(102566)
                End If
            Case Else
                Return -1
        End Select
    End Function
End Module

Friend Module m发现物
    ''' <summary>
    ''' i发现物名 is indexed by position when custom names are off. i发现物_自定义 is searched by 编号 when they
    ''' are on.
    ''' </summary>
    Friend i发现物名(24) As c发现物名
    Friend i发现物_自定义(199) As c发现物_自定义
    ''' <summary>
    ''' With custom names on, i is an 编号 resolved through 发现物index, not an array position. Otherwise
    ''' i is a direct position in i发现物名.
    ''' </summary>
    Public Function 发现物(ByVal i As Integer) As String
        If i扩展.自定义发现物名 Then
            If 发现物index(i) <> -1 Then
                Return i发现物_自定义(发现物index(i)).名称
            Else
                Return ""
            End If
        Else
            If i >= 0 AndAlso i <= UBound(i发现物名) Then
                Return i发现物名(i).名称
            Else
                Return ""
            End If
        End If
    End Function
    ''' <summary>
    ''' The entry found has 编号 equal to i, so this returns i when a match exists and -1 otherwise.
    ''' It always returns -1 while custom names are off.
    ''' </summary>
    Public Function 发现物编号(ByVal i As Integer) As Integer
        If i扩展.自定义发现物名 Then
            If 发现物index(i) <> -1 Then
                Return i发现物_自定义(发现物index(i)).编号
            Else
                Return -1
            End If
        Else
            Return -1
        End If
    End Function
    ''' <summary>
    ''' Scans all 200 entries in a line for the first 编号 equal to i, so duplicate 编号 values resolve
    ''' to the lowest position. i must itself lie in 0 to 199, so an entry whose 编号 falls outside
    ''' that range is never found.
    ''' </summary>
    Public Function 发现物index(ByVal i As Integer) As Integer
        If i扩展.自定义发现物名 Then
            Dim flag As Boolean '是否有发现物编号
            Dim idx As Integer '发现物编号的index
            Dim k As Integer '数组index
            If i >= 0 AndAlso i <= UBound(i发现物_自定义) Then
                flag = False
                idx = 0
                For k = 0 To UBound(i发现物_自定义)
                    If i发现物_自定义(k).编号 = i Then
                        flag = True
                        idx = k
                        Exit For
                    End If
                Next
                If flag Then
                    Return idx
                Else
                    Return -1
                End If
            Else
                Return -1
            End If
        Else
            Return -1
        End If
    End Function
End Module

Friend Module m海域
    ''' <summary>
    ''' Eight sea areas, indices 0 to 7.
    ''' </summary>
    Friend i海域(7) As c海域
    Public Function 海域(ByVal i As Integer) As String
        If i >= 0 AndAlso i <= UBound(i海域) Then
            Return i海域(i).名称
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' The width is the bottom-right X minus the top-left X. For example, corners at X 100 and 350
    ''' give 250, and -1 marks an out-of-range index.
    ''' </summary>
    Public Function 东西跨度(ByVal i As Integer) As Integer
        If i >= 0 AndAlso i <= UBound(i海域) Then
            Return i海域(i).右下角坐标.X - i海域(i).左上角坐标.X
        Else
            Return -1
        End If
    End Function
    Public Function 南北跨度(ByVal i As Integer) As Integer
        If i >= 0 AndAlso i <= UBound(i海域) Then
            Return i海域(i).右下角坐标.Y - i海域(i).左上角坐标.Y
        Else
            Return -1
        End If
    End Function
    ''' <summary>
    ''' (-1, -1) is the marker 舰队坐标 returns for an unknown port, and it shows as "???".
    ''' </summary>
    Public Function 经纬度(ByVal pt As Point) As String
        Select Case pt
            Case New Point(-1, -1)
                Return "???"
            Case Else
                ' Each map unit is 0.009 degree from the dividing line. A point 1500 units east of
                ' 经度分界 gives 13.5 and formats as "东13.5". A negative value takes the second format
                ' section with its sign dropped, and zero shows as "东0.0" or "南0.0".
                Dim x As Double = (pt.X - i扩展.经度分界) * 9 / 1000 '整数与整数相除，结果为浮点数。
                Dim ew As String = Format(x, "东0.0;西0.0") '固定0.0
                Dim y As Double = (pt.Y - i扩展.纬度分界) * 9 / 1000
                Dim sn As String = Format(y, "南0.0;北0.0")
                Return ew & " " & sn
        End Select
    End Function
End Module
