Imports System.Reflection

''' <summary>
''' The pages as the main window shows them: the list window's lists and the page each drives,
''' edits written to every selected row, column sorting, 扩展 and 航线图. Edits go through the
''' focused control, as a user makes them.
''' </summary>
Public Class t页面
    ''' <summary>
    ''' The list window's ListViewEx, shared by every page the main window shows.
    ''' </summary>
    Private ReadOnly lvw As ListViewEx

    Public Sub New()
        m测试游戏.打开()
        窗体.frmMain.Show()
        lvw = 窗体.frmLvw.lvw
    End Sub

    Private Sub 显示(ByVal page As String)
        ' Page buttons on the toolbar are named btn plus the page name. DoEvents lets the page
        ' swap finish before the test reads the list.
        CType(窗体.frmMain.tool.Items("btn" & page), ToolStripButton).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>Selects exactly the given rows, as a user's clicks do.</summary>
    Private Sub 选择(ByVal ParamArray rows() As Integer)
        For Each item As ListViewItem In lvw.Items
            ' Rows are keyed by record number in Name, so any row not listed is deselected. Called
            ' with no rows, it clears the selection.
            item.Selected = rows.Contains(CInt(item.Name))
        Next
    End Sub

    Private Function 格(ByVal row As Integer, ByVal col As Integer) As String
        Return lvw.Items(CStr(row)).SubItems(col).Text
    End Function

    <Fact>
    Public Sub 列表_每页的行列和分组()
        显示("海员")
        ' Each page has its own row count, column count and number of column-group tabs. For
        ' example, the sailors page has 235 rows, 24 columns and 3 tabs.
        Assert.Equal({235, 24, 3}, {lvw.Items.Count, lvw.Columns.Count, 窗体.frmLvw.tab.TabCount})
        Assert.Equal({"3", 海员(3, 1), 势力(i海员(3).势力), CStr(i海员(3).能力(0))}, {格(3, 0), 格(3, 1), 格(3, 2), 格(3, 8)})
        Assert.Equal("√", 格(9, 6))
        显示("舰队")
        Assert.Equal({69, 18, 3}, {lvw.Items.Count, lvw.Columns.Count, 窗体.frmLvw.tab.TabCount})
        Assert.Equal(港口(i舰队(4).根据地), 格(4, 12))
        显示("宝物")
        Assert.Equal({208, 15, 3}, {lvw.Items.Count, lvw.Columns.Count, 窗体.frmLvw.tab.TabCount})
        Assert.Equal({"宝物9", "???"}, {格(9, 1), 格(9, 7)})
        显示("港口")
        Assert.Equal({97, 32, 5}, {lvw.Items.Count, lvw.Columns.Count, 窗体.frmLvw.tab.TabCount})
        Assert.Equal({"×", "", ""}, {格(7, 26), 格(7, 20), 格(7, 24)})
        显示("势力")
        Assert.Equal({25, 15, 2}, {lvw.Items.Count, lvw.Columns.Count, 窗体.frmLvw.tab.TabCount})
        Assert.Equal(CStr(Enumerable.Range(0, 7).Sum(Function(k) CInt(i势力(0).势力值(k)))), 格(0, 14))
        ' A column group shows its own columns beside the first two.
        窗体.frmLvw.tab.SelectedIndex = 1
        ' Tab 1 keeps columns 0, 1 and 7 visible and hides column 2 by giving it zero width.
        Assert.Equal({True, True, False, True}, {lvw.Columns(0).Width > 0, lvw.Columns(1).Width > 0, lvw.Columns(2).Width > 0, lvw.Columns(7).Width > 0})
    End Sub

    <Fact>
    Public Sub 选择行_页面显示该记录()
        显示("海员")
        选择(5)
        ' SelectedItem returns the record number of the selected row, which the page then loads.
        Assert.Equal(5, lvw.SelectedItem)
        Assert.Equal("海员5", 窗体.frm海员.txt名字.Text)
        Assert.Equal(CDec(i海员(5).能力(3)), 窗体.frm海员.num能力3.Value)
        Assert.NotNull(窗体.frm海员.pic.Image)
        Assert.NotNull(窗体.frm海员.picQ.Image)
        显示("港口")
        选择(2)
        Assert.Equal("港口2", 窗体.frm港口.txt.Text)
        ' The custom discoveries lack 5 but hold 50: a port with discovery 5 shows N/A.
        m测试游戏.打开(自定义:=True)
        i港口(3).发现物 = 5
        选择(3)
        Assert.Equal("N/A", 窗体.frm港口.cbo发现物.Text)
    End Sub

    <Fact>
    Public Sub 势力页_后台填入头像()
        ' The background jobs hand the pictures to the controls on the thread that made them.
        Control.CheckForIllegalCrossThreadCalls = True
        Try
            显示("势力")
            With 窗体.frm势力
                Dim 已填 As Func(Of Boolean) = Function() Enumerable.Range(0, 25).All(Function(i) CType(.pnl.Controls("pic势力" & i), PictureBoxEx).Image IsNot Nothing) _
                    AndAlso .cbo总司令.Item(.cbo总司令.Items.Count - 2).Image IsNot Nothing AndAlso .cbo头领势力.Item(.cbo头领势力.Items.Count - 2).Image IsNot Nothing
                Dim t As Date = Now
                ' Waits up to 20 seconds, pumping messages so updates posted to the UI thread can
                ' run, and sleeps between checks instead of spinning.
                Do Until 已填() OrElse (Now - t).TotalSeconds > 20
                    Application.DoEvents()
                    Threading.Thread.Sleep(100)
                Loop
                Assert.True(已填())
            End With
        Finally
            Control.CheckForIllegalCrossThreadCalls = False
        End Try
    End Sub

    <Fact>
    Public Sub 编辑_写入所有选中行和它们的列()
        显示("海员")
        选择(1, 2)
        With 窗体.frm海员
            ' Each control is focused before its value changes, since the page writes edits made
            ' through the focused control.
            .num能力0.Focus()
            .num能力0.Value = 55
            .num航海等级.Focus()
            .num航海等级.Value = 30
        End With
        For Each i As Integer In {1, 2}
            Assert.Equal(55, i海员(i).能力(0))
            Assert.Equal(LvtoXp(30), i海员(i).航海经验)
            Assert.Equal("55", 格(i, 8))
            ' The sailing level is stored as experience LvtoXp(30). Column 7 shows 30 plus the
            ' level of 担当经验.
            Assert.Equal(CStr(30 + XptoLv(i海员(i).担当经验)), 格(i, 7))
        Next
        Assert.NotEqual(55, i海员(3).能力(0))
    End Sub

    <Fact>
    Public Sub 势力关系和友好_两方一起改()
        显示("势力")
        选择(0)
        With 窗体.frm势力
            .cbo关系3.Focus()
            .cbo关系3.Value = 2
            .num友好5.Focus()
            .num友好5.Value = 77
        End With
        ' Relations and friendliness are written for both factions: 0 toward 3 and 3 toward 0.
        Assert.Equal({2, 2}, {i势力(0).关系(3), i势力(3).关系(0)})
        Assert.Equal({77, 77}, {CInt(i势力(0).友好(5)), CInt(i势力(5).友好(0))})
    End Sub

    <Fact>
    Public Sub 排序_升序降序再回到编号()
        显示("舰队")
        ' OnColumnClick is protected, and invoking it sorts as a header click does. Column 1 sorts
        ' by 提督: the first click is ascending, the second descending, and the third returns to
        ' record order 0 to 68.
        Dim click As MethodInfo = GetType(ListView).GetMethod("OnColumnClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim 提督 As Func(Of Integer()) = Function() lvw.Items.Cast(Of ListViewItem)().Select(Function(it) i舰队(CInt(it.Name)).提督).ToArray()
        click.Invoke(lvw, {New ColumnClickEventArgs(1)})
        Assert.Equal(提督().OrderBy(Function(v) v).ToArray(), 提督())
        click.Invoke(lvw, {New ColumnClickEventArgs(1)})
        Assert.Equal(提督().OrderByDescending(Function(v) v).ToArray(), 提督())
        click.Invoke(lvw, {New ColumnClickEventArgs(1)})
        Assert.Equal(Enumerable.Range(0, 69).Select(Function(v) CStr(v)).ToArray(), lvw.Items.Cast(Of ListViewItem)().Select(Function(it) it.Name).ToArray())
    End Sub

    <Fact>
    Public Sub 扩展_显示上限_等级上限带经验上限()
        显示("扩展")
        With 窗体.frm扩展
            Assert.Equal(50, .num等级上限.Value)
            .num等级上限.Focus()
            .num等级上限.Value = 60
        End With
        Assert.Equal(60, i扩展.等级上限)
        ' Raising the level cap also sets 经验上限 to the uncapped experience for level 60.
        Assert.Equal(LvtoXp(60, False), i扩展.经验上限)
    End Sub

    <Fact>
    Public Sub 港口改名_航线图未显示过_也写入航线图的港口列表()
        ' No route map made yet in this run, as right after the program starts.
        窗体.frm航线图 = Nothing
        m测试游戏.打开()
        显示("港口")
        选择(4)
        With 窗体.frm港口.txt
            .Focus()
            .Text = "新港"
        End With
        Assert.Equal("4-新港", 窗体.frm航线图.cbo.Items(4))
    End Sub

    <Fact>
    Public Sub 势力值_七个上限的合计()
        显示("势力")
        选择(0)
        For k As Integer = 0 To 6
            With CType(窗体.frm势力.Controls("num势力值" & k), NumericUpDownEx)
                .Focus()
                .Value = 10000
            End With
        Next
        ' Seven 势力值 of 10000 each sum to 70000 in column 14.
        Assert.Equal("70000", 格(0, 14))
    End Sub

    <Fact>
    Public Sub 点列表空白处_页面停用_选中行后恢复()
        显示("海员")
        选择()
        Dim up As MethodInfo = GetType(ListViewEx).GetMethod("OnMouseUp", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' With no row selected, a left click near the right edge of the top row, sent through the
        ' protected OnMouseUp, disables the page's controls.
        up.Invoke(lvw, {New MouseEventArgs(MouseButtons.Left, 1, lvw.ClientSize.Width - 5, lvw.TopItem.Bounds.Top + 2, 0)})
        Assert.False(窗体.frm海员.num能力0.Enabled)
        ' Repainted in part, the greyed portrait draws that part of its image: here the black half.
        Dim pic As PictureBoxEx = 窗体.frm海员.pic, w As Integer = pic.ClientSize.Width, h As Integer = pic.ClientSize.Height
        pic.Image = New Bitmap(w, h)
        Using g As Graphics = Graphics.FromImage(pic.Image), shown As New Bitmap(w, h), g2 As Graphics = Graphics.FromImage(shown)
            g.Clear(Color.White)
            g.FillRectangle(Brushes.Black, 0, 0, w \ 2, h)
            ' The image is white with a black left half, and only the top-left quarter is painted.
            ' The point at three-eighths width and a quarter height lies in both the clip and the
            ' black half, so a dark pixel there shows the greyed picture draws from its own image.
            GetType(PictureBoxEx).GetMethod("OnPaint", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(pic, {New PaintEventArgs(g2, New Rectangle(0, 0, w \ 2, h \ 2))})
            Assert.True(shown.GetPixel(w * 3 \ 8, h \ 4).R < 128)
        End Using
        选择(4)
        Assert.True(窗体.frm海员.num能力0.Enabled)
        Assert.Equal(CDec(i海员(4).能力(0)), 窗体.frm海员.num能力0.Value)
    End Sub

    <Fact>
    Public Sub 数值框箭头_未聚焦也写入记录()
        显示("海员")
        选择(10)
        ' Moving focus to the list leaves the numeric box unfocused, yet its arrow still writes
        ' the record and column 12 of the list.
        lvw.Focus()
        Dim v As Integer = i海员(10).能力(4)
        窗体.frm海员.num能力4.UpButton()
        Assert.Equal(v + 1, i海员(10).能力(4))
        Assert.Equal(CStr(v + 1), 格(10, 12))
    End Sub
End Class
