''' <summary>
''' Extends the WinForms ListView with double buffering, per-tab column visibility, a remembered
''' selected record index and three-state column sorting with header arrows. When the control is
''' frmLvw.lvw, SelectedObject picks which record kind is listed and frmLvw.tab.SelectedIndex picks
''' which column group is visible; AutoResizeColumns and AutoResizeColumn read both to fit or hide
''' columns. Item Name strings carry integer record indices: selection handling stores them in
''' SelectedItem, and myComparer uses them to look up records in the i海员, i舰队, i宝物, i港口 and i势力
''' arrays. A column click cycles that column's Tag, sorts once through a new myComparer and redraws
''' the header arrows through DrawSortArrow.
''' </summary>
<ToolboxBitmap(GetType(ListView))> Friend Class ListViewEx
    Inherits ListView
    ''' <summary>
    ''' Integer form of the Name of the most recently selected item, or -1 when no item is selected;
    ''' kept up to date by OnItemSelectionChanged and OnMouseUp.
    ''' </summary>
    Friend SelectedItem As Integer

    Public Sub New()
        MyBase.New()
        ' Double buffering reduces flicker when the whole list is resized or re-sorted.
        DoubleBuffered = True
        ' -1 marks that nothing is selected yet.
        SelectedItem = -1
    End Sub

    ''' <summary>
    ''' Sizes every column for the current record kind and tab. Columns in the visible set get width
    ''' -2, which makes the ListView fit the column to its header and contents; all others get width
    ''' 0, which hides them. Columns 0 and 1 are visible on every tab, joined by a contiguous range
    ''' per tab. For example, for 海员 on tab 1 columns 0, 1 and 7 to 13 are fitted, while 2 to 6 and
    ''' 14 onward collapse to 0. Widths stay unchanged for an unknown kind or tab index.
    ''' </summary>
    Public Sub AutoResizeColumns()
        ' BeginUpdate/EndUpdate suspend repainting, so the many width changes redraw once;
        ' EndUpdate must run after the loop to show them.
        BeginUpdate()
        For Each cl As ColumnHeader In Columns
            With cl
                ' Only the main list on frmLvw has known column layouts; on any other ListViewEx
                ' the loop changes nothing.
                If Me Is frmLvw.lvw Then
                    Select Case SelectedObject
                        Case "海员"
                            ' Tab 0 shows the first block of columns; tabs 1 and 2 show columns 0
                            ' and 1 plus 7 to 13 or 14 to 23.
                            Select Case frmLvw.tab.SelectedIndex
                                Case 0
                                    Select Case .Index
                                        Case 0 To 6
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 1
                                    Select Case .Index
                                        Case 0, 1, 7 To 13
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 2
                                    Select Case .Index
                                        Case 0, 1, 14 To 23
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                            End Select
                        Case "舰队"
                            Select Case frmLvw.tab.SelectedIndex
                                Case 0
                                    Select Case .Index
                                        Case 0 To 6
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 1
                                    Select Case .Index
                                        Case 0, 1, 7 To 11
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 2
                                    Select Case .Index
                                        Case 0, 1, 12 To 17
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                            End Select
                        ' 宝物 tab 0 stops at column 5, and its later tabs start at 6 and 12.
                        Case "宝物"
                            Select Case frmLvw.tab.SelectedIndex
                                Case 0
                                    Select Case .Index
                                        Case 0 To 5
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 1
                                    Select Case .Index
                                        Case 0, 1, 6 To 11
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 2
                                    Select Case .Index
                                        Case 0, 1, 12 To 14
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                            End Select
                        ' 港口 has five tabs, with ranges 7-15, 16-20, 21-25 and 26-31 after the
                        ' first tab's 0-6; a tab index above 4 leaves widths untouched.
                        Case "港口"
                            Select Case frmLvw.tab.SelectedIndex
                                Case 0
                                    Select Case .Index
                                        Case 0 To 6
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 1
                                    Select Case .Index
                                        Case 0, 1, 7 To 15
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 2
                                    Select Case .Index
                                        Case 0, 1, 16 To 20
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 3
                                    Select Case .Index
                                        Case 0, 1, 21 To 25
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 4
                                    Select Case .Index
                                        Case 0, 1, 26 To 31
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                            End Select
                        Case "势力"
                            Select Case frmLvw.tab.SelectedIndex
                                Case 0
                                    Select Case .Index
                                        Case 0 To 6
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                ' Every tab other than 0 shows the same group for 势力.
                                Case Else
                                    Select Case .Index
                                        Case 0, 1, 7 To 14
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                            End Select
                    End Select
                End If
            End With
        Next cl
        EndUpdate()
    End Sub

    ''' <summary>
    ''' Resizes only the column indices passed in, using the same per-kind, per-tab visible sets as
    ''' AutoResizeColumns, so a few columns can be refitted after their contents change without
    ''' touching the rest. Each index must exist in Columns, or the lookup throws. In the 海员 and 舰队
    ''' branches and on tab 0 of 宝物, a listed column outside the visible set keeps its width; the
    ''' remaining branches set it to 0.
    ''' </summary>
    Public Sub AutoResizeColumn(ParamArray cols() As Integer)
        BeginUpdate()
        For Each col As Integer In cols
            With Columns(col)
                If Me Is frmLvw.lvw Then
                    Select Case SelectedObject
                        Case "海员"
                            Select Case frmLvw.tab.SelectedIndex
                                Case 0
                                    Select Case col
                                        Case 0 To 6
                                            .Width = -2
                                    End Select
                                Case 1
                                    Select Case col
                                        Case 0, 1, 7 To 13
                                            .Width = -2
                                    End Select
                                Case 2
                                    Select Case col
                                        Case 0, 1, 14 To 23
                                            .Width = -2
                                    End Select
                            End Select
                        Case "舰队"
                            Select Case frmLvw.tab.SelectedIndex
                                Case 0
                                    Select Case col
                                        Case 0 To 6
                                            .Width = -2
                                    End Select
                                Case 1
                                    Select Case col
                                        Case 0, 1, 7 To 11
                                            .Width = -2
                                    End Select
                                Case 2
                                    Select Case col
                                        Case 0, 1, 12 To 17
                                            .Width = -2
                                    End Select
                            End Select
                        Case "宝物"
                            Select Case frmLvw.tab.SelectedIndex
                                Case 0
                                    Select Case col
                                        Case 0 To 5
                                            .Width = -2
                                    End Select
                                Case 1
                                    ' From here on the test uses .Index, which equals col because
                                    ' the header was fetched by that index.
                                    Select Case .Index
                                        Case 0, 1, 6 To 11
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 2
                                    Select Case .Index
                                        Case 0, 1, 12 To 14
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                            End Select
                        Case "港口"
                            Select Case frmLvw.tab.SelectedIndex
                                Case 0
                                    Select Case .Index
                                        Case 0 To 6
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 1
                                    Select Case .Index
                                        Case 0, 1, 7 To 15
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 2
                                    Select Case .Index
                                        Case 0, 1, 16 To 20
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 3
                                    Select Case .Index
                                        Case 0, 1, 21 To 25
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case 4
                                    Select Case .Index
                                        Case 0, 1, 26 To 31
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                            End Select
                        Case "势力"
                            Select Case frmLvw.tab.SelectedIndex
                                Case 0
                                    Select Case .Index
                                        Case 0 To 6
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                                Case Else
                                    Select Case .Index
                                        Case 0, 1, 7 To 14
                                            .Width = -2
                                        Case Else
                                            .Width = 0
                                    End Select
                            End Select
                    End Select
                End If
            End With
        Next col
        EndUpdate()
    End Sub

    ''' <summary>
    ''' Raised only when an item becomes selected, after SelectedItem has been updated, so handlers
    ''' can read SelectedItem.
    ''' </summary>
    Public Event ItemSelected(ByVal sender As ListViewEx, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs)
    Protected Overrides Sub OnItemSelectionChanged(ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs)
        ' The base call comes first, so the standard ItemSelectionChanged event fires before
        ' ItemSelected.
        Call MyBase.OnItemSelectionChanged(e)
        If e.IsSelected Then
            ' Moving focus with the selection keeps FocusedItem in step; OnColumnClick relies on
            ' this to scroll the selected row back into view after sorting.
            e.Item.Focused = True
            ' Item names must be integer strings; CInt throws on any other Name.
            SelectedItem = CInt(e.Item.Name)
            RaiseEvent ItemSelected(Me, e)
        Else
            e.Item.Focused = False
            ' SelectedItem is reset only once no item remains selected.
            If SelectedIndices.Count = 0 Then SelectedItem = -1
        End If
    End Sub

    Public Event ItemSelectionCleared(ByVal sender As ListViewEx, ByVal e As EventArgs)
    ''' <summary>
    ''' A mouse release over empty space clears SelectedItem and raises ItemSelectionCleared; a
    ''' release over an item needs nothing extra here.
    ''' </summary>
    Protected Overrides Sub OnMouseUp(ByVal e As System.Windows.Forms.MouseEventArgs)
        Call MyBase.OnMouseUp(e)
        Dim info As ListViewHitTestInfo
        ' Item is Nothing when the release point is below the last row or beside the items.
        info = HitTest(e.Location)
        If info.Item Is Nothing Then
            SelectedItem = -1
            RaiseEvent ItemSelectionCleared(Me, New EventArgs())
        End If
    End Sub

    ''' <summary>
    ''' Cycles the clicked column through ascending, descending and unsorted on successive clicks,
    ''' storing the state in the column's Tag: Nothing means the next click sorts ascending, 0 means
    ''' descending, and 1 means reset. For example, three clicks on column 3 set Tag to 0, 1, then
    ''' Nothing, and draw an up arrow, a down arrow, then none. The Tag and arrow of every other
    ''' column are cleared, so clicking a new column starts at ascending.
    ''' </summary>
    Protected Overrides Sub OnColumnClick(ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        Call MyBase.OnColumnClick(e)
        For Each cl As ColumnHeader In Columns
            With cl
                If .Index = e.Column Then
                    ' Len of a Nothing Tag is 0, which catches a column that has never been sorted
                    ' or was just reset.
                    If Len(Columns(e.Column).Tag) = 0 Then
                        DrawSortArrow(SortOrder.Ascending, .Index)
                        ' Assigning ListViewItemSorter makes the ListView sort its items with this
                        ' comparer at once.
                        ListViewItemSorter = New myComparer(Me, .Index, SortOrder.Ascending)
                        .Tag = 0
                    ElseIf Columns(e.Column).Tag = 0 Then
                        DrawSortArrow(SortOrder.Descending, .Index)
                        ListViewItemSorter = New myComparer(Me, .Index, SortOrder.Descending)
                        .Tag = 1
                    Else
                        DrawSortArrow(SortOrder.None, .Index)
                        ' Sorting with SortOrder.None orders rows by record index, which restores
                        ' the load order.
                        ListViewItemSorter = New myComparer(Me, .Index, SortOrder.None)
                        .Tag = Nothing
                    End If
                Else
                    DrawSortArrow(SortOrder.None, .Index)
                    .Tag = Nothing
                End If
            End With
        Next cl
        ' The sorter is cleared once the sort is done, so items added or changed later are not
        ' re-sorted automatically.
        ListViewItemSorter = Nothing
        ' Scrolls the focused row, normally the last selected one, back into view after rows move.
        If FocusedItem IsNot Nothing Then FocusedItem.EnsureVisible()
    End Sub

    ''' <summary>
    ''' Compares two ListViewItems by the record field behind one column, using each item's Name as
    ''' the record index into the array chosen by SelectedObject.
    ''' </summary>
    Public Class myComparer
        Implements System.Collections.IComparer
        Private lvw As ListViewEx
        Private sorting As SortOrder
        ''' <summary>
        ''' Column whose values are compared.
        ''' </summary>
        Private col As Integer
        Public Sub New(ByVal l As ListViewEx, ByVal c As Integer, ByVal s As SortOrder)
            lvw = l
            col = c
            sorting = s
        End Sub
        ''' <summary>
        ''' Starts from the record indices l and r, taken from the item names. Equal indices return
        ''' 0, and SortOrder.None compares the indices alone. Otherwise retV is first set to the
        ''' index comparison, so any column without its own case, such as 港口 columns past 1, falls
        ''' back to index order. A column case then overwrites retV, reusing l and r to hold the
        ''' compared values, and Descending negates the result at the end. If lvw is not frmLvw.lvw,
        ''' every pair compares equal.
        ''' </summary>
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
            Dim retV As Integer
            Dim l, r As Integer
            Dim sx, sy As String
            Dim ix, iy As ListViewItem
            ix = DirectCast(x, ListViewItem)
            iy = DirectCast(y, ListViewItem)
            l = CInt(ix.Name)
            r = CInt(iy.Name)
            If lvw Is frmLvw.lvw Then
                Select Case sorting
                    Case SortOrder.None
                        ' IIf gives 1, 0 or -1 when l is above, equal to or below r.
                        retV = CInt(IIf(l > r, 1, IIf(l = r, 0, -1)))
                    Case Else
                        If l = r Then
                            retV = 0
                        Else
                            retV = l.CompareTo(r)
                            Select Case SelectedObject
                                Case "海员"
                                    ' With binds the left record i海员(l) before l is reused, so
                                    ' .field always reads the left item after l is reassigned; the
                                    ' right record is indexed with r on the right side, before r
                                    ' is overwritten on the same line.
                                    With i海员(l)
                                        Select Case col
                                            Case 0
                                                l = l
                                                r = r
                                                retV = l.CompareTo(r)
                                            Case 1
                                                sx = ix.SubItems(col).Text
                                                sy = iy.SubItems(col).Text
                                                ' Name columns compare their shown text with
                                                ' String.CompareTo, which uses the current culture.
                                                retV = sx.CompareTo(sy)
                                            Case 2
                                                l = .势力
                                                r = i海员(r).势力
                                                retV = l.CompareTo(r)
                                            Case 3
                                                l = .星座
                                                r = i海员(r).星座
                                                retV = l.CompareTo(r)
                                            Case 4
                                                l = .性别
                                                r = i海员(r).性别
                                                retV = l.CompareTo(r)
                                            Case 5
                                                l = .个性
                                                r = i海员(r).个性
                                                retV = l.CompareTo(r)
                                            Case 6
                                                ' Check columns show × when unset: × maps to 0 and
                                                ' anything else to 1, so ascending puts × rows
                                                ' first.
                                                l = CInt(IIf(ix.SubItems(col).Text = "×", 0, 1))
                                                r = CInt(IIf(iy.SubItems(col).Text = "×", 0, 1))
                                                retV = l.CompareTo(r)
                                            Case 7 To 23
                                                ' Numeric columns are parsed from the cell text;
                                                ' text that is not a number makes CInt throw.
                                                l = CInt(ix.SubItems(col).Text)
                                                r = CInt(iy.SubItems(col).Text)
                                                retV = l.CompareTo(r)
                                        End Select
                                    End With
                                Case "舰队"
                                    With i舰队(l)
                                        Select Case col
                                            Case 0
                                                l = l
                                                r = r
                                                retV = l.CompareTo(r)
                                            Case 1
                                                l = .提督
                                                r = i舰队(r).提督
                                                retV = l.CompareTo(r)
                                            Case 2
                                                ' Orders fleets by the 势力 of their 提督, looked up in
                                                ' i海员 through each fleet's 提督 index.
                                                l = i海员(.提督).势力
                                                r = i海员(i舰队(r).提督).势力
                                                retV = l.CompareTo(r)
                                            Case 3 To 6, 13
                                                l = CInt(IIf(ix.SubItems(col).Text = "×", 0, 1))
                                                r = CInt(IIf(iy.SubItems(col).Text = "×", 0, 1))
                                                retV = l.CompareTo(r)
                                            Case 7 To 11
                                                ' Columns 7 to 11 map to 编队 slots 0 to 4.
                                                l = .编队(col - 7)
                                                r = i舰队(r).编队(col - 7)
                                                retV = l.CompareTo(r)
                                            Case 12
                                                l = .根据地
                                                r = i舰队(r).根据地
                                                retV = l.CompareTo(r)
                                            Case 14
                                            ' VB cases do not fall through, so column 14 runs no
                                            ' statements and keeps the index comparison set above.
                                            Case 15
                                                l = CInt(ix.SubItems(col).Text)
                                                r = CInt(iy.SubItems(col).Text)
                                                retV = l.CompareTo(r)
                                            Case 16
                                                ' Puts 命令 in the high byte and 目的 in the low byte,
                                                ' so one comparison orders by 命令 and then 目的 while
                                                ' 目的 stays below 256. For example, 命令 1 with 目的 200
                                                ' gives 456 and 命令 2 with 目的 5 gives 517, so the
                                                ' second sorts after.
                                                l = .命令 * &H100 + .目的
                                                r = i舰队(r).命令 * &H100 + i舰队(r).目的
                                                retV = l.CompareTo(r)
                                            Case 17
                                                l = .货物
                                                r = i舰队(r).货物
                                                retV = l.CompareTo(r)
                                        End Select
                                    End With
                                Case "宝物"
                                    With i宝物(l)
                                        Select Case col
                                            Case 0
                                                l = l
                                                r = r
                                                retV = l.CompareTo(r)
                                            Case 1
                                                sx = ix.SubItems(col).Text
                                                sy = iy.SubItems(col).Text
                                                retV = sx.CompareTo(sy)
                                            Case 2
                                                l = .类型
                                                r = i宝物(r).类型
                                                retV = l.CompareTo(r)
                                            Case 3
                                                l = CInt(ix.SubItems(col).Text)
                                                r = CInt(iy.SubItems(col).Text)
                                                retV = l.CompareTo(r)
                                            Case 4
                                                l = .相关职务
                                                r = i宝物(r).相关职务
                                                retV = l.CompareTo(r)
                                            Case 5
                                                l = .效果
                                                r = i宝物(r).效果
                                                retV = l.CompareTo(r)
                                            Case 6
                                                l = .情报海域
                                                r = i宝物(r).情报海域
                                                retV = l.CompareTo(r)
                                            ' Column 7 likewise keeps the index comparison.
                                            Case 7
                                            Case 8 To 11, 13, 14
                                                l = CInt(IIf(ix.SubItems(col).Text = "×", 0, 1))
                                                r = CInt(IIf(iy.SubItems(col).Text = "×", 0, 1))
                                                retV = l.CompareTo(r)
                                            Case 12
                                                l = .卖场
                                                r = i宝物(r).卖场
                                                retV = l.CompareTo(r)
                                        End Select
                                    End With
                                Case "港口"
                                    With i港口(l)
                                        Select Case col
                                            Case 0
                                                l = l
                                                r = r
                                                retV = l.CompareTo(r)
                                            Case 1
                                                sx = ix.SubItems(col).Text
                                                sy = iy.SubItems(col).Text
                                                retV = sx.CompareTo(sy)
                                        End Select
                                    End With
                                Case "势力"
                                    With i势力(l)
                                        Select Case col
                                            Case 0
                                                l = l
                                                r = r
                                                retV = l.CompareTo(r)
                                            Case 1
                                                sx = ix.SubItems(col).Text
                                                sy = iy.SubItems(col).Text
                                                retV = sx.CompareTo(sy)
                                        End Select
                                    End With
                            End Select
                            ' Negating here reverses every column case at once; ties stay 0.
                            If sorting = SortOrder.Descending Then retV = -retV
                        End If
                End Select
            Else

            End If
            Return retV
        End Function
    End Class

    ''' <summary>
    ''' Removes every header arrow and resets every Tag to Nothing, so the next click on any column
    ''' sorts ascending.
    ''' </summary>
    Public Sub ClearSortArrow()
        For Each cl As ColumnHeader In Columns
            DrawSortArrow(SortOrder.None, cl.Index)
            cl.Tag = Nothing
        Next cl
    End Sub
    ''' <summary>
    ''' Sets or clears the sort arrow on column col's header. It fetches the header item's format
    ''' into hItem, changes only the two sort bits and sends it back, so the other format bits are
    ''' kept.
    ''' </summary>
    Public Sub DrawSortArrow(ByVal sorting As SortOrder, ByVal col As Integer)
        'set values for the header
        Dim hWnd As Integer
        ' LVM_GETHEADER returns the handle of the ListView's header control, which owns the column
        ' headers.
        hWnd = mWin32.SendMessage(Handle, mWin32.LVM_GETHEADER, 0&, 0&)
        Dim hItem As mWin32.HDITEM
        ' The mask limits the exchange with the header to the fmt field.
        hItem.mask = mWin32.HDI_FORMAT
        mWin32.SendMessage(hWnd, &H1203, col, hItem)
        Select Case sorting
            Case SortOrder.Ascending
                ' Not binds tighter than And, and And binds tighter than Or, so this clears the
                ' down bit and then sets the up bit.
                hItem.fmt = hItem.fmt And Not mWin32.HDF_SORTDOWN Or mWin32.HDF_SORTUP
            Case SortOrder.Descending
                hItem.fmt = hItem.fmt And Not mWin32.HDF_SORTUP Or mWin32.HDF_SORTDOWN
            Case SortOrder.None
                ' Clearing both bits removes any arrow.
                hItem.fmt = hItem.fmt And Not (mWin32.HDF_SORTDOWN Or mWin32.HDF_SORTUP)
        End Select
        'set hItem
        mWin32.SendMessage(hWnd, &H1204, col, hItem)
    End Sub
End Class
