''' <summary>
''' Locates cabin records in exe for ids 0 to 23, laid end to end from &amp;H16490. Records 13, 14,
''' 17 and 18 are 22 bytes long and the rest are 19. New picks a base and stride per id range, and
''' 对应技能 reads its byte at an offset that depends on the same split.
''' </summary>
Class c船舱
    Const ba = &H16490
    Const len0 = 19
    Const len1 = 22
    Dim id As Integer
    Dim add As Integer
    ReadOnly Property 对应技能() As Integer
        Get
            Dim r As Integer
            With Me
                Select Case .id
                    ' In 19-byte records the skill byte is at offset 3, and in 22-byte records at
                    ' offset 6; an id outside 0 to 23 matches neither case and yields 0.
                    Case 0 To 12, 15 To 16, 19 To 23
                        r = exe.ReadByte(.add + 3)
                    Case 13, 14, 17, 18
                        r = exe.ReadByte(.add + 6)
                End Select
            End With
            Return r
        End Get
    End Property
    Sub New(ByVal i As Integer)
        id = i
        Select Case i
            Case 0 To 12
                add = ba + len0 * i
            Case 13, 14
                ' The bases make the runs join up: id 13 lands at &H16469 + 22 * 13 = &H16587,
                ' which equals &H16490 + 19 * 13, and id 15 lands 22 bytes after id 14.
                add = &H16469 + len1 * i
            Case 15, 16
                add = &H16496 + len0 * i
            Case 17, 18
                add = &H16463 + len1 * i
            Case 19 To 23
                add = &H1649C + len0 * i
        End Select
    End Sub
    Shared Sub ReadAll()
        For i = 0 To UBound(i船舱)
            i船舱(i) = New c船舱(i)
        Next
    End Sub
    Shared ReadOnly Property addr(ByVal i As Integer) As Integer
        Get
            Return i船舱(i).add
        End Get
    End Property
End Class
