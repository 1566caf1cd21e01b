' Edits the records of each 势力 in a form embedded inside frmLvw. InitializeControl fills the lists
' and limits from shared arrays. GetInfo copies the record of the list view's selected row into
' the controls, and the change handlers write user edits back to every selected row's record and
' its list view cells. Relations and friendliness are written to both sides of a pair of 势力, so
' the two records stay matched. Each handler acts only while its control has focus, so values
' GetInfo sets on unfocused controls are not written back.
Imports System.Windows.Forms

Partial Friend Class frm势力
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Makes the form a child control that fills the second panel of frmLvw's splitter. TopLevel
    ''' must be False before a Form can take a Parent, so the first two lines must stay in this
    ''' order.
    ''' </summary>
    Private Sub frm_Load(ByVal sender As System.Windows.Forms.Form, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TopLevel = False
        Me.Parent = frmLvw.split.Panel2
        Me.Dock = DockStyle.Fill

        ' The tooltip is created here, so the picture mouse handlers below rely on Load having run
        ' first.
        tip = New ToolTip
    End Sub

    ''' <summary>
    ''' Fills every list and limit from the shared arrays, then sets ControlInitialized; the name
    ''' handler below checks the same flag on frm海员 and frm港口 before touching their lists.
    ''' </summary>
    Sub InitializeControl()

        With cbo总司令
            .Items.Clear()
            ' Item i is written as "i-name", so a list position equals the record index, and "N/A"
            ' comes after the last record.
            For i As Integer = 0 To UBound(i海员)
                .AddItem(Nothing, i & "-" & 海员(i, 1))
            Next
            .AddItem(Nothing, "N/A")
        End With

        With cbo风格.Items
            .Clear()
            For i As Integer = 0 To UBound(s风格)
                .Add(i & "-" & 风格(i))
            Next
        End With

        With cbo总部.Items
            .Clear()
            For i As Integer = 0 To UBound(i港口)
                .Add(i & "-" & 港口(i))
            Next
            .Add("N/A")
        End With

        With i扩展
            num金币.Maximum = .金币上限
            Dim txt As Label
            Dim num As NumericUpDownEx
            ' There are seven fixed sea slots, 0 to 6: each label shows the name from 海域 and each
            ' spinner gets the shared upper bound. Controls are looked up by name, so the designer
            ' names must run lbl势力值0 to 6 and num势力值0 to 6.
            For i As Integer = 0 To 6
                txt = Me.Controls("lbl势力值" & i)
                txt.Text = 海域(i)
                num = Me.Controls("num势力值" & i)
                num.Maximum = .势力值上限
            Next
        End With

        With cbo头领势力
            .Items.Clear()
            For i As Integer = 0 To UBound(i势力)
                .AddItem(Nothing, i & "-" & 势力(i))
            Next
            .AddItem(Nothing, "N/A")
        End With

        Dim cbo关系 As ComboBoxEx
        ' There is one relation list per 势力 index, looked up by name inside pnl. The item order
        ' puts the three relation codes at positions 0, 1 and 2, with N/A last.
        For i As Integer = 0 To UBound(i势力)
            cbo关系 = pnl.Controls("cbo关系" & i)
            With cbo关系.Items
                .Clear()
                .Add("0-普")
                .Add("1-盟")
                .Add("2-战")
                .Add("N/A")
            End With
        Next

        ControlInitialized = True
    End Sub

    Sub InitializeImages()
        ' Each job runs through the delegate's BeginInvoke on a thread-pool thread. The two can
        ' run at the same time and may still be running when this method returns.
        Dim job As New MethodInvoker(AddressOf 更新下拉选单)
        job.BeginInvoke(AddressOf myCallBack, Nothing)
        job = New MethodInvoker(AddressOf 更新图片)
        job.BeginInvoke(AddressOf myCallBack, Nothing)

        ' The flag is set once both jobs have been started, not when they finish.
        ImagesInitialized = True
    End Sub

    ''' <summary>
    ''' Loads the record for the list view's selected row. The relation and friendliness loop covers
    ''' every 势力 index, matching the controls prepared in InitializeControl.
    ''' </summary>
    Sub GetInfo()
        Dim index As Integer = frmLvw.lvw.SelectedItem
        With i势力(index)
            cbo总司令.Value = .总司令
            txt.Text = 势力(index)
            cbo风格.Value = .风格
            cbo总部.Value = .总部
            num金币.Value = .金币
            cbo头领势力.Value = .头领势力

            Dim num As NumericUpDownEx
            For i As Integer = 0 To 6
                num = Me.Controls("num势力值" & i)
                num.Value = .势力值(i)
            Next

            Dim cbo关系 As ComboBoxEx
            Dim num友好 As NumericUpDownEx

            For i As Integer = 0 To UBound(i势力)
                cbo关系 = pnl.Controls("cbo关系" & i)
                cbo关系.Value = .关系(i)
                num友好 = pnl.Controls("num友好" & i)
                num友好.Value = .友好(i)
            Next
        End With
    End Sub

    Private Sub txt_TextChanged(ByVal sender As System.Windows.Forms.TextBox, ByVal e As System.EventArgs) Handles txt.TextChanged
        ' The Focused check limits writes to the user's own typing; text that GetInfo sets while
        ' the box is unfocused is ignored.
        If sender.Focused Then
            Dim index As Integer
            Dim item As ListViewItem
            With frmLvw.lvw
                ' The new name goes to every selected row, so with several rows selected, all
                ' those 势力 get the same name.
                For Each item In .SelectedItems
                    ' The item's Name string is converted to the record index, so row names must
                    ' be the decimal index.
                    index = item.Name
                    If sender Is txt Then
                        势力(index) = sender.Text
                        item.SubItems(1).Text = 势力(index)
                        ' Other forms' entries are renamed only after those lists have been
                        ' filled. The same "index-name" text is used everywhere, so the name stays
                        ' in step across forms.
                        If frm海员.ControlInitialized = True Then frm海员.cbo势力(index).Text = index & "-" & 势力(index)
                        If frm港口.ControlInitialized = True Then frm港口.ip势力(index).Text = index & "-" & 势力(index)
                        cbo头领势力(index).Text = index & "-" & 势力(index)
                    End If
                Next

                If sender Is txt Then .AutoResizeColumn(1)
            End With
        End If
    End Sub

    Private Sub cbo_SelectedIndexChanged(ByVal sender As DK4MOD_Configurator.ComboBoxEx, ByVal e As System.EventArgs) _
                                    Handles cbo风格.SelectedIndexChanged, cbo头领势力.SelectedIndexChanged, cbo总司令.SelectedIndexChanged, cbo总部.SelectedIndexChanged, _
                                    cbo关系0.SelectedIndexChanged, cbo关系1.SelectedIndexChanged, cbo关系2.SelectedIndexChanged, cbo关系3.SelectedIndexChanged, cbo关系4.SelectedIndexChanged, cbo关系5.SelectedIndexChanged, cbo关系6.SelectedIndexChanged, cbo关系7.SelectedIndexChanged, cbo关系8.SelectedIndexChanged, _
                                    cbo关系9.SelectedIndexChanged, cbo关系10.SelectedIndexChanged, cbo关系11.SelectedIndexChanged, cbo关系12.SelectedIndexChanged, cbo关系13.SelectedIndexChanged, cbo关系14.SelectedIndexChanged, cbo关系15.SelectedIndexChanged, cbo关系16.SelectedIndexChanged, _
                                    cbo关系17.SelectedIndexChanged, cbo关系18.SelectedIndexChanged, cbo关系19.SelectedIndexChanged, cbo关系20.SelectedIndexChanged, cbo关系21.SelectedIndexChanged, cbo关系22.SelectedIndexChanged, cbo关系23.SelectedIndexChanged, cbo关系24.SelectedIndexChanged

        ' Every selected row gets the value, and the list view cell for the chosen field is
        ' refreshed from the lookup array by the new index.
        If sender.Focused Then
            Dim index As Integer
            Dim item As ListViewItem
            With frmLvw.lvw
                For Each item In .SelectedItems
                    index = item.Name
                    With i势力(index)
                        If sender Is cbo总司令 Then
                            .总司令 = sender.Value
                            item.SubItems(2).Text = 海员(.总司令, 1)
                        ElseIf sender Is cbo风格 Then
                            .风格 = sender.Value
                            item.SubItems(3).Text = 风格(.风格)
                        ElseIf sender Is cbo总部 Then
                            .总部 = sender.Value
                            item.SubItems(4).Text = 港口(.总部)
                        ElseIf sender Is cbo头领势力 Then
                            .头领势力 = sender.Value
                            item.SubItems(6).Text = 势力(.头领势力)
                        ElseIf sender.Name.StartsWith("cbo关系") Then
                            Dim target As Integer = sender.Name.Substring(5)
                            .关系(target) = sender.Value
                            If index <> target Then i势力(target).关系(index) = sender.Value
                        End If
                    End With
                Next

                ' Only the columns whose cells changed above are resized; relation edits touch no
                ' list view cell.
                If sender Is cbo总司令 Then
                    .AutoResizeColumn(2)
                ElseIf sender Is cbo风格 Then
                    .AutoResizeColumn(3)
                ElseIf sender Is cbo总部 Then
                    .AutoResizeColumn(4)
                ElseIf sender Is cbo头领势力 Then
                    .AutoResizeColumn(6)
                End If
            End With
        End If
    End Sub

    Private Sub num_ValueChanged(ByVal sender As DK4MOD_Configurator.NumericUpDownEx, ByVal e As System.EventArgs) _
                                    Handles num金币.ValueChanged, num势力值0.ValueChanged, num势力值1.ValueChanged, num势力值2.ValueChanged, num势力值3.ValueChanged, _
                                    num势力值4.ValueChanged, num势力值5.ValueChanged, num势力值6.ValueChanged, _
                                    num友好0.ValueChanged, num友好1.ValueChanged, num友好2.ValueChanged, num友好3.ValueChanged, num友好4.ValueChanged, num友好5.ValueChanged, num友好6.ValueChanged, num友好7.ValueChanged, num友好8.ValueChanged, num友好9.ValueChanged, _
                                    num友好10.ValueChanged, num友好11.ValueChanged, num友好12.ValueChanged, num友好13.ValueChanged, num友好14.ValueChanged, num友好15.ValueChanged, num友好16.ValueChanged, num友好17.ValueChanged, _
                                    num友好18.ValueChanged, num友好19.ValueChanged, num友好20.ValueChanged, num友好21.ValueChanged, num友好22.ValueChanged, num友好23.ValueChanged, num友好24.ValueChanged

        If sender.Focused Then
            Dim index As Integer
            Dim item As ListViewItem
            Dim target As Integer
            With frmLvw.lvw
                For Each item In .SelectedItems
                    index = item.Name

                    With i势力(index)
                        If sender Is num金币 Then
                            .金币 = sender.Value
                            item.SubItems(5).Text = .金币
                        ElseIf sender.Name.StartsWith("num势力值") Then
                            ' The prefix "num势力值" has six characters, so "num势力值4" gives sea slot
                            ' 4, which is shown in column 7 + 4 = 11.
                            target = sender.Name.Substring(6)
                            .势力值(target) = sender.Value
                            item.SubItems(7 + target).Text = .势力值(target)
                            ' Column 14 holds the sum of all seven slots. CInt on the first term
                            ' makes the whole addition use Integer arithmetic.
                            item.SubItems(14).Text = CInt(.势力值(0)) + .势力值(1) + .势力值(2) + .势力值(3) + .势力值(4) + .势力值(5) + .势力值(6)
                        ElseIf sender.Name.StartsWith("num友好") Then
                            ' Friendliness is mirrored like relations: "num友好5" gives target 5,
                            ' and both records get the same value unless target equals index.
                            target = sender.Name.Substring(5)
                            .友好(target) = sender.Value
                            If index <> target Then i势力(target).友好(index) = sender.Value
                        End If
                    End With
                Next

                If sender Is num金币 Then
                    .AutoResizeColumn(5)
                ElseIf sender.Name.StartsWith("num势力值") Then
                    target = sender.Name.Substring(6)
                    ' Column 7 + target is the one written above, and 14 is the total column,
                    ' which also changed.
                    .AutoResizeColumn(7 + target, 14)
                End If
            End With
        End If
    End Sub

    Private Sub pic_MouseEnter(ByVal sender As PictureBoxEx, ByVal e As System.EventArgs) _
                                Handles pic势力12.MouseEnter, pic势力11.MouseEnter, pic势力10.MouseEnter, pic势力9.MouseEnter, pic势力8.MouseEnter, pic势力7.MouseEnter, pic势力6.MouseEnter, pic势力5.MouseEnter, _
                                pic势力4.MouseEnter, pic势力3.MouseEnter, pic势力2.MouseEnter, pic势力24.MouseEnter, pic势力23.MouseEnter, pic势力15.MouseEnter, pic势力14.MouseEnter, pic势力13.MouseEnter, _
                                pic势力1.MouseEnter, pic势力0.MouseEnter, pic势力16.MouseEnter, pic势力17.MouseEnter, pic势力18.MouseEnter, pic势力19.MouseEnter, pic势力20.MouseEnter, _
                                pic势力21.MouseEnter, pic势力22.MouseEnter
        ' No tooltip is shown while exe is Nothing.
        If exe Is Nothing Then Exit Sub

        If sender.Name.StartsWith("pic势力") Then
            ' The prefix "pic势力" has five characters, so "pic势力7" shows the name of 势力 7 just
            ' below the picture.
            Dim index As Integer = sender.Name.Substring(5)
            tip.Show(势力(index), sender, New Point(0, sender.Height))

        End If
    End Sub

    Private Sub pic_MouseLeave(ByVal sender As PictureBoxEx, ByVal e As System.EventArgs) _
                                Handles pic势力12.MouseLeave, pic势力11.MouseLeave, pic势力10.MouseLeave, pic势力9.MouseLeave, pic势力8.MouseLeave, pic势力7.MouseLeave, pic势力6.MouseLeave, pic势力5.MouseLeave, _
                                pic势力4.MouseLeave, pic势力3.MouseLeave, pic势力2.MouseLeave, pic势力24.MouseLeave, pic势力15.MouseLeave, pic势力14.MouseLeave, pic势力13.MouseLeave, _
                                pic势力1.MouseLeave, pic势力0.MouseLeave, pic势力16.MouseLeave, pic势力17.MouseLeave, pic势力18.MouseLeave, pic势力19.MouseLeave, pic势力20.MouseLeave, _
                                pic势力21.MouseLeave, pic势力22.MouseLeave, pic势力23.MouseLeave
        ' Hides the tooltip for whichever picture the pointer leaves, with no exe check, so hiding
        ' works even when nothing was shown.
        tip.Hide(sender)
    End Sub
End Class
