''' <summary>
''' Maps each index to a 480-byte record in discovery, starting at offset 0. Both the number byte
''' and the name are read directly from the record.
''' </summary>
Class c发现物_自定义
	
	Const BA As Integer = &H0
	Const LEN As Integer = &H1E0
	
	Shared Sub ReadAll()
		For i As Integer = 0 To UBound(m发现物.i发现物_自定义)
			m发现物.i发现物_自定义(i) = New c发现物_自定义(i)
		Next
	End Sub
	
	Public Shared ReadOnly Property addr(i As Integer) As Integer
		Get
			Return m发现物.i发现物_自定义(i).add
		End Get
	End Property
	
	Private add As Integer
	
	Sub New(i As Integer)
		add = BA + LEN * i
	End Sub
	
	Public ReadOnly Property 编号 As Byte
		Get
			Return discovery.ReadByte(add + &H2)
		End Get
	End Property
	
	Public ReadOnly Property 名称 As String
		Get
			' The name is stored inline at offset &H10 of the record rather than behind a pointer.
			Return 汉字(discovery, add + &H10)
		End Get
	End Property
	
End Class
