''' <summary>
''' Exposes 132-byte port records in world as typed fields, and addr returns each record's offset
''' from the instances ReadAll stores in i港口. Scalar fields sit at fixed offsets, while repeated
''' fields take an index n and use a stride of 6 or 2 bytes. The flag properties share the byte at
''' offset 70 with 状态. Setters that hold an index into another shared array clamp out-of-range
''' values to that array's UBound + 2. c港口_自定义 keeps a separate 256-byte record per port in town
''' that holds only the name.
''' </summary>
Class c港口
    Const ba = &H7770
    Const len = &H84
    Dim add As Integer
    Sub New(ByVal i As Integer)
        ' Port 3 starts at &H7770 + 3 * &H84 = &H78FC.
        add = ba + len * i
    End Sub
    Shared Sub ReadAll()
        For i = 0 To UBound(i港口)
            i港口(i) = New c港口(i)
        Next
    End Sub
    Shared ReadOnly Property addr(ByVal i As Integer) As Integer
        Get
            Return i港口(i).add
        End Get
    End Property
    Default ReadOnly Property 字节(ByVal n As Integer) As Byte
        Get
            ' Default property: for a port p, p(n) is raw byte n of its record, with no range
            ' check on n.
            Return world.ReadByte(add + n)
        End Get
    End Property
    Property 坐标() As Point
        Get
            ' Coordinates are two 4-byte Integers at offsets 20 and 24.
            Return New Point(world.ReadInt(add + 20), world.ReadInt(add + 24))
        End Get
        Set(ByVal value As Point)
            world.WriteInt(add + 20, value.X)
            world.WriteInt(add + 24, value.Y)
        End Set
    End Property
    Property 出海口() As Point
        Get
            Return New Point(world.ReadInt(add + 28), world.ReadInt(add + 32))
        End Get
        Set(ByVal value As Point)
            world.WriteInt(add + 28, value.X)
            world.WriteInt(add + 32, value.Y)
        End Set
    End Property
    Property 类型() As Byte
        Get
            Return world.ReadByte(add + 36)
        End Get
        Set(ByVal value As Byte)
            world.WriteByte(add + 36, value)
        End Set
    End Property
    Property 文化圈() As Byte
        Get
            Return world.ReadByte(add + 37)
        End Get
        Set(ByVal value As Byte)
            world.WriteByte(add + 37, value)
        End Set
    End Property
    Property 发现物() As Integer
        Get
            Return world.ReadByte(add + 38)
        End Get
        Set(ByVal value As Integer)
            Dim b As Byte
            ' The bound depends on i扩展.自定义发现物名: when it is set, values are checked against
            ' i发现物_自定义, otherwise against i发现物名.
            If i扩展.自定义发现物名 Then
                Select Case value
                    Case 0 To UBound(i发现物_自定义)
                        b = value
                    Case Else
                        ' A value outside 0 to UBound, including a negative one, is stored as
                        ' UBound + 2 rather than rejected, and the getter returns that byte
                        ' unchanged.
                        b = UBound(i发现物_自定义) + 2
                End Select
            Else
                Select Case value
                    Case 0 To UBound(i发现物名)
                        b = value
                    Case Else
                        b = UBound(i发现物名) + 2
                End Select
            End If
            world.WriteByte(add + 38, b)
        End Set
    End Property
    Property 特产(ByVal n As Integer) As Integer
        Get
            ' Entry n is a 6-byte group: the product byte at 40 + 6n, the 发展度要求 UShort at 42 + 6n
            ' and 丰度 at 44 + 6n, so n = 2 uses offsets 52, 54 and 56.
            Return world.ReadByte(add + 40 + n * 6)
        End Get
        Set(ByVal value As Integer)
            Dim b As Byte
            Select Case value
                Case 0 To UBound(i交易品)
                    b = value
                Case Else
                    b = UBound(i交易品) + 2
            End Select
            world.WriteByte(add + 40 + n * 6, b)
        End Set
    End Property
    Property 发展度要求(ByVal n As Integer) As UShort
        Get
            Return world.ReadUShort(add + 42 + n * 6)
        End Get
        Set(ByVal value As UShort)
            world.WriteUShort(add + 42 + n * 6, value)
        End Set
    End Property
    Property 丰度(ByVal n As Integer) As Byte
        Get
            Return world.ReadByte(add + 44 + n * 6)
        End Get
        Set(ByVal value As Byte)
            world.WriteByte(add + 44 + n * 6, value)
        End Set
    End Property
    Property 状态() As Byte
        Get
            Return world.ReadByte(add + 70)
        End Get
        Set(ByVal value As Byte)
            world.WriteByte(add + 70, value)
        End Set
    End Property
    Property 开放() As Boolean
        Get
            ' Bits 0, 1 and 2 of the byte behind 状态 are read as 开放, 发现 and 怒气, so writing 状态 also
            ' changes these three.
            Return world.ReadByte(add + 70).Bit(0)
        End Get
        Set(ByVal value As Boolean)
            ' The setter re-reads byte 70 and writes back the BitSet result, so the new byte is
            ' computed from the current one instead of being set outright.
            world.WriteByte(add + 70, world.ReadByte(add + 70).BitSet(0, value))
        End Set
    End Property
    Property 发现() As Boolean
        Get
            Return world.ReadByte(add + 70).Bit(1)
        End Get
        Set(ByVal value As Boolean)
            world.WriteByte(add + 70, world.ReadByte(add + 70).BitSet(1, value))
        End Set
    End Property
    Property 怒气() As Boolean
        Get
            Return world.ReadByte(add + 70).Bit(2)
        End Get
        Set(ByVal value As Boolean)
            world.WriteByte(add + 70, world.ReadByte(add + 70).BitSet(2, value))
        End Set
    End Property
    Property 建筑() As Integer
        Get
            ' This Integer and the indexed 建筑(n) flags cover the same bytes 72 to 75, so a write
            ' through either view changes the other.
            Return world.ReadInt(add + 72)
        End Get
        Set(ByVal value As Integer)
            world.WriteInt(add + 72, value)
        End Set
    End Property
    Property 建筑(ByVal n As Integer) As Boolean
        Get
            ' Flag n is bit n Mod 8 of byte 72 + n \ 8; n = 11 reads bit 3 of byte 73, and values
            ' of n from 0 to 31 stay inside those four bytes.
            Return world.ReadByte(add + 72 + n \ 8).Bit(n Mod 8)
        End Get
        Set(ByVal f As Boolean)
            world.WriteByte(add + 72 + n \ 8, world.ReadByte(add + 72 + n \ 8).BitSet(n Mod 8, f))
        End Set
    End Property
    Property 势力(ByVal n As Integer) As Integer
        Get
            ' Faction and share alternate in 2-byte pairs: faction n at 76 + 2n and its 占有率 at 77
            ' + 2n, so n = 1 uses bytes 78 and 79.
            Return world.ReadByte(add + 76 + n * 2)
        End Get
        Set(ByVal value As Integer)
            Dim b As Byte
            Select Case value
                Case 0 To UBound(i势力)
                    b = value
                Case Else
                    b = UBound(i势力) + 2
            End Select
            world.WriteByte(add + 76 + n * 2, b)
        End Set
    End Property
    Property 占有率(ByVal n As Integer) As Byte
        Get
            Return world.ReadByte(add + 77 + n * 2)
        End Get
        Set(ByVal value As Byte)
            world.WriteByte(add + 77 + n * 2, value)
        End Set
    End Property
    Property 发展度() As UShort
        Get
            Return world.ReadUShort(add + 82)
        End Get
        Set(ByVal value As UShort)
            world.WriteUShort(add + 82, value)
        End Set
    End Property
    Property 武装度() As UShort
        Get
            Return world.ReadUShort(add + 84)
        End Get
        Set(ByVal value As UShort)
            world.WriteUShort(add + 84, value)
        End Set
    End Property
    Property 商业投资() As Integer
        Get
            Return world.ReadInt(add + 88)
        End Get
        Set(ByVal value As Integer)
            world.WriteInt(add + 88, value)
        End Set
    End Property
    Property 军事投资() As Integer
        Get
            Return world.ReadInt(add + 92)
        End Get
        Set(ByVal value As Integer)
            world.WriteInt(add + 92, value)
        End Set
    End Property
    Property 隐藏(ByVal n As Integer) As Byte
        Get
            ' 隐藏(n) and 基础价格(n) also form 6-byte groups, at offsets 96 + 6n and 98 + 6n.
            Return world.ReadByte(add + 96 + n * 6)
        End Get
        Set(ByVal value As Byte)
            world.WriteByte(add + 96 + n * 6, value)
        End Set
    End Property
    Property 基础价格(ByVal n As Integer) As UShort
        Get
            Return world.ReadUShort(add + 98 + n * 6)
        End Get
        Set(ByVal value As UShort)
            world.WriteUShort(add + 98 + n * 6, value)
        End Set
    End Property
    Property 流行(ByVal n As Integer) As Integer
        Get
            ' Entries lie 2 bytes apart from offset 126, and values are clamped against i交易品 in
            ' the same way as 特产.
            Return world.ReadByte(add + 126 + n * 2)
        End Get
        Set(ByVal value As Integer)
            Dim b As Byte
            Select Case value
                Case 0 To UBound(i交易品)
                    b = value
                Case Else
                    b = UBound(i交易品) + 2
            End Select
            world.WriteByte(add + 126 + n * 2, b)
        End Set
    End Property
    Property 状况() As Byte
        Get
            Return world.ReadByte(add + 130)
        End Get
        Set(ByVal value As Byte)
            world.WriteByte(add + 130, value)
        End Set
    End Property
End Class
Class c港口_自定义
    Const ba = &H0
    Const len = &H100
    Dim add As Integer
    Sub New(ByVal i As Integer)
        ' Each record in town is &H100 bytes, so the name of port i begins at i * 256.
        add = ba + len * i
    End Sub
    Shared Sub ReadAll()
        For i = 0 To UBound(i港口_自定义)
            i港口_自定义(i) = New c港口_自定义(i)
        Next
    End Sub
    Shared ReadOnly Property addr(ByVal i As Integer) As Integer
        Get
            Return i港口_自定义(i).add
        End Get
    End Property
    Property 名称() As String
        Get
            Return 汉字(town, add)
        End Get
        Set(ByVal value As String)
            town.WriteByteArray(add, 汉字编码(value, 15))
        End Set
    End Property
End Class
