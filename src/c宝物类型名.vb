''' <summary>
''' Each object is a four-byte slot in exe. ReadAll fills m宝物.i宝物类型名, and the name sits at the
''' stored pointer minus &amp;H401A00.
''' </summary>
Class c宝物类型名
	
	Const BA As Integer = &H16F0A8
	Const LEN As Integer = &H4
	
	Shared Sub ReadAll()
		For i As Integer = 0 To UBound(m宝物.i宝物类型名)
			m宝物.i宝物类型名(i) = New c宝物类型名(i)
		Next
	End Sub
	
	Public Shared ReadOnly Property addr(i As Integer) As Integer
		Get
			Return m宝物.i宝物类型名(i).add
		End Get
	End Property
	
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
