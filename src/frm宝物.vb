''' <summary>
''' Edits the records of the i宝物 array for the items selected in frmLvw.lvw. On load the form embeds
''' itself in frmLvw.split.Panel2. InitializeControl must run before GetInfo, because the combo
''' boxes need their items before a value other than -1 can be set. GetInfo copies the record at
''' lvw.SelectedItem into the controls. Each change handler then writes the new value into the
''' record of every selected list item, rewrites that item's matching sub-item column, and
''' auto-resizes the column once after the loop.
''' </summary>
Friend Class frm宝物
    Private Sub frm_Load(ByVal sender As System.Windows.Forms.Form, ByVal e As System.EventArgs) Handles MyBase.Load
        ' 将窗体内容置入主框架窗体的右边容器，并将窗体尺寸设为填满容器
        Me.TopLevel = False
        ' TopLevel is cleared first because WinForms throws if a top-level form is given a parent
        ' control.
        Me.Parent = frmLvw.split.Panel2
        Me.Dock = DockStyle.Fill
    End Sub

    ''' <summary>
    ''' Becomes True only after all four combo boxes have been filled, so it stays False if filling
    ''' fails partway.
    ''' </summary>
    Friend ControlInitialized As Boolean

    ' 初始化控件(主要是新建comboBox的Items，如果不初始化的话，Show后没有Items是不能将control.Value设为不等于-1的值的)
    Public Sub InitializeControl()
        ' cbo类型
        With Me.cbo类型.Items
            .Clear()
            For I As Integer = 0 To UBound(i宝物类型名)
                .Add(I & "-" & 宝物类型(I))
            Next
        End With

        ' cbo相关职务
        With Me.cbo相关职务.Items
            .Clear()
            For I As Integer = 0 To UBound(i职务名)
                .Add(I & "-" & 职务(I))
            Next
            ' "N/A" goes one past the last index, at position UBound(i职务名)+1; cbo类型 gets no such
            ' entry.
            .Add("N/A")
        End With

        ' cbo情报海域
        With Me.cbo情报海域.Items
            .Clear()
            For I As Integer = 0 To UBound(i海域)
                .Add(I & "-" & 海域(I))
            Next
            .Add("N/A")
        End With

        ' cbo卖场
        With Me.cbo卖场.Items
            .Clear()
            For I As Integer = 0 To UBound(i港口)
                .Add(I & "-" & 港口(I))
            Next
            .Add("N/A")
        End With

        Me.ControlInitialized = True
    End Sub

    Public Sub GetInfo()
        ' Only this one record is shown, even when several list items are selected, but the
        ' handlers below write to every selected item.
        Dim idx As Integer = frmLvw.lvw.SelectedItem
        With i宝物(idx)
            Me.pic.Image = cBitmap.宝物(idx)
            Me.txt.Text = 宝物(idx)
            Me.cbo类型.Value = .类型
            Me.num价格.Value = .价格
            ' The record stores 相关职务 in the 船舱 form, so it is converted here for display and
            ' converted back with 职务to船舱 in cbo_SelectedIndexChanged.
            Me.cbo相关职务.Value = 船舱to职务(.相关职务)
            Me.num效果.Value = .效果
            Me.cbo情报海域.Value = .情报海域
            Me.coo坐标.坐标 = .坐标
            ' These two boxes show the negation of the stored 不可 flags, and chk_CheckedChanged
            ' negates them again on write.
            Me.chk可探索.Checked = Not .不可探索
            Me.chk可打听.Checked = Not .不可打听
            Me.chk知情报.Checked = .知情报
            Me.chk知坐标.Checked = .知坐标
            Me.cbo卖场.Value = .卖场
            Me.chk持有.Checked = .持有
            Me.chk借出.Checked = .借出
        End With
    End Sub

    Private Sub txt_TextChanged(ByVal sender As System.Windows.Forms.TextBox, ByVal e As System.EventArgs) Handles txt.TextChanged
        ' Only edits made while the box has focus are written back, so text set by GetInfo on an
        ' unfocused box does not touch any record.
        If sender.Focused = False Then Exit Sub
        For Each idxItem As ListViewItem In frmLvw.lvw.SelectedItems
            ' The item's Name holds the record index as text and is converted implicitly, so a
            ' non-numeric name throws.
            Dim idx As Integer = idxItem.Name
            With i宝物(idx)
                Select Case True
                    Case sender Is Me.txt
                        .名称 = sender.Text
                        ' Column 1 is refilled from 宝物(idx) after 名称 is assigned, not copied
                        ' straight from the text box.
                        idxItem.SubItems(1).Text = 宝物(idx)
                End Select
            End With
        Next
        With frmLvw.lvw
            Select Case True
                Case sender Is Me.txt
                    .AutoResizeColumn(1)
            End Select
        End With
    End Sub

    Private Sub cbo_SelectedIndexChanged(ByVal sender As ComboBoxEx, ByVal e As System.EventArgs) Handles _
