Imports System.Reflection

''' <summary>The 航线图 page and the settings file that keeps its sea area and switches.</summary>
Public Class t航线图
    Public Sub New()
        m测试游戏.打开()
        窗体.frmMain.Show()
        窗体.frmMain.btn航线图.PerformClick()
        ' Lets queued window messages run so the map page is shown before a test reads its
        ' controls.
        Application.DoEvents()
    End Sub

    Private Function 标记(ByVal name As String) As PictureBox
        ' Markers are direct children of the map picture, named by kind and record index. A record
        ' without a marker yields Nothing.
        Return 窗体.frm航线图.pic航线图.Controls.Find(name, False).OfType(Of PictureBox)().FirstOrDefault()
    End Function

    <Fact>
    Public Sub 设置文件_按节和键读写_缺省为零()
        writeinistring("测试", "甲", "5")
        writeinistring("测试2", "甲", "7")
        writeinistring("测试", "甲", "6")
        ' The second write to 测试/甲 replaces the first, other sections keep their own values, and a
        ' missing key reads as 0.
        Assert.Equal(6, getiniint("测试", "甲"))
        Assert.Equal(7, getiniint("测试2", "甲"))
        Assert.Equal(0, getiniint("测试", "乙"))
    End Sub

    <Fact>
    Public Sub 海域和开关_显示并记入设置()
        With 窗体.frm航线图
            .btn海域2.PerformClick()
            Assert.Equal(2, SelectedMap)
            Assert.Equal(2, getiniint("CONFIG", "航线图"))
            Assert.NotNull(.pic航线图.Image)
            ' Port 2 lies in sea area 2, which spans 20000 to 30000 by 0 to 10000.
            Dim p As Point = i港口(2).坐标
            ' A marker's location is the record's point scaled from the sea area to the picture,
            ' less 8 pixels each way. For example, port X 25000 on a 400-pixel-wide map gives 400
            ' × 5000 / 10000 − 8 = 192.
            Assert.Equal(New Point(CInt(.pic航线图.Width * (p.X - 20000) / 10000), CInt(.pic航线图.Height * p.Y / 10000)) - New Size(8, 8), 标记("mkr港口2").Location)
            .chk港口.Checked = True
            Assert.True(标记("mkr港口2").Visible)
            ' Each switch change is stored at once under CONFIG, as 1 when checked and 0 when
            ' cleared.
            Assert.Equal(1, getiniint("CONFIG", "港口"))
            .chk港口.Checked = False
            Assert.False(标记("mkr港口2").Visible)
            Assert.Equal(0, getiniint("CONFIG", "港口"))
        End With
    End Sub

    <Fact>
    Public Sub 菜单改港口出海口_停在港内的舰队跟着移动()
        ' Fleets 63 to 68 have no marker; fleet 64 and fleet 3 lie in the same port.
        Dim port As Integer = i舰队(64).根据地
        For Each f As Integer In {3, 64}
            i舰队(f).根据地 = port
            i舰队(f).状态 = 0
        Next
        With 窗体.frm航线图
            .btn海域0.PerformClick()
            .GetInfo()
            Dim mkr As PictureBox = 标记("mkr港口" & port)
            ' A right click on the marker opens the menu with the marker as its SourceControl.
            .GetType().GetMethod("mkr_MouseUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(窗体.frm航线图, {mkr, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0)})
            Application.DoEvents()
            GetType(ContextMenuStrip).GetMethod("SetSourceControl", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(.mnu, {mkr})
            .coo1.Coordinater.txt.Text = "5000,2500"
            .coo1.Coordinater.SetCoordinate()
            .mnu.Close()
            Assert.Equal(New Point(5000, 2500), i港口(port).出海口)
            ' In sea area 0 the new exit lies at half the width and a quarter of the height, so
            ' fleet 3's marker moves there, offset 8 pixels up and left.
            Assert.Equal(New Point(.pic航线图.Width \ 2 - 8, .pic航线图.Height \ 4 - 8), 标记("mkr舰队3").Location)
        End With
    End Sub

    <Fact>
    Public Sub 放大镜_每次移动换一张图_旧图释放()
        With 窗体.frm航线图
            .ShowMapDetail(New Point(50, 50))
            Dim old As Image = .pic放大镜.Image
            .ShowMapDetail(New Point(60, 60))
            Assert.NotSame(old, .pic放大镜.Image)
            ' The replaced image has been disposed, and a disposed GDI+ image throws
            ' ArgumentException when Width is read.
            Assert.Throws(Of ArgumentException)(Function() old.Width)
        End With
    End Sub

    <Fact>
    Public Sub 拖动标记_改记录的坐标()
        With 窗体.frm航线图
            .btn海域0.PerformClick()
            Dim mkr As PictureBox = 标记("mkr宝物0")
            ' DragEventArgs carries screen coordinates, so the drop point is converted from the
            ' map picture. The drop handler must convert it back to find the record's new point.
            Dim screen As Point = .pic航线图.PointToScreen(New Point(.pic航线图.Width \ 2, .pic航线图.Height \ 4))
            Dim data As New DataObject(mkr)
            Dim drop As MethodInfo = .GetType().GetMethod("pic_DragDrop", BindingFlags.NonPublic Or BindingFlags.Instance)
            drop.Invoke(窗体.frm航线图, {.pic航线图, New DragEventArgs(data, 0, screen.X, screen.Y, DragDropEffects.Move, DragDropEffects.Move)})
            ' Sea area 0 spans 0 to 10000 both ways.
            Assert.Equal(New Point(CInt((.pic航线图.Width \ 2) / .pic航线图.Width * 10000), CInt((.pic航线图.Height \ 4) / .pic航线图.Height * 10000)), i宝物(0).坐标)
        End With
    End Sub
End Class
