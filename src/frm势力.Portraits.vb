' Refreshes portrait thumbnails on the form. Combo items whose text is a commander number get
' 48-pixel portraits, faction combo items get 32-pixel portraits of that faction's commander, and
' each faction's picture box gets the same, with the box found by name. Each thumbnail is built
' first, then passed to 交给界面 in a lambda that assigns it.
Partial Class frm势力
    Inherits System.Windows.Forms.Form

    Private Sub 更新下拉选单()
        '头像
        With Me.cbo总司令
            ' The loop ends at Count minus 2, so the last item never gets a portrait.
            For i As Integer = 0 To .Items.Count - 2
                Dim itm As ImageComboBox.ImageItem = .Item(i)
                Dim thumb As Bitmap = mBitmap.getThumb(cBitmap.头像(GetInt(itm.Text)), 48)
                交给界面(cbo总司令, Sub()
                                   itm.Image = thumb
                                   cbo总司令.Invalidate()
                               End Sub)
            Next
        End With
        With Me.cbo头领势力
            For i As Integer = 0 To .Items.Count - 2
                Dim itm As ImageComboBox.ImageItem = .Item(i)
                Dim thumb As Bitmap = mBitmap.getThumb(cBitmap.头像(m势力.总司令(GetInt(itm.Text))), 32)
                交给界面(cbo头领势力, Sub()
                                    itm.Image = thumb
                                    cbo头领势力.Invalidate()
                                End Sub)
            Next
        End With
    End Sub
    Private Sub 更新图片()
        Dim i As Integer
        For i = 0 To UBound(m势力.i势力)
            ' The control name is pic势力 followed by the faction index, so the boxes must be named
            ' to match.
            Dim pic As PictureBoxEx = TryCast(pnl.Controls.Item("pic势力" & i), PictureBoxEx)
            Dim thumb As Bitmap = mBitmap.getThumb(cBitmap.头像(m势力.总司令(i)), 32, False)
            交给界面(pic, Sub() pic.Image = thumb)
        Next
    End Sub
End Class
