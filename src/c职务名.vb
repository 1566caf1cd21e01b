''' <summary>
''' Reads names through a table of 4-byte pointers in exe at &amp;H140D68, with entry i at
''' &amp;H140D68 + 4i, and converts each pointer to an offset by subtracting &amp;H401A00. addr
''' needs ReadAll to have filled i职务名 first.
''' </summary>
Class c职务名
    Const ba = &H140D68
    Const len = &H4
    Dim add As Integer
    Sub New(ByVal i As Integer)
        add = ba + len * i
    End Sub
    Shared Sub ReadAll()
        For i = 0 To UBound(i职务名)
            i职务名(i) = New c职务名(i)
        Next
    End Sub
    Shared ReadOnly Property addr(ByVal i As Integer) As Integer
        Get
            Return i职务名(i).add
        End Get
    End Property
    ReadOnly Property 名称() As String
        Get
            Dim a = exe.ReadInt(add)
            a -= &H401A00
            Return 汉字(exe, a)
        End Get
    End Property
End Class
