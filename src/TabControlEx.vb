''' <summary>
''' Owner-draws the tabs of a tab control whose tabs sit on the left. Each tab's text is centered in
''' its rectangle. The selected tab is filled with a dark blue-gray and gets white text, while the
''' other tabs get black text on the unpainted background. The brush and string format are created
''' per draw and disposed at its end.
''' </summary>
<ToolboxBitmap(GetType(TabControl))>  _
Friend Class TabControlEx
    Inherits TabControl

    Sub New()
        MyBase.New()
        DrawMode = TabDrawMode.OwnerDrawFixed
        Alignment = TabAlignment.Left
    End Sub

    Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
        Dim TabArea As Rectangle = GetTabRect(e.Index)

        Dim mStringFormat As New StringFormat()
        mStringFormat.LineAlignment = StringAlignment.Center
        mStringFormat.Alignment = StringAlignment.Center

        If CBool(e.State And DrawItemState.Selected) Then
            Dim mBrush As New SolidBrush(Color.FromArgb(41, 57, 85))
            e.Graphics.FillRectangle(mBrush, TabArea)
            mBrush.Dispose()
            e.Graphics.DrawString(TabPages(e.Index).Text, Font, Brushes.White, TabArea, mStringFormat)
        Else
            e.Graphics.DrawString(TabPages(e.Index).Text, Font, Brushes.Black, TabArea, mStringFormat)
        End If
        mStringFormat.Dispose()
    End Sub

End Class
