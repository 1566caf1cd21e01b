''' <summary>
''' Table of 4-byte name pointers in exe.
''' </summary>
Class c港口名
    Const ba = &H148AA0
    Const len = &H4
    Dim add As Integer
    Sub New(ByVal i As Integer)
        ' Entry i is the 4-byte pointer at &H148AA0 + 4i.
        add = ba + len * i
    End Sub
    Shared Sub ReadAll()
        For i = 0 To UBound(i港口名)
            i港口名(i) = New c港口名(i)
        Next
    End Sub
    Shared ReadOnly Property addr(ByVal i As Integer) As Integer
        Get
            Return i港口名(i).add
        End Get
    End Property
    Property 名称() As String
        Get
            ' The pointer is used without a zero test; subtracting &H401A00 gives the string's
            ' offset in exe.
            Dim a = exe.ReadInt(add)
            a -= &H401A00
            Return 汉字(exe, a)
        End Get
        Set(ByVal value As String)
            Dim a = exe.ReadInt(add)
            a -= &H401A00
            Dim b = 汉字编码(value)
            ' The encoded name goes where the pointer leads, and the pointer entry itself stays
            ' unchanged.
            exe.WriteByteArray(a, b)
        End Set
    End Property
End Class
