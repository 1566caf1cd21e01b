''' <summary>
''' Two differences of Mono's menus that the marker menu meets:
''' - its handlers find their marker in mnu.SourceControl, which ContextMenuStrip.Show(control,
'''   point) leaves empty; Mono fills it when it opens a control's own ContextMenuStrip, so each
'''   marker placed on the map gets mnu as its menu;
''' - its handlers write only focused edits, and Mono does not focus a control used in a menu, so
'''   the check box and the drop-down take the focus when they are used.
''' </summary>
Partial Class frm航线图
    Private Sub pic航线图_ControlAdded(ByVal sender As Object, ByVal e As ControlEventArgs) Handles pic航线图.ControlAdded
        If 在Mono Then e.Control.ContextMenuStrip = mnu
    End Sub

    Private Sub 菜单_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        If 在Mono Then AddHandler chk.CheckBox.MouseDown, Sub() chk.CheckBox.Focus()
    End Sub

    Private Sub cbo_DropDown(ByVal sender As Object, ByVal e As EventArgs) Handles cbo.DropDown
        If 在Mono Then cbo.Focus()
    End Sub
End Class
