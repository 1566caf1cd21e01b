' Two owner-drawn list controls paint each entry as a square image, or an outlined empty square
' when it has no image, with vertically centred text to its right. ImageHeight sets the square's
' side in pixels and drives the row height of ImageImageComboBox and the tile size of ItemPicker,
' so it must be set before items are drawn. Both controls use the same geometry: the image at one
' pixel in from the entry's corner and the text starting two pixels past the image. ItemPicker
' also records the pressed entry in SelectedItem on mouse-down, starts a drag with that number,
' and clears it on mouse-up.
Imports System.Drawing.Drawing2D

<ToolboxBitmap(GetType(System.Windows.Forms.ComboBox))>
Class ImageComboBox
    Inherits ComboBoxEx

    Private _ImageHeight As Integer

    ''' <summary>
    ''' ToString returns Text, so code that reads an entry as a string, such as the combo box's own
    ''' item-text lookup, gets the caption rather than the type name.
    ''' </summary>
    Public Class ImageItem
        Friend Image As Image
        Friend Text As String

        Public Sub New(Optional img As Image = Nothing, Optional txt As String = "")
            Image = img
            Text = txt
        End Sub

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    ''' <summary>
    ''' OwnerDrawFixed sends every row through OnDrawItem at ItemHeight, and DropDownList stops
    ''' typing so the closed face also shows the drawn entry.
    ''' </summary>
    Public Sub New()
        DrawMode = DrawMode.OwnerDrawFixed
        DropDownStyle = ComboBoxStyle.DropDownList

    End Sub

    ''' <summary>
    ''' The row is two pixels taller than the image, e.g. ImageHeight 16 gives ItemHeight 18,
    ''' leaving one pixel above and below the square.
    ''' </summary>
    Public Property ImageHeight() As Integer
        Get
            Return _ImageHeight
        End Get
        Set(value As Integer)
            _ImageHeight = value
            ItemHeight = value + 2
        End Set
    End Property

    ''' <summary>
    ''' Out-of-range reads return Nothing and out-of-range writes are ignored; a read also returns
    ''' Nothing when the entry is not an ImageItem.
    ''' </summary>
    Default Public Property Item(n As Integer) As ImageItem
        Get
            If Not n < 0 AndAlso Not n > Items.Count - 1 Then
                Return TryCast(Items(n), ImageItem)
            End If
            Return Nothing
        End Get
        Set(value As ImageItem)
            If Not n < 0 AndAlso Not n > Items.Count - 1 Then
                Me.Items(n) = value
            End If
        End Set
    End Property

    Public Function AddItem(Optional img As Image = Nothing, Optional txt As String = "") As ImageItem
        Dim item As New ImageItem(img, txt)
        Me.Items.Add(item)
        Return item
    End Function

    Protected Overrides Sub OnDrawItem(e As System.Windows.Forms.DrawItemEventArgs)
        ' Index -1 arrives when the closed box has no selection, so nothing is drawn then.
        If Not (e.Index < 0 OrElse e.Index > Items.Count - 1) Then
            If (e.State And DrawItemState.Selected) <> 0 Then
                Dim lgb As New LinearGradientBrush(e.Bounds, Color.Yellow, Color.Red, LinearGradientMode.BackwardDiagonal)
                e.Graphics.FillRectangle(lgb, e.Bounds)
                lgb.Dispose()
                e.DrawFocusRectangle()
            Else
                e.DrawBackground()
            End If
            ' Every entry must be an ImageItem, because itm is used without a Nothing check.
            Dim itm As ImageItem = Me(e.Index)
            Dim img As Image = itm.Image
            Dim imager As New Rectangle(e.Bounds.X + 1, e.Bounds.Y + 1, _ImageHeight, _ImageHeight)
            If img Is Nothing Then
                Dim pencil As Pen
                If Enabled Then
                    pencil = New Pen(SystemColors.Highlight)
                Else
                    pencil = New Pen(SystemColors.Control)
                End If
                ' DrawRectangle covers one pixel more than the given width and height, so
                ' _ImageHeight - 1 makes the outline fill the same square an image would.
                e.Graphics.DrawRectangle(pencil, e.Bounds.X + 1, e.Bounds.Y + 1, _ImageHeight - 1, _ImageHeight - 1)
                pencil.Dispose()
            Else
                If Enabled Then
                    e.Graphics.DrawImage(img, imager)
                Else
                    ' A disabled control draws the whole source image through the image attributes
                    ' in mBitmap.GrayScale.
                    e.Graphics.DrawImage(img, imager, 0, 0, img.Width, img.Height, GraphicsUnit.Pixel, mBitmap.GrayScale)
                End If
            End If
            ' With ImageHeight 16 and an entry 120 wide at x 0, the text box spans x 18 to 120 and
            ' is 16 tall, so the centred text lines up with the image.
            Dim texter As New Rectangle(e.Bounds.X + _ImageHeight + 2, e.Bounds.Y + 1, e.Bounds.Width - _ImageHeight - 2, _ImageHeight)
            Dim strfmt As New StringFormat()
            strfmt.LineAlignment = StringAlignment.Center
            Dim brush As New SolidBrush(e.ForeColor)
            e.Graphics.DrawString(itm.Text, e.Font, brush, texter, strfmt)
            brush.Dispose()
            strfmt.Dispose()
        End If
    End Sub
End Class

