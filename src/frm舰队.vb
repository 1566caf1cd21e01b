' Edits the i舰队 records that are selected in frmLvw.lvw, using a form shown inside
' frmLvw.split.Panel2. GetInfo copies the one record at lvw.SelectedItem into the controls. Each
' change handler then writes the new value into every selected record, rewrites the matching
' list-view subitems and resizes those columns; column 14 is rebuilt from 根据地, 出海 and 坐标 whenever
' any of the three changes. InitializeControl has to run before InitializeImages and GetInfo,
' because it fills the lists whose positions they rely on; both initializers start background
' image loading and return at once. Handlers that test Focused skip changes raised while their
' control lacks focus, so values set from code at such times are not written back.
Partial Class frm舰队

    ''' <summary>
    ''' Set as soon as the lists are filled and image loading has started, so it does not mean the
    ''' images have arrived.
    ''' </summary>
    Friend ControlInitialized As Boolean
    Friend ImagesInitialized As Boolean

    ''' <summary>
    ''' Shared by the ship slots and the checkboxes; it is created in frm_Load, so the hover
    ''' handlers depend on Load having run.
    ''' </summary>
    Private tip As ToolTip

    Private Sub frm_Load(ByVal sender As Form, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A top-level form cannot be parented to another control, so TopLevel must be cleared
        ' before Parent is set to the panel.
        Me.TopLevel = False
        Me.Parent = frmLvw.split.Panel2
        Me.Dock = DockStyle.Fill

        tip = New ToolTip
    End Sub

    Public Sub InitializeControl()
        With cbo提督
            .Items.Clear()

            ' Each entry is "index-name", so an entry's position equals its index; the trailing
            ' "N/A" sits one past the last real index.
            For i As Integer = 0 To UBound(i海员)
                .AddItem(Nothing, i & "-" & 海员(i, 1))
            Next

            .AddItem(Nothing, "N/A")
        End With

        With cbo根据地.Items
            .Clear()

            For i As Integer = 0 To UBound(i港口)
                .Add(i & "-" & 港口(i))
            Next

            .Add("N/A")
        End With

        With cbo命令.Items
            .Clear()

            ' Entry 0 uses a fixed label instead of 命令(0), and the loop starts at 1 so that index
            ' 0 is not listed twice.
            .Add("0-追杀主角")
            For i As Integer = 1 To UBound(i命令名)
                .Add(i & "-" & 命令(i))
            Next

            .Add("N/A")
        End With

        With cbo目的.Items
            .Clear()

            For i As Integer = 0 To UBound(i港口)
                .Add(i & "-" & 港口(i))
            Next

            .Add("N/A")
        End With

        With cbo货物
            .Items.Clear()

            For i As Integer = 0 To UBound(i交易品)
                .AddItem(Nothing, i & "-" & 交易品(i))
            Next

            .AddItem(Nothing, "N/A") '-1

            ' Images are made on a thread-pool thread after this method returns and handed to the
            ' list on its own thread, so the list is usable by text first. Count - 2 skips the
            ' trailing "N/A" entry, which has no image.
            Dim async As New MethodInvoker(Sub()
                                               ' itm and thumb are declared inside the loop body,
                                               ' so each queued lambda keeps its own item and
                                               ' bitmap. Only the assignment and the repaint are
                                               ' handed over; the thumbnail itself is built off the
                                               ' UI thread.
                                               For i As Integer = 0 To .Items.Count - 2
                                                   Dim itm As ImageComboBox.ImageItem = .Item(i)
                                                   Dim thumb As Bitmap = getThumb(cBitmap.交易品(i), 32, False)
                                                   交给界面(cbo货物, Sub()
                                                                     itm.Image = thumb
                                                                     cbo货物.Invalidate()
                                                                 End Sub)
                                               Next
                                           End Sub)
            async.BeginInvoke(AddressOf myCallBack, Nothing)
        End With

        With ip
            .Items.Clear()

            Dim imgItem As ItemPicker.ImageItem
            For i As Integer = 0 To UBound(i内置舰船)
                ' Name keeps the ship index on the item; the "N/A" entry gets -1.
                imgItem = .Items.Add(New ItemPicker.ImageItem(i & "-" & 内置舰船(i), Nothing))
                imgItem.Name = i
            Next

            imgItem = .Items.Add(New ItemPicker.ImageItem("N/A", Nothing))
            imgItem.Name = -1

            Dim async As New MethodInvoker(Sub()
                                               For i As Integer = 0 To .Items.Count - 2
                                                   Dim picItem As ItemPicker.ImageItem = .Item(i)
                                                   ' The picture comes from the ship's hull through
                                                   ' 船体(i), not from the ship index directly. Only that
                                                   ' item's tile rectangle is invalidated, so the rest
                                                   ' of ip is not redrawn.
                                                   Dim pic As Bitmap = cBitmap.船(船体(i))
                                                   交给界面(ip, Sub()
                                                                    picItem.Image = pic
                                                                    ip.Invalidate(New Rectangle(picItem.Position, ip.TileSize))
                                                                End Sub)
                                               Next
                                           End Sub)
            async.BeginInvoke(AddressOf myCallBack, Nothing)
        End With

        ControlInitialized = True
    End Sub

    Public Sub InitializeImages()
        Dim async As New MethodInvoker(Sub()
                                           With cbo提督
                                               ' This relies on InitializeControl having filled
                                               ' cbo提督. If the list is empty, Count - 2 is -2 and
                                               ' the loop does nothing. Count - 2 again leaves out
                                               ' the "N/A" entry.
                                               For i As Integer = 0 To .Items.Count - 2
                                                   Dim imgItem As ImageComboBox.ImageItem = .Item(i)
                                                   Dim thumb As Bitmap = getThumb(cBitmap.头像(i), 48, True)
                                                   交给界面(cbo提督, Sub()
                                                                        imgItem.Image = thumb
                                                                        cbo提督.Invalidate()
                                                                    End Sub)
                                               Next
                                           End With
                                       End Sub)
        async.BeginInvoke(AddressOf myCallBack, Nothing)

        ' As with ControlInitialized, this is set before the portraits have been assigned.
        ImagesInitialized = True
    End Sub


    ''' <summary>
    ''' Reads only the single record at lvw.SelectedItem, even when several rows are selected. The
    ''' edit handlers, by contrast, write to all selected rows.
    ''' </summary>
    Public Sub GetInfo()
        Dim index As Integer = frmLvw.lvw.SelectedItem
        Dim 舰队 = i舰队(index)
        Dim pic As PictureBoxEx
        cbo提督.Value = 舰队.提督
        ' Slots 0 to 4 are found by name ("pic编队0" to "pic编队4"). Each slot shows the picture of
        ' its ship's hull, 船体(编队(i)).
        For i As Integer = 0 To 4
            pic = TryCast(Me.Controls("pic编队" & i), PictureBoxEx)
            pic.Image = cBitmap.船(船体(舰队.编队(i)))
        Next
        chk登场.Checked = Not 舰队.隐藏
        chk解散.Checked = 舰队.解散
        chk情报.Checked = 舰队.情报
        chk偶遇.Checked = 舰队.偶遇
        cbo根据地.Value = 舰队.根据地
        ' The port's exit coordinate is shown only for a valid port index. For example, with
        ' UBound(i港口) = 99, a value of 100 or -1 shows (-1, -1).
        Select Case 舰队.根据地
            Case 0 To UBound(i港口)
                coo根据地出海口.坐标 = i港口(舰队.根据地).出海口
            Case Else
                coo根据地出海口.坐标 = New Point(-1, -1)
        End Select
        chk出海.Checked = 舰队.出海
        coo坐标.坐标 = 舰队.坐标
        num疲劳.Value = 舰队.疲劳
        cbo命令.Value = 舰队.命令
        cbo目的.Value = 舰队.目的
        cbo货物.Value = 舰队.货物
    End Sub

    Private Sub cbo_SelectedIndexChanged(ByVal sender As ComboBoxEx, ByVal e As EventArgs) Handles cbo提督.SelectedIndexChanged, cbo根据地.SelectedIndexChanged, cbo命令.SelectedIndexChanged, cbo目的.SelectedIndexChanged, cbo货物.SelectedIndexChanged
        ' Skipping changes made while the combo lacks focus keeps GetInfo's assignments from being
        ' copied into every selected record.
        If sender.Focused Then
            If sender Is cbo根据地 Then
                Select Case sender.Value
                    Case 0 To UBound(i港口)
                        coo根据地出海口.坐标 = i港口(sender.Value).出海口
                    Case Else
                        coo根据地出海口.坐标 = New Point(-1, -1)
                End Select
            End If
            Dim index As Integer
            ' item.Name holds the record's index in i舰队. Each selected row is updated, so a single
            ' change can edit several records at once.
            For Each item As ListViewItem In frmLvw.lvw.SelectedItems
                index = item.Name
                With i舰队(index)
                    If sender Is cbo提督 Then
                        .提督 = sender.Value
                        item.SubItems(1).Text = 海员(.提督, 1)
                        ' The faction column is found from the new admiral through 所属势力, so
                        ' columns 1 and 2 change together.
                        item.SubItems(2).Text = 势力(所属势力(.提督))
                    ElseIf sender Is cbo根据地 Then
                        .根据地 = sender.Value
                        item.SubItems(12).Text = 港口(.根据地)
                        ' Column 14 depends on 根据地, 出海 and 坐标, so it is recomputed whenever any of
                        ' them changes.
                        item.SubItems(14).Text = 经纬度(舰队坐标(.根据地, .出海, .坐标))
                    ElseIf sender Is cbo命令 Then
                        .命令 = sender.Value
                        ' Both the 命令 and 目的 changes rebuild column 16 from the pair, so that text
                        ' stays consistent whichever of the two is edited.
                        item.SubItems(16).Text = 命令(.命令, .目的)
                    ElseIf sender Is cbo目的 Then
                        .目的 = sender.Value
                        item.SubItems(16).Text = 命令(.命令, .目的)
                    ElseIf sender Is cbo货物 Then
                        .货物 = sender.Value
                        item.SubItems(17).Text = 交易品(.货物)
                    End If
                End With
            Next
            With frmLvw.lvw
                If sender Is cbo提督 Then
                    .AutoResizeColumn(1, 2)
                ElseIf sender Is cbo根据地 Then
                    .AutoResizeColumn(12, 14)
                ElseIf sender Is cbo命令 Then
                    .AutoResizeColumn(16)
                ElseIf sender Is cbo目的 Then
                    .AutoResizeColumn(16)
                ElseIf sender Is cbo货物 Then
                    .AutoResizeColumn(17)
                End If
            End With
        End If
    End Sub

    Private Sub pic_MouseEnter(ByVal sender As PictureBoxEx, ByVal e As EventArgs) Handles pic编队0.MouseEnter, pic编队1.MouseEnter, pic编队2.MouseEnter, pic编队3.MouseEnter, pic编队4.MouseEnter
        If exe Is Nothing Then Exit Sub
        If sender.Name.StartsWith("pic编队") Then
            ' "pic编队" is five characters long, so Substring(5) is the slot digit; for example,
            ' "pic编队3" gives i = 3.
            Dim i As Integer = CInt(sender.Name.Substring(5))
            Dim index As Integer = frmLvw.lvw.SelectedItem
            If index <> -1 Then
                With i舰队(index)
                    Dim text As String
                    ' A ship index outside the 内置舰船 range shows "N/A". The hull line is added only
                    ' when 船体 maps the ship to a valid 标准船体 index.
                    Select Case .编队(i)
                        Case 0 To UBound(i内置舰船)
                            text = 内置舰船(.编队(i))
                            Select Case 船体(.编队(i))
                                Case 0 To UBound(i标准船体)
                                    text = text & vbCrLf & 标准船体(船体(.编队(i))) & "型"
                            End Select
                        Case Else
                            text = "N/A"
                    End Select
                    tip.Show(text, sender, New Point(0, sender.Height))
                End With
            End If
        End If
    End Sub

    Private Sub pic_MouseLeave(ByVal sender As PictureBoxEx, ByVal e As EventArgs) Handles pic编队0.MouseLeave, pic编队1.MouseLeave, pic编队2.MouseLeave, pic编队3.MouseLeave, pic编队4.MouseLeave
        tip.Hide(sender)
    End Sub

    Private Sub pic_DragEnter(ByVal sender As PictureBoxEx, ByVal e As System.Windows.Forms.DragEventArgs) Handles pic编队0.DragEnter, pic编队1.DragEnter, pic编队2.DragEnter, pic编队3.DragEnter, pic编队4.DragEnter
        Dim i As Integer = CInt(sender.Name.Substring(5))
        If sender.Name.StartsWith("pic编队") Then
            e.Effect = DragDropEffects.All
        End If
    End Sub

    Private Sub pic_DragDrop(ByVal sender As PictureBoxEx, ByVal e As System.Windows.Forms.DragEventArgs) Handles pic编队0.DragDrop, pic编队1.DragDrop, pic编队2.DragDrop, pic编队3.DragDrop, pic编队4.DragDrop
        Dim i As Integer = CInt(sender.Name.Substring(5))
        If sender.Name.StartsWith("pic编队") Then
            ' The dropped value is ip.SelectedItem, used as a ship index; the slot shows the
            ' picture of that ship's hull.
            sender.Image = cBitmap.船(船体(ip.SelectedItem))
        End If
        Dim index As Integer
        For Each item As ListViewItem In frmLvw.lvw.SelectedItems
            index = item.Name
            With i舰队(index)
                If sender.Name.StartsWith("pic编队") Then
                    .编队(i) = ip.SelectedItem
                    ' Slot i maps to list column 7 + i; for example, slot 3 maps to column 10.
                    item.SubItems(7 + i).Text = 内置舰船(.编队(i))
                End If
            End With
        Next
        With frmLvw.lvw
            If sender.Name.StartsWith("pic编队") Then
                .AutoResizeColumn(7 + i)
            End If
        End With
    End Sub

    Private Sub pic_DoubleClick(ByVal sender As PictureBoxEx, ByVal e As EventArgs) Handles pic编队0.DoubleClick, pic编队1.DoubleClick, pic编队2.DoubleClick, pic编队3.DoubleClick, pic编队4.DoubleClick
        Dim i As Integer = CInt(sender.Name.Substring(5))
        If sender.Name.StartsWith("pic编队") Then
            ' A double-click empties the slot. The tooltip shows "N/A" right away, because the
            ' slot now holds no ship.
            sender.Image = Nothing
            Dim text As String = "N/A"
            tip.Show(text, sender, New Point(0, sender.Height))
        End If
        Dim index As Integer
        For Each item As ListViewItem In frmLvw.lvw.SelectedItems
            index = item.Name
            With i舰队(index)
                If sender.Name.StartsWith("pic编队") Then
                    ' -1 marks an empty slot. The column text is whatever 内置舰船 returns for -1.
                    .编队(i) = -1
                    item.SubItems(7 + i).Text = 内置舰船(.编队(i))
                End If
            End With
        Next
        With frmLvw.lvw
            If sender.Name.StartsWith("pic编队") Then
                .AutoResizeColumn(7 + i)
            End If
        End With
    End Sub

    Private Sub chk_CheckedChanged(ByVal sender As CheckBox, ByVal e As EventArgs) Handles chk登场.CheckedChanged, chk解散.CheckedChanged, chk情报.CheckedChanged, chk偶遇.CheckedChanged, chk出海.CheckedChanged
        If sender.Focused Then
            Dim index As Integer
            For Each item As ListViewItem In frmLvw.lvw.SelectedItems
                index = item.Name
                With i舰队(index)
                    If sender Is chk登场 Then
                        ' The checkbox shows the inverse of 隐藏, so checked means 隐藏 = False;
                        ' column 3 shows the same inverted value.
                        .隐藏 = Not sender.Checked
                        item.SubItems(3).Text = Bool(Not .隐藏, False, False)
                    ElseIf sender Is chk解散 Then
                        .解散 = sender.Checked
                        item.SubItems(4).Text = Bool(.解散, False, False)
                    ElseIf sender Is chk情报 Then
                        .情报 = sender.Checked
                        item.SubItems(5).Text = Bool(.情报, False, False)
                    ElseIf sender Is chk偶遇 Then
                        .偶遇 = sender.Checked
                        item.SubItems(6).Text = Bool(.偶遇, False, False)
                    ElseIf sender Is chk出海 Then
                        .出海 = sender.Checked
                        item.SubItems(13).Text = Bool(.出海, False, False)
                        ' Toggling 出海 changes which position 舰队坐标 reports, so column 14 is
                        ' refreshed and resized along with column 13.
                        item.SubItems(14).Text = 经纬度(舰队坐标(.根据地, .出海, .坐标))
                    End If
                End With
            Next
            With frmLvw.lvw
                If sender Is chk登场 Then
                    .AutoResizeColumn(3)
                ElseIf sender Is chk解散 Then
                    .AutoResizeColumn(4)
                ElseIf sender Is chk情报 Then
                    .AutoResizeColumn(5)
                ElseIf sender Is chk偶遇 Then
                    .AutoResizeColumn(6)
                ElseIf sender Is chk出海 Then
                    .AutoResizeColumn(13, 14)
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' This handler has no Focused test, so every CoordinateChanged event coo坐标 raises writes 坐标
    ''' into all selected records.
    ''' </summary>
    Private Sub coo_CoordinateChanged(ByVal sender As Coordinater, ByVal e As EventArgs) Handles coo坐标.CoordinateChanged
        Dim index As Integer
        For Each item As ListViewItem In frmLvw.lvw.SelectedItems
            index = item.Name
            With i舰队(index)
                If sender Is coo坐标 Then
                    .坐标 = sender.坐标
                    item.SubItems(14).Text = 经纬度(舰队坐标(.根据地, .出海, .坐标))
                End If
            End With
        Next
        With frmLvw.lvw
            If sender Is coo坐标 Then
                .AutoResizeColumn(14)
            End If
        End With
    End Sub

    Private Sub num_ValueChanged(ByVal sender As NumericUpDownEx, ByVal e As EventArgs) Handles num疲劳.ValueChanged
        If sender.Focused Then
            Dim index As Integer
            For Each item As ListViewItem In frmLvw.lvw.SelectedItems
                index = item.Name
                With i舰队(index)
                    If sender Is num疲劳 Then
                        ' CByte throws OverflowException for values outside 0 to 255, so the
                        ' control's range has to stay within that span.
                        .疲劳 = CByte(sender.Value)
                        item.SubItems(15).Text = .疲劳
                    End If
                End With
            Next
            With frmLvw.lvw
                If sender Is num疲劳 Then
                    .AutoResizeColumn(15)
                End If
            End With
        End If
    End Sub

    Private Sub ctrl_MouseEnter(ByVal sender As Control, ByVal e As EventArgs) Handles chk情报.MouseEnter, chk偶遇.MouseEnter, chk出海.MouseEnter
        ' Only the three checkboxes wired to this handler get tips. A sender not matched here
        ' would show an empty tip.
        Dim text As String = ""
        If sender Is chk情报 Then
            text = "长时间可查看情报。"
        ElseIf sender Is chk偶遇 Then
            text = "短期内可查看情报。"
        ElseIf sender Is chk出海 Then
            text = "如未出海，则实际坐标为根据地的出海口坐标。"
        End If
        tip.Show(text, sender, New Point(0, sender.Height))
    End Sub

    Private Sub ctrl_MouseLeave(ByVal sender As Control, ByVal e As EventArgs) Handles chk情报.MouseLeave, chk偶遇.MouseLeave, chk出海.MouseLeave
        ' Hides the tip for this control only. It pairs with the Show call in ctrl_MouseEnter.
        tip.Hide(sender)
    End Sub

End Class
