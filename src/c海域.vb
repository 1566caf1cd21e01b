''' <summary>
''' Reads fixed 52-byte region records from exe, starting at &amp;H141BE8, through read-only
''' properties. Each record holds a name pointer at offset 0, which becomes an exe offset once
''' &amp;H401A00 is subtracted, followed by two corner points stored as four contiguous Integers at
''' offsets 4 to 16. ReadAll must fill i海域 before addr is used.
''' </summary>
Class c海域
    Const ba = &H141BE8
    Const len = &H34
    Friend add As Integer
    Sub New(ByVal i As Integer)
        add = ba + len * i
    End Sub
    Shared Sub ReadAll()
        For i = 0 To UBound(i海域)
            i海域(i) = New c海域(i)
        Next
    End Sub
    Shared ReadOnly Property addr(ByVal i As Integer) As Integer
        Get
            Return i海域(i).add
        End Get
    End Property
    ReadOnly Property 名称() As String
        Get
            Dim a = exe.ReadInt(add)
            a -= &H401A00
            Return 汉字(exe, a)
        End Get
    End Property
    ReadOnly Property 左上角坐标() As Point
        Get
            With Me
                Dim r As New Point(exe.ReadInt(.add + &H4), exe.ReadInt(.add + &H8))
                Return r
            End With
        End Get
    End Property
    ReadOnly Property 右下角坐标() As Point
        Get
            With Me
                Dim r As New Point(exe.ReadInt(.add + &HC), exe.ReadInt(.add + &H10))
                Return r
            End With
        End Get
    End Property
End Class