<ToolboxBitmap(GetType(System.Windows.Forms.ListView))>
Class ItemPicker
    Inherits ListView

    ''' <summary>
    ''' Number taken from the pressed item's Name, or -1 when no press is in progress.
    ''' </summary>
    Friend SelectedItem As Integer
    Private _ImageHeight As Integer

    Public Sub New()
        MyBase.New()
        Control.CheckForIllegalCrossThreadCalls = False
        Me.DoubleBuffered = True
        Me.MultiSelect = False
        Me.OwnerDraw = True
        Me.View = Windows.Forms.View.Tile
        Me.AllowDrop = True
        Me.SelectedItem = -1
    End Sub

    Public Property ImageHeight() As Integer
        Get
            Return _ImageHeight
        End Get
        Set(value As Integer)
            _ImageHeight = value
            ' Tiles are fixed at 108 wide and six pixels taller than the image, e.g. ImageHeight
            ' 16 gives 108 by 22.
            Me.TileSize = New Size(108, _ImageHeight + 6)
        End Set
    End Property

    Public Class ImageItem
        Inherits System.Windows.Forms.ListViewItem

        Friend Image As Image
        Public Sub New(Optional text As String = "", Optional img As Image = Nothing)
            MyBase.New(text)
            Image = img
        End Sub
    End Class

    ''' <summary>
    ''' Follows the same range and type rules as the combo box indexer.
    ''' </summary>
    Default Public Property Item(n As Integer) As ImageItem
        Get
            If Not n < 0 AndAlso Not n > Items.Count - 1 Then
                Return TryCast(Items(n), ImageItem)
            End If
            Return Nothing
        End Get
        Set(value As ImageItem)
            If Not n < 0 AndAlso Not n > Items.Count - 1 Then
                Me.Items(n) = value
            End If
        End Set
    End Property

    Protected Overrides Sub OnDrawItem(e As System.Windows.Forms.DrawListViewItemEventArgs)
        MyBase.OnDrawItem(e)
        Select Case Me.View
            ' In Details view this override adds no drawing of its own.
            Case Windows.Forms.View.Details
            Case Windows.Forms.View.Tile
                ' Focus tracks selection through OnItemSelectionChanged, so this marks the
                ' selected tile; the gradient shows only while the left button is held over it.
                If (e.State And ListViewItemStates.Focused) <> 0 Then
                    ' Draw the background and normal focus rectangle
                    If e.Item.Bounds.Contains(Me.PointToClient(MousePosition)) AndAlso MouseButtons = Windows.Forms.MouseButtons.Left Then
                        Dim lgb As New LinearGradientBrush(e.Bounds, Color.Yellow, Color.Red, LinearGradientMode.BackwardDiagonal)
                        e.Graphics.FillRectangle(lgb, e.Bounds)
                        lgb.Dispose()
                    End If
                    e.DrawFocusRectangle()
                End If
                ' Each item must be an ImageItem, since itm is dereferenced directly.
                Dim itm As ImageItem = Me(e.ItemIndex)
                Dim img As Image = itm.Image
                Dim imager As New Rectangle(e.Bounds.X + 1, e.Bounds.Y + 1, _ImageHeight, _ImageHeight)
                If img Is Nothing Then
                    Dim pencil As Pen
                    If Enabled Then
                        pencil = New Pen(SystemColors.Highlight)
                    Else
                        pencil = New Pen(SystemColors.Control)
                    End If
                    e.Graphics.DrawRectangle(pencil, e.Bounds.X + 1, e.Bounds.Y + 1, _ImageHeight - 1, _ImageHeight - 1)
                    pencil.Dispose()
                Else
                    If Enabled Then
                        e.Graphics.DrawImage(img, imager)
                    Else
                        e.Graphics.DrawImage(img, imager, 0, 0, img.Width, img.Height, GraphicsUnit.Pixel, mBitmap.GrayScale)
                    End If
                End If
                Dim texter As New Rectangle(e.Bounds.X + _ImageHeight + 2, e.Bounds.Y + 1, e.Bounds.Width - _ImageHeight - 2, _ImageHeight)
                Dim strfmt As New StringFormat()
                strfmt.LineAlignment = StringAlignment.Center
                ' Unlike the combo box, colour and font come from the control, not from the event
                ' arguments.
                Dim brush As New SolidBrush(Me.ForeColor)
                e.Graphics.DrawString(itm.Text, Me.Font, brush, texter, strfmt)
                brush.Dispose()
                strfmt.Dispose()
        End Select
    End Sub

    Protected Overrides Sub OnItemSelectionChanged(e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs)
        MyBase.OnItemSelectionChanged(e)
        If e.IsSelected Then
            ' Keeping Focused equal to IsSelected lets OnDrawItem use the focus state as the
            ' selection highlight.
            e.Item.Focused = True
        Else
            e.Item.Focused = False
        End If
    End Sub

    Protected Overrides Sub OnMouseDown(e As System.Windows.Forms.MouseEventArgs)
        MyBase.OnMouseDown(e)
        Dim hit As ListViewHitTestInfo = Me.HitTest(e.Location)
        If hit.Item IsNot Nothing Then
            hit.Item.Focused = True
            ' The repaint comes first because DoDragDrop blocks until the drag ends, and the new
            ' focus would otherwise not show during the drag.
            Me.Refresh()
            ' Each item's Name must hold an integer string, because CInt converts it both here and
            ' as the dragged data.
            SelectedItem = CInt(hit.Item.Name)
            ' Tell Windows what data is being dragged into the control.
            If e.Button = Windows.Forms.MouseButtons.Left Then Me.DoDragDrop(CInt(hit.Item.Name), DragDropEffects.All)
        End If
    End Sub

    Protected Overrides Sub OnMouseUp(e As System.Windows.Forms.MouseEventArgs)
        MyBase.OnMouseUp(e)
        ' Releasing any button ends the press, even if the drag was dropped elsewhere.
        SelectedItem = -1
    End Sub

End Class
