' Provides a framed, stretching picture box that draws its image in grayscale while disabled, and
' a tool strip item that hosts it. The item's PicImage shows or hides the item together with the
' image and sizes the item to fit the picture.
Imports System.ComponentModel

<ToolboxBitmap(GetType(PictureBox))>  _
Friend Class PictureBoxEx
    Inherits PictureBox

    Sub New()
        'コンストラクタ
        MyBase.New()
        Me.BorderStyle = BorderStyle.Fixed3D
        Me.SizeMode = PictureBoxSizeMode.StretchImage
    End Sub
    ''' <summary>
    ''' Marked Browsable so the designer's property grid lists it. Get and set pass straight to the
    ''' base.
    ''' </summary>
    <Browsable(True)> _
    Public Overrides Property AllowDrop() As Boolean
        Get
            Return MyBase.AllowDrop
        End Get
        Set(ByVal value As Boolean)
            MyBase.AllowDrop = value
        End Set
    End Property

    ''' <summary>
    ''' Shadows the base member only to make it Browsable; the value is still stored by the base
    ''' control.
    ''' </summary>
    <Browsable(True)> _
    Public Shadows Property TabIndex() As Integer
        Get
            Return MyBase.TabIndex
        End Get
        Set(ByVal value As Integer)
            MyBase.TabIndex = value
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal pe As PaintEventArgs)
        'コントロールが使用不可の場合はグレースケールに変換して表示する
        If Me.Enabled Then
            MyBase.OnPaint(pe)
        Else
            ' Checks for an image first because DrawImage needs its Width and Height.
            If Not (Image Is Nothing) Then
                ' Only when disabled is the base paint skipped. The whole image is stretched into
                ' the client area with the mBitmap.GrayScale attributes. With no image, nothing
                ' is drawn.
                pe.Graphics.DrawImage(Image, ClientRectangle, 0, 0, Image.Width, Image.Height, GraphicsUnit.Pixel, mBitmap.GrayScale)
            End If
        End If
    End Sub

End Class

<System.Windows.Forms.Design.ToolStripItemDesignerAvailabilityAttribute(System.Windows.Forms.Design.ToolStripItemDesignerAvailability.All)> <ToolboxBitmap(GetType(PictureBox))>  _
Friend Class ToolStripPictureBox
    Inherits ToolStripControlHost

    Public Sub New()
        ' The hosted control is always a PictureBoxEx, so the TryCast in PictureBox returns it.
        MyBase.New(New PictureBoxEx())
    End Sub

    Public ReadOnly Property PictureBox() As PictureBoxEx
        Get
            Return TryCast(Control, PictureBoxEx)
        End Get
    End Property

    Public Property PicImage() As Image
        Get
            Return PictureBox.Image
        End Get
        Set(ByVal value As Image)
            ' Clearing the image also hides the item, so no empty frame stays in the strip.
            If value Is Nothing Then
                PictureBox.Image = Nothing
                Visible = False
            Else
                PictureBox.Image = value
                ' Adds 4 pixels to each side length, so a 16x16 image gives a 20x20 item.
                Size = New Size(value.Width + 4, value.Height + 4)
                Visible = True
            End If
        End Set
    End Property
End Class
