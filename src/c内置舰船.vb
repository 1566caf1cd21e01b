''' <summary>
''' Maps each index to a 44-byte record in exe. ReadAll fills m舰队.i内置舰船, and the name is reached
''' through the pointer in the record's first four bytes.
''' </summary>
Class c内置舰船
	
	Const BA As Integer = &H149580
	Const LEN As Integer = &H2C
	
	Shared Sub ReadAll()
		For i As Integer = 0 To UBound(m舰队.i内置舰船)
			m舰队.i内置舰船(i) = New c内置舰船(i)
		Next
	End Sub
	
	Public Shared ReadOnly Property addr(i As Integer) As Integer
		Get
			Return m舰队.i内置舰船(i).add
		End Get
	End Property
	
	Private add As Integer
	
	Sub New(i As Integer)
		add = BA + LEN * i
	End Sub
	
	Public ReadOnly Property 名称 As String
		Get
			Dim i As Integer = exe.ReadInt(add) - &H401A00
			Return 汉字(exe, i)
		End Get
	End Property
	
	Public ReadOnly Property 船体 As Byte
		Get
			' Unlike the name, this byte sits inside the record itself at offset 5, with no
			' pointer to follow.
			Return exe.ReadByte(add + &H5)
		End Get
	End Property
	
End Class
