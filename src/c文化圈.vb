''' <summary>
''' Record i spans &amp;HDC bytes from &amp;H14A7E8 in exe, and ReadAll fills m港口.i文化圈, which addr
''' indexes. The first 4 bytes give the name through a subtraction of &amp;H401A00 before 汉字 reads
''' it, and the byte at +4 is 海域.
''' </summary>
Class c文化圈
	Private Const ba As Integer = &H14A7E8
	Private Const len As Integer = &HDC

	Private add As Integer

	Public Sub New(ByVal i As Integer)
		add = ba + len * i
	End Sub

	Public Shared Sub ReadAll()
		Dim i As Integer
		For i = 0 To UBound(m港口.i文化圈)
			m港口.i文化圈(i) = New c文化圈(i)
		Next i
	End Sub

	Public Shared ReadOnly Property addr(ByVal i As Integer) As Integer
		Get
			Return m港口.i文化圈(i).add
		End Get
	End Property

	Public ReadOnly Property 名称() As String
		Get
			Dim a As Integer = exe.ReadInt(add)
			a -= &H401A00
			Return 汉字(exe, a)
		End Get
	End Property

	Public ReadOnly Property 海域 As Byte
		Get
			Return exe.ReadByte(add + 4)
		End Get
	End Property
End Class
