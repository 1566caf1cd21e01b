''' <summary>
''' Control that edits a Point as "x,y" text and, when exe is set, shows 经纬度 of that point in a
''' label. Typed text applies only on Enter. SetCoordinate parses and clamps it into 坐标 and raises
''' CoordinateChanged, then GetCoordinate rewrites the text and label from the stored point. Setting
''' 坐标 in code refreshes the display without raising the event. (-1,-1) serves as the unset value,
''' and while txtReadOnly is true the editing gestures are ignored.
''' </summary>
Friend Class Coordinater

    ''' <summary>
    ''' 输入点的格式可以是 200,200  200 ,200 200， 200，200
    ''' </summary>
    Private Sub frm_Load(ByVal sender As Coordinater, ByVal e As System.EventArgs) Handles MyBase.Load
        ' tip is created here, so the handlers that call tip.Show rely on Load having run first.
        GetCoordinate()
        tip = New ToolTip
    End Sub

    Property txtReadOnly() As Boolean
    Get
        Return txt.ReadOnly
    End Get
    Set(ByVal value As Boolean)
        txt.ReadOnly = value
    End Set
    End Property

    Private Sub txt_ReadOnlyChanged(ByVal sender As System.Windows.Forms.TextBox, ByVal e As System.EventArgs) Handles txt.ReadOnlyChanged
        If sender.ReadOnly Then
            sender.ForeColor = SystemColors.ControlDarkDark
        Else
            sender.ForeColor = SystemColors.ControlText
        End If
        lbl.ForeColor = sender.ForeColor
    End Sub

    <System.ComponentModel.Browsable(True)> Property 坐标() As Point
        Get
            Return _pt
        End Get
        Set(ByVal value As Point)
            _pt = value
            GetCoordinate()
        End Set
    End Property
    Private _pt As Point '保存点对象
    Private tip As ToolTip

    Private Sub txt_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt.GotFocus
        If Not txtReadOnly Then
            tip.Show("输入完毕后，按回车键换算坐标", txt, New Point(0, txt.Height), 5000)
        End If
    End Sub

    Private Sub txt_KeyDown(ByVal sender As System.Windows.Forms.TextBox, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txt.KeyDown
        If Not txtReadOnly Then
            If e.KeyCode = Keys.Enter Then
                SetCoordinate()
            End If
        End If
    End Sub

    Private Sub lbl_MouseHover(ByVal sender As System.Windows.Forms.Label, ByVal e As System.EventArgs) Handles lbl.MouseHover
        If Not txtReadOnly Then
            If 坐标 <> New Point(-1, -1) Then
                tip.Show("双击可设置为???", lbl, New Point(0, lbl.Height), 1000)
            End If
        End If
    End Sub

    Private Sub lbl_DoubleClick(ByVal sender As System.Windows.Forms.Label, ByVal e As System.EventArgs) Handles lbl.DoubleClick
        If Not txtReadOnly Then
            坐标 = New Point(-1, -1)
            ' The 坐标 setter raises no event, so it is raised here.
            RaiseEvent CoordinateChanged(Me, New System.EventArgs)
        End If
    End Sub

    Sub SetCoordinate()
        ' Spaces are removed and full-width commas become ASCII ones, so "200 ，200" splits into
        ' exactly two parts.
        Dim C() As String = Split(Replace(Replace(txt.Text, " ", ""), "，", ","), ",")
        If C.Length = 2 AndAlso IsNumeric(C(0)) AndAlso IsNumeric(C(1)) Then
            tip.Show("换算中", txt, New Point(0, txt.Height), 500)
            ' The bounds applied before CInt stop huge numbers overflowing while letting -1
            ' through. Then -1 in either part makes the whole point unset; otherwise X is clamped
            ' to 0..40000 and Y to 0..20000. Example: "50000,-5" gives (40000,0), while "100,-1"
            ' gives (-1,-1).
            Dim pt As New Point(CInt(Math.Max(-2, Math.Min(40001, CDbl(C(0))))), CInt(Math.Max(-2, Math.Min(20001, CDbl(C(1))))))
            If pt.X = -1 OrElse pt.Y = -1 Then
                pt.X = -1 : pt.Y = -1
            Else
                If pt.X > 40000 Then pt.X = 40000
                If pt.X < 0 Then pt.X = 0
                If pt.Y > 20000 Then pt.Y = 20000
                If pt.Y < 0 Then pt.Y = 0
            End If
            坐标 = pt
            RaiseEvent CoordinateChanged(Me, New System.EventArgs)
        Else
            tip.Show("输入有误", txt, New Point(0, txt.Height), 500)
        End If
        ' This runs on both paths, so valid input is shown normalised and invalid input is
        ' replaced by the stored point.
        GetCoordinate()
    End Sub

    Sub GetCoordinate()
        txt.Text = 坐标.X & "," & 坐标.Y
        If Not exe Is Nothing Then
            lbl.Text = "(" & 经纬度(坐标) & ")"
        End If
    End Sub


    Public Event CoordinateChanged As System.EventHandler

End Class
