<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm航线图
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tool = New System.Windows.Forms.ToolStrip()
        Me.btn海域0 = New System.Windows.Forms.ToolStripButton()
        Me.btn海域1 = New System.Windows.Forms.ToolStripButton()
        Me.btn海域2 = New System.Windows.Forms.ToolStripButton()
        Me.btn海域3 = New System.Windows.Forms.ToolStripButton()
        Me.btn海域4 = New System.Windows.Forms.ToolStripButton()
        Me.btn海域5 = New System.Windows.Forms.ToolStripButton()
        Me.btn海域6 = New System.Windows.Forms.ToolStripButton()
        Me.btn海域7 = New System.Windows.Forms.ToolStripButton()
        Me.sep0 = New System.Windows.Forms.ToolStripSeparator()
        Me.chk舰队 = New DK4MOD_Configurator.ToolStripCheckBox()
        Me.chk宝物 = New DK4MOD_Configurator.ToolStripCheckBox()
        Me.chk港口 = New DK4MOD_Configurator.ToolStripCheckBox()
        Me.pnl = New System.Windows.Forms.Panel()
        Me.pic放大镜 = New DK4MOD_Configurator.PictureBoxEx()
        Me.lbl坐标 = New System.Windows.Forms.Label()
        Me.pic航线图 = New System.Windows.Forms.PictureBox()
        Me.mnu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.lbl = New System.Windows.Forms.ToolStripMenuItem()
        Me.pic = New DK4MOD_Configurator.ToolStripPictureBox()
        Me.cbo = New System.Windows.Forms.ToolStripComboBox()
        Me.chk = New DK4MOD_Configurator.ToolStripCheckBox()
        Me.coo0 = New DK4MOD_Configurator.ToolStripCoordinater()
        Me.coo1 = New DK4MOD_Configurator.ToolStripCoordinater()
        Me.tool.SuspendLayout()
        Me.pnl.SuspendLayout()
        CType(Me.pic放大镜, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pic放大镜.SuspendLayout()
        CType(Me.pic航线图, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnu.SuspendLayout()
        Me.SuspendLayout()
        '
        'tool
        '
        Me.tool.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tool.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btn海域0, Me.btn海域1, Me.btn海域2, Me.btn海域3, Me.btn海域4, Me.btn海域5, Me.btn海域6, Me.btn海域7, Me.sep0, Me.chk舰队, Me.chk宝物, Me.chk港口})
        Me.tool.Location = New System.Drawing.Point(0, 0)
        Me.tool.Name = "tool"
        Me.tool.Size = New System.Drawing.Size(600, 25)
        Me.tool.TabIndex = 0
        '
        'btn海域0
        '
        Me.btn海域0.AutoToolTip = False
        Me.btn海域0.Name = "btn海域0"
        Me.btn海域0.Size = New System.Drawing.Size(47, 22)
        Me.btn海域0.Text = "海域Ⅰ"
        '
        'btn海域1
        '
        Me.btn海域1.AutoToolTip = False
        Me.btn海域1.Name = "btn海域1"
        Me.btn海域1.Size = New System.Drawing.Size(47, 22)
        Me.btn海域1.Text = "海域Ⅱ"
        '
        'btn海域2
        '
        Me.btn海域2.AutoToolTip = False
        Me.btn海域2.Name = "btn海域2"
        Me.btn海域2.Size = New System.Drawing.Size(47, 22)
        Me.btn海域2.Text = "海域Ⅲ"
        '
        'btn海域3
        '
        Me.btn海域3.AutoToolTip = False
        Me.btn海域3.Name = "btn海域3"
        Me.btn海域3.Size = New System.Drawing.Size(47, 22)
        Me.btn海域3.Text = "海域Ⅳ"
        '
        'btn海域4
        '
        Me.btn海域4.AutoToolTip = False
        Me.btn海域4.Name = "btn海域4"
        Me.btn海域4.Size = New System.Drawing.Size(47, 22)
        Me.btn海域4.Text = "海域Ⅴ"
        '
        'btn海域5
        '
        Me.btn海域5.AutoToolTip = False
        Me.btn海域5.Name = "btn海域5"
        Me.btn海域5.Size = New System.Drawing.Size(47, 22)
        Me.btn海域5.Text = "海域Ⅵ"
        '
        'btn海域6
        '
        Me.btn海域6.AutoToolTip = False
        Me.btn海域6.Name = "btn海域6"
        Me.btn海域6.Size = New System.Drawing.Size(47, 22)
        Me.btn海域6.Text = "海域Ⅶ"
        '
        'btn海域7
        '
        Me.btn海域7.AutoToolTip = False
        Me.btn海域7.Name = "btn海域7"
        Me.btn海域7.Size = New System.Drawing.Size(47, 22)
        Me.btn海域7.Text = "海域Ⅷ"
        '
        'sep0
        '
        Me.sep0.Name = "sep0"
        Me.sep0.Size = New System.Drawing.Size(6, 25)
        '
        'chk舰队
        '
        Me.chk舰队.BackColor = System.Drawing.Color.Transparent
        Me.chk舰队.Name = "chk舰队"
        Me.chk舰队.Size = New System.Drawing.Size(50, 22)
        Me.chk舰队.Text = "舰队"
        '
        'chk宝物
        '
        Me.chk宝物.BackColor = System.Drawing.Color.Transparent
        Me.chk宝物.Name = "chk宝物"
        Me.chk宝物.Size = New System.Drawing.Size(50, 22)
        Me.chk宝物.Text = "宝物"
        '
        'chk港口
        '
        Me.chk港口.BackColor = System.Drawing.Color.Transparent
        Me.chk港口.Name = "chk港口"
        Me.chk港口.Size = New System.Drawing.Size(50, 22)
        Me.chk港口.Text = "港口"
        '
        'pnl
        '
        Me.pnl.Controls.Add(Me.pic放大镜)
        Me.pnl.Controls.Add(Me.pic航线图)
        Me.pnl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl.Location = New System.Drawing.Point(0, 25)
        Me.pnl.Name = "pnl"
        Me.pnl.Size = New System.Drawing.Size(600, 375)
        Me.pnl.TabIndex = 1
        '
        'pic放大镜
        '
        Me.pic放大镜.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic放大镜.Controls.Add(Me.lbl坐标)
        Me.pic放大镜.Location = New System.Drawing.Point(8, 8)
        Me.pic放大镜.Name = "pic放大镜"
        Me.pic放大镜.Size = New System.Drawing.Size(172, 116)
        Me.pic放大镜.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic放大镜.TabIndex = 1
        Me.pic放大镜.TabStop = False
        Me.pic放大镜.Visible = False
        '
        'lbl坐标
        '
        Me.lbl坐标.AutoSize = True
        Me.lbl坐标.BackColor = System.Drawing.Color.Transparent
        Me.lbl坐标.Location = New System.Drawing.Point(0, 0)
        Me.lbl坐标.Name = "lbl坐标"
        Me.lbl坐标.Size = New System.Drawing.Size(0, 12)
        Me.lbl坐标.TabIndex = 0
        '
        'pic航线图
        '
        Me.pic航线图.AllowDrop = True
        Me.pic航线图.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pic航线图.Location = New System.Drawing.Point(0, 0)
        Me.pic航线图.Name = "pic航线图"
        Me.pic航线图.Size = New System.Drawing.Size(600, 375)
        Me.pic航线图.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic航线图.TabIndex = 0
        Me.pic航线图.TabStop = False
        '
        'mnu
        '
        Me.mnu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lbl, Me.pic, Me.cbo, Me.chk, Me.coo0, Me.coo1})
        Me.mnu.Name = "mnu"
        Me.mnu.Size = New System.Drawing.Size(182, 155)
        '
        'lbl
        '
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(181, 22)
        '
        'pic
        '
        Me.pic.Name = "pic"
        Me.pic.PicImage = Nothing
        Me.pic.Size = New System.Drawing.Size(100, 50)
        Me.pic.Visible = False
        '
        'cbo
        '
        Me.cbo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo.Name = "cbo"
        Me.cbo.Size = New System.Drawing.Size(121, 23)
        Me.cbo.Visible = False
        '
        'chk
        '
        Me.chk.BackColor = System.Drawing.Color.Transparent
        Me.chk.Name = "chk"
        Me.chk.Size = New System.Drawing.Size(50, 19)
        Me.chk.Text = "出海"
        Me.chk.Visible = False
        '
        'coo0
        '
        Me.coo0.Name = "coo0"
        Me.coo0.Size = New System.Drawing.Size(105, 26)
        '
        'coo1
        '
        Me.coo1.Name = "coo1"
        Me.coo1.Size = New System.Drawing.Size(105, 26)
        Me.coo1.Visible = False
        '
        'frm航线图
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 400)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnl)
        Me.Controls.Add(Me.tool)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm航线图"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.tool.ResumeLayout(False)
        Me.tool.PerformLayout()
        Me.pnl.ResumeLayout(False)
        CType(Me.pic放大镜, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pic放大镜.ResumeLayout(False)
        Me.pic放大镜.PerformLayout()
        CType(Me.pic航线图, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnu.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tool As System.Windows.Forms.ToolStrip
    Friend WithEvents btn海域0 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn海域1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn海域2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn海域3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn海域4 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn海域5 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn海域6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn海域7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents sep0 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents chk舰队 As ToolStripCheckBox
    Friend WithEvents chk宝物 As ToolStripCheckBox
    Friend WithEvents chk港口 As ToolStripCheckBox
    Friend WithEvents pnl As System.Windows.Forms.Panel
    Friend WithEvents pic航线图 As System.Windows.Forms.PictureBox
    Friend WithEvents pic放大镜 As PictureBoxEx
    Friend WithEvents lbl坐标 As System.Windows.Forms.Label
    Friend WithEvents mnu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents lbl As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pic As ToolStripPictureBox
    Friend WithEvents cbo As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents chk As ToolStripCheckBox
    Friend WithEvents coo0 As ToolStripCoordinater
    Friend WithEvents coo1 As ToolStripCoordinater
End Class
