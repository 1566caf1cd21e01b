''' <summary>
''' The main window: opens a game, switches its World file, shows one page at a time in pnl and
''' saves the edits.
''' </summary>
Friend Class frmMain

    Private Sub btn打开_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn打开.Click
        If dlg.ShowDialog() = DialogResult.OK Then 打开(dlg.FileName)
    End Sub

    ''' <summary>Opens the game whose exe is path and enables the page commands and Save.</summary>
    Friend Sub 打开(ByVal path As String)
        打开游戏(path)
        For Each item As ToolStripItem In tool.Items
            item.Enabled = True
        Next
        更新页面()
    End Sub

    Private Sub btnWorld_DropDownItemClicked(ByVal sender As Object, ByVal e As ToolStripItemClickedEventArgs) Handles btnWorld.DropDownItemClicked
        切换世界(e.ClickedItem.Tag)
    End Sub

    Friend Sub 切换世界(ByVal path As String)
        载入世界(path)
        更新页面()
    End Sub

    ''' <summary>
    ''' After a game or World file is loaded: btnWorld names the World file and lists the others,
    ''' the route map initializes from the new data, every other page initializes again when it is
    ''' next shown, and the page shown is rebuilt.
    ''' </summary>
    Private Sub 更新页面()
        btnWorld.Text = IO.Path.GetFileNameWithoutExtension(world.路径)
        btnWorld.DropDownItems.Clear()
        For Each f As String In 世界文件()
            btnWorld.DropDownItems.Add(IO.Path.GetFileNameWithoutExtension(f)).Tag = f
        Next
        frm海员.ControlInitialized = False : frm海员.ImagesInitialized = False
        frm舰队.ControlInitialized = False : frm舰队.ImagesInitialized = False
        frm宝物.ControlInitialized = False
        frm港口.ControlInitialized = False : frm港口.ImagesInitialized = False
        frm势力.ControlInitialized = False : frm势力.ImagesInitialized = False
        ' The route map's port list is part of the loaded data: pages that rename a port write it.
        frm航线图.InitializeControl()
        If SelectedObject <> "" Then 显示页面(SelectedObject)
    End Sub

    Private Sub btn页面_Click(ByVal sender As ToolStripButton, ByVal e As EventArgs) Handles btn海员.Click, btn舰队.Click, btn宝物.Click, btn港口.Click, btn势力.Click, btn扩展.Click, btn航线图.Click
        显示页面(sender.Text)
    End Sub

    ''' <summary>
    ''' Shows the page named page in pnl: 扩展 and 航线图 themselves, the five record pages in the
    ''' list window.
    ''' </summary>
    Private Sub 显示页面(ByVal page As String)
        Dim f As Form
        Select Case page
            Case "扩展"
                f = frm扩展
            Case "航线图"
                f = frm航线图
            Case Else
                f = frmLvw
        End Select
        ' Set once the page's form is made: frm航线图 already redraws its map while it is made.
        SelectedObject = page
        显示于(f, pnl)
        Select Case page
            Case "扩展"
                frm扩展.GetInfo()
            Case "航线图"
                frm航线图.GetInfo()
            Case Else
                frmLvw.显示页面()
        End Select
    End Sub

    Private Sub btn保存_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn保存.Click
        保存全部()
    End Sub
End Class
