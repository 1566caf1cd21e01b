''' <summary>
''' Holds the ability and skill name tables and converts between experience and level, and from
''' abilities to skill values. XptoLv and LvtoXp are near inverses built on a square-root curve over
''' units of 30 experience. Each result is capped at an i扩展 limit unless the caller passes False.
''' </summary>
Friend Module m技能
    Friend i能力名(5) As c能力名
    Friend i技能名(9) As c技能名
    Friend i技能(9) As c技能
    Public Function 能力(ByVal i As Integer) As String
        If i >= 0 AndAlso i <= UBound(i能力名) Then
            Return i能力名(i).名称
        Else
            Return ""
        End If
    End Function
    Public Function 技能(ByVal i As Integer) As String
        If i >= 0 AndAlso i <= UBound(i技能名) Then
            Return i技能名(i).名称
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Example: 3000 xp gives 100 units, whose square root gives level 10. Anything under 60 xp
    ''' gives at most 1 unit and so level 0. Int truncates the root before the cap applies.
    ''' </summary>
    Public Function XptoLv(ByVal n As Integer, Optional ByVal WithinMaxLv As Boolean = True) As Integer
        n \= 30
        If n > 1 Then
            n = CInt(Int(n ^ 0.5))
        Else
            n = 0
        End If
        If WithinMaxLv Then
            If n >= i扩展.等级上限 Then n = i扩展.等级上限
        End If
        Return n
    End Function
    ''' <summary>
    ''' Level 10 gives 100, then 3000 xp, which matches XptoLv. Level 1 gives 60, which XptoLv maps
    ''' back to 1, and level 0 gives 0.
    ''' </summary>
    Public Function LvtoXp(ByVal n As Integer, Optional ByVal WithinMaxXp As Boolean = True) As Integer
        If n > 1 Then
            n = CInt(n ^ 2)
        Else
            n *= 2
        End If
        n *= 30
        If WithinMaxXp Then
            If n >= i扩展.经验上限 Then n = i扩展.经验上限
        End If
        Return n
    End Function
    ''' <summary>
    ''' Each skill is (ability1 + ability2) * (lv + 100) \ 150, capped at 技能上限. For example, 50 + 40
    ''' at lv 20 gives 72. a must cover every 能力(0) and 能力(1) index.
    ''' </summary>
    Public Function 技能值(ByVal a() As Byte, ByVal lv As Integer) As Integer()
        Dim b(UBound(i技能)) As Integer
        For c As Integer = 0 To UBound(b)
            With i技能(c)
                b(c) = a(.能力(0)) + a(.能力(1))
                b(c) *= (lv + 100)
                b(c) \= 150
                If b(c) >= i扩展.技能上限 Then b(c) = i扩展.技能上限
            End With
        Next
        Return b
    End Function
End Module
