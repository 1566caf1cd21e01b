''' <summary>
''' Holds one four-byte pointer slot per index in exe. The name is reached by taking the pointer
''' minus &amp;H401A00 and passing that offset to 汉字.
''' </summary>
Class c关系名
	
	Const BA As Integer = &H16E5F8
	Const LEN As Integer = &H4
	
	Shared Sub ReadAll()
		For i As Integer = 0 To UBound(m势力.i关系名)
			m势力.i关系名(i) = New c关系名(i)
		Next
	End Sub
	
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
End Class
