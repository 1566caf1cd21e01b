''' <summary>
''' Exposes 24-byte fleet records in world as typed properties, and addr returns each record's
''' offset from the instances ReadAll stores in i舰队. Fields holding an index into i海员, i内置舰船, i港口,
''' i命令名 or i交易品 are clamped on write to that array's UBound + 2 when out of range. Plain Byte
''' fields are written as given. Byte 22 holds 状态, and five of its bits are also exposed as separate
''' flags.
''' </summary>
Class c舰队
    Const ba = &H38C0
    Const len = &H18
    Dim add As Integer
    Sub New(ByVal i As Integer)
        ' Fleet 2 starts at &H38C0 + 2 * &H18 = &H38F0.
        add = ba + len * i
    End Sub
    Shared Sub ReadAll()
        For i = 0 To UBound(i舰队)
            i舰队(i) = New c舰队(i)
        Next
    End Sub
    Shared ReadOnly Property addr(ByVal i As Integer) As Integer
        Get
            Return i舰队(i).add
        End Get
    End Property
    Default ReadOnly Property 字节(ByVal n As Integer) As Byte
        Get
            ' Raw byte n of the record, with no range check on n; the typed properties below read
            ' these same bytes.
            Return world.ReadByte(add + n)
        End Get
    End Property
    Property 提督() As Integer
        Get
            Return world.ReadByte(add)
        End Get
        Set(ByVal value As Integer)
            Dim b As Byte
            Select Case value
                Case 0 To UBound(i海员)
                    b = value
                Case Else
                    ' Out-of-range values, negative ones included, become UBound(i海员) + 2 instead
                    ' of raising an error.
                    b = UBound(i海员) + 2
            End Select
            world.WriteByte(add, b)
        End Set
    End Property
    Property 编队(ByVal n As Integer) As Integer
        Get
            ' Slot n is byte 1 + n and holds the ship index plus 100, so a stored 105 reads as 5
            ' and a stored 0 reads as -100; values of n up to 6 stay below the coordinate at
            ' offset 8.
            Return world.ReadByte(add + 1 + n) - 100
        End Get
        Set(ByVal value As Integer)
            Dim b As Byte
            Select Case value
                Case 0 To UBound(i内置舰船)
                    b = value
                Case Else
                    b = UBound(i内置舰船) + 2
            End Select
            ' The 100 is added after clamping, so an out-of-range value is stored as UBound(i内置舰船)
            ' + 102.
            world.WriteByte(add + 1 + n, b + 100)
        End Set
    End Property
    Property 坐标() As Point
        Get
            ' X and Y are 4-byte Integers at offsets 8 and 12.
            Return New Point(world.ReadInt(add + 8), world.ReadInt(add + 12))
        End Get
        Set(ByVal value As Point)
            world.WriteInt(add + 8, value.X)
            world.WriteInt(add + 12, value.Y)
        End Set
    End Property
    Property 根据地() As Integer
        Get
            Return world.ReadByte(add + 16)
        End Get
        Set(ByVal value As Integer)
            Dim b As Byte
            ' Both 根据地 and 目的 are clamped against i港口.
            Select Case value
                Case 0 To UBound(i港口)
                    b = value
                Case Else
                    b = UBound(i港口) + 2
            End Select
            world.WriteByte(add + 16, b)
        End Set
    End Property
    Property 疲劳() As Byte
        Get
            Return world.ReadByte(add + 17)
        End Get
        Set(ByVal value As Byte)
            world.WriteByte(add + 17, value)
        End Set
    End Property
    Property 命令() As Integer
        Get
            Return world.ReadByte(add + 18)
        End Get
        Set(ByVal value As Integer)
            Dim b As Byte
            Select Case value
                Case 0 To UBound(i命令名)
                    b = value
                Case Else
                    b = UBound(i命令名) + 2
            End Select
            world.WriteByte(add + 18, b)
        End Set
    End Property
    Property 目的() As Integer
        Get
            Return world.ReadByte(add + 19)
        End Get
        Set(ByVal value As Integer)
            Dim b As Byte
            Select Case value
                Case 0 To UBound(i港口)
                    b = value
                Case Else
                    b = UBound(i港口) + 2
            End Select
            world.WriteByte(add + 19, b)
        End Set
    End Property
    Property 不详() As Byte
        Get
            Return world.ReadByte(add + 20)
        End Get
        Set(ByVal value As Byte)
            world.WriteByte(add + 20, value)
        End Set
    End Property
    Property 货物() As Integer
        Get
            Return world.ReadByte(add + 21)
        End Get
        Set(ByVal value As Integer)
            Dim b As Byte
            Select Case value
                Case 0 To UBound(i交易品)
                    b = value
                Case Else
                    b = UBound(i交易品) + 2
            End Select
            world.WriteByte(add + 21, b)
        End Set
    End Property
    Property 状态() As Byte
        Get
            Return world.ReadByte(add + 22)
        End Get
        Set(ByVal value As Byte)
            world.WriteByte(add + 22, value)
        End Set
    End Property
    Property 隐藏() As Boolean
        Get
            ' Bits 0 to 4 of byte 22 map to 隐藏, 情报, 偶遇, 出海 and 解散; each setter re-reads the byte
            ' and writes back the BitSet result.
            Return world.ReadByte(add + 22).Bit(0)
        End Get
        Set(ByVal value As Boolean)
            world.WriteByte(add + 22, world.ReadByte(add + 22).BitSet(0, value))
        End Set
    End Property
    Property 情报() As Boolean
        Get
            Return world.ReadByte(add + 22).Bit(1)
        End Get
        Set(ByVal value As Boolean)
            world.WriteByte(add + 22, world.ReadByte(add + 22).BitSet(1, value))
        End Set
    End Property
    Property 偶遇() As Boolean
        Get
            Return world.ReadByte(add + 22).Bit(2)
        End Get
        Set(ByVal value As Boolean)
            world.WriteByte(add + 22, world.ReadByte(add + 22).BitSet(2, value))
        End Set
    End Property
    Property 出海() As Boolean
        Get
            Return world.ReadByte(add + 22).Bit(3)
        End Get
        Set(ByVal value As Boolean)
            world.WriteByte(add + 22, world.ReadByte(add + 22).BitSet(3, value))
        End Set
    End Property
    Property 解散() As Boolean
        Get
            Return world.ReadByte(add + 22).Bit(4)
        End Get
        Set(ByVal value As Boolean)
            world.WriteByte(add + 22, world.ReadByte(add + 22).BitSet(4, value))
        End Set
    End Property
End Class
