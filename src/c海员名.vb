''' <summary>
''' Maps name records at fixed offsets onto properties that read and write shared buffers. c海员名
''' treats each 12-byte record in exe as three 4-byte pointers, for 名字, 姓氏 and 教名, and follows each
''' pointer to its string. c海员名_自定义 instead keeps the three strings inline in 48-byte records in
''' npc. In both classes ReadAll fills the matching shared array with one instance per index, and
''' addr reads the offset back from that array, so ReadAll must run first.
''' </summary>
Class c海员名
    Const ba = &H147F98
    Const len = &HC
    Dim add As Integer
    Sub New(ByVal i As Integer)
        ' Record i starts len bytes after record i - 1; for i = 2 that is &H147F98 + 2 * &HC =
        ' &H147FB0.
        add = ba + len * i
    End Sub
    Shared Sub ReadAll()
        For i = 0 To UBound(i海员名)
            i海员名(i) = New c海员名(i)
        Next
    End Sub
    Shared ReadOnly Property addr(ByVal i As Integer) As Integer
        Get
            Return i海员名(i).add
        End Get
    End Property
    Property 名字() As String
        Get
            Dim a = exe.ReadInt(add)
            ' A zero pointer means the record has no string, so the getter returns an empty string
            ' and the setter writes nothing.
            If a Then
                ' Subtracting &H401A00 turns the stored pointer into an offset in exe; a stored
                ' &H401A10 gives offset &H10.
                a -= &H401A00
                Return 汉字(exe, a)
            Else
                Return ""
            End If
        End Get
        Set(ByVal value As String)
            Dim a = exe.ReadInt(add)
            If a Then
                a -= &H401A00
                Dim b = 汉字编码(value)
                exe.WriteByteArray(a, b)
            End If
        End Set
    End Property
    Property 姓氏() As String
        Get
            Dim a = exe.ReadInt(add + 4)
            If a Then
                a -= &H401A00
                Return 汉字(exe, a)
            Else
                Return ""
            End If
        End Get
        Set(ByVal value As String)
            Dim a = exe.ReadInt(add + 4)
            If a Then
                a -= &H401A00
                Dim b = 汉字编码(value)
                exe.WriteByteArray(a, b)
            End If
        End Set
    End Property
    Property 教名() As String
        Get
            Dim a = exe.ReadInt(add + 8)
            If a Then
                a -= &H401A00
                Return 汉字(exe, a)
            Else
                Return ""
            End If
        End Get
        Set(ByVal value As String)
            Dim a = exe.ReadInt(add + 8)
            If a Then
                a -= &H401A00
                Dim b = 汉字编码(value)
                exe.WriteByteArray(a, b)
            End If
        End Set
    End Property
End Class
Class c海员名_自定义
    Const ba = &H0
    Const len = &H30
    Dim add As Integer
    Sub New(ByVal i As Integer)
        ' Records are &H30 bytes, so record 1 starts at &H30 and its three slots start at &H30,
        ' &H40 and &H50.
        add = ba + len * i
    End Sub
    Shared Sub ReadAll()
        For i = 0 To UBound(i海员名_自定义)
            i海员名_自定义(i) = New c海员名_自定义(i)
        Next
    End Sub
    Shared ReadOnly Property addr(ByVal i As Integer) As Integer
        Get
            Return i海员名_自定义(i).add
        End Get
    End Property
    Property 姓氏() As String
        Get
            Return 汉字(npc, add)
        End Get
        Set(ByVal value As String)
            ' Each name takes a 16-byte slot at offset 0, 16 or 32, and every setter passes 15 to
            ' 汉字编码.
            npc.WriteByteArray(add, 汉字编码(value, 15))
        End Set
    End Property
    Property 教名() As String
        Get
            Return 汉字(npc, add + 16)
        End Get
        Set(ByVal value As String)
            npc.WriteByteArray(add + 16, 汉字编码(value, 15))
        End Set
    End Property
    Property 名字() As String
        Get
            Return 汉字(npc, add + 32)
        End Get
        Set(ByVal value As String)
            npc.WriteByteArray(add + 32, 汉字编码(value, 15))
        End Set
    End Property
End Class
