''' <summary>
''' Maps each index to an eight-byte entry in exe. ReadAll fills m海员.i头像区域, and 坐标 builds a Point
''' from the two integers in the entry.
''' </summary>
Class c头像区域
	
	Const BA As Integer = &H173260
	Const LEN As Integer = &H8
	
	Shared Sub ReadAll()
		For i As Integer = 0 To UBound(m海员.i头像区域)
			m海员.i头像区域(i) = New c头像区域(i)
		Next
	End Sub
	
	Public Shared ReadOnly Property addr(i As Integer) As Integer
		Get
			Return m海员.i头像区域(i).add
		End Get
	End Property
	
	Private add As Integer
	
	Sub New(i As Integer)
		add = BA + LEN * i
	End Sub
	
	Public ReadOnly Property 坐标 As Point
		Get
			' X comes from the first four bytes of the entry and Y from the next four.
			Dim p As Point = New Point(exe.ReadInt(add), exe.ReadInt(add + 4))
			Return p
		End Get
	End Property
	
End Class
