''' <summary>
''' Entry i is a 4-byte value at &amp;H173190 + 4*i. 名称 subtracts &amp;H401A00 from it and hands the
''' result to 汉字 as an offset into exe, so &amp;H401A10 becomes &amp;H10.
''' </summary>
Class c技能名
	Private Const ba As Integer = &H173190
	Private Const len As Integer = &H4

	Private add As Integer

	Public Sub New(ByVal i As Integer)
		add = ba + len * i
	End Sub

	Public Shared Sub ReadAll()
		Dim i As Integer
		For i = 0 To UBound(m技能.i技能名)
			m技能.i技能名(i) = New c技能名(i)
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
