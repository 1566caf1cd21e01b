''' <summary>
''' Record i spans &amp;H38 bytes from &amp;H148CF8 in exe. ReadAll fills m舰队.i标准船体, which addr
''' indexes, and 名称 turns the first 4 bytes into an offset for 汉字 by subtracting &amp;H401A00.
''' </summary>
Class c标准船体
	Private Const ba As Integer = &H148CF8
	Private Const len As Integer = &H38

	Private add As Integer

	Public Sub New(ByVal i As Integer)
		add = ba + len * i
	End Sub

	Public Shared Sub ReadAll()
		Dim i As Integer
		For i = 0 To UBound(m舰队.i标准船体)
			m舰队.i标准船体(i) = New c标准船体(i)
		Next i
	End Sub

	Public Shared ReadOnly Property addr(ByVal i As Integer) As Integer
		Get
			Return m舰队.i标准船体(i).add
		End Get
	End Property

	Public ReadOnly Property 名称() As String
		Get
			Dim a As Integer = exe.ReadInt(add)
			a -= &H401A00
			Return 汉字(exe, a)
		End Get
	End Property
End Class
