''' <summary>
''' Mono's ToolTip.Show takes the control's top-level control for a Form. In the route map's
''' right-click menu that is the menu itself, where every hint of the Coordinater would throw,
''' so under Mono its hints are off while it sits in a menu.
''' </summary>
Partial Class Coordinater
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)
        If 在Mono AndAlso TypeOf TopLevelControl IsNot Form Then tip.Active = False
    End Sub
End Class
