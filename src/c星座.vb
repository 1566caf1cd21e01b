''' <summary>
''' Record i spans &amp;H1C bytes from &amp;H1793A8, and ReadAll fills m海员.i星座. 名称 subtracts
''' &amp;H401A00 from the record's first 4 bytes to get the offset 汉字 reads.
''' </summary>
Class c星座
	Private Const ba As Integer = &H1793A8
	Private Const len As Integer = &H1C

	Private add As Integer

	Public Sub New(ByVal i As Integer)
		add = ba + len * i
	End Sub

	Public Shared Sub ReadAll()
		Dim i As Integer
		For i = 0 To UBound(m海员.i星座)
			m海员.i星座(i) = New c星座(i)
		Next i
	End Sub

	Public ReadOnly Property 名称() As String
		Get
			Dim a As Integer = exe.ReadInt(add)
			a -= &H401A00
			Return 汉字(exe, a)
		End Get
	End Property
End Class
