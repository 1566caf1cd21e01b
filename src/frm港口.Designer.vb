<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm港口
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
        Me.tab = New DK4MOD_Configurator.TabControlEx
        Me.tab0 = New System.Windows.Forms.TabPage
        Me.lbl占有率 = New System.Windows.Forms.Label
        Me.txt = New System.Windows.Forms.TextBox
        Me.ip势力 = New DK4MOD_Configurator.ItemPicker
        Me.cbo类型 = New DK4MOD_Configurator.ComboBoxEx
        Me.num签约2 = New DK4MOD_Configurator.NumericUpDownEx
        Me.cbo文化圈 = New DK4MOD_Configurator.ComboBoxEx
        Me.pic签约2 = New DK4MOD_Configurator.PictureBoxEx
        Me.lbl坐标 = New System.Windows.Forms.Label
        Me.num签约1 = New DK4MOD_Configurator.NumericUpDownEx
        Me.coo坐标 = New DK4MOD_Configurator.Coordinater
        Me.pic签约1 = New DK4MOD_Configurator.PictureBoxEx
        Me.lbl出海口 = New System.Windows.Forms.Label
        Me.num签约0 = New DK4MOD_Configurator.NumericUpDownEx
        Me.coo出海口 = New DK4MOD_Configurator.Coordinater
        Me.pic签约0 = New DK4MOD_Configurator.PictureBoxEx
        Me.cbo发现物 = New DK4MOD_Configurator.ImageComboBox
        Me.num军事投资 = New DK4MOD_Configurator.NumericUpDownEx
        Me.chk建筑6 = New System.Windows.Forms.CheckBox
        Me.num武装度 = New DK4MOD_Configurator.NumericUpDownEx
        Me.chk建筑7 = New System.Windows.Forms.CheckBox
        Me.lbl武装度 = New System.Windows.Forms.Label
        Me.chk建筑4 = New System.Windows.Forms.CheckBox
        Me.num商业投资 = New DK4MOD_Configurator.NumericUpDownEx
        Me.chk建筑1 = New System.Windows.Forms.CheckBox
        Me.num发展度 = New DK4MOD_Configurator.NumericUpDownEx
        Me.chk建筑5 = New System.Windows.Forms.CheckBox
        Me.lbl发展度 = New System.Windows.Forms.Label
        Me.chk建筑8 = New System.Windows.Forms.CheckBox
        Me.chk建筑11 = New System.Windows.Forms.CheckBox
        Me.chk建筑0 = New System.Windows.Forms.CheckBox
        Me.chk建筑10 = New System.Windows.Forms.CheckBox
        Me.chk建筑2 = New System.Windows.Forms.CheckBox
        Me.chk建筑9 = New System.Windows.Forms.CheckBox
        Me.chk建筑3 = New System.Windows.Forms.CheckBox
        Me.tab1 = New System.Windows.Forms.TabPage
        Me.ip交易品 = New DK4MOD_Configurator.ItemPicker
        Me.cbo状况 = New DK4MOD_Configurator.ComboBoxEx
        Me.pic流行1 = New DK4MOD_Configurator.PictureBoxEx
        Me.pic流行0 = New DK4MOD_Configurator.PictureBoxEx
        Me.chk怒气 = New System.Windows.Forms.CheckBox
        Me.chk发现 = New System.Windows.Forms.CheckBox
        Me.chk开放 = New System.Windows.Forms.CheckBox
        Me.num丰度4 = New DK4MOD_Configurator.NumericUpDownEx
        Me.num丰度3 = New DK4MOD_Configurator.NumericUpDownEx
        Me.num丰度2 = New DK4MOD_Configurator.NumericUpDownEx
        Me.num丰度1 = New DK4MOD_Configurator.NumericUpDownEx
        Me.num丰度0 = New DK4MOD_Configurator.NumericUpDownEx
        Me.lbl丰度 = New System.Windows.Forms.Label
        Me.num基础价格4 = New DK4MOD_Configurator.NumericUpDownEx
        Me.num基础价格3 = New DK4MOD_Configurator.NumericUpDownEx
        Me.num基础价格2 = New DK4MOD_Configurator.NumericUpDownEx
        Me.chk隐藏4 = New System.Windows.Forms.CheckBox
        Me.chk隐藏3 = New System.Windows.Forms.CheckBox
        Me.chk隐藏2 = New System.Windows.Forms.CheckBox
        Me.chk隐藏1 = New System.Windows.Forms.CheckBox
        Me.chk隐藏0 = New System.Windows.Forms.CheckBox
        Me.num基础价格1 = New DK4MOD_Configurator.NumericUpDownEx
        Me.num基础价格0 = New DK4MOD_Configurator.NumericUpDownEx
        Me.lbl基础价格 = New System.Windows.Forms.Label
        Me.num发展度要求4 = New DK4MOD_Configurator.NumericUpDownEx
        Me.num发展度要求3 = New DK4MOD_Configurator.NumericUpDownEx
        Me.num发展度要求2 = New DK4MOD_Configurator.NumericUpDownEx
        Me.num发展度要求1 = New DK4MOD_Configurator.NumericUpDownEx
        Me.num发展度要求0 = New DK4MOD_Configurator.NumericUpDownEx
        Me.lbl发展度要求 = New System.Windows.Forms.Label
        Me.pic特产4 = New DK4MOD_Configurator.PictureBoxEx
        Me.pic特产3 = New DK4MOD_Configurator.PictureBoxEx
        Me.pic特产2 = New DK4MOD_Configurator.PictureBoxEx
        Me.pic特产1 = New DK4MOD_Configurator.PictureBoxEx
        Me.pic特产0 = New DK4MOD_Configurator.PictureBoxEx
        Me.tab.SuspendLayout()
        Me.tab0.SuspendLayout()
        CType(Me.num签约2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic签约2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num签约1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic签约1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num签约0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic签约0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num军事投资, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num武装度, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num商业投资, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num发展度, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab1.SuspendLayout()
        CType(Me.pic流行1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic流行0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num丰度4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num丰度3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num丰度2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num丰度1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num丰度0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num基础价格4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num基础价格3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num基础价格2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num基础价格1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num基础价格0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num发展度要求4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num发展度要求3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num发展度要求2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num发展度要求1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num发展度要求0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic特产4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic特产3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic特产2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic特产1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic特产0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tab
        '
        Me.tab.Alignment = System.Windows.Forms.TabAlignment.Left
        Me.tab.Controls.Add(Me.tab0)
        Me.tab.Controls.Add(Me.tab1)
        Me.tab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tab.DrawMode = System.Windows.Forms.TabDrawMode.OwnerDrawFixed
        Me.tab.Location = New System.Drawing.Point(0, 0)
        Me.tab.Multiline = True
        Me.tab.Name = "tab"
        Me.tab.SelectedIndex = 0
        Me.tab.Size = New System.Drawing.Size(600, 190)
        Me.tab.TabIndex = 0
        '
        'tab0
        '
        Me.tab0.BackColor = System.Drawing.SystemColors.Control
        Me.tab0.Controls.Add(Me.lbl占有率)
        Me.tab0.Controls.Add(Me.txt)
        Me.tab0.Controls.Add(Me.ip势力)
        Me.tab0.Controls.Add(Me.cbo类型)
        Me.tab0.Controls.Add(Me.num签约2)
        Me.tab0.Controls.Add(Me.cbo文化圈)
        Me.tab0.Controls.Add(Me.pic签约2)
        Me.tab0.Controls.Add(Me.lbl坐标)
        Me.tab0.Controls.Add(Me.num签约1)
        Me.tab0.Controls.Add(Me.coo坐标)
        Me.tab0.Controls.Add(Me.pic签约1)
        Me.tab0.Controls.Add(Me.lbl出海口)
        Me.tab0.Controls.Add(Me.num签约0)
        Me.tab0.Controls.Add(Me.coo出海口)
        Me.tab0.Controls.Add(Me.pic签约0)
        Me.tab0.Controls.Add(Me.cbo发现物)
        Me.tab0.Controls.Add(Me.num军事投资)
        Me.tab0.Controls.Add(Me.chk建筑6)
        Me.tab0.Controls.Add(Me.num武装度)
        Me.tab0.Controls.Add(Me.chk建筑7)
        Me.tab0.Controls.Add(Me.lbl武装度)
        Me.tab0.Controls.Add(Me.chk建筑4)
        Me.tab0.Controls.Add(Me.num商业投资)
        Me.tab0.Controls.Add(Me.chk建筑1)
        Me.tab0.Controls.Add(Me.num发展度)
        Me.tab0.Controls.Add(Me.chk建筑5)
        Me.tab0.Controls.Add(Me.lbl发展度)
        Me.tab0.Controls.Add(Me.chk建筑8)
        Me.tab0.Controls.Add(Me.chk建筑11)
        Me.tab0.Controls.Add(Me.chk建筑0)
        Me.tab0.Controls.Add(Me.chk建筑10)
        Me.tab0.Controls.Add(Me.chk建筑2)
        Me.tab0.Controls.Add(Me.chk建筑9)
        Me.tab0.Controls.Add(Me.chk建筑3)
        Me.tab0.Location = New System.Drawing.Point(22, 4)
        Me.tab0.Name = "tab0"
        Me.tab0.Size = New System.Drawing.Size(574, 182)
        Me.tab0.TabIndex = 0
        Me.tab0.Text = "第1页"
        '
        'lbl占有率
        '
        Me.lbl占有率.AutoSize = True
        Me.lbl占有率.Location = New System.Drawing.Point(128, 158)
        Me.lbl占有率.Name = "lbl占有率"
        Me.lbl占有率.Size = New System.Drawing.Size(41, 12)
        Me.lbl占有率.TabIndex = 29
        Me.lbl占有率.Text = "占有率"
        '
        'txt
        '
        Me.txt.Location = New System.Drawing.Point(4, 4)
        Me.txt.MaxLength = 8
        Me.txt.Name = "txt"
        Me.txt.Size = New System.Drawing.Size(102, 21)
        Me.txt.TabIndex = 0
        '
        'ip势力
        '
        Me.ip势力.AllowDrop = True
        Me.ip势力.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ip势力.ImageHeight = 32
        Me.ip势力.Location = New System.Drawing.Point(310, 4)
        Me.ip势力.MultiSelect = False
        Me.ip势力.Name = "ip势力"
        Me.ip势力.OwnerDraw = True
        Me.ip势力.Size = New System.Drawing.Size(261, 175)
        Me.ip势力.TabIndex = 33
        Me.ip势力.TileSize = New System.Drawing.Size(108, 38)
        Me.ip势力.UseCompatibleStateImageBehavior = False
        Me.ip势力.View = System.Windows.Forms.View.Tile
        '
        'cbo类型
        '
        Me.cbo类型.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo类型.FormattingEnabled = True
        Me.cbo类型.Location = New System.Drawing.Point(108, 4)
        Me.cbo类型.Name = "cbo类型"
        Me.cbo类型.Size = New System.Drawing.Size(48, 20)
        Me.cbo类型.TabIndex = 1
        Me.cbo类型.Value = -1
        '
        'num签约2
        '
        Me.num签约2.Location = New System.Drawing.Point(254, 154)
        Me.num签约2.Name = "num签约2"
        Me.num签约2.Size = New System.Drawing.Size(40, 21)
        Me.num签约2.TabIndex = 32
        Me.num签约2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num签约2.ThousandsSeparator = True
        Me.num签约2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'cbo文化圈
        '
        Me.cbo文化圈.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo文化圈.FormattingEnabled = True
        Me.cbo文化圈.Location = New System.Drawing.Point(158, 4)
        Me.cbo文化圈.Name = "cbo文化圈"
        Me.cbo文化圈.Size = New System.Drawing.Size(90, 20)
        Me.cbo文化圈.TabIndex = 2
        Me.cbo文化圈.Value = -1
        '
        'pic签约2
        '
        Me.pic签约2.AllowDrop = True
        Me.pic签约2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic签约2.Location = New System.Drawing.Point(254, 116)
        Me.pic签约2.Name = "pic签约2"
        Me.pic签约2.Size = New System.Drawing.Size(36, 36)
        Me.pic签约2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic签约2.TabIndex = 28
        Me.pic签约2.TabStop = False
        '
        'lbl坐标
        '
        Me.lbl坐标.AutoSize = True
        Me.lbl坐标.Location = New System.Drawing.Point(4, 30)
        Me.lbl坐标.Name = "lbl坐标"
        Me.lbl坐标.Size = New System.Drawing.Size(29, 12)
        Me.lbl坐标.TabIndex = 3
        Me.lbl坐标.Text = "坐标"
        '
        'num签约1
        '
        Me.num签约1.Location = New System.Drawing.Point(212, 154)
        Me.num签约1.Name = "num签约1"
        Me.num签约1.Size = New System.Drawing.Size(40, 21)
        Me.num签约1.TabIndex = 31
        Me.num签约1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num签约1.ThousandsSeparator = True
        Me.num签约1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'coo坐标
        '
        Me.coo坐标.Location = New System.Drawing.Point(34, 26)
        Me.coo坐标.Name = "coo坐标"
        Me.coo坐标.Size = New System.Drawing.Size(172, 21)
        Me.coo坐标.TabIndex = 4
        Me.coo坐标.txtReadOnly = False
        Me.coo坐标.坐标 = New System.Drawing.Point(0, 0)
        '
        'pic签约1
        '
        Me.pic签约1.AllowDrop = True
        Me.pic签约1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic签约1.Location = New System.Drawing.Point(212, 116)
        Me.pic签约1.Name = "pic签约1"
        Me.pic签约1.Size = New System.Drawing.Size(36, 36)
        Me.pic签约1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic签约1.TabIndex = 27
        Me.pic签约1.TabStop = False
        '
        'lbl出海口
        '
        Me.lbl出海口.AutoSize = True
        Me.lbl出海口.Location = New System.Drawing.Point(4, 52)
        Me.lbl出海口.Name = "lbl出海口"
        Me.lbl出海口.Size = New System.Drawing.Size(29, 12)
        Me.lbl出海口.TabIndex = 5
        Me.lbl出海口.Text = "出海"
        '
        'num签约0
        '
        Me.num签约0.Location = New System.Drawing.Point(170, 154)
        Me.num签约0.Name = "num签约0"
        Me.num签约0.Size = New System.Drawing.Size(40, 21)
        Me.num签约0.TabIndex = 30
        Me.num签约0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num签约0.ThousandsSeparator = True
        Me.num签约0.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'coo出海口
        '
        Me.coo出海口.Location = New System.Drawing.Point(34, 48)
        Me.coo出海口.Name = "coo出海口"
        Me.coo出海口.Size = New System.Drawing.Size(172, 21)
        Me.coo出海口.TabIndex = 6
        Me.coo出海口.txtReadOnly = False
        Me.coo出海口.坐标 = New System.Drawing.Point(0, 0)
        '
        'pic签约0
        '
        Me.pic签约0.AllowDrop = True
        Me.pic签约0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic签约0.Location = New System.Drawing.Point(170, 116)
        Me.pic签约0.Name = "pic签约0"
        Me.pic签约0.Size = New System.Drawing.Size(36, 36)
        Me.pic签约0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic签约0.TabIndex = 26
        Me.pic签约0.TabStop = False
        '
        'cbo发现物
        '
        Me.cbo发现物.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo发现物.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo发现物.DropDownWidth = 160
        Me.cbo发现物.FormattingEnabled = True
        Me.cbo发现物.ImageHeight = 36
        Me.cbo发现物.ItemHeight = 38
        Me.cbo发现物.Location = New System.Drawing.Point(210, 25)
        Me.cbo发现物.NA = True
        Me.cbo发现物.Name = "cbo发现物"
        Me.cbo发现物.Size = New System.Drawing.Size(61, 44)
        Me.cbo发现物.TabIndex = 7
        Me.cbo发现物.Value = -1
        '
        'num军事投资
        '
        Me.num军事投资.Location = New System.Drawing.Point(230, 92)
        Me.num军事投资.Name = "num军事投资"
        Me.num军事投资.Size = New System.Drawing.Size(76, 21)
        Me.num军事投资.TabIndex = 25
        Me.num军事投资.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num军事投资.ThousandsSeparator = True
        Me.num军事投资.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'chk建筑6
        '
        Me.chk建筑6.AutoSize = True
        Me.chk建筑6.Location = New System.Drawing.Point(4, 73)
        Me.chk建筑6.Name = "chk建筑6"
        Me.chk建筑6.Size = New System.Drawing.Size(60, 16)
        Me.chk建筑6.TabIndex = 8
        Me.chk建筑6.Text = "建筑Ⅶ"
        Me.chk建筑6.UseVisualStyleBackColor = True
        '
        'num武装度
        '
        Me.num武装度.Location = New System.Drawing.Point(170, 92)
        Me.num武装度.Name = "num武装度"
        Me.num武装度.Size = New System.Drawing.Size(58, 21)
        Me.num武装度.TabIndex = 24
        Me.num武装度.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num武装度.ThousandsSeparator = True
        Me.num武装度.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'chk建筑7
        '
        Me.chk建筑7.AutoSize = True
        Me.chk建筑7.Location = New System.Drawing.Point(4, 91)
        Me.chk建筑7.Name = "chk建筑7"
        Me.chk建筑7.Size = New System.Drawing.Size(60, 16)
        Me.chk建筑7.TabIndex = 9
        Me.chk建筑7.Text = "建筑Ⅷ"
        Me.chk建筑7.UseVisualStyleBackColor = True
        '
        'lbl武装度
        '
        Me.lbl武装度.AutoSize = True
        Me.lbl武装度.Location = New System.Drawing.Point(128, 96)
        Me.lbl武装度.Name = "lbl武装度"
        Me.lbl武装度.Size = New System.Drawing.Size(41, 12)
        Me.lbl武装度.TabIndex = 23
        Me.lbl武装度.Text = "武装度"
        '
        'chk建筑4
        '
        Me.chk建筑4.AutoSize = True
        Me.chk建筑4.Location = New System.Drawing.Point(4, 109)
        Me.chk建筑4.Name = "chk建筑4"
        Me.chk建筑4.Size = New System.Drawing.Size(60, 16)
        Me.chk建筑4.TabIndex = 10
        Me.chk建筑4.Text = "建筑Ⅴ"
        Me.chk建筑4.UseVisualStyleBackColor = True
        '
        'num商业投资
        '
        Me.num商业投资.Location = New System.Drawing.Point(230, 70)
        Me.num商业投资.Name = "num商业投资"
        Me.num商业投资.Size = New System.Drawing.Size(76, 21)
        Me.num商业投资.TabIndex = 22
        Me.num商业投资.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num商业投资.ThousandsSeparator = True
        Me.num商业投资.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'chk建筑1
        '
        Me.chk建筑1.AutoSize = True
        Me.chk建筑1.Location = New System.Drawing.Point(4, 127)
        Me.chk建筑1.Name = "chk建筑1"
        Me.chk建筑1.Size = New System.Drawing.Size(60, 16)
        Me.chk建筑1.TabIndex = 11
        Me.chk建筑1.Text = "建筑Ⅱ"
        Me.chk建筑1.UseVisualStyleBackColor = True
        '
        'num发展度
        '
        Me.num发展度.Location = New System.Drawing.Point(170, 70)
        Me.num发展度.Name = "num发展度"
        Me.num发展度.Size = New System.Drawing.Size(58, 21)
        Me.num发展度.TabIndex = 21
        Me.num发展度.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num发展度.ThousandsSeparator = True
        Me.num发展度.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'chk建筑5
        '
        Me.chk建筑5.AutoSize = True
        Me.chk建筑5.Location = New System.Drawing.Point(4, 145)
        Me.chk建筑5.Name = "chk建筑5"
        Me.chk建筑5.Size = New System.Drawing.Size(60, 16)
        Me.chk建筑5.TabIndex = 12
        Me.chk建筑5.Text = "建筑Ⅵ"
        Me.chk建筑5.UseVisualStyleBackColor = True
        '
        'lbl发展度
        '
        Me.lbl发展度.AutoSize = True
        Me.lbl发展度.Location = New System.Drawing.Point(128, 74)
        Me.lbl发展度.Name = "lbl发展度"
        Me.lbl发展度.Size = New System.Drawing.Size(41, 12)
        Me.lbl发展度.TabIndex = 20
        Me.lbl发展度.Text = "发展度"
        '
        'chk建筑8
        '
        Me.chk建筑8.AutoSize = True
        Me.chk建筑8.Location = New System.Drawing.Point(4, 163)
        Me.chk建筑8.Name = "chk建筑8"
        Me.chk建筑8.Size = New System.Drawing.Size(60, 16)
        Me.chk建筑8.TabIndex = 13
        Me.chk建筑8.Text = "建筑Ⅸ"
        Me.chk建筑8.UseVisualStyleBackColor = True
        '
        'chk建筑11
        '
        Me.chk建筑11.AutoSize = True
        Me.chk建筑11.Location = New System.Drawing.Point(66, 163)
        Me.chk建筑11.Name = "chk建筑11"
        Me.chk建筑11.Size = New System.Drawing.Size(60, 16)
        Me.chk建筑11.TabIndex = 19
        Me.chk建筑11.Text = "建筑Ⅻ"
        Me.chk建筑11.UseVisualStyleBackColor = True
        '
        'chk建筑0
        '
        Me.chk建筑0.AutoSize = True
        Me.chk建筑0.Location = New System.Drawing.Point(66, 73)
        Me.chk建筑0.Name = "chk建筑0"
        Me.chk建筑0.Size = New System.Drawing.Size(60, 16)
        Me.chk建筑0.TabIndex = 14
        Me.chk建筑0.Text = "建筑Ⅰ"
        Me.chk建筑0.UseVisualStyleBackColor = True
        '
        'chk建筑10
        '
        Me.chk建筑10.AutoSize = True
        Me.chk建筑10.Location = New System.Drawing.Point(66, 145)
        Me.chk建筑10.Name = "chk建筑10"
        Me.chk建筑10.Size = New System.Drawing.Size(60, 16)
        Me.chk建筑10.TabIndex = 18
        Me.chk建筑10.Text = "建筑Ⅺ"
        Me.chk建筑10.UseVisualStyleBackColor = True
        '
        'chk建筑2
        '
        Me.chk建筑2.AutoSize = True
        Me.chk建筑2.Location = New System.Drawing.Point(66, 91)
        Me.chk建筑2.Name = "chk建筑2"
        Me.chk建筑2.Size = New System.Drawing.Size(60, 16)
        Me.chk建筑2.TabIndex = 15
        Me.chk建筑2.Text = "建筑Ⅲ"
        Me.chk建筑2.UseVisualStyleBackColor = True
        '
        'chk建筑9
        '
        Me.chk建筑9.AutoSize = True
        Me.chk建筑9.Location = New System.Drawing.Point(66, 127)
        Me.chk建筑9.Name = "chk建筑9"
        Me.chk建筑9.Size = New System.Drawing.Size(60, 16)
        Me.chk建筑9.TabIndex = 17
        Me.chk建筑9.Text = "建筑Ⅹ"
        Me.chk建筑9.UseVisualStyleBackColor = True
        '
        'chk建筑3
        '
        Me.chk建筑3.AutoSize = True
        Me.chk建筑3.Location = New System.Drawing.Point(66, 109)
        Me.chk建筑3.Name = "chk建筑3"
        Me.chk建筑3.Size = New System.Drawing.Size(60, 16)
        Me.chk建筑3.TabIndex = 16
        Me.chk建筑3.Text = "建筑Ⅳ"
        Me.chk建筑3.UseVisualStyleBackColor = True
        '
        'tab1
        '
        Me.tab1.BackColor = System.Drawing.SystemColors.Control
        Me.tab1.Controls.Add(Me.ip交易品)
        Me.tab1.Controls.Add(Me.cbo状况)
        Me.tab1.Controls.Add(Me.pic流行1)
        Me.tab1.Controls.Add(Me.pic流行0)
        Me.tab1.Controls.Add(Me.chk怒气)
        Me.tab1.Controls.Add(Me.chk发现)
        Me.tab1.Controls.Add(Me.chk开放)
        Me.tab1.Controls.Add(Me.num丰度4)
        Me.tab1.Controls.Add(Me.num丰度3)
        Me.tab1.Controls.Add(Me.num丰度2)
        Me.tab1.Controls.Add(Me.num丰度1)
        Me.tab1.Controls.Add(Me.num丰度0)
        Me.tab1.Controls.Add(Me.lbl丰度)
        Me.tab1.Controls.Add(Me.num基础价格4)
        Me.tab1.Controls.Add(Me.num基础价格3)
        Me.tab1.Controls.Add(Me.num基础价格2)
        Me.tab1.Controls.Add(Me.chk隐藏4)
        Me.tab1.Controls.Add(Me.chk隐藏3)
        Me.tab1.Controls.Add(Me.chk隐藏2)
        Me.tab1.Controls.Add(Me.chk隐藏1)
        Me.tab1.Controls.Add(Me.chk隐藏0)
        Me.tab1.Controls.Add(Me.num基础价格1)
        Me.tab1.Controls.Add(Me.num基础价格0)
        Me.tab1.Controls.Add(Me.lbl基础价格)
        Me.tab1.Controls.Add(Me.num发展度要求4)
        Me.tab1.Controls.Add(Me.num发展度要求3)
        Me.tab1.Controls.Add(Me.num发展度要求2)
        Me.tab1.Controls.Add(Me.num发展度要求1)
        Me.tab1.Controls.Add(Me.num发展度要求0)
        Me.tab1.Controls.Add(Me.lbl发展度要求)
        Me.tab1.Controls.Add(Me.pic特产4)
        Me.tab1.Controls.Add(Me.pic特产3)
        Me.tab1.Controls.Add(Me.pic特产2)
        Me.tab1.Controls.Add(Me.pic特产1)
        Me.tab1.Controls.Add(Me.pic特产0)
        Me.tab1.Location = New System.Drawing.Point(22, 4)
        Me.tab1.Name = "tab1"
        Me.tab1.Size = New System.Drawing.Size(574, 182)
        Me.tab1.TabIndex = 1
        Me.tab1.Text = "第2页"
        '
        'ip交易品
        '
        Me.ip交易品.AllowDrop = True
        Me.ip交易品.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ip交易品.ImageHeight = 32
        Me.ip交易品.Location = New System.Drawing.Point(348, 4)
        Me.ip交易品.MultiSelect = False
        Me.ip交易品.Name = "ip交易品"
        Me.ip交易品.OwnerDraw = True
        Me.ip交易品.Size = New System.Drawing.Size(223, 175)
        Me.ip交易品.TabIndex = 34
        Me.ip交易品.TileSize = New System.Drawing.Size(108, 38)
        Me.ip交易品.UseCompatibleStateImageBehavior = False
        Me.ip交易品.View = System.Windows.Forms.View.Tile
        '
        'cbo状况
        '
        Me.cbo状况.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo状况.FormattingEnabled = True
        Me.cbo状况.Location = New System.Drawing.Point(54, 148)
        Me.cbo状况.Name = "cbo状况"
        Me.cbo状况.Size = New System.Drawing.Size(96, 20)
        Me.cbo状况.TabIndex = 33
        Me.cbo状况.Value = -1
        '
        'pic流行1
        '
        Me.pic流行1.AllowDrop = True
        Me.pic流行1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic流行1.Location = New System.Drawing.Point(92, 110)
        Me.pic流行1.Name = "pic流行1"
        Me.pic流行1.Size = New System.Drawing.Size(36, 36)
        Me.pic流行1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic流行1.TabIndex = 32
        Me.pic流行1.TabStop = False
        '
        'pic流行0
        '
        Me.pic流行0.AllowDrop = True
        Me.pic流行0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic流行0.Location = New System.Drawing.Point(54, 110)
        Me.pic流行0.Name = "pic流行0"
        Me.pic流行0.Size = New System.Drawing.Size(36, 36)
        Me.pic流行0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic流行0.TabIndex = 31
        Me.pic流行0.TabStop = False
        '
        'chk怒气
        '
        Me.chk怒气.AutoSize = True
        Me.chk怒气.Location = New System.Drawing.Point(4, 147)
        Me.chk怒气.Name = "chk怒气"
        Me.chk怒气.Size = New System.Drawing.Size(48, 16)
        Me.chk怒气.TabIndex = 30
        Me.chk怒气.Text = "怒气"
        Me.chk怒气.UseVisualStyleBackColor = True
        '
        'chk发现
        '
        Me.chk发现.AutoSize = True
        Me.chk发现.Location = New System.Drawing.Point(4, 129)
        Me.chk发现.Name = "chk发现"
        Me.chk发现.Size = New System.Drawing.Size(48, 16)
        Me.chk发现.TabIndex = 29
        Me.chk发现.Text = "发现"
        Me.chk发现.UseVisualStyleBackColor = True
        '
        'chk开放
        '
        Me.chk开放.AutoSize = True
        Me.chk开放.Location = New System.Drawing.Point(4, 111)
        Me.chk开放.Name = "chk开放"
        Me.chk开放.Size = New System.Drawing.Size(48, 16)
        Me.chk开放.TabIndex = 28
        Me.chk开放.Text = "开放"
        Me.chk开放.UseVisualStyleBackColor = True
        '
        'num丰度4
        '
        Me.num丰度4.Location = New System.Drawing.Point(310, 86)
        Me.num丰度4.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.num丰度4.Name = "num丰度4"
        Me.num丰度4.Size = New System.Drawing.Size(34, 21)
        Me.num丰度4.TabIndex = 27
        Me.num丰度4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num丰度4.ThousandsSeparator = True
        Me.num丰度4.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num丰度3
        '
        Me.num丰度3.Location = New System.Drawing.Point(250, 86)
        Me.num丰度3.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.num丰度3.Name = "num丰度3"
        Me.num丰度3.Size = New System.Drawing.Size(34, 21)
        Me.num丰度3.TabIndex = 26
        Me.num丰度3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num丰度3.ThousandsSeparator = True
        Me.num丰度3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num丰度2
        '
        Me.num丰度2.Location = New System.Drawing.Point(190, 86)
        Me.num丰度2.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.num丰度2.Name = "num丰度2"
        Me.num丰度2.Size = New System.Drawing.Size(34, 21)
        Me.num丰度2.TabIndex = 25
        Me.num丰度2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num丰度2.ThousandsSeparator = True
        Me.num丰度2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num丰度1
        '
        Me.num丰度1.Location = New System.Drawing.Point(130, 86)
        Me.num丰度1.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.num丰度1.Name = "num丰度1"
        Me.num丰度1.Size = New System.Drawing.Size(34, 21)
        Me.num丰度1.TabIndex = 24
        Me.num丰度1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num丰度1.ThousandsSeparator = True
        Me.num丰度1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num丰度0
        '
        Me.num丰度0.Location = New System.Drawing.Point(70, 86)
        Me.num丰度0.Maximum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.num丰度0.Name = "num丰度0"
        Me.num丰度0.Size = New System.Drawing.Size(34, 21)
        Me.num丰度0.TabIndex = 23
        Me.num丰度0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num丰度0.ThousandsSeparator = True
        Me.num丰度0.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl丰度
        '
        Me.lbl丰度.AutoSize = True
        Me.lbl丰度.Location = New System.Drawing.Point(16, 90)
        Me.lbl丰度.Name = "lbl丰度"
        Me.lbl丰度.Size = New System.Drawing.Size(29, 12)
        Me.lbl丰度.TabIndex = 22
        Me.lbl丰度.Text = "丰度"
        '
        'num基础价格4
        '
        Me.num基础价格4.Location = New System.Drawing.Point(286, 64)
        Me.num基础价格4.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.num基础价格4.Name = "num基础价格4"
        Me.num基础价格4.Size = New System.Drawing.Size(58, 21)
        Me.num基础价格4.TabIndex = 21
        Me.num基础价格4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num基础价格4.ThousandsSeparator = True
        Me.num基础价格4.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num基础价格3
        '
        Me.num基础价格3.Location = New System.Drawing.Point(226, 64)
        Me.num基础价格3.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.num基础价格3.Name = "num基础价格3"
        Me.num基础价格3.Size = New System.Drawing.Size(58, 21)
        Me.num基础价格3.TabIndex = 20
        Me.num基础价格3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num基础价格3.ThousandsSeparator = True
        Me.num基础价格3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num基础价格2
        '
        Me.num基础价格2.Location = New System.Drawing.Point(166, 64)
        Me.num基础价格2.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.num基础价格2.Name = "num基础价格2"
        Me.num基础价格2.Size = New System.Drawing.Size(58, 21)
        Me.num基础价格2.TabIndex = 19
        Me.num基础价格2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num基础价格2.ThousandsSeparator = True
        Me.num基础价格2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'chk隐藏4
        '
        Me.chk隐藏4.Appearance = System.Windows.Forms.Appearance.Button
        Me.chk隐藏4.Location = New System.Drawing.Point(322, 18)
        Me.chk隐藏4.Name = "chk隐藏4"
        Me.chk隐藏4.Size = New System.Drawing.Size(22, 22)
        Me.chk隐藏4.TabIndex = 9
        Me.chk隐藏4.Text = "隐"
        Me.chk隐藏4.UseVisualStyleBackColor = True
        '
        'chk隐藏3
        '
        Me.chk隐藏3.Appearance = System.Windows.Forms.Appearance.Button
        Me.chk隐藏3.Location = New System.Drawing.Point(262, 18)
        Me.chk隐藏3.Name = "chk隐藏3"
        Me.chk隐藏3.Size = New System.Drawing.Size(22, 22)
        Me.chk隐藏3.TabIndex = 8
        Me.chk隐藏3.Text = "隐"
        Me.chk隐藏3.UseVisualStyleBackColor = True
        '
        'chk隐藏2
        '
        Me.chk隐藏2.Appearance = System.Windows.Forms.Appearance.Button
        Me.chk隐藏2.Location = New System.Drawing.Point(202, 18)
        Me.chk隐藏2.Name = "chk隐藏2"
        Me.chk隐藏2.Size = New System.Drawing.Size(22, 22)
        Me.chk隐藏2.TabIndex = 7
        Me.chk隐藏2.Text = "隐"
        Me.chk隐藏2.UseVisualStyleBackColor = True
        '
        'chk隐藏1
        '
        Me.chk隐藏1.Appearance = System.Windows.Forms.Appearance.Button
        Me.chk隐藏1.Location = New System.Drawing.Point(142, 18)
        Me.chk隐藏1.Name = "chk隐藏1"
        Me.chk隐藏1.Size = New System.Drawing.Size(22, 22)
        Me.chk隐藏1.TabIndex = 6
        Me.chk隐藏1.Text = "隐"
        Me.chk隐藏1.UseVisualStyleBackColor = True
        '
        'chk隐藏0
        '
        Me.chk隐藏0.Appearance = System.Windows.Forms.Appearance.Button
        Me.chk隐藏0.Location = New System.Drawing.Point(82, 18)
        Me.chk隐藏0.Name = "chk隐藏0"
        Me.chk隐藏0.Size = New System.Drawing.Size(22, 22)
        Me.chk隐藏0.TabIndex = 5
        Me.chk隐藏0.Text = "隐"
        Me.chk隐藏0.UseVisualStyleBackColor = True
        '
        'num基础价格1
        '
        Me.num基础价格1.Location = New System.Drawing.Point(106, 64)
        Me.num基础价格1.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.num基础价格1.Name = "num基础价格1"
        Me.num基础价格1.Size = New System.Drawing.Size(58, 21)
        Me.num基础价格1.TabIndex = 18
        Me.num基础价格1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num基础价格1.ThousandsSeparator = True
        Me.num基础价格1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num基础价格0
        '
        Me.num基础价格0.Location = New System.Drawing.Point(46, 64)
        Me.num基础价格0.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.num基础价格0.Name = "num基础价格0"
        Me.num基础价格0.Size = New System.Drawing.Size(58, 21)
        Me.num基础价格0.TabIndex = 17
        Me.num基础价格0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num基础价格0.ThousandsSeparator = True
        Me.num基础价格0.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl基础价格
        '
        Me.lbl基础价格.AutoSize = True
        Me.lbl基础价格.Location = New System.Drawing.Point(4, 68)
        Me.lbl基础价格.Name = "lbl基础价格"
        Me.lbl基础价格.Size = New System.Drawing.Size(41, 12)
        Me.lbl基础价格.TabIndex = 16
        Me.lbl基础价格.Text = "基础价"
        '
        'num发展度要求4
        '
        Me.num发展度要求4.Location = New System.Drawing.Point(286, 42)
        Me.num发展度要求4.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.num发展度要求4.Name = "num发展度要求4"
        Me.num发展度要求4.Size = New System.Drawing.Size(58, 21)
        Me.num发展度要求4.TabIndex = 15
        Me.num发展度要求4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num发展度要求4.ThousandsSeparator = True
        Me.num发展度要求4.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num发展度要求3
        '
        Me.num发展度要求3.Location = New System.Drawing.Point(226, 42)
        Me.num发展度要求3.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.num发展度要求3.Name = "num发展度要求3"
        Me.num发展度要求3.Size = New System.Drawing.Size(58, 21)
        Me.num发展度要求3.TabIndex = 14
        Me.num发展度要求3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num发展度要求3.ThousandsSeparator = True
        Me.num发展度要求3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num发展度要求2
        '
        Me.num发展度要求2.Location = New System.Drawing.Point(166, 42)
        Me.num发展度要求2.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.num发展度要求2.Name = "num发展度要求2"
        Me.num发展度要求2.Size = New System.Drawing.Size(58, 21)
        Me.num发展度要求2.TabIndex = 13
        Me.num发展度要求2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num发展度要求2.ThousandsSeparator = True
        Me.num发展度要求2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num发展度要求1
        '
        Me.num发展度要求1.Location = New System.Drawing.Point(106, 42)
        Me.num发展度要求1.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.num发展度要求1.Name = "num发展度要求1"
        Me.num发展度要求1.Size = New System.Drawing.Size(58, 21)
        Me.num发展度要求1.TabIndex = 12
        Me.num发展度要求1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num发展度要求1.ThousandsSeparator = True
        Me.num发展度要求1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num发展度要求0
        '
        Me.num发展度要求0.Location = New System.Drawing.Point(46, 42)
        Me.num发展度要求0.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.num发展度要求0.Name = "num发展度要求0"
        Me.num发展度要求0.Size = New System.Drawing.Size(58, 21)
        Me.num发展度要求0.TabIndex = 11
        Me.num发展度要求0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num发展度要求0.ThousandsSeparator = True
        Me.num发展度要求0.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl发展度要求
        '
        Me.lbl发展度要求.AutoSize = True
        Me.lbl发展度要求.Location = New System.Drawing.Point(4, 41)
        Me.lbl发展度要求.Name = "lbl发展度要求"
        Me.lbl发展度要求.Size = New System.Drawing.Size(41, 24)
        Me.lbl发展度要求.TabIndex = 10
        Me.lbl发展度要求.Text = "发展度" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "要求"
        Me.lbl发展度要求.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'pic特产4
        '
        Me.pic特产4.AllowDrop = True
        Me.pic特产4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic特产4.Location = New System.Drawing.Point(286, 4)
        Me.pic特产4.Name = "pic特产4"
        Me.pic特产4.Size = New System.Drawing.Size(36, 36)
        Me.pic特产4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic特产4.TabIndex = 4
        Me.pic特产4.TabStop = False
        '
        'pic特产3
        '
        Me.pic特产3.AllowDrop = True
        Me.pic特产3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic特产3.Location = New System.Drawing.Point(226, 4)
        Me.pic特产3.Name = "pic特产3"
        Me.pic特产3.Size = New System.Drawing.Size(36, 36)
        Me.pic特产3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic特产3.TabIndex = 3
        Me.pic特产3.TabStop = False
        '
        'pic特产2
        '
        Me.pic特产2.AllowDrop = True
        Me.pic特产2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic特产2.Location = New System.Drawing.Point(166, 4)
        Me.pic特产2.Name = "pic特产2"
        Me.pic特产2.Size = New System.Drawing.Size(36, 36)
        Me.pic特产2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic特产2.TabIndex = 2
        Me.pic特产2.TabStop = False
        '
        'pic特产1
        '
        Me.pic特产1.AllowDrop = True
        Me.pic特产1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic特产1.Location = New System.Drawing.Point(106, 4)
        Me.pic特产1.Name = "pic特产1"
        Me.pic特产1.Size = New System.Drawing.Size(36, 36)
        Me.pic特产1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic特产1.TabIndex = 1
        Me.pic特产1.TabStop = False
        '
        'pic特产0
        '
        Me.pic特产0.AllowDrop = True
        Me.pic特产0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic特产0.Location = New System.Drawing.Point(46, 4)
        Me.pic特产0.Name = "pic特产0"
        Me.pic特产0.Size = New System.Drawing.Size(36, 36)
        Me.pic特产0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic特产0.TabIndex = 0
        Me.pic特产0.TabStop = False
        '
        'frm港口
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 190)
        Me.ControlBox = False
        Me.Controls.Add(Me.tab)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm港口"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.tab.ResumeLayout(False)
        Me.tab0.ResumeLayout(False)
        Me.tab0.PerformLayout()
        CType(Me.num签约2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic签约2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num签约1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic签约1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num签约0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic签约0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num军事投资, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num武装度, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num商业投资, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num发展度, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab1.ResumeLayout(False)
        Me.tab1.PerformLayout()
        CType(Me.pic流行1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic流行0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num丰度4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num丰度3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num丰度2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num丰度1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num丰度0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num基础价格4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num基础价格3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num基础价格2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num基础价格1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num基础价格0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num发展度要求4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num发展度要求3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num发展度要求2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num发展度要求1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num发展度要求0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic特产4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic特产3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic特产2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic特产1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic特产0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tab As TabControlEx
    Friend WithEvents tab0 As System.Windows.Forms.TabPage
    Friend WithEvents tab1 As System.Windows.Forms.TabPage
    Friend WithEvents lbl占有率 As System.Windows.Forms.Label
    Friend WithEvents txt As System.Windows.Forms.TextBox
    Friend WithEvents ip势力 As DK4MOD_Configurator.ItemPicker
    Friend WithEvents cbo类型 As DK4MOD_Configurator.ComboBoxEx
    Friend WithEvents num签约2 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents cbo文化圈 As DK4MOD_Configurator.ComboBoxEx
    Friend WithEvents pic签约2 As DK4MOD_Configurator.PictureBoxEx
    Friend WithEvents lbl坐标 As System.Windows.Forms.Label
    Friend WithEvents num签约1 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents coo坐标 As DK4MOD_Configurator.Coordinater
    Friend WithEvents pic签约1 As DK4MOD_Configurator.PictureBoxEx
    Friend WithEvents lbl出海口 As System.Windows.Forms.Label
    Friend WithEvents num签约0 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents coo出海口 As DK4MOD_Configurator.Coordinater
    Friend WithEvents pic签约0 As DK4MOD_Configurator.PictureBoxEx
    Friend WithEvents cbo发现物 As DK4MOD_Configurator.ImageComboBox
    Friend WithEvents num军事投资 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents chk建筑6 As System.Windows.Forms.CheckBox
    Friend WithEvents num武装度 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents chk建筑7 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl武装度 As System.Windows.Forms.Label
    Friend WithEvents chk建筑4 As System.Windows.Forms.CheckBox
    Friend WithEvents num商业投资 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents chk建筑1 As System.Windows.Forms.CheckBox
    Friend WithEvents num发展度 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents chk建筑5 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl发展度 As System.Windows.Forms.Label
    Friend WithEvents chk建筑8 As System.Windows.Forms.CheckBox
    Friend WithEvents chk建筑11 As System.Windows.Forms.CheckBox
    Friend WithEvents chk建筑0 As System.Windows.Forms.CheckBox
    Friend WithEvents chk建筑10 As System.Windows.Forms.CheckBox
    Friend WithEvents chk建筑2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk建筑9 As System.Windows.Forms.CheckBox
    Friend WithEvents chk建筑3 As System.Windows.Forms.CheckBox
    Friend WithEvents num基础价格4 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents num基础价格3 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents num基础价格2 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents chk隐藏4 As System.Windows.Forms.CheckBox
    Friend WithEvents chk隐藏3 As System.Windows.Forms.CheckBox
    Friend WithEvents chk隐藏2 As System.Windows.Forms.CheckBox
    Friend WithEvents chk隐藏1 As System.Windows.Forms.CheckBox
    Friend WithEvents chk隐藏0 As System.Windows.Forms.CheckBox
    Friend WithEvents num基础价格1 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents num基础价格0 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents lbl基础价格 As System.Windows.Forms.Label
    Friend WithEvents num发展度要求4 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents num发展度要求3 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents num发展度要求2 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents num发展度要求1 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents num发展度要求0 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents lbl发展度要求 As System.Windows.Forms.Label
    Friend WithEvents pic特产4 As DK4MOD_Configurator.PictureBoxEx
    Friend WithEvents pic特产3 As DK4MOD_Configurator.PictureBoxEx
    Friend WithEvents pic特产2 As DK4MOD_Configurator.PictureBoxEx
    Friend WithEvents pic特产1 As DK4MOD_Configurator.PictureBoxEx
    Friend WithEvents pic特产0 As DK4MOD_Configurator.PictureBoxEx
    Friend WithEvents num丰度0 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents lbl丰度 As System.Windows.Forms.Label
    Friend WithEvents num丰度4 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents num丰度3 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents num丰度2 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents num丰度1 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents chk发现 As System.Windows.Forms.CheckBox
    Friend WithEvents chk开放 As System.Windows.Forms.CheckBox
    Friend WithEvents chk怒气 As System.Windows.Forms.CheckBox
    Friend WithEvents pic流行1 As DK4MOD_Configurator.PictureBoxEx
    Friend WithEvents pic流行0 As DK4MOD_Configurator.PictureBoxEx
    Friend WithEvents cbo状况 As DK4MOD_Configurator.ComboBoxEx
    Friend WithEvents ip交易品 As DK4MOD_Configurator.ItemPicker

End Class
