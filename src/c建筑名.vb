''' <summary>
''' Maps each index to an eight-byte step in exe, starting from BA. The entry's index is kept
''' because entry 0 reads its pointer from a different position than the rest.
''' </summary>
Class c建筑名
	
	Const BA As Integer = &H7254D
	Const LEN As Integer = &H8
	
	Shared Sub ReadAll()
		For i As Integer = 0 To UBound(m港口.i建筑名)
			m港口.i建筑名(i) = New c建筑名(i)
		Next
	End Sub
	
	Private id As Integer
	Private add As Integer
	
	Sub New(i As Integer)
		id = i
		add = BA + LEN * i
	End Sub
	
	Public ReadOnly Property 名称 As String
		Get
			Dim i As Integer
			
			' Entry 0 reads its pointer from BA - 2. Every other entry reads from BA + 8 × id, so
			' id 2 reads BA + 16.
			If id = 0 Then
				i = exe.ReadInt(add - 2)
			Else
				i = exe.ReadInt(add)
			End If
			
			i -= &H401A00
			Return 汉字(exe, i)
		End Get
	End Property
	
End Class
