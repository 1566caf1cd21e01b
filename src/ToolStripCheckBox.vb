' Hosts a CheckBox on a tool strip, exposes its Checked state and passes its CheckedChanged on as
' the item's own event. Handlers are attached when the host subscribes to the control's events.
Imports System.ComponentModel

<ToolboxBitmap(GetType(CheckBox))> <System.Windows.Forms.Design.ToolStripItemDesignerAvailabilityAttribute(System.Windows.Forms.Design.ToolStripItemDesignerAvailability.All)>  _
    Friend Class ToolStripCheckBox
    Inherits ToolStripControlHost

    Sub New()
        MyBase.New(New CheckBox())
        'ToolStripEx用，普段はMyBaseのコンストラクタだけでよい
        BackColor = Color.Transparent
    End Sub

    ''' <summary>
    ''' The constructor always hosts a CheckBox, so this cast returns it.
    ''' </summary>
    Public ReadOnly Property CheckBox() As CheckBox
        Get
            Return TryCast(Control, CheckBox)
        End Get
    End Property

    <DefaultValue(False)>  _
    Public Property Checked() As Boolean
        Get
            Return CheckBox.Checked
        End Get
        Set(ByVal value As Boolean)
            CheckBox.Checked = value
        End Set
    End Property

    ''' <summary>
    ''' The host calls this when it hooks up the hosted control. Adding the handler here wires the
    ''' forwarding.
    ''' </summary>
    Protected Overrides Sub OnSubscribeControlEvents(ByVal c As Control)
        MyBase.OnSubscribeControlEvents(c)
        'CheckBoxのイベントを拾えるようにする
        AddHandler CheckBox.CheckedChanged, AddressOf OnCheckedChanged
    End Sub

    'ToolStripCoordinater.vb等を参照

    Public Event CheckedChanged As EventHandler

    ''' <summary>
    ''' Raises the event with the item itself as sender, not the inner CheckBox.
    ''' </summary>
    Public Sub OnCheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent CheckedChanged(Me, e)
    End Sub

End Class
