''' <summary>
''' Each object is a 24-byte record in world, located by index. ReadAll fills m宝物.i宝物 before addr or
''' any property is used. Most fields are single bytes or integers at fixed offsets. The byte at
''' &amp;H15 serves both as 状态 and as six single-bit flags. Setters that store an index into another
''' table check it against that table's upper bound.
''' </summary>
Class c宝物
	
	Const BA As Integer = &H3F38
	Const LEN As Integer = &H18
	
	Shared Sub ReadAll()
		For i As Integer = 0 To UBound(m宝物.i宝物)
			m宝物.i宝物(i) = New c宝物(i)
		Next
	End Sub
	
	Public Shared ReadOnly Property addr(i As Integer) As Integer
		Get
			Return m宝物.i宝物(i).add
		End Get
	End Property
	
	Private add As Integer
	
	Sub New(i As Integer)
		add = BA + LEN * i
	End Sub
	
	Default Public ReadOnly Property 字节(n As Integer) As Byte
		Get
			Return world.ReadByte(add + n)
		End Get
	End Property
	
	Public Property 名称 As String
		Get
			' The pointer base here is &H10002600, not the &H401A00 the exe tables use, because
			' the text lives in world.
			Dim i As Integer = world.ReadInt(add) - &H10002600
			Return 汉字(world, i)
		End Get
		Set(value As String)
			Dim b As Byte()
			
			' The pointer is kept and the encoded text overwrites the old name at that spot, so a
			' longer name runs over the bytes after it.
			Dim i As Integer = world.ReadInt(add) - &H10002600
			b = 汉字编码(value, 0)
			world.WriteByteArray(i, b)
		End Set
	End Property
	
	Public Property 价格 As Integer
		Get
			Return world.ReadInt(add + &H4)
		End Get
		Set(value As Integer)
			world.WriteInt(add + &H4, value)
		End Set
	End Property
	
	Public Property 坐标 As Point
		Get
			' X is stored at offset 8 and Y at offset &HC. The setter writes both fields.
			Dim p As Point = New Point(world.ReadInt(add + &H8), world.ReadInt(add + &HC))
			Return p
		End Get
		Set(value As Point)
			world.WriteInt(add + &H8, value.X)
			world.WriteInt(add + &HC, value.Y)
		End Set
	End Property
	
	Public Property 类型 As Byte
		Get
			Return world.ReadByte(add + &H10)
		End Get
		Set(value As Byte)
			world.WriteByte(add + &H10, value)
		End Set
	End Property
	
	Public Property 情报海域 As Integer
		Get
			Return world.ReadByte(add + &H11)
		End Get
		Set(value As Integer)
			Dim b As Byte
			' Valid values run from 0 to the upper bound of m海域.i海域. Any other value is stored as
			' that bound plus 2.
			If value >= 0 AndAlso value <= UBound(m海域.i海域) Then
				b = value
			Else
				b = UBound(m海域.i海域) + 2
			End If
			world.WriteByte(add + &H11, b)
		End Set
	End Property
	
	Public Property 相关职务 As Byte
		Get
			Return world.ReadByte(add + &H12)
		End Get
		Set(value As Byte)
			world.WriteByte(add + &H12, value)
		End Set
	End Property
	
	Public Property 效果 As Byte
		Get
			Return world.ReadByte(add + &H13)
		End Get
		Set(value As Byte)
			world.WriteByte(add + &H13, value)
		End Set
	End Property
	
	Public Property 卖场 As Integer
		Get
			Return world.ReadByte(add + &H14)
		End Get
		Set(value As Integer)
			Dim b As Byte
			' This uses the same check as 总部 in c势力. Indices outside m港口.i港口 are stored as its
			' upper bound plus 2.
			If value >= 0 AndAlso value <= UBound(m港口.i港口) Then
				b = value
			Else
				b = UBound(m港口.i港口) + 2
			End If
			world.WriteByte(add + &H14, b)
		End Set
	End Property
	
	''' <summary>
	''' This byte also holds the six flags below, so setting 状态 replaces all of them at once.
	''' </summary>
	Public Property 状态 As Byte
		Get
			Return world.ReadByte(add + &H15)
		End Get
		Set(value As Byte)
			world.WriteByte(add + &H15, value)
		End Set
	End Property
	
	Public Property 知情报 As Boolean
		Get
			' The flag properties all read byte &H15 and test one bit: 知情报 uses bit 0, and 知坐标
			' uses bit 5.
			Dim b As Byte = world.ReadByte(add + &H15)
			Return Bit(b, 0)
		End Get
		Set(value As Boolean)
			' The setter reads the current byte, passes it through BitSet with bit 0, and writes
			' the result back.
			Dim b As Byte = world.ReadByte(add + &H15)
			b = BitSet(b, 0, value)
			world.WriteByte(add + &H15, b)
		End Set
	End Property
	
	Public Property 不可探索 As Boolean
		Get
			Dim b As Byte = world.ReadByte(add + &H15)
			Return Bit(b, 1)
		End Get
		Set(value As Boolean)
			Dim b As Byte = world.ReadByte(add + &H15)
			b = BitSet(b, 1, value)
			world.WriteByte(add + &H15, b)
		End Set
	End Property
	
	Public Property 持有 As Boolean
		Get
			Dim b As Byte = world.ReadByte(add + &H15)
			Return Bit(b, 2)
		End Get
		Set(value As Boolean)
			Dim b As Byte = world.ReadByte(add + &H15)
			b = BitSet(b, 2, value)
			world.WriteByte(add + &H15, b)
		End Set
	End Property
	
	Public Property 不可打听 As Boolean
		Get
			Dim b As Byte = world.ReadByte(add + &H15)
			Return Bit(b, 3)
		End Get
		Set(value As Boolean)
			Dim b As Byte = world.ReadByte(add + &H15)
			b = BitSet(b, 3, value)
			world.WriteByte(add + &H15, b)
		End Set
	End Property
	
	Public Property 借出 As Boolean
		Get
			Dim b As Byte = world.ReadByte(add + &H15)
			Return Bit(b, 4)
		End Get
		Set(value As Boolean)
			Dim b As Byte = world.ReadByte(add + &H15)
			b = BitSet(b, 4, value)
			world.WriteByte(add + &H15, b)
		End Set
	End Property
	
	Public Property 知坐标 As Boolean
		Get
			Dim b As Byte = world.ReadByte(add + &H15)
			Return Bit(b, 5)
		End Get
		Set(value As Boolean)
			Dim b As Byte = world.ReadByte(add + &H15)
			b = BitSet(b, 5, value)
			world.WriteByte(add + &H15, b)
		End Set
	End Property
	
End Class
