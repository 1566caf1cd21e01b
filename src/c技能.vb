''' <summary>
''' Record i of a table of 8-byte records begins at &amp;H173210 + 8*i in exe. ReadAll must fill
''' m技能.i技能 before addr works. The default property reads the n-th 4-byte value, so only n of 0 or 1
''' stays inside one record.
''' </summary>
Class c技能
	Private Const ba As Integer = &H173210
	Private Const len As Integer = &H8

	Private add As Integer

	Public Sub New(ByVal i As Integer)
		add = ba + len * i
	End Sub

	Public Shared Sub ReadAll()
		Dim i As Integer
		For i = 0 To UBound(m技能.i技能)
			m技能.i技能(i) = New c技能(i)
		Next i
	End Sub

	Public Shared ReadOnly Property addr(ByVal i As Integer) As Integer
		Get
			Return m技能.i技能(i).add
		End Get
	End Property

	Default Public ReadOnly Property 能力(ByVal n As Integer) As Integer
		Get
			Return exe.ReadInt(add + n * &H4)
		End Get
	End Property
End Class
