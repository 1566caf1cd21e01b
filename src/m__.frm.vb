Partial Class frm势力
    Inherits System.Windows.Forms.Form

    Private Sub 更新下拉选单()
        '头像
        With Me.cbo总司令
            Dim itm As ImageComboBox.ImageItem
            ' Stops at Count - 2, so the last item keeps its old image.
            For i As Integer = 0 To .Items.Count - 2
                itm = .Item(i)
                itm.Image = mBitmap.getThumb(cBitmap.头像(GetInt(itm.Text)), 48)
                .Invalidate()
            Next
        End With
        With Me.cbo头领势力
            Dim itm As ImageComboBox.ImageItem
            For i As Integer = 0 To .Items.Count - 2
                itm = .Item(i)
                ' Item text is a faction number; the thumbnail is that faction's commander.
                itm.Image = mBitmap.getThumb(cBitmap.头像(m势力.总司令(GetInt(itm.Text))), 32)
                .Invalidate()
            Next
        End With
    End Sub
    Private Sub 更新图片()
        Dim i As Integer
        For i = 0 To UBound(m势力.i势力)
            ' Each faction index needs a PictureBoxEx named "pic势力" plus the index, else TryCast
            ' gives Nothing and this throws.
            TryCast(pnl.Controls.Item("pic势力" & i), PictureBoxEx).Image = mBitmap.getThumb(cBitmap.头像(m势力.总司令(i)), 32, False)
        Next
    End Sub
End Class
