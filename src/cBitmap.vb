' Turns image entries into Bitmap objects and returns each one for the caller to dispose. Entries
' come from containers held in mBitmap, or from Chara files in the parent directory of
' myModule.GamePath. Every function checks its index with Select Case against the container's
' itemcount or a fixed range, and returns Nothing when the index falls outside it. The decoded
' images are often cropped to a fixed rectangle or given a transparent background. The
' one-argument 头像 overload looks up an m海员.i海员 record and passes that record's fields to the
' two-argument overload.
Imports System.IO
Imports System.Drawing

Class cBitmap
    Public Shared Function 头像(i As Integer) As Bitmap
        Select Case i
            Case 0 To UBound(m海员.i海员)
                With m海员.i海员(i)
                    ' The record's 头像 field selects the bustup entry, and its 偏移 field selects the
                    ' source region.
                    Return 头像(.头像, .偏移)
                End With
        End Select
        Return Nothing
    End Function
    Public Shared Function 头像(f As Integer, o As Integer) As Bitmap
        ' Returns early when bustup was never assigned, so itemcount is never read on Nothing.
        If mBitmap.bustup Is Nothing Then Return Nothing
        Select Case f
            Case 0 To mBitmap.bustup.itemcount - 1
                Dim b() As Byte = mBitmap.bustup.item(f, True)
                Dim Source As Bitmap = Image.FromStream(New MemoryStream(b))
                Dim Result As New Bitmap(80, 96)
                Dim G As Graphics = Graphics.FromImage(Result)
                ' Draws the region from m海员.头像区域(o) scaled into the whole 80x96 target, so a
                ' region of any other size is stretched to fit.
                G.DrawImage(Source, New Rectangle(0, 0, 80, 96), m海员.头像区域(o), GraphicsUnit.Pixel)
                ' Only Result leaves this function, so the Graphics and the decoded source are
                ' released here.
                G.Dispose()
                Source.Dispose()
                Return Result
        End Select
        Return Nothing
    End Function
    Public Shared Function Q形象(ByVal i As Integer) As Bitmap
        '取自DK4左上方面板的头像
        Dim Rect As New Rectangle(18, 8, 20, 36)
        ' In this mode the index is not range-checked. It is formatted to three digits, so i=5
        ' reads Chara005.DK4, and a missing file gives Nothing.
        If myModule.i扩展.自定义Q形象 Then
            Dim FileName As String = Directory.GetParent(myModule.GamePath).FullName & String.Format("\Chara{0:D3}.DK4", i)
            If Not File.Exists(FileName) Then Return Nothing
            Dim Pb() As Byte = New cLs(FileName).item(0, True)
            Dim Source As Bitmap = Image.FromStream(New MemoryStream(Pb))
            ' Keeps the 20x36 area whose top-left corner is at (18,8), then frees the full decoded
            ' image.
            Dim Result As Bitmap = Source.Clone(Rect, Imaging.PixelFormat.DontCare)
            Source.Dispose()
            Result.MakeTransparent()
            Return Result
        Else
            Select Case i
                Case 0 To 38
                    ' Two-digit names here, so i=7 reads Chara07.DK4. Unlike the custom branch,
                    ' this one does not check that the file exists first.
                    Dim FileName As String = Directory.GetParent(myModule.GamePath).FullName & String.Format("\Chara{0:D2}.DK4", i)
                    Dim Pb() As Byte = New cLs(FileName).item(0, True)
                    Dim Source As Bitmap = Image.FromStream(New MemoryStream(Pb))
                    Dim Result As Bitmap = Source.Clone(Rect, Imaging.PixelFormat.DontCare)
                    Source.Dispose()
                    Result.MakeTransparent()
                    Return Result
                Case 39 To 47
                    Dim FileName As String = Directory.GetParent(myModule.GamePath).FullName & "\Chara39.DK4"
                    ' Indexes 39 to 47 share Chara39.DK4 with a stride of 6 entries, so i=41 reads
                    ' entry 12.
                    Dim Pb() As Byte = New cLs(FileName).item((i - 39) * 6, True)
                    Dim Source As Bitmap = Image.FromStream(New MemoryStream(Pb))
                    Dim Result As Bitmap = Source.Clone(Rect, Imaging.PixelFormat.DontCare)
                    Source.Dispose()
                    Result.MakeTransparent()
                    Return Result
                Case 48, 49
                    Dim FileName As String = Directory.GetParent(myModule.GamePath).FullName & "\Chara40.DK4"
                    ' Stride of 3, so i=48 reads entry 0 and i=49 reads entry 3.
                    Dim Pb() As Byte = New cLs(FileName).item((i - 48) * 3, True)
                    Dim Source As Bitmap = Image.FromStream(New MemoryStream(Pb))
                    Dim Result As Bitmap = Source.Clone(Rect, Imaging.PixelFormat.DontCare)
                    Source.Dispose()
                    Result.MakeTransparent()
                    Return Result
                Case 50 To 52
                    Dim FileName As String = Directory.GetParent(myModule.GamePath).FullName & "\Chara41.DK4"
                    ' Stride of 4, so i=50, 51 and 52 read entries 0, 4 and 8.
                    Dim Pb() As Byte = New cLs(FileName).item((i - 50) * 4, True)
                    Dim Source As Bitmap = Image.FromStream(New MemoryStream(Pb))
                    Dim Result As Bitmap = Source.Clone(Rect, Imaging.PixelFormat.DontCare)
                    Source.Dispose()
                    Result.MakeTransparent()
                    Return Result
            End Select
        End If
        ' Reached in the default mode when i is outside 0 to 52.
        Return Nothing
    End Function
    Public Shared Function 星座(i As Integer) As Bitmap
        Select Case i
            Case 0 To mBitmap.zodiac.itemcount - 1
                ' PbToBmp is given the entry bytes with Nothing as its second argument, whereas 船
                ' and 交易品 pass the container itself and an index.
                Dim p() As Byte = mBitmap.PbToBmp(mBitmap.zodiac.item(i, True), Nothing)
                Return Image.FromStream(New MemoryStream(p))
        End Select
        Return Nothing
    End Function
    Public Shared Function 性别(i As Integer) As Bitmap
        Select Case i
            Case 0 To 1
                ' Entries 7 and 8 of infobox2 serve i=0 and i=1.
                Dim p() As Byte = mBitmap.PbToBmp(mBitmap.infobox2.item(i + 7, True), Nothing)
                Return Image.FromStream(New MemoryStream(p))
        End Select
        Return Nothing
    End Function
    Public Shared Function 船(ByVal i As Integer) As Bitmap
        Select Case i
            ' Indexes 0 to 33 are not checked against StlShip.itemcount. Indexes 34 to 38 load
            ' only when 显示隐藏船体图标 is set, and only if they are below itemcount.
            Case 0 To 33
                Dim Pb() As Byte = mBitmap.PbToBmp(mBitmap.StlShip, i)
                Return Image.FromStream(New MemoryStream(Pb))
            Case 34 To 38
                If myModule.i扩展.显示隐藏船体图标 Then
                    Select Case i
                        Case 0 To mBitmap.StlShip.itemcount - 1
                            Dim Pb() As Byte = mBitmap.PbToBmp(mBitmap.StlShip, i)
                            Return Image.FromStream(New MemoryStream(Pb))
                    End Select
                    Return Nothing
                Else : Return Nothing
                End If
            Case Else
                Return Nothing
        End Select
    End Function
    Public Shared Function 交易品(i As Integer) As Bitmap
        Select Case i
            Case 0 To mBitmap.TItem48.itemcount - 1
                Dim p() As Byte = mBitmap.PbToBmp(mBitmap.TItem48, i)
                Return Image.FromStream(New MemoryStream(p))
        End Select
        Return Nothing
    End Function
    Public Shared Function 宝物(i As Integer) As Bitmap
        Select Case i
            Case 0 To mBitmap.Item56.itemcount - 1
                Dim p() As Byte = mBitmap.PbToBmp(mBitmap.Item56.item(i, True), Nothing)
                Return Image.FromStream(New MemoryStream(p))
        End Select
        Return Nothing
    End Function
    Public Shared Function 发现物(i As Integer) As Bitmap
        Select Case i
            Case 0 To mBitmap.Remains.itemcount - 1
                Dim Pb() As Byte = mBitmap.Remains.item(i, True)
                Dim Result As Bitmap = Image.FromStream(New MemoryStream(Pb))
                ' Keeps the 320x240 area starting at (164,43). The source must be at least
                ' 484x283, or Clone throws.
                Dim Crop As Bitmap = Result.Clone(New Rectangle(164, 43, 320, 240), Imaging.PixelFormat.DontCare)
                Result.Dispose()
                Return Crop
        End Select
        Return Nothing
    End Function
    Public Shared Function 航线图(ByVal i As Integer) As Bitmap
        Select Case i
            Case 0 To mBitmap.RouteMap.itemcount - 1
                ' This is the only call here that uses item without the second argument.
                Dim Pb() As Byte = mBitmap.RouteMap.item(i)
                Dim Result As Bitmap = Image.FromStream(New MemoryStream(Pb))
                Return Result
        End Select
        Return Nothing
    End Function
    Public Shared Function 航线标记(i As Integer) As Bitmap
        Select Case i
            Case 0 To mBitmap.RouteMkr.itemcount - 1
                Dim Pb() As Byte = mBitmap.RouteMkr.item(i, True)
                Dim Result As Bitmap = Image.FromStream(New MemoryStream(Pb))
                Result.MakeTransparent()
                Return Result
        End Select
        Return Nothing
    End Function
End Class
