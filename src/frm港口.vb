' Edits the port records in m港口.i港口 through a form that sits inside the right panel of frmLvw's
' splitter. InitializeControl fills the combo boxes and pickers with index-prefixed names and a
' trailing N/A entry, then loads thumbnails in the background. InitializeImages adds faction
' thumbnails to the ip势力 items that InitializeControl created, so it has to run after it. GetInfo
' copies the record of the list's selected row into the controls. The change handlers write user
' edits back to every selected row, refresh that row's list column and resize it. Control names
' end in a slot number, which the handlers parse to choose the array element and the list column.
Partial Class frm港口

    ''' <summary>
    ''' Shared tooltip, created in Load. MouseEnter and DoubleClick show it under a picture box, and
    ''' MouseLeave hides it.
    ''' </summary>
    Private tip As ToolTip

    Private Sub frm_Load(ByVal sender As Form, ByVal e As System.EventArgs) Handles MyBase.Load
        '设定容器
        Me.TopLevel = False
        Me.Parent = frmLvw.split.Panel2
        Me.Dock = DockStyle.Fill
        '初始化ToolTip
        tip = New ToolTip()
    End Sub


    '用于初始化设定控件的状态
    ''' <summary>初始化设定控件的状态(第1页)</summary>
    Friend ControlInitialized As Boolean
    ''' <summary>
    ''' Fills every list-type control from the data modules. It then starts two background thumbnail
    ''' loads and sets ControlInitialized at the end, before those loads finish. Calling it again
    ''' clears and rebuilds each list.
    ''' </summary>
    Public Sub InitializeControl()
        Dim i As Integer
        '设定控件Items
        With Me.cbo类型.Items
            .Clear()
            ' The loop bound comes from s类型, but the item text comes from 港口类型(i). The position in
            ' the combo is therefore the type value that cbo_SelectedIndexChanged writes back.
            For i = 0 To UBound(m港口.s类型)
                .Add(m港口.港口类型(i))
            Next
        End With
        With Me.cbo文化圈.Items
            .Clear()
            For i = 0 To UBound(m港口.i文化圈)
                ' Items read like "3-name". The number before the dash is the index, so the text
                ' still identifies the entry when the list is partial.
                .Add(i & "-" & m港口.文化圈(i))
            Next
        End With
        '初始化发现物
        With Me.cbo发现物
            .Items.Clear()
            ' In custom-name mode, entries whose 发现物index is -1 are skipped, and the prefix is
            ' 发现物编号(i) rather than i. Item position and discovery number can then differ, which is
            ' why the thumbnail loader reads the number from the item text.
            If myModule.i扩展.自定义发现物名 Then
                For i = 0 To UBound(m发现物.i发现物_自定义)
                    If m发现物.发现物index(i) <> -1 Then
                        .AddItem(Nothing, m发现物.发现物编号(i) & "-" & m发现物.发现物(i))
                    End If
                Next
            Else
                For i = 0 To UBound(m发现物.i发现物名)
                    .AddItem(Nothing, i & "-" & m发现物.发现物(i))
                Next
            End If
            ' N/A is always the last item. The thumbnail loop below stops at Count - 2 so it never
            ' looks up a picture for it.
            .AddItem(Nothing, "N/A")
            ' Runs on a thread-pool thread through the delegate's BeginInvoke, so building the
            ' combo does not wait for the pictures. Each 48-pixel thumbnail is built off the UI
            ' thread. 交给界面 then receives cbo发现物 and a lambda that assigns the image and repaints.
            Dim p发现物asyncLoad As New MethodInvoker(
            Sub()
                Dim x As Integer
                For x = 0 To .Items.Count - 2
                    Dim image As ImageComboBox.ImageItem = .Item(x)
                    ' GetInt gets the item text, such as "12-name", whose leading number picks the
                    ' picture from cBitmap.发现物.
                    Dim thumb As Bitmap = getThumb(cBitmap.发现物(GetInt(image.Text)), 48, True)
                    交给界面(cbo发现物, Sub()
                                         image.Image = thumb
                                         cbo发现物.Invalidate()
                                     End Sub)
                Next
            End Sub)
            ' myCallBack is the completion callback. Nothing is passed as state.
            p发现物asyncLoad.BeginInvoke(AddressOf myCallBack, Nothing)
        End With
        '初始化建筑
        For i = 0 To 11
            Dim chk As CheckBox = Me.tab0.Controls("chk建筑" & i)
            ' Slot 5 gets a fixed label instead of 建筑(5). The other eleven boxes take their names
            ' from m港口.建筑.
            If i = 5 Then
                chk.Text = "公会"
            Else
                chk.Text = m港口.建筑(i)
            End If
        Next
        '建筑发展度系数
        With myModule.i扩展
            ' Development and armament share one upper limit, and the two investment spinners
            ' share another. Both come from the i扩展 settings.
            Me.num发展度.Maximum = .发展上限
            Me.num武装度.Maximum = .发展上限
            Me.num商业投资.Maximum = .投资上限
            Me.num军事投资.Maximum = .投资上限
        End With
        '势力选择器
        With Me.ip势力
            .Items.Clear()
            For i = 0 To UBound(m势力.i势力)
                Dim item As ItemPicker.ImageItem = .Items.Add(New ItemPicker.ImageItem(i & "-" & m势力.势力(i), Nothing))
                ' Name holds the faction index. The N/A entry below gets -1, the same value
                ' DoubleClick writes into a cleared contract slot.
                item.Name = i
            Next
            With .Items.Add(New ItemPicker.ImageItem("N/A", Nothing))
                .Name = -1
            End With
        End With
        '初始化状况
        With Me.cbo状况.Items
            .Clear()
            For i = 0 To UBound(m港口.i状况名)
                .Add(i & "-" & m港口.状况(i))
            Next
        End With
        '初始化交易品
        With Me.ip交易品
            .Items.Clear()
            For i = 0 To UBound(m交易品.i交易品)
                Dim item As ItemPicker.ImageItem = .Items.Add(New ItemPicker.ImageItem(i & "-" & m交易品.交易品(i), Nothing))
                item.Name = i
            Next
            With .Items.Add(New ItemPicker.ImageItem("N/A", Nothing))
                .Name = -1
            End With
            '交易品thumb
            Dim p交易品asyncLoad As New MethodInvoker(
            Sub()
                Dim x As Integer
                ' Same pattern as the discovery loader, with 32-pixel thumbnails. Only the tile of
                ' the updated item is invalidated, at its Position with the picker's TileSize, so
                ' the rest of the picker is not redrawn.
                For x = 0 To .Items.Count - 2
                    Dim image As ItemPicker.ImageItem = .Item(x)
                    Dim thumb As Bitmap = getThumb(cBitmap.交易品(GetInt(image.Text)), 32, False)
                    交给界面(ip交易品, Sub()
                                         image.Image = thumb
                                         ip交易品.Invalidate(New Rectangle(image.Position, ip交易品.TileSize))
                                     End Sub)
                Next
            End Sub)
            p交易品asyncLoad.BeginInvoke(AddressOf myCallBack, Nothing)
        End With
        ' Other code can test this flag to know the item lists exist.
        ControlInitialized = True
    End Sub

    '初始化势力设定控件
    ''' <summary>初始化设定控件的状态(第2页)</summary>
    Friend ImagesInitialized As Boolean
    ''' <summary>
    ''' Loads commander portraits into the faction picker in the background. If ip势力 has not been
    ''' filled yet, Count - 2 is negative and the loop does nothing.
    ''' </summary>
    Public Sub InitializeImages()
        Dim p势力asyncLoad As New MethodInvoker(
        Sub()
            Dim x As Integer
            With Me.ip势力
                For x = 0 To .Items.Count - 2
                    Dim image As ItemPicker.ImageItem = .Item(x)
                    ' The faction number comes from the item text. 总司令 maps it to a commander,
                    ' whose portrait 头像 supplies the picture.
                    Dim thumb As Bitmap = getThumb(cBitmap.头像(m势力.总司令(GetInt(image.Text))), 32, True)
                    交给界面(ip势力, Sub()
                                        image.Image = thumb
                                        ip势力.Invalidate(New Rectangle(image.Position, ip势力.TileSize))
                                    End Sub)
                Next
            End With
        End Sub)
        p势力asyncLoad.BeginInvoke(AddressOf myCallBack, Nothing)
        ' Set as soon as the load is queued, not when the pictures arrive.
        ImagesInitialized = True
    End Sub


    '取得并设定列表所选项目的信息
    Sub GetInfo()
        Dim i As Integer
        ' Only the record at frmLvw.lvw.SelectedItem is shown, while the handlers write to every
        ' selected row.
        Dim index As Integer = frmLvw.lvw.SelectedItem
        With m港口.i港口(index)
            '第1页
            Me.txt.Text = m港口.港口(index)
            ' Assigning these values raises the change events, but the handlers ignore them
            ' because the controls are not focused while GetInfo runs.
            Me.cbo类型.Value = .类型
            Me.cbo文化圈.Value = .文化圈
            Me.coo坐标.坐标 = .坐标
            Me.coo出海口.坐标 = .出海口
            Me.cbo发现物.Value = .发现物
            For i = 0 To 11
                Dim chk As CheckBox = Me.tab0.Controls("chk建筑" & i)
                chk.Checked = .建筑(i)
            Next
            Me.num发展度.Value = .发展度
            Me.num武装度.Value = .武装度
            Me.num商业投资.Value = .商业投资
            Me.num军事投资.Value = .军事投资
            For i = 0 To 2
                Dim pic As PictureBoxEx = Me.tab0.Controls("pic签约" & i)
                Dim x As Integer = .势力(i)
                ' Only a faction index within the bounds of m势力.i势力 gets a portrait. The -1 that
                ' means "no faction", or any other out-of-range value, leaves the picture empty.
                If x >= 0 AndAlso x <= UBound(m势力.i势力) Then
                    pic.Image = getThumb(cBitmap.头像(m势力.总司令(.势力(i))), 32, False)
                Else
                    pic.Image = Nothing
                End If
                Dim num As NumericUpDownEx = Me.tab0.Controls("num签约" & i)
                num.Value = .占有率(i)
            Next
            '第2页
            For i = 0 To 4
                Dim pic As PictureBoxEx = Me.tab1.Controls("pic特产" & i)
                pic.Image = cBitmap.交易品(.特产(i))

                Dim chk As CheckBox = Me.tab1.Controls("chk隐藏" & i)
                ' 隐藏 is stored as a byte, and any nonzero value counts as checked.
                chk.Checked = (.隐藏(i) <> 0)

                Dim num As NumericUpDownEx = Me.tab1.Controls("num发展度要求" & i)
                num.Value = .发展度要求(i)
                num = Me.tab1.Controls("num基础价格" & i)
                num.Value = .基础价格(i)

                num = Me.tab1.Controls("num丰度" & i)
                num.Value = .丰度(i)
            Next
            Me.chk开放.Checked = .开放
            Me.chk发现.Checked = .发现
            Me.chk怒气.Checked = .怒气
            For i = 0 To 1
                Dim pic As PictureBoxEx = Me.tab1.Controls("pic流行" & i)
                pic.Image = cBitmap.交易品(.流行(i))
            Next
            Me.cbo状况.Value = .状况
        End With
    End Sub

    '第一页的控件事件处理
    Private Sub txt_TextChanged(ByVal sender As TextBox, ByVal e As EventArgs) Handles txt.TextChanged
        ' Writes back only when the user is typing in the box. Programmatic changes from GetInfo
        ' arrive while it is unfocused and are skipped.
        If sender.Focused Then
            For Each i As ListViewItem In frmLvw.lvw.SelectedItems
                ' The list item's Name holds the record index as a string, which is converted
                ' implicitly to Integer.
                Dim index As Integer = i.Name
                If sender Is Me.txt Then
                    m港口.港口(index) = sender.Text
                    i.SubItems(1).Text = m港口.港口(index)
                    '更新关联控件
                    If frm舰队.ControlInitialized Then
                        frm舰队.cbo根据地.Items.Item(index) = index & "-" & m港口.港口(index)
                    End If
                    If frm宝物.ControlInitialized Then
                        frm宝物.cbo卖场.Items.Item(index) = index & "-" & m港口.港口(index)
                    End If
                    If frm势力.ControlInitialized Then
                        frm势力.cbo总部.Items.Item(index) = index & "-" & m港口.港口(index)
                    End If

                    frm航线图.cbo.Items.Item(index) = index & "-" & m港口.港口(index)

                End If
            Next
            With frmLvw.lvw
                If sender Is Me.txt Then
                    .AutoResizeColumn(1)
                End If
            End With
        End If
    End Sub
    ''' <summary>
    ''' Shared by the four combos. The sender is compared by reference to choose the field and list
    ''' column, and the Focused guard keeps GetInfo's assignments from writing back.
    ''' </summary>
    Private Sub cbo_SelectedIndexChanged(ByVal sender As ComboBoxEx, ByVal e As EventArgs) Handles cbo类型.SelectedIndexChanged, cbo文化圈.SelectedIndexChanged, cbo发现物.SelectedIndexChanged, cbo状况.SelectedIndexChanged
        If sender.Focused Then
            For Each i As ListViewItem In frmLvw.lvw.SelectedItems
                Dim index As Integer = i.Name
                With m港口.i港口(index)
                    If sender Is Me.cbo类型 Then
                        .类型 = CByte(sender.Value)
                        i.SubItems(2).Text = m港口.港口类型(.类型)
                    ElseIf sender Is Me.cbo文化圈 Then
                        .文化圈 = CByte(sender.Value)
                        ' A culture-region change updates two columns, the sea area and the region
                        ' name, which is why both 3 and 4 are resized.
                        i.SubItems(3).Text = m港口.所在海域(.文化圈)
                        i.SubItems(4).Text = m港口.文化圈(.文化圈)
                    ElseIf sender Is Me.cbo发现物 Then
                        .发现物 = sender.Value
                        i.SubItems(6).Text = m发现物.发现物(.发现物)
                    ElseIf sender Is Me.cbo状况 Then
                        .状况 = CByte(sender.Value)
                        i.SubItems(31).Text = m港口.状况(.状况)
                    End If
                End With
            Next
            With frmLvw.lvw
                If sender Is Me.cbo类型 Then
                    .AutoResizeColumn(2)
                ElseIf sender Is Me.cbo文化圈 Then
                    .AutoResizeColumn(3, 4)
                ElseIf sender Is Me.cbo发现物 Then
                    .AutoResizeColumn(6)
                ElseIf sender Is Me.cbo状况 Then
                    .AutoResizeColumn(31)
                End If
            End With
        End If
    End Sub
    ''' <summary>
    ''' This handler needs no Focused check: the event comes only from the user's Enter or
    ''' double-click in the box, not from GetInfo setting 坐标, and it writes every selected item.
    ''' </summary>
    Private Sub coo_CoordinateChanged(ByVal sender As Coordinater, ByVal e As EventArgs) Handles coo坐标.CoordinateChanged, coo出海口.CoordinateChanged
        ' Updates every selected row with the box's coordinate. 出海口 has no list column, so only a
        ' 坐标 change refreshes and resizes column 5.
        For Each i As ListViewItem In frmLvw.lvw.SelectedItems
            Dim index As Integer = i.Name
            With m港口.i港口(index)
                If sender Is Me.coo坐标 Then
                    .坐标 = sender.坐标
                    i.SubItems(5).Text = m海域.经纬度(.坐标)
                ElseIf sender Is Me.coo出海口 Then
                    .出海口 = sender.坐标
                End If
            End With
        Next
        With frmLvw.lvw
            If sender Is Me.coo坐标 Then
                .AutoResizeColumn(5)
            End If
        End With
    End Sub
    Private Sub chk_CheckedChanged(ByVal sender As CheckBox, ByVal e As EventArgs) Handles chk开放.CheckedChanged, chk发现.CheckedChanged, chk怒气.CheckedChanged, chk建筑6.CheckedChanged, chk建筑7.CheckedChanged, chk建筑4.CheckedChanged, chk建筑1.CheckedChanged, chk建筑5.CheckedChanged, chk建筑8.CheckedChanged, chk建筑0.CheckedChanged, chk建筑2.CheckedChanged, chk建筑3.CheckedChanged, chk建筑11.CheckedChanged, chk建筑10.CheckedChanged, chk建筑9.CheckedChanged, chk隐藏4.CheckedChanged, chk隐藏3.CheckedChanged, chk隐藏2.CheckedChanged, chk隐藏1.CheckedChanged, chk隐藏0.CheckedChanged
        Dim i As Integer '特产index
        Dim x As Integer '建筑index
        If sender.Focused Then
            For Each listItem As ListViewItem In frmLvw.lvw.SelectedItems
                Dim index As Integer = listItem.Name
                With m港口.i港口(index)
                    If sender.Name.StartsWith("chk建筑") Then
                        ' "chk建筑" is five characters, so Substring(5) of "chk建筑11" gives "11" and
                        ' x = 11.
                        x = CInt(sender.Name.Substring(5))
                        .建筑(x) = sender.Checked
                        Select Case x
                            ' Buildings 6 and 7 share column 7 and show as set when either is
                            ' checked. Buildings 9, 10 and 11 likewise share column 15.
                            Case 6, 7
                                listItem.SubItems(7).Text = Bool(.建筑(6) Or .建筑(7), False, False)
                            Case 4
                                listItem.SubItems(8).Text = Bool(.建筑(4), False, False)
                            Case 1
                                listItem.SubItems(9).Text = Bool(.建筑(1), False, False)
                            Case 5
                                listItem.SubItems(10).Text = Bool(.建筑(5), False, False)
                            Case 8
                                listItem.SubItems(11).Text = Bool(.建筑(8), False, False)
                            Case 0
                                listItem.SubItems(12).Text = Bool(.建筑(0), False, False)
                            Case 2
                                listItem.SubItems(13).Text = Bool(.建筑(2), False, False)
                            Case 3
                                listItem.SubItems(14).Text = Bool(.建筑(3), False, False)
                            Case 9, 10, 11
                                listItem.SubItems(15).Text = Bool(.建筑(9) Or .建筑(10) Or .建筑(11), False, False)
                        End Select
                    ElseIf sender.Name.StartsWith("chk隐藏") Then
                        i = CInt(sender.Name.Substring(5))
                        ' CByte(True) is 255 and CByte(False) is 0. Readers test the value against
                        ' zero rather than against 1.
                        .隐藏(i) = CByte(sender.Checked)
                        ' The specialty column text is built from the goods item, its development
                        ' requirement, the port's development and the hidden flag. It is
                        ' recomputed from all four whenever any of them changes here.
                        listItem.SubItems(21 + i).Text = m交易品.特产(.特产(i), .发展度要求(i), .发展度, (.隐藏(i) <> 0))
                    ElseIf sender Is Me.chk开放 Then
                        .开放 = sender.Checked
                        listItem.SubItems(26).Text = Bool(.开放, False, False)
                    ElseIf sender Is Me.chk发现 Then
                        .发现 = sender.Checked
                        listItem.SubItems(27).Text = Bool(.发现, False, False)
                    ElseIf sender Is Me.chk怒气 Then
                        .怒气 = sender.Checked
                        listItem.SubItems(28).Text = Bool(.怒气, False, False)
                    End If
                End With
            Next
            With frmLvw.lvw
                If sender.Name.StartsWith("chk建筑") Then
                    ' The column choice repeats the mapping above: two shared columns and one
                    ' column for each remaining building.
                    Select Case CInt(sender.Name.Substring(5))
                        Case 6, 7
                            .AutoResizeColumn(7)
                        Case 4
                            .AutoResizeColumn(8)
                        Case 1
                            .AutoResizeColumn(9)
                        Case 5
                            .AutoResizeColumn(10)
                        Case 8
                            .AutoResizeColumn(11)
                        Case 0
                            .AutoResizeColumn(12)
                        Case 2
                            .AutoResizeColumn(13)
                        Case 3
                            .AutoResizeColumn(14)
                        Case 9, 10, 11
                            .AutoResizeColumn(15)
                    End Select
                ElseIf sender.Name.StartsWith("chk隐藏") Then
                    Dim index As Integer = CInt(sender.Name.Substring(5))
                    .AutoResizeColumn(21 + index)
                ElseIf sender Is Me.chk开放 Then
                    .AutoResizeColumn(26)
                ElseIf sender Is Me.chk发现 Then
                    .AutoResizeColumn(27)
                ElseIf sender Is Me.chk怒气 Then
                    .AutoResizeColumn(28)
                End If
            End With
        End If
    End Sub
    ''' <summary>
    ''' List columns touched here: 16 development, 17 armament, 18-20 contract shares, 21-25
    ''' specialties. Investment, base price and abundance have no list column, so they are only
    ''' stored and never resized.
    ''' </summary>
    Private Sub num_ValueChanged(ByVal sender As NumericUpDownEx, ByVal e As EventArgs) Handles num发展度.ValueChanged, num武装度.ValueChanged, num商业投资.ValueChanged, num军事投资.ValueChanged, num签约0.ValueChanged, num签约1.ValueChanged, num签约2.ValueChanged, num发展度要求0.ValueChanged, num发展度要求1.ValueChanged, num发展度要求2.ValueChanged, num发展度要求3.ValueChanged, num发展度要求4.ValueChanged, num基础价格0.ValueChanged, num基础价格1.ValueChanged, num基础价格2.ValueChanged, num基础价格3.ValueChanged, num基础价格4.ValueChanged, num丰度0.ValueChanged, num丰度1.ValueChanged, num丰度2.ValueChanged, num丰度3.ValueChanged, num丰度4.ValueChanged
        Dim i As Integer
        Dim x As Integer
        Dim y As Integer
        If sender.Focused Then
            For Each listItem As ListViewItem In frmLvw.lvw.SelectedItems
                Dim index As Integer = listItem.Name
                With m港口.i港口(index)
                    If sender Is Me.num发展度 Then
                        .发展度 = CUShort(sender.Value) : listItem.SubItems(16).Text = .发展度
                    ElseIf sender Is Me.num武装度 Then
                        .武装度 = CUShort(sender.Value) : listItem.SubItems(17).Text = .武装度
                    ElseIf sender Is Me.num商业投资 Then
                        .商业投资 = CInt(sender.Value)
                    ElseIf sender Is Me.num军事投资 Then
                        .军事投资 = CInt(sender.Value)
                    ElseIf sender.Name.StartsWith("num签约") Then
                        ' "num签约2" gives 2, which writes 占有率(2) and refreshes column 20. That text
                        ' combines the slot's faction and its share.
                        i = CInt(sender.Name.Substring(5))
                        .占有率(i) = CByte(sender.Value)
                        listItem.SubItems(18 + i).Text = m港口.占有率(.势力(i), .占有率(i))
                    ElseIf sender.Name.StartsWith("num发展度要求") Then
                        ' "num发展度要求" is eight characters, so "num发展度要求3" gives 3, which sets
                        ' 发展度要求(3) and refreshes column 24.
                        x = CInt(sender.Name.Substring(8))
                        .发展度要求(x) = CUShort(sender.Value)
                        listItem.SubItems(21 + x).Text = m交易品.特产(.特产(x), .发展度要求(x), .发展度, (.隐藏(x) <> 0))
                    ElseIf sender.Name.StartsWith("num基础价格") Then
                        ' "num基础价格" is seven characters, and "num丰度" below is five, so each
                        ' Substring leaves only the slot digit.
                        y = CInt(sender.Name.Substring(7))
                        .基础价格(y) = CUShort(sender.Value)
                    ElseIf sender.Name.StartsWith("num丰度") Then
                        Dim index丰度 As Integer = CInt(sender.Name.Substring(5))
                        .丰度(index丰度) = CByte(sender.Value)
                    End If
                End With
            Next
            With frmLvw.lvw
                If sender Is Me.num发展度 Then
                    .AutoResizeColumn(16)
                ElseIf sender Is Me.num武装度 Then
                    .AutoResizeColumn(17)
                ElseIf sender.Name.StartsWith("num签约") Then
                    Dim index As Integer = CInt(sender.Name.Substring(5))
                    .AutoResizeColumn(18 + index)
                ElseIf sender.Name.StartsWith("num发展度要求") Then
                    Dim index As Integer = CInt(sender.Name.Substring(8))
                    .AutoResizeColumn(21 + index)
                End If
            End With
        End If
    End Sub


    '第一页的拖放处理事件
    Private Sub pic_MouseEnter(ByVal sender As PictureBoxEx, ByVal e As EventArgs) Handles pic签约0.MouseEnter, pic签约1.MouseEnter, pic签约2.MouseEnter, pic特产0.MouseEnter, pic特产1.MouseEnter, pic特产2.MouseEnter, pic特产3.MouseEnter, pic特产4.MouseEnter, pic流行0.MouseEnter, pic流行1.MouseEnter
        Dim s As String
        Dim x As Integer
        Dim y As Integer
        ' Tooltips appear only while exe is set. Each prefix branch shows the name of the hovered
        ' slot's value, or N/A when the stored index is out of range.
        If exe IsNot Nothing Then
            If sender.Name.StartsWith("pic签约") Then
                x = CInt(sender.Name.Substring(5))
                ' Reads the single selected record. When no row is selected, y is -1 and no tip is
                ' shown.
                y = frmLvw.lvw.SelectedItem
                If y <> -1 Then
                    With m港口.i港口(y)
                        Dim z As Integer = .势力(x)
                        If z >= 0 AndAlso z <= UBound(m势力.i势力) Then
                            s = m势力.势力(.势力(x))
                        Else
                            s = "N/A"
                        End If
                    End With
                    tip.Show(s, sender, New Point(0, sender.Height))
                End If
            ElseIf sender.Name.StartsWith("pic特产") Then
                x = CInt(sender.Name.Substring(5))
                y = frmLvw.lvw.SelectedItem
                If y <> -1 Then
                    With m港口.i港口(y)
                        Dim z As Integer = .特产(x)
                        If z >= 0 AndAlso z <= UBound(m交易品.i交易品) Then
                            s = m交易品.交易品(.特产(x))
                        Else
                            s = "N/A"
                        End If
                    End With
                    tip.Show(s, sender, New Point(0, sender.Height))
                End If
            ElseIf sender.Name.StartsWith("pic流行") Then
                x = CInt(sender.Name.Substring(5))
                y = frmLvw.lvw.SelectedItem
                If y <> -1 Then
                    With m港口.i港口(y)
                        Dim z As Integer = .流行(x)
                        If z >= 0 AndAlso z <= UBound(m交易品.i交易品) Then
                            s = m交易品.交易品(.流行(x))
                        Else
                            s = "N/A"
                        End If
                    End With
                    tip.Show(s, sender, New Point(0, sender.Height))
                End If
            End If
        End If
    End Sub
    Private Sub pic_MouseLeave(ByVal sender As PictureBoxEx, ByVal e As EventArgs) Handles pic签约0.MouseLeave, pic签约1.MouseLeave, pic签约2.MouseLeave, pic特产0.MouseLeave, pic特产1.MouseLeave, pic特产2.MouseLeave, pic特产3.MouseLeave, pic特产4.MouseLeave, pic流行0.MouseLeave, pic流行1.MouseLeave
        tip.Hide(sender)
    End Sub
    ''' <summary>
    ''' Each of the ten boxes accepts any drag data. The drop handler does not read the dragged
    ''' content.
    ''' </summary>
    Private Sub pic_DragEnter(ByVal sender As PictureBoxEx, ByVal e As DragEventArgs) Handles pic签约0.DragEnter, pic签约1.DragEnter, pic签约2.DragEnter, pic特产0.DragEnter, pic特产1.DragEnter, pic特产2.DragEnter, pic特产3.DragEnter, pic特产4.DragEnter, pic流行0.DragEnter, pic流行1.DragEnter
        Dim index As Integer = CInt(sender.Name.Substring(5))
        If sender.Name.StartsWith("pic签约") Then
            e.Effect = DragDropEffects.All
        ElseIf sender.Name.StartsWith("pic特产") Then
            e.Effect = DragDropEffects.All
        ElseIf sender.Name.StartsWith("pic流行") Then
            e.Effect = DragDropEffects.All
        End If
    End Sub
    ''' <summary>
    ''' The prefixes "pic签约", "pic特产" and "pic流行" are each five characters, so index is the slot
    ''' digit.
    ''' </summary>
    Private Sub pic_DragDrop(ByVal sender As PictureBoxEx, ByVal e As DragEventArgs) Handles pic签约0.DragDrop, pic签约1.DragDrop, pic签约2.DragDrop, pic特产0.DragDrop, pic特产1.DragDrop, pic特产2.DragDrop, pic特产3.DragDrop, pic特产4.DragDrop, pic流行0.DragDrop, pic流行1.DragDrop
        Dim index As Integer = CInt(sender.Name.Substring(5))
        If sender.Name.StartsWith("pic签约") Then
            ' The dropped value is the current selection in the faction or goods picker, not the
            ' dragged data. The preview image is set first, then every selected row is updated.
            Dim num势力 As Integer = Me.ip势力.SelectedItem
            If num势力 >= 0 AndAlso num势力 <= UBound(m势力.i势力) Then
                sender.Image = getThumb(cBitmap.头像(m势力.总司令(Me.ip势力.SelectedItem)), 32, False)
            Else
                sender.Image = Nothing
            End If
        ElseIf sender.Name.StartsWith("pic特产") Then
            sender.Image = cBitmap.交易品(Me.ip交易品.SelectedItem)
        ElseIf sender.Name.StartsWith("pic流行") Then
            sender.Image = cBitmap.交易品(Me.ip交易品.SelectedItem)
        End If
        For Each listItem As ListViewItem In frmLvw.lvw.SelectedItems
            Dim itemIndex As Integer = listItem.Name
            With m港口.i港口(itemIndex)
                If sender.Name.StartsWith("pic签约") Then
                    ' Contract slot n maps to column 18 + n, so slot 1 gives column 19. The text
                    ' is rebuilt from the new faction and the share already stored.
                    .势力(index) = Me.ip势力.SelectedItem
                    listItem.SubItems(18 + index).Text = m港口.占有率(.势力(index), .占有率(index))
                ElseIf sender.Name.StartsWith("pic特产") Then
                    .特产(index) = Me.ip交易品.SelectedItem
                    listItem.SubItems(21 + index).Text = m交易品.特产(.特产(index), .发展度要求(index), .发展度, (.隐藏(index) <> 0))
                ElseIf sender.Name.StartsWith("pic流行") Then
                    .流行(index) = Me.ip交易品.SelectedItem
                    ' Popular goods slots map to columns 29 and 30, and specialty slots to columns
                    ' 21 to 25.
                    listItem.SubItems(29 + index).Text = m交易品.交易品(.流行(index))
                End If
            End With
        Next
        With frmLvw.lvw
            If sender.Name.StartsWith("pic签约") Then
                .AutoResizeColumn(18 + index)
            ElseIf sender.Name.StartsWith("pic特产") Then
                .AutoResizeColumn(21 + index)
            ElseIf sender.Name.StartsWith("pic流行") Then
                .AutoResizeColumn(29 + index)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Double-clicking clears the slot. The picture is emptied, N/A is shown, and -1 is written
    ''' into the matching array for every selected row before the column is refreshed.
    ''' </summary>
    Private Sub pic_DoubleClick(ByVal sender As PictureBoxEx, ByVal e As EventArgs) Handles pic签约0.DoubleClick, pic签约1.DoubleClick, pic签约2.DoubleClick, pic特产0.DoubleClick, pic特产1.DoubleClick, pic特产2.DoubleClick, pic特产3.DoubleClick, pic特产4.DoubleClick, pic流行0.DoubleClick, pic流行1.DoubleClick
        Dim index As Integer = CInt(sender.Name.Substring(5))
        If sender.Name.StartsWith("pic签约") Then
            sender.Image = Nothing
            Dim s As String = "N/A"
            tip.Show(s, sender, New Point(0, sender.Height))
        ElseIf sender.Name.StartsWith("pic特产") Then
            sender.Image = Nothing
            Dim s As String = "N/A"
            tip.Show(s, sender, New Point(0, sender.Height))
        ElseIf sender.Name.StartsWith("pic流行") Then
            sender.Image = Nothing
            Dim s As String = "N/A"
            tip.Show(s, sender, New Point(0, sender.Height))
        End If
        For Each listItem As ListViewItem In frmLvw.lvw.SelectedItems
            Dim itemIndex As Integer = listItem.Name
            With m港口.i港口(itemIndex)
                If sender.Name.StartsWith("pic签约") Then
                    ' -1 is the "none" value that GetInfo and MouseEnter test for with their range
                    ' checks.
                    .势力(index) = -1
                    listItem.SubItems(18 + index).Text = m港口.占有率(.势力(index), .占有率(index))
                ElseIf sender.Name.StartsWith("pic特产") Then
                    .特产(index) = -1
                    listItem.SubItems(21 + index).Text = m交易品.特产(.特产(index), .发展度要求(index), .发展度, (.隐藏(index) <> 0))
                ElseIf sender.Name.StartsWith("pic流行") Then
                    .流行(index) = -1
                    listItem.SubItems(29 + index).Text = m交易品.交易品(.流行(index))
                End If
            End With
        Next
        With frmLvw.lvw
            If sender.Name.StartsWith("pic签约") Then
                .AutoResizeColumn(18 + index)
            ElseIf sender.Name.StartsWith("pic特产") Then
                .AutoResizeColumn(21 + index)
            ElseIf sender.Name.StartsWith("pic流行") Then
                .AutoResizeColumn(29 + index)
            End If
        End With
    End Sub

End Class
