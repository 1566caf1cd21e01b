''' <summary>
''' The list window of the five record pages: the list of SelectedObject's records in split.Panel1,
''' its column groups in tab, and the page itself in split.Panel2.
''' </summary>
Friend Class frmLvw

    ''' <summary>
    ''' Builds the list of SelectedObject's records, initializes its page the first time it is
    ''' shown for the loaded data and docks it below the list.
    ''' </summary>
    Friend Sub 显示页面()
        ' SelectedObject holds one of the five record page names here, as frmMain sets it before
        ' calling; each page fills its controls only while its flags are False, which frmMain
        ' resets after every game or World load.
        Dim page As Form = Nothing
        Select Case SelectedObject
            Case "海员"
                If Not frm海员.ControlInitialized Then frm海员.InitializeControl()
                If Not frm海员.ImagesInitialized Then frm海员.InitializeImages()
                page = frm海员
            Case "舰队"
                If Not frm舰队.ControlInitialized Then frm舰队.InitializeControl()
                If Not frm舰队.ImagesInitialized Then frm舰队.InitializeImages()
                page = frm舰队
            Case "宝物"
                ' The 宝物 page has no image step, so only its control flag is checked.
                If Not frm宝物.ControlInitialized Then frm宝物.InitializeControl()
                page = frm宝物
            Case "港口"
                If Not frm港口.ControlInitialized Then frm港口.InitializeControl()
                If Not frm港口.ImagesInitialized Then frm港口.InitializeImages()
                page = frm港口
            Case "势力"
                If Not frm势力.ControlInitialized Then frm势力.InitializeControl()
                If Not frm势力.ImagesInitialized Then frm势力.InitializeImages()
                page = frm势力
        End Select
        显示于(page, split.Panel2)
        建立列表()
    End Sub

    ''' <summary>
    ''' Rebuilds the columns, one row per record and the column-group tabs for SelectedObject, then
    ''' selects the first row.
    ''' </summary>
    Private Sub 建立列表()
        Dim 列() As String = Nothing, 组() As String = Nothing, n As Integer
        Select Case SelectedObject
            ' Eight base columns come first, then one column per ability name and one per skill
            ' name, in the same order that 行 returns its values.
            Case "海员"
                列 = {"编号", "姓名", "势力", "星座", "性别", "个性", "隐退", "等级"}
                列 = 列.Concat(i能力名.Select(Function(x) x.名称)).Concat(i技能名.Select(Function(x) x.名称)).ToArray()
                组 = {"基本", "能力", "技能"} : n = UBound(i海员)
            Case "舰队"
                列 = {"编号", "提督", "势力", "登场", "解散", "情报", "偶遇", "编队1", "编队2", "编队3", "编队4", "编队5", "根据地", "出海", "坐标", "疲劳", "命令", "货物"}
                组 = {"基本", "编队", "行动"} : n = UBound(i舰队)
            Case "宝物"
                列 = {"编号", "名称", "类型", "价格", "相关职务", "效果", "情报海域", "坐标", "可探索", "可打听", "知情报", "知坐标", "卖场", "持有", "借出"}
                组 = {"基本", "情报", "持有"} : n = UBound(i宝物)
            ' Some building columns join several building names with "/", and 行 fills each of them
            ' by Or-ing the same building flags.
            Case "港口"
                列 = {"编号", "名称", "类型", "海域", "文化圈", "坐标", "发现物", 建筑(6) & "/" & 建筑(7), 建筑(4), 建筑(1), 建筑(5), 建筑(8), 建筑(0), 建筑(2), 建筑(3), 建筑(9) & "/" & 建筑(10) & "/" & 建筑(11),
                      "发展度", "武装度", "签约1", "签约2", "签约3", "特产1", "特产2", "特产3", "特产4", "特产5", "开放", "发现", "怒气", "流行1", "流行2", "状况"}
                组 = {"基本", "建筑", "发展", "特产", "状态"} : n = UBound(i港口)
            ' The last column, 合计, holds the sum of the seven region values.
            Case "势力"
                列 = {"编号", "名称", "总司令", "风格", "总部", "金币", "头领势力", 海域(0), 海域(1), 海域(2), 海域(3), 海域(4), 海域(5), 海域(6), "合计"}
                组 = {"基本", "势力值"} : n = UBound(i势力)
        End Select
        With lvw
            ' BeginUpdate holds off redrawing until EndUpdate, so clearing and refilling every row
            ' paints once.
            .BeginUpdate()
            .Items.Clear()
            .Columns.Clear()
            .SelectedItem = -1
            For Each s As String In 列
                .Columns.Add(s)
            Next
            ' n is the record array's UBound, so the rows run from 0 to the last record.
            For i As Integer = 0 To n
                Dim item As New ListViewItem(行(i))
                ' The record index is kept as text in Name; the page handlers turn it back into a
                ' number to find the record behind each selected row.
                item.Name = i
                .Items.Add(item)
            Next
            .EndUpdate()
        End With
        tab.TabPages.Clear()
        For Each s As String In 组
            tab.TabPages.Add(s)
        Next
        lvw.AutoResizeColumns()
        ' Row 0 exists whenever the record array has at least one element.
        lvw.Items(0).Selected = True
    End Sub

    ''' <summary>
    ''' The texts of record i's row, each column as the page's handlers write it.
    ''' </summary>
    Private Function 行(ByVal i As Integer) As String()
        Select Case SelectedObject
            Case "海员"
                With i海员(i)
                    ' The six ability values are copied into a Byte array so both the ability
                    ' columns and 技能值 can use them.
                    Dim 能力(5) As Byte
                    For k As Integer = 0 To UBound(能力)
                        能力(k) = .能力(k)
                    Next
                    ' The level shown is the sum of the two levels XptoLv gives for 航海经验 and 担当经验.
                    Dim Lv As Integer = XptoLv(.航海经验, True) + XptoLv(.担当经验, True)
                    ' These eight values follow the base columns of 列 in the same order.
                    Dim r() As String = {i, 海员(i, 1), 势力(.势力), m海员.星座(.星座, i), m海员.性别(.性别), "#" & .个性, Bool(.隐退, False, False), Lv}
                    r = r.Concat(能力.Select(Function(b) CStr(b))).ToArray()
                    Return r.Concat(技能值(能力, Lv).Select(Function(v) CStr(v))).ToArray()
                End With
            Case "舰队"
                With i舰队(i)
                    ' The 登场 column shows the negation of .隐藏.
                    Return {i, 海员(.提督, 1), 势力(所属势力(.提督)), Bool(Not .隐藏, False, False), Bool(.解散, False, False), Bool(.情报, False, False), Bool(.偶遇, False, False),
                            内置舰船(.编队(0)), 内置舰船(.编队(1)), 内置舰船(.编队(2)), 内置舰船(.编队(3)), 内置舰船(.编队(4)),
                            港口(.根据地), Bool(.出海, False, False), 经纬度(舰队坐标(.根据地, .出海, .坐标)), .疲劳, 命令(.命令, .目的), 交易品(.货物)}
                End With
            Case "宝物"
                With i宝物(i)
                    Return {i, 宝物(i), 宝物类型(.类型), .价格, 职务(船舱to职务(.相关职务)), 技能加值(.类型, .相关职务, .效果), 海域(.情报海域), 经纬度(.坐标),
                            Bool(Not .不可探索, False, False), Bool(Not .不可打听, False, False), Bool(.知情报, False, False), Bool(.知坐标, False, False),
                            港口(.卖场), Bool(.持有, False, False), Bool(.借出, False, False)}
                End With
            ' For example, if building 6 is False and building 7 is True, the first merged
            ' building column still shows True.
            Case "港口"
                With i港口(i)
                    Return {i, 港口(i), 港口类型(.类型), 所在海域(.文化圈), 文化圈(.文化圈), 经纬度(.坐标), 发现物(.发现物),
                            Bool(.建筑(6) Or .建筑(7), False, False), Bool(.建筑(4), False, False), Bool(.建筑(1), False, False), Bool(.建筑(5), False, False),
                            Bool(.建筑(8), False, False), Bool(.建筑(0), False, False), Bool(.建筑(2), False, False), Bool(.建筑(3), False, False),
                            Bool(.建筑(9) Or .建筑(10) Or .建筑(11), False, False), .发展度, .武装度,
                            m港口.占有率(.势力(0), .占有率(0)), m港口.占有率(.势力(1), .占有率(1)), m港口.占有率(.势力(2), .占有率(2)),
                            特产(.特产(0), .发展度要求(0), .发展度, .隐藏(0) <> 0), 特产(.特产(1), .发展度要求(1), .发展度, .隐藏(1) <> 0),
                            特产(.特产(2), .发展度要求(2), .发展度, .隐藏(2) <> 0), 特产(.特产(3), .发展度要求(3), .发展度, .隐藏(3) <> 0),
                            特产(.特产(4), .发展度要求(4), .发展度, .隐藏(4) <> 0),
                            Bool(.开放, False, False), Bool(.发现, False, False), Bool(.怒气, False, False), 交易品(.流行(0)), 交易品(.流行(1)), 状况(.状况)}
                End With
            ' 势力 is the only page left here, but any other SelectedObject would also reach this
            ' branch.
            Case Else
                With i势力(i)
                    Return {i, 势力(i), 海员(.总司令, 1), 风格(.风格), 港口(.总部), .金币, 势力(.头领势力),
                            .势力值(0), .势力值(1), .势力值(2), .势力值(3), .势力值(4), .势力值(5), .势力值(6),
                            CInt(.势力值(0)) + .势力值(1) + .势力值(2) + .势力值(3) + .势力值(4) + .势力值(5) + .势力值(6)}
                End With
        End Select
    End Function

    ''' <summary>
    ''' A click on empty list space leaves no row to edit: the page is disabled (and greyed) until a
    ''' row is selected again.
    ''' </summary>
    Private Sub lvw_ItemSelectionCleared(ByVal sender As ListViewEx, ByVal e As EventArgs) Handles lvw.ItemSelectionCleared
        ' No row remains to edit, so the page below the list is switched off.
        split.Panel2.Enabled = False
    End Sub

    Private Sub lvw_ItemSelected(ByVal sender As ListViewEx, ByVal e As ListViewItemSelectionChangedEventArgs) Handles lvw.ItemSelected
        ' The page is switched on again, then its GetInfo loads the selected record; the pages'
        ' focus checks stop that load from being written back.
        split.Panel2.Enabled = True
        Select Case SelectedObject
            Case "海员" : frm海员.GetInfo()
            Case "舰队" : frm舰队.GetInfo()
            Case "宝物" : frm宝物.GetInfo()
            Case "港口" : frm港口.GetInfo()
            Case "势力" : frm势力.GetInfo()
        End Select
    End Sub

    Private Sub tab_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tab.SelectedIndexChanged
        ' Showing a different column group changes which columns are visible, so their widths are
        ' fitted again.
        lvw.AutoResizeColumns()
    End Sub
End Class
