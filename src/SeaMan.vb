''' <summary>
''' Embeds itself in frmLvw's right split panel and edits the i海员 records behind the rows selected
''' in frmLvw.lvw. Callers run InitializeControl to fill combo lists and set numeric limits, then
''' InitializeImages to add faction thumbnails in the background, then GetInfo to load the first
''' selected id into the controls. Each change handler returns early unless its control has focus,
''' so values set by GetInfo or by a linked field are not written back. Focused edits go to every
''' selected row's record, refresh that row's subitems and resize its columns. Portrait edits also
''' refresh thumbnails on frm舰队, frm港口 and frm势力 once those forms report themselves initialized.
''' </summary>
Friend Class frm海员

    ''' <summary>
    ''' Other forms read these flags, and this form reads theirs, before touching each other's combo
    ''' items and images.
    ''' </summary>
    Friend ControlInitialized As Boolean, ImagesInitialized As Boolean
    Private tip As ToolTip

    '窗体加载
    Private Sub frm_Load(ByVal sender As System.Windows.Forms.Form, ByVal e As System.EventArgs) Handles Me.Load
        ' A form must stop being top-level before it can be given a panel as Parent; setting
        ' Parent first raises an exception.
        Me.TopLevel = False
        Me.Parent = frmLvw.split.Panel2
        Me.Dock = System.Windows.Forms.DockStyle.Fill
        tip = New ToolTip
    End Sub

    Public Sub InitializeControl()
        num头像.Maximum = bustup.itemcount - 1

        Dim i As Integer
        With cbo势力
            .Items.Clear()
            ' Items 0..UBound line up with faction ids, followed by one trailing "N/A" item; the
            ' loops elsewhere that stop at Items.Count - 2 skip that last item, e.g. UBound 9
            ' gives 11 items and indices 0..9 are visited.
            For i = 0 To UBound(i势力)
                .AddItem(Nothing, i & "-" & 势力(i))
            Next
            .AddItem(Nothing, "N/A")

        End With

        With cbo星座
            .Items.Clear()
            For i = 0 To UBound(i星座)
                .AddItem(Nothing, i & "-" & i星座(i).名称)
            Next
            .AddItem(Nothing, "N/A")

            ' Images are set only on indices 0..UBound, so the trailing "N/A" item stays without
            ' an icon.
            For i = 0 To UBound(i星座)
                .Item(i).Image = cBitmap.星座(i)
            Next
        End With

        With cbo性别
            .Items.Clear()
            For i = 0 To UBound(s性别)
                ' Gender items carry an image and empty text, so the choice is shown only by its
                ' icon.
                .AddItem(cBitmap.性别(i), "")
            Next
        End With

        With i扩展
            num航海等级.Maximum = .等级上限
            num航海经验.Maximum = .经验上限
            num担当等级.Maximum = .等级上限
            num担当经验.Maximum = .经验上限
        End With

        For i = 0 To UBound(i能力名)
            Dim txt As Label = Me.Controls("lbl能力" & i)
            txt.Text = 能力(i)
            ' Labels in the second half go in a second column, to the right of the number box
            ' three indices back; with 6 names, i = 3..5 sit beside num能力0..2.
            If i >= i能力名.Length / 2 Then txt.Left = CType(Me.Controls("num能力" & i - 3), NumericUpDownEx).Right + 2
            Dim num As NumericUpDownEx = Me.Controls("num能力" & i)
            ' Each number box is placed 1 pixel right of its label after the label has been moved.
            num.Left = txt.Right + 1
        Next i

        ControlInitialized = True
    End Sub
    Public Sub InitializeImages()
        ' The faction thumbnails load through an asynchronous delegate call. ImagesInitialized
        ' is set once the work is queued, not when it finishes.
        Dim m As New MethodInvoker(AddressOf InitImageForm)
        ' The delegate's BeginInvoke runs InitImageForm on a thread-pool thread and calls
        ' myCallBack when it ends.
        m.BeginInvoke(AddressOf myCallBack, Nothing)

        ImagesInitialized = True
    End Sub
    Private Sub InitImageForm()
        Dim i As Integer
        With cbo势力
            ' Runs off the UI thread: thumbnails are built here and only the assignment is sent to
            ' the UI thread through 交给界面. itm and thumb are declared inside the loop, so each
            ' lambda captures its own pair and not the last iteration's.
            For i = 0 To .Items.Count - 2
                Dim itm As ImageComboBox.ImageItem = .Item(i)
                Dim thumb As Bitmap = getThumb(cBitmap.头像(总司令(i)), 32, True)
                交给界面(cbo势力, Sub()
                                  itm.Image = thumb
                                  cbo势力.Invalidate()
                              End Sub)
            Next i
        End With
    End Sub
    Public Sub GetInfo()
        ' Only one id is shown, but the handlers below write to every selected row.
        Dim id As Integer = frmLvw.lvw.SelectedItem

        With i海员(id)
            pic.Image = cBitmap.头像(id)
            txt名字.Text = 名字(id)
            txt教名.Text = 教名(id)
            txt姓氏.Text = 姓氏(id)
            picQ.Image = cBitmap.Q形象(m海员.Q形象(id))

            ' A stored portrait index outside the bustup range is shown as -1, not copied.
            If .头像 >= 0 AndAlso .头像 <= bustup.itemcount - 1 Then
                num头像.Value = .头像
            Else
                num头像.Value = -1
            End If
            num偏移.Value = .偏移

            cbo势力.Value = .势力
            cbo星座.Value = .星座
            cbo性别.Value = .性别
            cbo个性.Value = .个性

            chk隐退.Checked = .隐退

            num航海经验.Value = .航海经验
            ' Levels are not stored; they are derived from experience each time, and because these
            ' controls are not focused, the ValueChanged handler ignores these sets.
            num航海等级.Value = XptoLv(.航海经验, True)
            num担当经验.Value = .担当经验
            num担当等级.Value = XptoLv(.担当经验, True)

            Dim i As Integer
            For i = 0 To UBound(i能力名)
                Dim num As NumericUpDownEx = Me.Controls("num能力" & i)
                num.Value = .能力(i)
            Next i

        End With

    End Sub

    Private Sub txt_TextChanged(ByVal sender As System.Windows.Forms.TextBox, ByVal e As System.EventArgs) _
            Handles txt教名.TextChanged, txt名字.TextChanged, txt姓氏.TextChanged
        ' Skips the TextChanged raised when GetInfo fills the box.
        If sender.Focused = False Then Exit Sub

        For Each item As ListViewItem In frmLvw.lvw.SelectedItems
            ' Each ListViewItem's Name holds the record id as text, converted here to Integer.
            Dim id As Integer = item.Name
            If sender Is txt名字 OrElse sender Is txt教名 OrElse sender Is txt姓氏 Then
                If sender Is txt名字 Then
                    名字(id) = sender.Text
                    ' Column 1 shows the combined name from 海员(id, 1), so it is rebuilt whichever
                    ' of the three parts changed.
                    item.SubItems(1).Text = 海员(id, 1)
                ElseIf sender Is txt教名 Then
                    教名(id) = sender.Text
                    item.SubItems(1).Text = 海员(id, 1)
                ElseIf sender Is txt姓氏 Then
                    姓氏(id) = sender.Text
                    item.SubItems(1).Text = 海员(id, 1)
                End If

                ' Keeps the "id-name" text of other forms' combo items in step, but only after
                ' those forms have built their lists.
                If frm舰队.ControlInitialized Then frm舰队.cbo提督(id).Text = id & "-" & 海员(id, 1)
                If frm势力.ControlInitialized Then frm势力.cbo总司令(id).Text = id & "-" & 海员(id, 1)
            End If
        Next
        With frmLvw.lvw
            If sender Is txt名字 OrElse sender Is txt教名 OrElse sender Is txt姓氏 Then
                .AutoResizeColumn(1)
            End If
        End With
    End Sub

    Private Sub num_ValueChanged(ByVal sender As NumericUpDownEx, ByVal e As System.EventArgs) _
            Handles num航海等级.ValueChanged, num航海经验.ValueChanged, num担当等级.ValueChanged, num担当经验.ValueChanged, _
            num能力5.ValueChanged, num能力4.ValueChanged, num能力3.ValueChanged, num能力2.ValueChanged, num能力1.ValueChanged, num能力0.ValueChanged, _
            num头像.ValueChanged, num偏移.ValueChanged
        ' Besides ignoring GetInfo's sets, this stops a loop: setting the partner level or
        ' experience box raises ValueChanged there, but that box is not focused and returns here.
        If sender.Focused = False Then Exit Sub

        If sender Is num头像 OrElse sender Is num偏移 Then
            ' The preview uses both boxes' current values, so a change to either redraws with the
            ' other's value too.
            pic.Image = cBitmap.头像(CInt(num头像.Value), CInt(num偏移.Value))
        ElseIf sender Is num航海等级 Then
            ' Level and experience are kept paired: a level becomes its experience through LvtoXp,
            ' and experience becomes its level through XptoLv.
            num航海经验.Value = LvtoXp(sender.Value, True)
        ElseIf sender Is num航海经验 Then
            num航海等级.Value = XptoLv(sender.Value, True)
        ElseIf sender Is num担当等级 Then
            num担当经验.Value = LvtoXp(sender.Value, True)
        ElseIf sender Is num担当经验 Then
            num担当等级.Value = XptoLv(sender.Value, True)
        End If

        For Each item As ListViewItem In frmLvw.lvw.SelectedItems
            Dim id As Integer = item.Name
            With i海员(id)
                If sender Is num头像 OrElse sender Is num偏移 Then
                    If sender Is num头像 Then
                        .头像 = sender.Value
                    Else
                        .偏移 = sender.Value
                    End If
                    Dim i As Integer
                    ' Any faction whose 总司令 is this id gets its list thumbnail rebuilt; the
                    ' trailing "N/A" item is excluded.
                    For i = 0 To cbo势力.Items.Count - 2
                        Dim item势力 As ImageComboBox.ImageItem = cbo势力.Item(i)
                        If 总司令(i) = id Then
                            item势力.Image = getThumb(cBitmap.头像(id), 32, True)
                            cbo势力.Invalidate()
                        End If
                    Next i
                    ' Commander thumbnails are 48 pixels on the fleet and faction commander lists;
                    ' faction lists use 32.
                    If frm舰队.ImagesInitialized Then frm舰队.cbo提督(id).Image = getThumb(cBitmap.头像(id), 48, True)
                    If frm港口.ImagesInitialized Then
                        For i = 0 To frm港口.ip势力.Items.Count - 2
                            Dim item港口 As ItemPicker.ImageItem = frm港口.ip势力.Item(i)
                            If 总司令(i) = id Then item港口.Image = getThumb(cBitmap.头像(id), 32, True)
                        Next i
                    End If
                    If frm势力.ImagesInitialized Then
                        frm势力.cbo总司令(id).Image = getThumb(cBitmap.头像(id), 48, True)
                        For i = 0 To frm势力.cbo头领势力.Items.Count - 2
                            Dim item头领 As ImageComboBox.ImageItem = frm势力.cbo头领势力.Item(i)
                            If 总司令(i) = id Then item头领.Image = getThumb(cBitmap.头像(id), 32, True)
                        Next i
                        For i = 0 To UBound(i势力)
                            Dim pic势力 As PictureBoxEx = TryCast(frm势力.pnl.Controls("pic势力" & i), PictureBoxEx)
                            If 总司令(i) = id Then pic势力.Image = getThumb(cBitmap.头像(id), 32, False)
                        Next i
                    End If
                ElseIf sender Is num航海等级 OrElse sender Is num航海经验 _
                        OrElse sender Is num担当等级 OrElse sender Is num担当经验 Then
                    If sender Is num航海等级 Then
                        .航海经验 = LvtoXp(sender.Value, True)
                    ElseIf sender Is num航海经验 Then
                        .航海经验 = sender.Value
                    ElseIf sender Is num担当等级 Then
                        .担当经验 = LvtoXp(sender.Value, True)
                    ElseIf sender Is num担当经验 Then
                        .担当经验 = sender.Value
                    End If

                    Dim 能力(5) As Byte, i As Integer
                    For i = 0 To UBound(能力)
                        能力(i) = .能力(i)
                    Next i
                    ' The combined level is the sum of both levels, e.g. 10 and 5 give 15, which
                    ' is shown in column 7 and passed with a Byte copy of the six abilities to
                    ' 技能值.
                    Dim Lv As Integer = XptoLv(.航海经验, True) + XptoLv(.担当经验, True)
                    Dim sz() As Integer = 技能值(能力, Lv)
                    item.SubItems(7).Text = Lv
                    For i = 0 To UBound(i技能)
                        ' Skill i is shown in column 14 + i.
                        item.SubItems(14 + i).Text = sz(i)
                    Next i
                ElseIf sender.Name.StartsWith("num能力") Then
                    ' "num能力" is five characters, so "num能力3" yields "3" and ability index 3.
                    Dim id能力 As Integer = sender.Name.Substring(5)

                    .能力(id能力) = sender.Value

                    ' Abilities 0..5 are shown in columns 8..13; a change to one also changes the
                    ' skill values recalculated below.
                    item.SubItems(8 + id能力).Text = .能力(id能力)

                    Dim 能力(5) As Byte, i As Integer
                    For i = 0 To UBound(能力)
                        能力(i) = .能力(i)
                    Next i
                    Dim Lv As Integer = XptoLv(.航海经验, True) + XptoLv(.担当经验, True)
                    Dim sz() As Integer = 技能值(能力, Lv)
                    For i = 0 To UBound(i技能)
                        item.SubItems(14 + i).Text = sz(i)
                    Next i
                End If
            End With
        Next
        With frmLvw.lvw
            If sender Is num航海等级 OrElse sender Is num航海经验 _
                    OrElse sender Is num担当等级 OrElse sender Is num担当经验 Then
                ' Experience edits touch the level column and the skill columns; ability edits
                ' also touch the ability columns 8..13.
                .AutoResizeColumn(7, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23)
            ElseIf sender.Name.StartsWith("num能力") Then
                .AutoResizeColumn(8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23)
            End If
        End With
    End Sub

    Private Sub cbo_SelectedIndexChanged(ByVal sender As ComboBoxEx, ByVal e As System.EventArgs) _
            Handles cbo个性.SelectedIndexChanged, cbo星座.SelectedIndexChanged, cbo性别.SelectedIndexChanged, _
            cbo势力.SelectedIndexChanged
        ' Runs before the focus check, so the description follows values set by GetInfo as well; a
        ' value outside i个性, such as "N/A", clears it.
        If sender Is cbo个性 Then
            Dim n As Integer = sender.Value
            If n >= 0 AndAlso n <= UBound(i个性) Then
                With i个性(sender.Value)
                    lbl个性.Text = "(战术=" & .战术 & "目标=" & .目标 & ")"
                End With
            Else
                lbl个性.Text = ""
            End If
        End If

        ' Records are only written for choices made in the focused combo.
        If sender.Focused = False Then Exit Sub

        For Each item As ListViewItem In frmLvw.lvw.SelectedItems
            Dim id As Integer = item.Name
            With i海员(id)
                If sender Is cbo势力 Then
                    .势力 = sender.Value
                    item.SubItems(2).Text = 势力(.势力)
                ElseIf sender Is cbo星座 Then
                    .星座 = sender.Value
                    ' The constellation text takes the id because its "N/A" case is resolved from
                    ' the seaman's id, as the tooltip below explains.
                    item.SubItems(3).Text = m海员.星座(.星座, id)
                ElseIf sender Is cbo性别 Then
                    .性别 = sender.Value
                    item.SubItems(4).Text = m海员.性别(.性别)
                ElseIf sender Is cbo个性 Then
                    .个性 = sender.Value
                    ' Personality is shown only as its number with a "#" prefix.
                    item.SubItems(5).Text = "#" & .个性
                End If
            End With
        Next
        With frmLvw.lvw
            If sender Is cbo势力 Then
                .AutoResizeColumn(2)
            ElseIf sender Is cbo星座 Then
                .AutoResizeColumn(3)
            ElseIf sender Is cbo性别 Then
                .AutoResizeColumn(4)
            ElseIf sender Is cbo个性 Then
                .AutoResizeColumn(5)
            End If
        End With
    End Sub

    Private Sub chk_CheckedChanged(ByVal sender As System.Windows.Forms.CheckBox, ByVal e As System.EventArgs) _
            Handles chk隐退.CheckedChanged
        If sender.Focused = False Then Exit Sub

        For Each item As ListViewItem In frmLvw.lvw.SelectedItems
            Dim id As Integer = item.Name
            With i海员(id)
                If sender Is chk隐退 Then
                    .隐退 = sender.Checked
                    ' The retirement column shows the flag as text formatted by Bool.
                    item.SubItems(6).Text = Bool(.隐退, False, False)
                End If
            End With
        Next
        With frmLvw.lvw
            If sender Is chk隐退 Then
                .AutoResizeColumn(6)
            End If
        End With
    End Sub

    Private Sub ctrl_MouseEnter(ByVal sender As Control, ByVal e As System.EventArgs) _
            Handles cbo星座.MouseEnter, cbo个性.MouseEnter
        Dim s As String = ""
        If sender Is cbo星座 Then
            s = "N/A代表由海员编号除以12的余数确定。"
        ElseIf sender Is cbo个性 Then
            s = "决定海战中采用的战术和目标的组合。详见【帮助】-【说明】。"
        End If
        ' The tooltip appears just under the control, at its left edge and full height down.
        tip.Show(s, sender, New Point(0, sender.Height))
    End Sub
    Private Sub ctrl_MouseLeave(ByVal sender As Control, ByVal e As System.EventArgs) _
            Handles cbo个性.MouseLeave, cbo星座.MouseLeave
        ' Hides the tooltip shown on the control the mouse is leaving.
        tip.Hide(sender)
    End Sub

End Class
