''' <summary>
''' Maps each index to a 12-byte entry in exe whose first four bytes point to a name. ReadAll fills
''' m交易品.i交易品, and addr exposes each entry's offset.
''' </summary>
Class c交易品
	
	Const BA As Integer = &H177018
	Const LEN As Integer = &HC
	
	Shared Sub ReadAll()
		For i As Integer = 0 To UBound(m交易品.i交易品)
			m交易品.i交易品(i) = New c交易品(i)
		Next
	End Sub
	
	Public Shared ReadOnly Property addr(i As Integer) As Integer
		Get
			Return m交易品.i交易品(i).add
		End Get
	End Property
	
	Friend add As Integer
	
	Sub New(i As Integer)
		add = BA + LEN * i
	End Sub
	
	Public ReadOnly Property 名称 As String
		Get
			' Subtracting &H401A00 from the stored pointer gives the exe offset where 汉字 decodes
			' the name.
			Dim i As Integer = exe.ReadInt(add) - &H401A00
			Return mChar.汉字(exe, i)
		End Get
	End Property
	
End Class
