''' <summary>
''' Looks up treasure and treasure-type names by index and builds the skill-bonus label shown for an
''' item. 技能加值 combines two sources. One is a skill picked by item category a from i扩展 settings. The
''' other is a skill tied to cabin b through i船舱. Each skill is shortened to the first two
''' characters of its 技能 name and followed by "+" and the bonus i.
''' </summary>
Friend Module m宝物
    Friend i宝物(207) As c宝物
    Friend i宝物类型名(12) As c宝物类型名
    Public Function 宝物(ByVal i As Integer) As String
        If i >= 0 AndAlso i <= UBound(i宝物) Then
            Return i宝物(i).名称
        Else
            Return ""
        End If
    End Function
    Public Function 宝物类型(ByVal i As Integer) As String
        If i >= 0 AndAlso i <= UBound(i宝物类型名) Then
            Return i宝物类型名(i).名称
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Armour falls back to the weapon skill when 防具加生命力 is off, and category 8 contributes only
    ''' when 霸证加统率力 is on. For example, a weapon skill 3 and a cabin skill 5 give the labels of
    ''' 技能(3) and 技能(5), each with +i, joined by a comma. A matching pair appears once. b outside 0
    ''' to UBound(i船舱) - 1, including the last cabin, keeps only the item skill, or returns empty
    ''' when there is none.
    ''' </summary>
    Public Function 技能加值(ByVal a As Integer, ByVal b As Integer, ByVal i As Integer) As String
        Dim AbilityID As Integer = -1
        Dim SkillID As Integer = -1
        With i扩展
            Select Case a
                Case 2 '武器1
                    AbilityID = .武器加值对应技能
                Case 3 '防具1
                    If i扩展.防具加生命力 Then
                        AbilityID = .防具加值对应技能
                    Else
                        AbilityID = .武器加值对应技能
                    End If
                Case 8
                    If i扩展.霸证加统率力 Then
                        AbilityID = .霸证加值对应技能
                    End If
            End Select
            Select Case b
                Case 0 To UBound(i船舱) - 1
                    If AbilityID = -1 Then
                        SkillID = i船舱(b).对应技能
                        Return 技能(SkillID).Substring(0, 2) & "+" & i
                    Else
                        SkillID = i船舱(b).对应技能
                        If AbilityID = SkillID 'Only One
                            Return 技能(AbilityID).Substring(0, 2) & "+" & i
                        Else '武器加值对应技能不能与船舱置换技能有冲突。
                            Return 技能(AbilityID).Substring(0, 2) & "+" & i & "," & 技能(SkillID).Substring(0, 2) & "+" & i
                        End If
                    End If
                Case Else
                    If AbilityID = -1 Then
                        Return ""
                    Else
                        Return 技能(AbilityID).Substring(0, 2) & "+" & i
                    End If
            End Select
        End With
    End Function
End Module
