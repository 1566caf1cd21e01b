' Hosts a Coordinater control on a tool strip and republishes its CoordinateChanged as the item's
' own event. The host subscribes to the hosted control's events, and the forwarding handler is
' attached at that point.
Imports System.ComponentModel

<ToolboxBitmap(GetType(TextBox))> <System.Windows.Forms.Design.ToolStripItemDesignerAvailabilityAttribute(System.Windows.Forms.Design.ToolStripItemDesignerAvailability.All)>  _
Friend Class ToolStripCoordinater
    Inherits ToolStripControlHost

    Sub New()
        MyBase.New(New Coordinater())
        'ToolStripEx用，普段はMyBaseのコンストラクタだけでよい
        BackColor = Color.Transparent
    End Sub

    Public ReadOnly Property Coordinater() As Coordinater
        Get
            ' The constructor always hosts a Coordinater, so this cast returns it.
            Return TryCast(Control, Coordinater)
        End Get
    End Property

    Protected Overrides Sub OnSubscribeControlEvents(ByVal c As Control)
        MyBase.OnSubscribeControlEvents(c)
        'CoordinaterのCoordinateChanged（Coordinateの変更）を拾えるようにする
        AddHandler Coordinater.CoordinateChanged, AddressOf OnCoordinateChanged
    End Sub

    '座標（Coordinate）が変更されるとき発生するイベント

    Public Event CoordinateChanged As EventHandler

    'Coordinatorが座標を変更したことをToolStripCoordinaterを使っているフォームに伝える

    Public Sub OnCoordinateChanged(ByVal sender As Coordinater, ByVal e As EventArgs)
        ' Handlers receive the tool strip item as sender, not the inner Coordinater.
        RaiseEvent CoordinateChanged(Me, e)
    End Sub

End Class
