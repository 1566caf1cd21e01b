''' <summary>
''' Each object stands for one slot in a table of four-byte pointers held in exe. ReadAll must run
''' before addr or the byte properties are used, because it fills m海员.i个性 with one object per index.
''' </summary>
Class c个性
	
	Const BA As Integer = &H55564
	Const LEN As Integer = 4
	
	Shared Sub ReadAll()
		For i As Integer = 0 To UBound(m海员.i个性)
			m海员.i个性(i) = New c个性(i)
		Next
	End Sub
	
	Public Shared ReadOnly Property addr(i As Integer) As Integer
		Get
			Return m海员.i个性(i).add
		End Get
	End Property
	
	Private add As Integer
	
	Sub New(i As Integer)
		' Indices 0 to 6 get their own slot. Any other index, negative ones included, reuses slot
		' 5, so index 9 gets BA + 20.
		Select Case i
			Case 0 To 6
				add = BA + LEN * i
			Case Else
				add = BA + LEN * 5
		End Select
	End Sub
	
	Public ReadOnly Property 战术 As Byte
		Get
			' The stored pointer minus &H400A00 gives the offset in exe where this record's bytes
			' 3 and 7 are read.
			Dim i As Integer = exe.ReadInt(add) - &H400A00
			Return exe.ReadByte(i + 3)
		End Get
	End Property
	
	Public ReadOnly Property 目标 As Byte
		Get
			Dim i As Integer = exe.ReadInt(add) - &H400A00
			Return exe.ReadByte(i + 7)
		End Get
	End Property
End Class
