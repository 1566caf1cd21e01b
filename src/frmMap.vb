''' <summary>
''' Shows one of eight sea-area maps with draggable 16×16 markers for fleets, treasures and ports,
''' converts between world coordinates and picture pixels, and lets the user edit marker data by
''' dragging or through a right-click menu. InitializeControl must run before GetInfo or any marker
''' handler, because they index the marker arrays it fills. GetInfo places every marker from the
''' shared i舰队, i宝物 and i港口 data for SelectedMap. Drag-drop and the menu's combo box, check box and
''' coordinate editors write back into that same data and reposition only the affected marker. Menu
''' handlers find their target through mnu.SourceControl and the number after the five-character
''' marker name prefix.
''' </summary>
Friend Class frm航线图

    ''' <summary>
    ''' Marker arrays hold 63, 208 and 97 boxes (upper bounds 62, 207, 96). Each index is also the
    ''' index into i舰队, i宝物 or i港口 and is encoded in the box's Name.
    ''' </summary>
    Dim mkr舰队(62) As PictureBox
    Dim mkr宝物(207) As PictureBox
    Dim mkr港口(96) As PictureBox

    ''' <summary>
    ''' One tooltip shared by all markers; it is created in Load, shown on mouse enter and hidden on
    ''' mouse leave.
    ''' </summary>
    Dim tip As ToolTip

    ''' <summary>
    ''' Embeds the form inside frmMain.pnl and restores the saved map and marker toggles from the
    ''' CONFIG section.
    ''' </summary>
    Private Sub frm_Load(sender As Form, e As EventArgs) Handles MyBase.Load
        '父窗体顺序：主窗体 -> 航线图窗体
        Me.TopLevel = False
        Me.Parent = frmMain.pnl
        Me.Dock = DockStyle.Fill
        tip = New ToolTip()
        SelectedMap = getiniint("CONFIG", "航线图")
        ' Clicking the matching toolbar button runs btn_Click, which checks it and refreshes the
        ' map; a saved value outside 0–7 selects no button.
        For i = 0 To 7
            If i = SelectedMap Then
                Dim btn As ToolStripButton = TryCast(tool.Items("btn海域" & i), ToolStripButton)
                btn.PerformClick()
            End If
        Next
        ' Toggles are stored as integers, so any nonzero value restores as checked.
        chk舰队.Checked = Convert.ToBoolean(getiniint("CONFIG", "舰队"))
        chk宝物.Checked = Convert.ToBoolean(getiniint("CONFIG", "宝物"))
        chk港口.Checked = Convert.ToBoolean(getiniint("CONFIG", "港口"))
    End Sub

    ''' <summary>
    ''' Markers are created only where a slot is still Nothing, so repeat calls keep the existing
    ''' boxes and handlers instead of attaching duplicate handlers; the combo list, by contrast, is
    ''' cleared and rebuilt on each call.
    ''' </summary>
    Sub InitializeControl()
        For i = 0 To 7
            Dim btn As ToolStripButton = TryCast(tool.Items("btn海域" & i), ToolStripButton)
            btn.Text = 海域(i)
        Next

        Dim bitMark As Bitmap

        ' All markers of one kind share a single Bitmap instance.
        bitMark = cBitmap.航线标记(4)
        For i = 0 To UBound(mkr舰队)
            If mkr舰队(i) Is Nothing Then
                mkr舰队(i) = New PictureBox
                With mkr舰队(i)
                    ' Each prefix (mkr舰队, mkr宝物, mkr港口) is five characters, so Substring(5)
                    ' elsewhere yields the index, e.g. mkr舰队12 gives 12.
                    .Name = "mkr舰队" & i
                    .Size = New Size(16, 16)
                    .BackColor = Color.Transparent
                    .Image = bitMark
                    AddHandler .MouseMove, AddressOf mkr_MouseMove
                    AddHandler .MouseDown, AddressOf mkr_MouseDown
                    AddHandler .MouseEnter, AddressOf mkr_MouseEnter
                    AddHandler .MouseLeave, AddressOf mkr_MouseLeave
                    AddHandler .MouseUp, AddressOf mkr_MouseUp
                End With
            End If
        Next

        bitMark = cBitmap.航线标记(13)
        For i = 0 To UBound(mkr宝物)
            If mkr宝物(i) Is Nothing Then
                mkr宝物(i) = New PictureBox
                With mkr宝物(i)
                    .Name = "mkr宝物" & i
                    .Size = New Size(16, 16)
                    .BackColor = Color.Transparent
                    .Image = bitMark
                    AddHandler .MouseMove, AddressOf mkr_MouseMove
                    AddHandler .MouseDown, AddressOf mkr_MouseDown
                    AddHandler .MouseEnter, AddressOf mkr_MouseEnter
                    AddHandler .MouseLeave, AddressOf mkr_MouseLeave
                    AddHandler .MouseUp, AddressOf mkr_MouseUp
                End With
            End If
        Next

        bitMark = cBitmap.航线标记(0)
        For i = 0 To UBound(mkr港口)
            If mkr港口(i) Is Nothing Then
                mkr港口(i) = New PictureBox
                With mkr港口(i)
                    .Name = "mkr港口" & i
                    .Size = New Size(16, 16)
                    .BackColor = Color.Transparent
                    .Image = bitMark
                    AddHandler .MouseMove, AddressOf mkr_MouseMove
                    AddHandler .MouseDown, AddressOf mkr_MouseDown
                    AddHandler .MouseEnter, AddressOf mkr_MouseEnter
                    AddHandler .MouseLeave, AddressOf mkr_MouseLeave
                    AddHandler .MouseUp, AddressOf mkr_MouseUp
                End With
            End If
        Next

        ' Item n is port n, so SelectedIndex equals a 根据地 value; the trailing N/A item stands for
        ' any base outside the port range.
        With cbo.Items
            .Clear()
            For i = 0 To UBound(i港口)
                .Add(i & "-" & 港口(i))
            Next
            .Add("N/A")
        End With

    End Sub

    ''' <summary>
    ''' Order matters: with no exe the map image is left alone; with no world the new image is shown
    ''' but markers keep their old parent and position.
    ''' </summary>
    Sub GetInfo()
        pic放大镜.Visible = False

        If exe Is Nothing Then Return

        pic航线图.Image = cBitmap.航线图(SelectedMap)

        If world Is Nothing Then Return

        Dim pt坐标 As Point

        For i = 0 To UBound(mkr舰队)
            ' A (-1,-1) result means the fleet has no position, and its marker is detached from
            ' the map rather than hidden.
            pt坐标 = 舰队坐标(i舰队(i).根据地, i舰队(i).出海, i舰队(i).坐标)
            With mkr舰队(i)
                If pt坐标 = New Point(-1, -1) Then
                    .Parent = Nothing
                Else
                    ' World-to-pixel mapping: pixel = size × (coordinate − area top-left) / span,
                    ' minus 8 to centre the 16-pixel marker. E.g. width 800, 左上角坐标.X 100, 东西跨度 400
                    ' and X 300 give 800×200/400 = 400, so Left is 392.
                    .Location = New Point(pic航线图.Width * (pt坐标.X - i海域(SelectedMap).左上角坐标.X) / 东西跨度(SelectedMap), pic航线图.Height * (pt坐标.Y - i海域(SelectedMap).左上角坐标.Y) / 南北跨度(SelectedMap)) - New Size(8, 8)
                    ' Hidden or disbanded fleets still get a location but are removed from the
                    ' map.
                    If Not (i舰队(i).隐藏 Or i舰队(i).解散) Then
                        .Parent = pic航线图
                    Else
                        .Parent = Nothing
                    End If
                End If
                .Visible = chk舰队.Checked
            End With
        Next

        For i = 0 To UBound(mkr宝物)
            With mkr宝物(i)
                pt坐标 = i宝物(i).坐标
                If pt坐标 = New Point(-1, -1) Then
                    .Parent = Nothing
                Else
                    .Location = New Point(pic航线图.Width * (pt坐标.X - i海域(SelectedMap).左上角坐标.X) / 东西跨度(SelectedMap), pic航线图.Height * (pt坐标.Y - i海域(SelectedMap).左上角坐标.Y) / 南北跨度(SelectedMap)) - New Size(8, 8)
                    .Parent = pic航线图
                End If
                .Visible = chk宝物.Checked
            End With
        Next

        For i = 0 To UBound(mkr港口)
            With mkr港口(i)
                pt坐标 = i港口(i).坐标
                If pt坐标 = New Point(-1, -1) Then
                    .Parent = Nothing
                Else
                    .Location = New Point(pic航线图.Width * (pt坐标.X - i海域(SelectedMap).左上角坐标.X) / 东西跨度(SelectedMap), pic航线图.Height * (pt坐标.Y - i海域(SelectedMap).左上角坐标.Y) / 南北跨度(SelectedMap)) - New Size(8, 8)
                    ' Only open ports are placed on the map; closed ones are detached.
                    If i港口(i).开放 Then
                        .Parent = pic航线图
                    Else
                        .Parent = Nothing
                    End If
                End If
                .Visible = chk港口.Checked
            End With
        Next

    End Sub

    Private Sub pic_SizeChanged(sender As PictureBox, e As EventArgs) Handles pic航线图.SizeChanged
        ' Marker positions are in pixels, so a resize needs them recomputed; this happens only
        ' while the map view is the selected object.
        Select Case SelectedObject
            Case "航线图"
                GetInfo()
        End Select
    End Sub

    Private Sub btn_Click(sender As ToolStripButton, e As EventArgs) Handles btn海域0.Click, _
                                                                             btn海域1.Click, _
                                                                             btn海域2.Click, _
                                                                             btn海域3.Click, _
                                                                             btn海域4.Click, _
                                                                             btn海域5.Click, _
                                                                             btn海域6.Click, _
                                                                             btn海域7.Click
        ' Clicking the already checked button skips the update but still refreshes. Otherwise the
        ' sender is checked exclusively, and SelectedMap is parsed from the name after the
        ' five-character btn海域 prefix.
        If sender.Checked = False Then
            For i = 0 To 7
                Dim btn As ToolStripButton = TryCast(tool.Items("btn海域" & i), ToolStripButton)
                With btn
                    If btn Is sender Then
                        .Checked = True
                        SelectedMap = CInt(.Name.Substring(5))
                        ' Loop index i equals the parsed number here, because button i is looked
                        ' up by the name btn海域i.
                        writeinistring("CONFIG", "航线图", i)
                    Else
                        .Checked = False
                    End If
                End With
            Next
        End If
        GetInfo()
    End Sub

    Private Sub chkMkr_CheckedChanged(sender As ToolStripCheckBox, e As EventArgs) Handles chk舰队.CheckedChanged, _
                                                                                          chk宝物.CheckedChanged, _
                                                                                          chk港口.CheckedChanged
        ' Each toggle is saved as 0 or 1. Marker visibility is only touched once world data
        ' exists; GetInfo also applies the toggles when it places markers.
        If sender Is chk舰队 Then
            writeinistring("CONFIG", "舰队", Convert.ToInt32(sender.Checked))
            If world IsNot Nothing Then
                For i = 0 To UBound(mkr舰队)
                    mkr舰队(i).Visible = sender.Checked
                Next
            End If
        ElseIf sender Is chk宝物 Then
            writeinistring("CONFIG", "宝物", Convert.ToInt32(sender.Checked))
            If world IsNot Nothing Then
                For i = 0 To UBound(mkr宝物)
                    mkr宝物(i).Visible = sender.Checked
                Next
            End If
        ElseIf sender Is chk港口 Then
            writeinistring("CONFIG", "港口", Convert.ToInt32(sender.Checked))
            If world IsNot Nothing Then
                For i = 0 To UBound(mkr港口)
                    mkr港口(i).Visible = sender.Checked
                Next
            End If
        End If
    End Sub

    Private Sub pic_MouseMove(sender As PictureBox, e As System.Windows.Forms.MouseEventArgs) Handles pic航线图.MouseMove
        ' Without exe there is no map image to magnify.
        If exe IsNot Nothing Then
            pic放大镜.Visible = True
            ShowMapDetail(e.Location)
        Else
            pic放大镜.Visible = False
            Return
        End If
    End Sub

    ''' <summary>
    ''' Draws a zoomed view of a 48×32 image-pixel window around the cursor into pic放大镜, then shows
    ''' the world coordinate under the cursor in lbl坐标.
    ''' </summary>
    Sub ShowMapDetail(pt As Point)
        Dim pt坐标 As Point
        Dim bit As Bitmap
        Dim g As Graphics
        Dim x, y As Integer

        With pic放大镜
            ' When the cursor is inside the magnifier's area plus a 32-pixel margin at the
            ' top-left, the magnifier moves to the top-right corner so it does not cover the
            ' cursor.
            If pt.X < .Width + 32 AndAlso pt.Y < .Height + 32 Then
                .Location = New Point(pic航线图.Width - 8 - .Width, 8)
            Else
                .Location = New Point(8, 8)
            End If

            ' The cursor is converted from control pixels to image pixels, then clamped so the
            ' 48×32 source window stays inside the image: x in 24..Width−25, y in 16..Height−17.
            ' E.g. a control 500 wide, an image 1000 wide and pt.X 10 give 20, which is clamped to
            ' 24, so the window starts at column 0.
            x = pt.X / pic航线图.Width * pic航线图.Image.Width
            If x < 24 Then x = 24
            If x > pic航线图.Image.Width - 1 - 24 Then x = pic航线图.Image.Width - 1 - 24

            y = pt.Y / pic航线图.Height * pic航线图.Image.Height
            If y < 16 Then y = 16
            If y > pic航线图.Image.Height - 1 - 16 Then y = pic航线图.Image.Height - 1 - 16

            bit = New Bitmap(.Width - 4, .Height - 4)

            g = Graphics.FromImage(bit)
            ' Operator precedence makes x - 48 \ 2 equal x − 24, the window's left edge; the 48×32
            ' source is stretched to the magnifier's client rectangle.
            g.DrawImage(pic航线图.Image, .ClientRectangle, x - 48 \ 2, y - 32 \ 2, 48, 32, GraphicsUnit.Pixel)

            ' The cursor is drawn at its offset inside the source window, scaled to bitmap size.
            ' Near the edges the clamp holds the window in place, so the drawn cursor moves off
            ' centre instead of the view scrolling past the image.
            Me.Cursor.Draw(g, New Rectangle(CInt((pt.X / pic航线图.Width * pic航线图.Image.Width - (x - 48 \ 2)) / 48 * bit.Width), _
                                            CInt((pt.Y / pic航线图.Height * pic航线图.Image.Height - (y - 32 \ 2)) / 32 * bit.Height), 0, 0))
            g.Dispose()

            ' The old image is disposed only after the new one is assigned, so the box never holds
            ' a disposed bitmap.
            Dim old As Image = .Image
            .Image = bit
            If old IsNot Nothing Then old.Dispose()

        End With


        ' Inverse of the mapping in GetInfo: world = pixel / size × span + top-left.
        pt坐标 = New Point(pt.X / pic航线图.Width * 东西跨度(SelectedMap) + i海域(SelectedMap).左上角坐标.X, _
                           pt.Y / pic航线图.Height * 南北跨度(SelectedMap) + i海域(SelectedMap).左上角坐标.Y)

        lbl坐标.Text = pt坐标.X & "," & pt坐标.Y & _
                       "(" & 经纬度(pt坐标) & ")"

    End Sub

    ''' <summary>
    ''' The event location is relative to the marker, so the screen mouse position is converted to
    ''' map coordinates; this keeps the magnifier tracking while the cursor is over markers.
    ''' </summary>
    Private Sub mkr_MouseMove(sender As PictureBox, e As System.Windows.Forms.MouseEventArgs)
        Dim pt坐标 As Point = pic航线图.PointToClient(Control.MousePosition)
        ShowMapDetail(pt坐标)
    End Sub

    Private Sub mkr_MouseDown(sender As PictureBox, e As System.Windows.Forms.MouseEventArgs)
        With sender
            ' DoDragDrop blocks until the drag ends. The marker box itself is the drag data, read
            ' back in pic_DragDrop.
            .BringToFront()
            If e.Button = Windows.Forms.MouseButtons.Left Then DoDragDrop(sender, DragDropEffects.All)
        End With
    End Sub

    Private Sub pic_DragEnter(sender As PictureBox, e As DragEventArgs) Handles pic航线图.DragEnter
        ' Without an effect set here the map would refuse the drop.
        e.Effect = DragDropEffects.Move
    End Sub

    ''' <summary>
    ''' Keeps the magnifier and coordinate label following the cursor while a marker is being
    ''' dragged.
    ''' </summary>
    Private Sub pic_DragOver(sender As PictureBox, e As DragEventArgs) Handles pic航线图.DragOver
        Dim pt坐标 As Point = pic航线图.PointToClient(Control.MousePosition)
        ShowMapDetail(pt坐标)
    End Sub

    ''' <summary>
    ''' e.X and e.Y are screen coordinates, so every use converts them to client coordinates first.
    ''' </summary>
    Private Sub pic_DragDrop(sender As PictureBox, e As DragEventArgs) Handles pic航线图.DragDrop
        Dim pic As PictureBox = TryCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        If pic Is Nothing Then Return

        Dim pt As Point
        Dim id As Integer
        ' Dropping back inside the marker's own bounds counts as no move and changes nothing.
        If pic.ClientRectangle.Contains(pic.PointToClient(New Point(e.X, e.Y))) Then
            Return
        Else
            pt = pic航线图.PointToClient(New Point(e.X, e.Y))
            ' Converts the drop point to world coordinates with the same formula as ShowMapDetail;
            ' the marker is then centred on the drop point.
            pt = New Point(pt.X / pic航线图.Width * 东西跨度(SelectedMap) + i海域(SelectedMap).左上角坐标.X, _
                           pt.Y / pic航线图.Height * 南北跨度(SelectedMap) + i海域(SelectedMap).左上角坐标.Y)

            pic.Location = pic航线图.PointToClient(New Point(e.X, e.Y)) - New Size(8, 8)
        End If

        id = CInt(pic.Name.Substring(5))
        ' The fleet is also marked at sea. Elsewhere in this form, a fleet's 坐标 only moves its
        ' marker while it is at sea.
        If pic.Name.StartsWith("mkr舰队") Then
            With i舰队(id)
                .出海 = True
                .坐标 = pt
            End With
        ElseIf pic.Name.StartsWith("mkr宝物") Then
            i宝物(id).坐标 = pt
        ElseIf pic.Name.StartsWith("mkr港口") Then
            i港口(id).坐标 = pt
        Else
            Return
        End If
    End Sub

    ''' <summary>
    ''' Tooltip text is the name on the first line and the 经纬度 of the marker's data coordinate on
    ''' the second, shown just below the marker.
    ''' </summary>
    Private Sub mkr_MouseEnter(sender As PictureBox, e As EventArgs)
        Dim id As Integer
        Dim str As String = ""
        Dim pt坐标 As Point

        id = CInt(sender.Name.Substring(5))
        If sender.Name.StartsWith("mkr舰队") Then
            str = 海员(提督(id), 1)
            pt坐标 = 舰队坐标(i舰队(id).根据地, i舰队(id).出海, i舰队(id).坐标)
            str = str & vbNewLine & 经纬度(pt坐标)
        ElseIf sender.Name.StartsWith("mkr宝物") Then
            str = 宝物(id)
            pt坐标 = i宝物(id).坐标
            str = str & vbNewLine & 经纬度(pt坐标)
        ElseIf sender.Name.StartsWith("mkr港口") Then
            str = 港口(id)
            pt坐标 = i港口(id).坐标
            str = str & vbNewLine & 经纬度(pt坐标)
        End If

        tip.Show(str, sender, New Point(0, sender.Height))
    End Sub

    Private Sub mkr_MouseLeave(sender As PictureBox, e As EventArgs)
        tip.Hide(sender)
    End Sub

    Private Sub mkr_MouseUp(sender As PictureBox, e As System.Windows.Forms.MouseEventArgs)
        ' 右键显示菜单
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim id As Integer
            ' Fills the shared context menu for the clicked marker kind. After mnu.Show,
            ' mnu.SourceControl is the marker that the other menu handlers edit.
            id = CInt(sender.Name.Substring(5))
            If sender.Name.StartsWith("mkr舰队") Then
                With i舰队(id)
                    lbl.Text = id & "-" & 海员(.提督, 1)
                    pic.PicImage = getThumb(cBitmap.头像(.提督), 48, False)
                    Select Case .根据地
                        ' A base outside 0..UBound(i港口), such as -1, selects the final N/A item.
                        Case 0 To UBound(i港口)
                            cbo.SelectedIndex = .根据地
                        Case Else
                            cbo.SelectedIndex = cbo.Items.Count - 1
                    End Select
                    cbo.Visible = True
                    chk.Checked = .出海
                    chk.Visible = True
                    coo0.Coordinater.坐标 = .坐标
                    coo1.Visible = False
                End With
            ElseIf sender.Name.StartsWith("mkr宝物") Then
                With i宝物(id)
                    lbl.Text = id & "-" & 宝物(id)
                    pic.PicImage = getThumb(cBitmap.宝物(id), 40, False)
                    cbo.Visible = False
                    chk.Visible = False
                    coo0.Coordinater.坐标 = .坐标
                    coo1.Visible = False
                End With
            ElseIf sender.Name.StartsWith("mkr港口") Then
                With i港口(id)
                    lbl.Text = id & "-" & 港口(id)
                    ' Ports have no picture; coo1 edits the port's 出海口 and is shown only for
                    ' ports.
                    pic.PicImage = Nothing
                    cbo.Visible = False
                    chk.Visible = False
                    coo0.Coordinater.坐标 = .坐标
                    coo1.Coordinater.坐标 = .出海口
                    coo1.Visible = True
                End With
            End If
            mnu.Show(sender, e.Location)
        End If
    End Sub

    Private Sub cbo_SelectedIndexChanged(sender As ToolStripComboBox, e As EventArgs) Handles cbo.SelectedIndexChanged
        ' The Focused check filters out the programmatic SelectedIndex set in mkr_MouseUp, so only
        ' user choices write back.
        If sender.Focused Then
            Dim ctrl As Control = mnu.SourceControl
            Dim id As Integer = CInt(ctrl.Name.Substring(5))
            If ctrl.Name.StartsWith("mkr舰队") Then
                With i舰队(id)
                    Select Case sender.SelectedIndex
                        Case 0 To UBound(i港口)
                            ' Choosing N/A stores -1 as the base.
                            .根据地 = sender.SelectedIndex
                        Case Else
                            .根据地 = -1
                    End Select
                    ' Only a fleet in port moves when its base changes.
                    If Not .出海 Then
                        Dim pt坐标 As Point = 舰队坐标(.根据地, .出海, .坐标)
                        With mkr舰队(id)
                            If pt坐标 = New Point(-1, -1) Then
                                .Parent = Nothing
                            Else
                                .Location = New Point(pic航线图.Width * (pt坐标.X - i海域(SelectedMap).左上角坐标.X) / 东西跨度(SelectedMap), pic航线图.Height * (pt坐标.Y - i海域(SelectedMap).左上角坐标.Y) / 南北跨度(SelectedMap)) - New Size(8, 8)
                                .Parent = pic航线图
                            End If
                        End With
                    End If
                End With
            End If
        End If
    End Sub

    Private Sub chk_CheckedChanged(sender As ToolStripCheckBox, e As EventArgs) Handles chk.CheckedChanged
        ' Toggling at sea recomputes the position through 舰队坐标, because the flag changes which
        ' position applies to the fleet.
        If sender.Focused Then
            Dim ctrl As Control = mnu.SourceControl
            Dim id As Integer = CInt(ctrl.Name.Substring(5))
            If ctrl.Name.StartsWith("mkr舰队") Then
                With i舰队(id)
                    .出海 = sender.Checked
                    Dim pt坐标 As Point = 舰队坐标(.根据地, .出海, .坐标)
                    With mkr舰队(id)
                        If pt坐标 = New Point(-1, -1) Then
                            .Parent = Nothing
                        Else
                            .Location = New Point(pic航线图.Width * (pt坐标.X - i海域(SelectedMap).左上角坐标.X) / 东西跨度(SelectedMap), pic航线图.Height * (pt坐标.Y - i海域(SelectedMap).左上角坐标.Y) / 南北跨度(SelectedMap)) - New Size(8, 8)
                            .Parent = pic航线图
                        End If
                    End With
                End With
            End If
        End If
    End Sub

    Private Sub coo_CoordinateChanged(sender As ToolStripCoordinater, e As EventArgs) Handles coo0.CoordinateChanged, coo1.CoordinateChanged
        ' coo0.Visible -> 宝物.坐标, 舰队.坐标, 港口.坐标(港口.出海口坐标由coo1控制) 
        ' coo1.Visible -> 港口.坐标(港口.出海口坐标)

        Dim ctrl As Control = mnu.SourceControl
        Dim id As Integer = CInt(ctrl.Name.Substring(5))

        If ctrl.Name.StartsWith("mkr舰队") Then
            With i舰队(id)
                .坐标 = sender.Coordinater.坐标
                ' A fleet in port keeps its marker where its base puts it, so the edited 坐标 only
                ' moves the marker when the fleet is at sea.
                If .出海 Then
                    Dim pt坐标 As Point = 舰队坐标(.根据地, .出海, .坐标)
                    With mkr舰队(id)
                        If pt坐标 = New Point(-1, -1) Then
                            .Parent = Nothing
                        Else
                            .Location = New Point(pic航线图.Width * (pt坐标.X - i海域(SelectedMap).左上角坐标.X) / 东西跨度(SelectedMap), pic航线图.Height * (pt坐标.Y - i海域(SelectedMap).左上角坐标.Y) / 南北跨度(SelectedMap)) - New Size(8, 8)
                            .Parent = pic航线图
                        End If
                    End With
                End If
            End With
        ElseIf ctrl.Name.StartsWith("mkr宝物") Then
            With i宝物(id)
                .坐标 = sender.Coordinater.坐标
                Dim pt坐标 As Point = .坐标
                With mkr宝物(id)
                    If pt坐标 = New Point(-1, -1) Then
                        .Parent = Nothing
                    Else
                        .Location = New Point(pic航线图.Width * (pt坐标.X - i海域(SelectedMap).左上角坐标.X) / 东西跨度(SelectedMap), pic航线图.Height * (pt坐标.Y - i海域(SelectedMap).左上角坐标.Y) / 南北跨度(SelectedMap)) - New Size(8, 8)
                        .Parent = pic航线图
                    End If
                End With
            End With
        ElseIf ctrl.Name.StartsWith("mkr港口") Then
            With i港口(id)
                If sender Is coo0 Then
                    .坐标 = sender.Coordinater.坐标
                    Dim pt坐标 As Point = .坐标
                    With mkr港口(id)
                        If pt坐标 = New Point(-1, -1) Then
                            .Parent = Nothing
                        Else
                            .Location = New Point(pic航线图.Width * (pt坐标.X - i海域(SelectedMap).左上角坐标.X) / 东西跨度(SelectedMap), pic航线图.Height * (pt坐标.Y - i海域(SelectedMap).左上角坐标.Y) / 南北跨度(SelectedMap)) - New Size(8, 8)
                            .Parent = pic航线图
                        End If
                    End With
                ElseIf sender Is coo1 Then
                    ' Changing a port's 出海口 moves every in-port fleet based at this port straight
                    ' to the new point, without calling 舰队坐标 or changing the marker's parent.
                    .出海口 = sender.Coordinater.坐标
                    Dim pt坐标 As Point = .出海口
                    For i = 0 To UBound(mkr舰队)
                        With i舰队(i)
                            If Not .出海 AndAlso .根据地 = id Then
                                With mkr舰队(i)
                                    .Location = New Point(pic航线图.Width * (pt坐标.X - i海域(SelectedMap).左上角坐标.X) / 东西跨度(SelectedMap), pic航线图.Height * (pt坐标.Y - i海域(SelectedMap).左上角坐标.Y) / 南北跨度(SelectedMap)) - New Size(8, 8)
                                End With
                            End If
                        End With
                    Next
                End If
            End With
        End If
    End Sub

End Class
