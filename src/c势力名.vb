''' <summary>
''' Wraps a table of four-byte name pointers in exe. The name can be read and also rewritten in
''' place through that pointer.
''' </summary>
Class c势力名
	
	Const BA As Integer = &H148C90
	Const LEN As Integer = &H4
	
	Shared Sub ReadAll()
		For i As Integer = 0 To UBound(m势力.i势力名)
			m势力.i势力名(i) = New c势力名(i)
		Next
	End Sub
	
	Public Shared ReadOnly Property addr(i As Integer) As Integer
		Get
			Return m势力.i势力名(i).add
		End Get
	End Property
	
	Private add As Integer
	
	Sub New(i As Integer)
		add = BA + LEN * i
	End Sub
	
	Public Property 名称 As String
		Get
			Dim i As Integer = exe.ReadInt(add) - &H401A00
			Return 汉字(exe, i)
		End Get
		Set(value As String)
			Dim b As Byte()
			
			' The setter leaves the pointer unchanged and writes the encoded bytes at the offset
			' it points to. A longer name therefore runs over whatever follows the old text.
			Dim i As Integer = exe.ReadInt(add) - &H401A00
			b = 汉字编码(value, 0)
			exe.WriteByteArray(i, b)
		End Set
	End Property
	
End Class
