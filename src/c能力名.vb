''' <summary>
''' Reads names through a table of 4-byte pointers in exe at &amp;H173178, subtracting &amp;H401A00
''' from each pointer to get the string's offset; the names cannot be written.
''' </summary>
Class c能力名
    Const ba = &H173178
    Const len = &H4
    Dim add As Integer
    Sub New(ByVal i As Integer)
        add = ba + len * i
    End Sub
    Shared Sub ReadAll()
        For i = 0 To UBound(i能力名)
            i能力名(i) = New c能力名(i)
        Next
    End Sub
    ReadOnly Property 名称() As String
        Get
            Dim a = exe.ReadInt(add)
            a -= &H401A00
            Return 汉字(exe, a)
        End Get
    End Property
End Class
