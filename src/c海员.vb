''' <summary>
''' Reads and writes 40-byte records in world, with record i starting at &amp;H52B8 + &amp;H28*i;
''' ReadAll fills m海员.i海员 and must run before addr is used. Fields sit at fixed offsets in the
''' record: 4-byte counts at &amp;HC and &amp;H10, six ability bytes from &amp;H14 to &amp;H19,
''' single-byte attributes after them, and a 4-byte value at &amp;H24 that ends the record. Several
''' properties are second names for the same bytes, so a write through one is seen by the other.
''' </summary>
Class c海员
	Private Const ba As Integer = &H52B8
	Private Const len As Integer = &H28

	Private add As Integer

	Public Sub New(ByVal i As Integer)
		add = ba + len * i
	End Sub

	Public Shared Sub ReadAll()
		Dim i As Integer
		For i = 0 To UBound(m海员.i海员)
			m海员.i海员(i) = New c海员(i)
		Next i
	End Sub

	Public Shared ReadOnly Property addr(ByVal i As Integer) As Integer
		Get
			Return m海员.i海员(i).add
		End Get
	End Property

	Default Public ReadOnly Property 字节(ByVal n As Integer) As Byte
		Get
			Return world.ReadByte(add + n)
		End Get
	End Property

	''' <summary>
	''' 经验(0) is the same field as 航海经验 and 经验(1) the same as 担当经验; n = 2 already reaches the
	''' ability bytes at &amp;H14.
	''' </summary>
	Public Property 经验(ByVal n As Integer) As Integer
		Get
			Return world.ReadInt(add + &HC + n * 4)
		End Get
		Set(ByVal i As Integer)
			world.WriteInt(add + &HC + n * 4, i)
		End Set
	End Property

	Public Property 航海经验 As Integer
		Get
			Return world.ReadInt(add + &HC)
		End Get
		Set(ByVal Value As Integer)
			world.WriteInt(add + &HC, Value)
		End Set
	End Property

	Public Property 担当经验 As Integer
		Get
			Return world.ReadInt(add + &H10)
		End Get
		Set(ByVal Value As Integer)
			world.WriteInt(add + &H10, Value)
		End Set
	End Property

	''' <summary>
	''' 能力(0) through 能力(5) are 体力 through 运气 at &amp;H14 to &amp;H19; n = 6 reaches 性别.
	''' </summary>
	Public Property 能力(ByVal n As Integer) As Byte
		Get
			Return world.ReadByte(add + &H14 + n)
		End Get
		Set(ByVal b As Byte)
			world.WriteByte(add + &H14 + n, b)
		End Set
	End Property

	Public Property 体力 As Byte
		Get
			Return world.ReadByte(add + &H14)
		End Get
		Set(ByVal Value As Byte)
			world.WriteByte(add + &H14, Value)
		End Set
	End Property

	Public Property 敏捷 As Byte
		Get
			Return world.ReadByte(add + &H15)
		End Get
		Set(ByVal Value As Byte)
			world.WriteByte(add + &H15, Value)
		End Set
	End Property

	Public Property 魅力 As Byte
		Get
			Return world.ReadByte(add + &H16)
		End Get
		Set(ByVal Value As Byte)
			world.WriteByte(add + &H16, Value)
		End Set
	End Property

	Public Property 智力 As Byte
		Get
			Return world.ReadByte(add + &H17)
		End Get
		Set(ByVal Value As Byte)
			world.WriteByte(add + &H17, Value)
		End Set
	End Property

	Public Property 精神 As Byte
		Get
			Return world.ReadByte(add + &H18)
		End Get
		Set(ByVal Value As Byte)
			world.WriteByte(add + &H18, Value)
		End Set
	End Property

	Public Property 运气 As Byte
		Get
			Return world.ReadByte(add + &H19)
		End Get
		Set(ByVal Value As Byte)
			world.WriteByte(add + &H19, Value)
		End Set
	End Property

	Public Property 性别 As Byte
		Get
			Return world.ReadByte(add + &H1A)
		End Get
		Set(ByVal Value As Byte)
			world.WriteByte(add + &H1A, Value)
		End Set
	End Property

	Public Property 不详 As Byte
		Get
			Return world.ReadByte(add + &H1B)
		End Get
		Set(ByVal Value As Byte)
			world.WriteByte(add + &H1B, Value)
		End Set
	End Property

	Public Property 个性 As Byte
		Get
			Return world.ReadByte(add + &H1C)
		End Get
		Set(ByVal Value As Byte)
			world.WriteByte(add + &H1C, Value)
		End Set
	End Property

	Public Property 星座 As Integer
		Get
			Return world.ReadByte(add + &H1D)
		End Get
		Set(ByVal Value As Integer)
			Dim b As Byte
			If Value >= 0 AndAlso Value <= UBound(m海员.i星座) Then
				b = Value
			Else
				b = UBound(m海员.i星座) + 2
			End If
			world.WriteByte(add + &H1D, b)
		End Set
	End Property

	Public Property 势力 As Integer
		Get
			Return world.ReadByte(add + &H1E)
		End Get
		Set(ByVal Value As Integer)
			Dim b As Byte
			If Value >= 0 AndAlso Value <= UBound(m势力.i势力) Then
				b = Value
			Else
				b = UBound(m势力.i势力) + 2
			End If
			world.WriteByte(add + &H1E, b)
		End Set
	End Property

	Public Property 头像 As Integer
		Get
			Return world.ReadByte(add + &H1F)
		End Get
		Set(ByVal Value As Integer)
			Dim b As Byte
			If Value = -1 Then
				b = bustup.itemcount + 1
			Else
				b = Value
			End If
			world.WriteByte(add + &H1F, b)
		End Set
	End Property

	Public Property 偏移 As Byte
		Get
			Return world.ReadByte(add + &H20)
		End Get
		Set(ByVal Value As Byte)
			world.WriteByte(add + &H20, Value)
		End Set
	End Property

	Public Property 隐退 As Integer
		Get
			Return world.ReadInt(add + &H24)
		End Get
		Set(ByVal Value As Integer)
			world.WriteInt(add + &H24, Value)
		End Set
	End Property
End Class
