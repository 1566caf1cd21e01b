''' <summary>
''' Maps 320-byte records in role, starting at &amp;H4000, to instances that ReadAll stores in i角色.
''' addr returns a record's offset, and Q形象 reads the UShort at offset &amp;H10, so record 1's value
''' sits at &amp;H4150.
''' </summary>
Class c角色
    Const ba = &H4000
    Const len = &H140
    Dim add As Integer
    Sub New(ByVal i As Integer)
        add = ba + len * i
    End Sub
    Shared Sub ReadAll()
        For i = 0 To UBound(i角色)
            i角色(i) = New c角色(i)
        Next
    End Sub
    Shared ReadOnly Property addr(ByVal i As Integer) As Integer
        Get
            Return i角色(i).add
        End Get
    End Property
    ReadOnly Property Q形象() As UShort
        Get
            Return role.ReadUShort(add + &H10)
        End Get
    End Property
End Class