cbo类型.SelectedIndexChanged, cbo相关职务.SelectedIndexChanged, cbo情报海域.SelectedIndexChanged, cbo卖场.SelectedIndexChanged
        If sender.Focused = False Then Exit Sub

        For Each idxItem As ListViewItem In frmLvw.lvw.SelectedItems
            Dim idx As Integer = idxItem.Name
            With i宝物(idx)
                Select Case True
                    Case sender Is Me.cbo类型
                        .类型 = sender.Value
                        idxItem.SubItems(2).Text = 宝物类型(.类型)
                        ' Column 5 depends on 类型, 相关职务 and 效果 together, so each of the three edits
                        ' recomputes it.
                        idxItem.SubItems(5).Text = 技能加值(.类型, .相关职务, .效果)
                    Case sender Is Me.cbo相关职务
                        ' The combo value is in 职务 form; it is stored as 船舱 and converted back to
                        ' 职务 for column 4.
                        .相关职务 = 职务to船舱(sender.Value)
                        idxItem.SubItems(4).Text = 职务(船舱to职务(.相关职务))
                        idxItem.SubItems(5).Text = 技能加值(.类型, .相关职务, .效果)
                    Case sender Is Me.cbo情报海域
                        .情报海域 = sender.Value
                        idxItem.SubItems(6).Text = 海域(.情报海域)
                    Case sender Is Me.cbo卖场
                        .卖场 = sender.Value
                        ' Column 12 sits between the flag columns 8–11 and 13–14, which is why 卖场
                        ' uses it.
                        idxItem.SubItems(12).Text = 港口(.卖场)
                End Select
            End With
        Next
        With frmLvw.lvw
            Select Case True
                Case sender Is Me.cbo类型
                    .AutoResizeColumn(2, 5)
                Case sender Is Me.cbo相关职务
                    .AutoResizeColumn(4, 5)
                Case sender Is Me.cbo情报海域
                    .AutoResizeColumn(6)
                Case sender Is Me.cbo卖场
                    .AutoResizeColumn(12)
            End Select
        End With
    End Sub

    Private Sub num_ValueChanged(ByVal sender As NumericUpDownEx, ByVal e As System.EventArgs) Handles num价格.ValueChanged, num效果.ValueChanged
        If sender.Focused = False Then Exit Sub
        For Each idxItem As ListViewItem In frmLvw.lvw.SelectedItems
            Dim idx As Integer = idxItem.Name
            With i宝物(idx)
                Select Case True
                    Case sender Is Me.num价格
                        .价格 = sender.Value
                        ' The numeric value is converted implicitly to the sub-item's text.
                        idxItem.SubItems(3).Text = .价格
                    Case sender Is Me.num效果
                        .效果 = sender.Value
                        idxItem.SubItems(5).Text = 技能加值(.类型, .相关职务, .效果)
                End Select
            End With
        Next
        With frmLvw.lvw
            Select Case True
                Case sender Is Me.num价格
                    .AutoResizeColumn(3)
                Case sender Is Me.num效果
                    .AutoResizeColumn(5)
            End Select
        End With
    End Sub

    Private Sub coo_CoordinateChanged(ByVal sender As Coordinater, ByVal e As System.EventArgs) Handles coo坐标.CoordinateChanged
        ' This handler has no focus test, so it runs on every CoordinateChanged event raised by
        ' coo坐标.
        For Each idxItem As ListViewItem In frmLvw.lvw.SelectedItems
            Dim idx As Integer = idxItem.Name
            With i宝物(idx)
                Select Case True
                    Case sender Is Me.coo坐标
                        .坐标 = sender.坐标
                        ' Column 7 shows the coordinate formatted by 经纬度.
                        idxItem.SubItems(7).Text = 经纬度(.坐标)
                End Select
            End With
        Next
        With frmLvw.lvw
            Select Case True
                Case sender Is Me.coo坐标
                    .AutoResizeColumn(7)
            End Select
        End With
    End Sub

    Private Sub chk_CheckedChanged(ByVal sender As System.Windows.Forms.CheckBox, ByVal e As System.EventArgs) Handles _
chk可探索.CheckedChanged, chk可打听.CheckedChanged, chk知情报.CheckedChanged, chk知坐标.CheckedChanged, chk持有.CheckedChanged, chk借出.CheckedChanged
        ' The same focus test as the other handlers keeps GetInfo's programmatic Checked changes
        ' from propagating.
        If sender.Focused = False Then Exit Sub

        For Each idxItem As ListViewItem In frmLvw.lvw.SelectedItems
            Dim idx As Integer = idxItem.Name
            With i宝物(idx)
                Select Case True
                    Case sender Is Me.chk可探索
                        .不可探索 = Not sender.Checked
                        ' The column shows the positive sense, the same as the box, not the stored
                        ' 不可 flag.
                        idxItem.SubItems(8).Text = Bool(Not .不可探索, False, False)
                    Case sender Is Me.chk可打听
                        .不可打听 = Not sender.Checked
                        idxItem.SubItems(9).Text = Bool(Not .不可打听, False, False)
                    Case sender Is Me.chk知情报
                        .知情报 = sender.Checked
                        idxItem.SubItems(10).Text = Bool(.知情报, False, False)
                    Case sender Is Me.chk知坐标
                        .知坐标 = sender.Checked
                        idxItem.SubItems(11).Text = Bool(.知坐标, False, False)
                    Case sender Is Me.chk持有
                        .持有 = sender.Checked
                        idxItem.SubItems(13).Text = Bool(.持有, False, False)
                    Case sender Is Me.chk借出
                        .借出 = sender.Checked
                        idxItem.SubItems(14).Text = Bool(.借出, False, False)
                End Select
            End With
        Next
        With frmLvw.lvw
            Select Case True
                Case sender Is Me.chk可探索
                    .AutoResizeColumn(8)
                Case sender Is Me.chk可打听
                    .AutoResizeColumn(9)
                Case sender Is Me.chk知情报
                    .AutoResizeColumn(10)
                Case sender Is Me.chk知坐标
                    .AutoResizeColumn(11)
                Case sender Is Me.chk持有
                    .AutoResizeColumn(13)
                Case sender Is Me.chk借出
                    .AutoResizeColumn(14)
            End Select
        End With
    End Sub
End Class
