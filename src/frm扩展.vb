' This form sits inside the main form's panel and edits the extension settings held by i扩展.
' GetInfo copies each setting from i扩展 into a control, and the shared change handlers write user
' edits back to the same object. Every handler exits when exe is Nothing or the sending control
' lacks focus, so the values GetInfo sets in code are not written back. Toggling a checkbox also
' enables or disables its paired numeric box. One ToolTip, created at load, shows hover help below
' chosen labels and checkboxes.
Partial Friend Class frm扩展

    ''' <summary>
    ''' Shared by the MouseEnter and MouseLeave handlers. It is assigned only in frm_Load.
    ''' </summary>
    Private tip As ToolTip

    Private Sub frm_Load(ByVal sender As System.Windows.Forms.Form, ByVal e As System.EventArgs) Handles Me.Load
        ' TopLevel must be False before Parent is set, because Windows Forms refuses to add a
        ' top-level control to a parent.
        Me.TopLevel = False
        Me.Parent = frmMain.pnl
        Me.Dock = DockStyle.Fill
        tip = New ToolTip
    End Sub

    Public Sub InitializeControl()

    End Sub

    ''' <summary>
    ''' Reads i扩展 once and pushes each field into its control. The handlers' focus checks keep the
    ''' resulting ValueChanged and CheckedChanged events from writing back.
    ''' </summary>
    Public Sub GetInfo()
        If exe Is Nothing Then Exit Sub
        Dim exeExt As c扩展 = i扩展

        Me.num等级上限.Value = exeExt.等级上限
        Me.num技能上限.Value = exeExt.技能上限
        ' When the limit is off, the box is disabled and shows 100 instead of the stored 六围上限,
        ' which is left unchanged.
        If exeExt.限制六围成长 Then
            Me.chk限制六围成长.Checked = True
            Me.num六围上限.Enabled = True
            Me.num六围上限.Value = exeExt.六围上限
        Else
            Me.chk限制六围成长.Checked = False
            Me.num六围上限.Enabled = False
            Me.num六围上限.Value = 100
        End If
        Me.chk最大HP公式替换.Checked = exeExt.最大HP公式替换
        Me.chk储存特殊海员数据.Checked = exeExt.储存特殊海员数据
        Me.chk可解散所有分舰队.Checked = exeExt.可解散所有分舰队
        Me.chk增加合约指令.Checked = exeExt.增加合约指令
        ' Maps the stored frequency 1, 3, 6 or 12 to list position 0 to 3, so a stored 6 shows
        ' item 2. Any other stored value sets -1.
        Select Case exeExt.电脑定期买船频率
            Case 1
                Me.cbo电脑定期买船频率.Value = 0
            Case 3
                Me.cbo电脑定期买船频率.Value = 1
            Case 6
                Me.cbo电脑定期买船频率.Value = 2
            Case 12
                Me.cbo电脑定期买船频率.Value = 3
            Case Else
                Me.cbo电脑定期买船频率.Value = -1
        End Select
        ' Same pattern as the 六围 limit: when the option is off, the box is disabled and shows 20
        ' without touching the stored multiple.
        If exeExt.自定义电脑买船预算倍数 Then
            Me.chk自定义电脑买船预算倍数.Checked = True
            Me.num电脑买船预算倍数.Enabled = True
            Me.num电脑买船预算倍数.Value = exeExt.电脑买船预算倍数
        Else
            Me.chk自定义电脑买船预算倍数.Checked = False
            Me.num电脑买船预算倍数.Enabled = False
            Me.num电脑买船预算倍数.Value = 20
        End If
        Me.chk防具加生命力.Checked = exeExt.防具加生命力
        Me.chk霸证加统率力.Checked = exeExt.霸证加统率力
        Me.chk可装备霸证.Checked = exeExt.可装备霸证
        Me.chk可出售特殊物品.Checked = exeExt.可出售特殊物品
        Me.chk可借出特殊物品.Checked = exeExt.可借出特殊物品
        Me.num发展上限.Value = exeExt.发展上限
        Me.num投资上限.Value = exeExt.投资上限
        Me.num行情下限.Value = exeExt.行情下限
        Me.num行情上限.Value = exeExt.行情上限
        Me.num金币上限.Value = exeExt.金币上限
        Me.num势力值上限.Value = exeExt.势力值上限
        Me.chk电脑可发威压信.Checked = exeExt.电脑可发威压信

        ' Only clears the local variable. The object behind i扩展 is untouched.
        exeExt = Nothing
    End Sub

    Private Sub num_ValueChanged(ByVal sender As NumericUpDownEx, ByVal e As System.EventArgs) Handles num电脑买船预算倍数.ValueChanged, num六围上限.ValueChanged, num发展上限.ValueChanged, num行情上限.ValueChanged, num行情下限.ValueChanged, num技能上限.ValueChanged, num等级上限.ValueChanged, num势力值上限.ValueChanged, num投资上限.ValueChanged, num金币上限.ValueChanged
        If exe Is Nothing Then Exit Sub
        ' Skips changes made in code, such as those from GetInfo, so only user edits reach i扩展.
        If Not sender.Focused Then Exit Sub

        Dim exeExt As c扩展 = i扩展
        If sender Is num等级上限 Then
            exeExt.等级上限 = sender.Value
            ' The experience cap is always recomputed from the new level cap, so the two stay in
            ' step.
            exeExt.经验上限 = LvtoXp(exeExt.等级上限, False)

            ' The crew form's level and experience maxima follow the new caps only once its
            ' controls exist.
            If frm海员.ControlInitialized Then
                frm海员.num航海等级.Maximum = exeExt.等级上限
                frm海员.num航海经验.Maximum = exeExt.经验上限
                frm海员.num担当等级.Maximum = exeExt.等级上限
                frm海员.num担当经验.Maximum = exeExt.经验上限
            End If
        ElseIf sender Is num技能上限 Then
            exeExt.技能上限 = sender.Value
        ElseIf sender Is num六围上限 Then
            exeExt.六围上限 = sender.Value
        ElseIf sender Is num电脑买船预算倍数 Then
            exeExt.电脑买船预算倍数 = sender.Value
        ElseIf sender Is num发展上限 Then
            exeExt.发展上限 = sender.Value
        ElseIf sender Is num投资上限 Then
            exeExt.投资上限 = sender.Value
        ElseIf sender Is num行情下限 Then
            exeExt.行情下限 = sender.Value
        ElseIf sender Is num行情上限 Then
            exeExt.行情上限 = sender.Value
        ElseIf sender Is num金币上限 Then
            exeExt.金币上限 = sender.Value
        ElseIf sender Is num势力值上限 Then
            exeExt.势力值上限 = sender.Value
        End If
        exeExt = Nothing
    End Sub

    Private Sub chk_CheckedChanged(ByVal sender As System.Windows.Forms.CheckBox, ByVal e As System.EventArgs) Handles chk电脑可发威压信.CheckedChanged, chk储存特殊海员数据.CheckedChanged, chk可借出特殊物品.CheckedChanged, chk可出售特殊物品.CheckedChanged, chk可装备霸证.CheckedChanged, chk可解散所有分舰队.CheckedChanged, chk增加合约指令.CheckedChanged, chk最大HP公式替换.CheckedChanged, chk自定义电脑买船预算倍数.CheckedChanged, chk限制六围成长.CheckedChanged, chk霸证加统率力.CheckedChanged, chk防具加生命力.CheckedChanged
        If exe Is Nothing Then Exit Sub
        ' Same focus guard as num_ValueChanged.
        If Not sender.Focused Then Exit Sub

        Dim exeExt As c扩展 = i扩展
        If sender Is chk限制六围成长 Then
            If sender.Checked Then
                exeExt.限制六围成长 = True
                Me.num六围上限.Enabled = True
                ' Turning the limit on stores whatever the box shows. Right after GetInfo loaded
                ' it as off, that is 100, so the stored limit becomes 100.
                exeExt.六围上限 = Me.num六围上限.Value
            Else
                exeExt.限制六围成长 = False
                ' Turning the limit off keeps the old 六围上限 in i扩展. It comes back into effect only
                ' through the flag.
                Me.num六围上限.Enabled = False
            End If
        ElseIf sender Is chk最大HP公式替换 Then
            exeExt.最大HP公式替换 = sender.Checked
        ElseIf sender Is chk储存特殊海员数据 Then
            exeExt.储存特殊海员数据 = sender.Checked
        ElseIf sender Is chk可解散所有分舰队 Then
            exeExt.可解散所有分舰队 = sender.Checked
        ElseIf sender Is chk增加合约指令 Then
            exeExt.增加合约指令 = sender.Checked
        ElseIf sender Is chk自定义电脑买船预算倍数 Then
            If sender.Checked Then
                exeExt.自定义电脑买船预算倍数 = True
                Me.num电脑买船预算倍数.Enabled = True
                ' As with 六围上限, re-enabling stores the displayed multiple, which is 20 if GetInfo
                ' found the option off.
                exeExt.电脑买船预算倍数 = Me.num电脑买船预算倍数.Value
            Else
                exeExt.自定义电脑买船预算倍数 = False
                Me.num电脑买船预算倍数.Enabled = False
            End If
        ElseIf sender Is chk防具加生命力 Then
            exeExt.防具加生命力 = sender.Checked
        ElseIf sender Is chk霸证加统率力 Then
            exeExt.霸证加统率力 = sender.Checked
        ElseIf sender Is chk可装备霸证 Then
            exeExt.可装备霸证 = sender.Checked
        ElseIf sender Is chk可出售特殊物品 Then
            exeExt.可出售特殊物品 = sender.Checked
        ElseIf sender Is chk可借出特殊物品 Then
            exeExt.可借出特殊物品 = sender.Checked
        ElseIf sender Is chk电脑可发威压信 Then
            exeExt.电脑可发威压信 = sender.Checked
        End If
        exeExt = Nothing
    End Sub

    ''' <summary>
    ''' Performs the inverse of the mapping in GetInfo: index 3 stores 12, index 0 stores 1.
    ''' </summary>
    Private Sub cbo电脑定期买船频率_SelectedIndexChanged(ByVal sender As ComboBoxEx, ByVal e As System.EventArgs) Handles cbo电脑定期买船频率.SelectedIndexChanged
        If exe Is Nothing Then Exit Sub
        If Not sender.Focused Then Exit Sub

        Dim exeExt As c扩展 = i扩展
        If sender Is cbo电脑定期买船频率 Then
            ' Indexes outside 0 to 3, including -1, match no case and leave the stored frequency
            ' as it was.
            Select Case sender.Value
                Case 0
                    exeExt.电脑定期买船频率 = 1
                Case 1
                    exeExt.电脑定期买船频率 = 3
                Case 2
                    exeExt.电脑定期买船频率 = 6
                Case 3
                    exeExt.电脑定期买船频率 = 12
            End Select
        End If
        exeExt = Nothing
    End Sub

    ''' <summary>
    ''' Picks the help text by sender identity. Each control in the Handles list has a matching
    ''' branch.
    ''' </summary>
    Private Sub ctrl_MouseEnter(ByVal sender As System.Windows.Forms.Control, ByVal e As System.EventArgs) Handles chk自定义电脑买船预算倍数.MouseEnter, chk最大HP公式替换.MouseEnter, chk限制六围成长.MouseEnter, chk储存特殊海员数据.MouseEnter, chk增加合约指令.MouseEnter, chk可解散所有分舰队.MouseEnter, chk可出售特殊物品.MouseEnter, chk可借出特殊物品.MouseEnter, chk电脑可发威压信.MouseEnter, lbl势力值上限.MouseEnter, lbl投资上限.MouseEnter, lbl发展上限.MouseEnter, lbl等级上限.MouseEnter
        Dim s As String = ""
        If sender Is lbl等级上限 Then
            s = "航海等级上限/担当等级上限。"
        ElseIf sender Is chk限制六围成长 Then
            s = "六围达到一定数值后不再成长。"
        ElseIf sender Is chk最大HP公式替换 Then
            s = "用生命力公式替换最大HP公式。"
        ElseIf sender Is chk储存特殊海员数据 Then
            s = "#87开始的海员，默认只储存所属势力和亲密度。本项将使其他数据也被储存。" & vbCrLf
            s &= "注：选中后原存档将无法再使用，请重新开局！"
        ElseIf sender Is chk可解散所有分舰队 Then
            s = "#39开始的海员担任提督的玩家分舰队也可以解散。"
        ElseIf sender Is chk增加合约指令 Then
            s = "可对分舰队下达合约指令。"
        ElseIf sender Is chk自定义电脑买船预算倍数 Then
            s = "电脑资金超过买船费用（注意是玩家的一半）的多少倍才会触发定期买船。默认20倍。"
        ElseIf sender Is chk可出售特殊物品 Then
            s = "可出售神秘小物件、纪念品、藏宝地图，而无需利用bug。"
        ElseIf sender Is chk可借出特殊物品 Then
            s = "可借出神秘小物件、纪念品、藏宝地图。"
        ElseIf sender Is lbl发展上限 Then
            s = "发展度上限/武装度上限。"
        ElseIf sender Is lbl投资上限 Then
            s = "商业投资上限/军事投资上限。"
        ElseIf sender Is lbl势力值上限 Then
            s = "单海域势力值上限。"
        ElseIf sender Is chk电脑可发威压信 Then
            s = "快编写相关剧情体验一下吧^_^"
        End If
        ' The offset is relative to the sender, so the tip appears just below the control's
        ' bottom-left corner.
        Me.tip.Show(s, sender, New Point(0, sender.Height))
    End Sub

    Private Sub ctrl_MouseLeave(ByVal sender As System.Windows.Forms.Control, ByVal e As System.EventArgs) Handles chk自定义电脑买船预算倍数.MouseLeave, chk限制六围成长.MouseLeave, chk最大HP公式替换.MouseLeave, chk储存特殊海员数据.MouseLeave, chk可出售特殊物品.MouseLeave, chk可解散所有分舰队.MouseLeave, chk增加合约指令.MouseLeave, chk可借出特殊物品.MouseLeave, chk电脑可发威压信.MouseLeave, lbl势力值上限.MouseLeave, lbl投资上限.MouseLeave, lbl发展上限.MouseLeave, lbl等级上限.MouseLeave
        ' Hides the tip that was shown for this same control, pairing with ctrl_MouseEnter.
        Me.tip.Hide(sender)
    End Sub

End Class
