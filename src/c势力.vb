''' <summary>
''' Each object is an 80-byte record in world, located by index. ReadAll fills m势力.i势力 so that addr
''' and the properties can find it. Setters that store an index into another table check it against
''' that table's upper bound first. An out-of-range value is stored as that upper bound plus 2
''' instead of the raw value.
''' </summary>
Class c势力
	Const BA As Integer = &HA978
	Const LEN As Integer = &H50
	
	Shared Sub ReadAll()
		For i As Integer = 0 To UBound(m势力.i势力)
			m势力.i势力(i) = New c势力(i)
		Next
	End Sub
	
	Public Shared ReadOnly Property addr(i As Integer) As Integer
		Get
			Return m势力.i势力(i).add
		End Get
	End Property
	
	Private add As Integer
	
	Sub New(i As Integer)
		add = BA + LEN * i
	End Sub
	
	''' <summary>
	''' Gives raw access to byte n of the record, with no range check on n.
	''' </summary>
	Default Public ReadOnly Property 字节(n As Integer) As Byte
		Get
			Return world.ReadByte(add + n)
		End Get
	End Property
	
	Public Property 总司令 As Integer
		Get
			Return world.ReadByte(add + &H4)
		End Get
		Set(value As Integer)
			Dim b As Byte
			' Valid values are 0 to the upper bound of m海员.i海员. If that bound is 99, any other
			' value, such as -1 or 150, is stored as 101.
			If value >= 0 AndAlso value <= UBound(m海员.i海员) Then
				b = value
			Else
				b = UBound(m海员.i海员) + 2
			End If
			world.WriteByte(add + &H4, b)
		End Set
	End Property
	
	Public Property 风格 As Byte
		Get
			Return world.ReadByte(add + &H5)
		End Get
		Set(value As Byte)
			world.WriteByte(add + &H5, value)
		End Set
	End Property
	
	Public Property 总部 As Integer
		Get
			Return world.ReadByte(add + &H6)
		End Get
		Set(value As Integer)
			Dim b As Byte
			If value >= 0 AndAlso value <= UBound(m港口.i港口) Then
				b = value
			Else
				b = UBound(m港口.i港口) + 2
			End If
			world.WriteByte(add + &H6, b)
		End Set
	End Property
	
	Public Property 金币 As Integer
		Get
			Return world.ReadInt(add + &H8)
		End Get
		Set(value As Integer)
			world.WriteInt(add + &H8, value)
		End Set
	End Property
	
	''' <summary>
	''' A run of two-byte values starts at offset &amp;HC, so n = 3 reads add + &amp;H12. n is not
	''' range-checked.
	''' </summary>
	Public Property 势力值(n As Integer) As UShort
		Get
			Return world.ReadUShort(add + &HC + n * 2)
		End Get
		Set(s As UShort)
			world.WriteUShort(add + &HC + n * 2, s)
		End Set
	End Property
	
	Public Property 头领势力 As Integer
		Get
			Return world.ReadByte(add + &H1A)
		End Get
		Set(value As Integer)
			Dim b As Byte
			If value >= 0 AndAlso value <= UBound(m势力.i势力) Then
				b = value
			Else
				b = UBound(m势力.i势力) + 2
			End If
			world.WriteByte(add + &H1A, b)
		End Set
	End Property
	
	''' <summary>
	''' One byte per index n starts at offset &amp;H1B. The stored value is checked against the
	''' m势力.i关系名 table, not against n.
	''' </summary>
	Public Property 关系(n As Integer) As Integer
		Get
			Return world.ReadByte(add + &H1B + n)
		End Get
		Set(i As Integer)
			Dim b As Byte
			If i >= 0 AndAlso i <= UBound(m势力.i关系名) Then
				b = i
			Else
				b = UBound(m势力.i关系名) + 2
			End If
			world.WriteByte(add + &H1B + n, b)
		End Set
	End Property
	
	''' <summary>
	''' One byte per index n starts at offset &amp;H34. Neither n nor the value is checked.
	''' </summary>
	Public Property 友好(n As Integer) As Byte
		Get
			Return world.ReadByte(add + &H34 + n)
		End Get
		Set(b As Byte)
			world.WriteByte(add + &H34 + n, b)
		End Set
	End Property

End Class
