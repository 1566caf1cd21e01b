''' <summary>
''' Each object is a four-byte slot in exe. The name lives at the stored pointer minus &amp;H401A00.
''' </summary>
Class c发现物名
	
	Const BA As Integer = &H148C28
	Const LEN As Integer = &H4
	
	Shared Sub ReadAll()
		For i As Integer = 0 To UBound(m发现物.i发现物名)
			m发现物.i发现物名(i) = New c发现物名(i)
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
