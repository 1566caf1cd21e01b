Imports System.IO
Imports System.Drawing.Imaging
''' <summary>
''' The game's picture archives, loaded when a game is opened, and the picture helpers the pages
''' share.
''' </summary>
Friend Module mBitmap
    Friend bustup, zodiac, infobox2, Item56, Remains, RouteMap, RouteMkr As cLs
    Friend StlShip, TItem48 As cILNK
    ''' <summary>Draws a picture in grey, for disabled controls.</summary>
    Friend ReadOnly GrayScale As ImageAttributes = 灰度()

    Friend Sub 载入(ByVal dir As String)
        bustup = New cLs(Path.Combine(dir, "Bustup.DK4"))
        zodiac = New cLs(Path.Combine(dir, "Zodiac.DK4"))
        infobox2 = New cLs(Path.Combine(dir, "Infobox2.DK4"))
        Item56 = New cLs(Path.Combine(dir, "Item56.DK4"))
        Remains = New cLs(Path.Combine(dir, "Remains.DK4"))
        RouteMap = New cLs(Path.Combine(dir, "RouteMap.DK4"))
        RouteMkr = New cLs(Path.Combine(dir, "RouteMkr.DK4"))
        StlShip = New cILNK(Path.Combine(dir, "StlShip.DK4"))
        TItem48 = New cILNK(Path.Combine(dir, "TItem48.DK4"))
    End Sub

    ''' <summary>
    ''' A Pb image is a device-independent bitmap without the 14-byte file header: the
    ''' BITMAPINFOHEADER, its colour table and the pixel rows. This puts the file header in front,
    ''' so the result loads with Image.FromStream. A palette that is not Nothing replaces the
    ''' image's own colour table.
    ''' </summary>
    Public Function PbToBmp(ByVal pb() As Byte, ByVal palette() As Byte) As Byte()
        Dim headerSize As Integer = BitConverter.ToInt32(pb, 0)
        Dim bitCount As Integer = BitConverter.ToUInt16(pb, 14)
        Dim colours As Integer = BitConverter.ToInt32(pb, 32)
        If colours = 0 AndAlso bitCount <= 8 Then colours = 1 << bitCount
        Dim b(pb.Length + 13) As Byte
        b(0) = &H42 : b(1) = &H4D
        BitConverter.GetBytes(b.Length).CopyTo(b, 2)
        BitConverter.GetBytes(14 + headerSize + colours * 4).CopyTo(b, 10)
        pb.CopyTo(b, 14)
        If palette IsNot Nothing Then Array.Copy(palette, 0, b, 14 + headerSize, Math.Min(palette.Length, colours * 4))
        Return b
    End Function

    ''' <summary>Entry i of an ILNK archive of Pb images, as BMP file bytes.</summary>
    Public Function PbToBmp(ByVal archive As cILNK, ByVal i As Integer) As Byte()
        Return PbToBmp(archive.item(i), Nothing)
    End Function

    ''' <summary>
    ''' A thumbnail whose longer side is size pixels, Nothing for Nothing. 正方形 centres it on a
    ''' size by size canvas, for the square picture cells of the drop-downs and pickers.
    ''' </summary>
    Public Function getThumb(ByVal image As Image, ByVal size As Integer, Optional ByVal 正方形 As Boolean = True) As Bitmap
        If image Is Nothing Then Return Nothing
        Dim r As Double = Math.Min(size / image.Width, size / image.Height)
        Dim w As Integer = CInt(image.Width * r), h As Integer = CInt(image.Height * r)
        Dim thumb As Bitmap = If(正方形, New Bitmap(size, size), New Bitmap(w, h))
        Using g As Graphics = Graphics.FromImage(thumb)
            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            g.DrawImage(image, (thumb.Width - w) \ 2, (thumb.Height - h) \ 2, w, h)
        End Using
        Return thumb
    End Function

    Private Function 灰度() As ImageAttributes
        Dim m As New ColorMatrix(New Single()() {
            New Single() {0.3F, 0.3F, 0.3F, 0, 0},
            New Single() {0.59F, 0.59F, 0.59F, 0, 0},
            New Single() {0.11F, 0.11F, 0.11F, 0, 0},
            New Single() {0, 0, 0, 1, 0},
            New Single() {0, 0, 0, 0, 1}})
        Dim a As New ImageAttributes
        a.SetColorMatrix(m)
        Return a
    End Function
End Module
