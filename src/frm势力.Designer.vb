Partial Class frm势力 : Inherits System.Windows.Forms.Form

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.cbo总司令 = New DK4MOD_Configurator.ImageComboBox()
        Me.txt = New System.Windows.Forms.TextBox()
        Me.cbo风格 = New DK4MOD_Configurator.ComboBoxEx()
        Me.lbl总部 = New System.Windows.Forms.Label()
        Me.cbo总部 = New DK4MOD_Configurator.ComboBoxEx()
        Me.lbl金币 = New System.Windows.Forms.Label()
        Me.num金币 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.cbo头领势力 = New DK4MOD_Configurator.ImageComboBox()
        Me.lbl势力值0 = New System.Windows.Forms.Label()
        Me.num势力值0 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.lbl势力值1 = New System.Windows.Forms.Label()
        Me.num势力值1 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.lbl势力值2 = New System.Windows.Forms.Label()
        Me.num势力值2 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.lbl势力值3 = New System.Windows.Forms.Label()
        Me.num势力值3 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.lbl势力值4 = New System.Windows.Forms.Label()
        Me.num势力值4 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.lbl势力值5 = New System.Windows.Forms.Label()
        Me.num势力值5 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.lbl势力值6 = New System.Windows.Forms.Label()
        Me.num势力值6 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.pnl = New System.Windows.Forms.Panel()
        Me.num友好10 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.num友好9 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.num友好8 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.num友好7 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.num友好6 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.num友好5 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.num友好4 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.num友好3 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.num友好2 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.num友好1 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.num友好0 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.lbl友好 = New System.Windows.Forms.Label()
        Me.cbo关系24 = New DK4MOD_Configurator.ComboBoxEx()
        Me.cbo关系23 = New DK4MOD_Configurator.ComboBoxEx()
        Me.cbo关系22 = New DK4MOD_Configurator.ComboBoxEx()
        Me.cbo关系21 = New DK4MOD_Configurator.ComboBoxEx()
        Me.cbo关系20 = New DK4MOD_Configurator.ComboBoxEx()
        Me.cbo关系19 = New DK4MOD_Configurator.ComboBoxEx()
        Me.cbo关系18 = New DK4MOD_Configurator.ComboBoxEx()
        Me.cbo关系17 = New DK4MOD_Configurator.ComboBoxEx()
        Me.cbo关系16 = New DK4MOD_Configurator.ComboBoxEx()
        Me.cbo关系15 = New DK4MOD_Configurator.ComboBoxEx()
        Me.cbo关系14 = New DK4MOD_Configurator.ComboBoxEx()
        Me.cbo关系13 = New DK4MOD_Configurator.ComboBoxEx()
        Me.cbo关系12 = New DK4MOD_Configurator.ComboBoxEx()
        Me.cbo关系11 = New DK4MOD_Configurator.ComboBoxEx()
        Me.cbo关系10 = New DK4MOD_Configurator.ComboBoxEx()
        Me.cbo关系9 = New DK4MOD_Configurator.ComboBoxEx()
        Me.cbo关系8 = New DK4MOD_Configurator.ComboBoxEx()
        Me.cbo关系7 = New DK4MOD_Configurator.ComboBoxEx()
        Me.cbo关系6 = New DK4MOD_Configurator.ComboBoxEx()
        Me.cbo关系5 = New DK4MOD_Configurator.ComboBoxEx()
        Me.cbo关系4 = New DK4MOD_Configurator.ComboBoxEx()
        Me.cbo关系3 = New DK4MOD_Configurator.ComboBoxEx()
        Me.cbo关系2 = New DK4MOD_Configurator.ComboBoxEx()
        Me.cbo关系1 = New DK4MOD_Configurator.ComboBoxEx()
        Me.cbo关系0 = New DK4MOD_Configurator.ComboBoxEx()
        Me.lbl关系 = New System.Windows.Forms.Label()
        Me.pic势力24 = New DK4MOD_Configurator.PictureBoxEx()
        Me.pic势力23 = New DK4MOD_Configurator.PictureBoxEx()
        Me.pic势力22 = New DK4MOD_Configurator.PictureBoxEx()
        Me.pic势力21 = New DK4MOD_Configurator.PictureBoxEx()
        Me.pic势力20 = New DK4MOD_Configurator.PictureBoxEx()
        Me.pic势力19 = New DK4MOD_Configurator.PictureBoxEx()
        Me.pic势力18 = New DK4MOD_Configurator.PictureBoxEx()
        Me.pic势力17 = New DK4MOD_Configurator.PictureBoxEx()
        Me.pic势力16 = New DK4MOD_Configurator.PictureBoxEx()
        Me.pic势力15 = New DK4MOD_Configurator.PictureBoxEx()
        Me.pic势力14 = New DK4MOD_Configurator.PictureBoxEx()
        Me.pic势力13 = New DK4MOD_Configurator.PictureBoxEx()
        Me.pic势力12 = New DK4MOD_Configurator.PictureBoxEx()
        Me.pic势力11 = New DK4MOD_Configurator.PictureBoxEx()
        Me.pic势力10 = New DK4MOD_Configurator.PictureBoxEx()
        Me.pic势力9 = New DK4MOD_Configurator.PictureBoxEx()
        Me.pic势力8 = New DK4MOD_Configurator.PictureBoxEx()
        Me.pic势力7 = New DK4MOD_Configurator.PictureBoxEx()
        Me.pic势力6 = New DK4MOD_Configurator.PictureBoxEx()
        Me.pic势力5 = New DK4MOD_Configurator.PictureBoxEx()
        Me.pic势力4 = New DK4MOD_Configurator.PictureBoxEx()
        Me.pic势力3 = New DK4MOD_Configurator.PictureBoxEx()
        Me.pic势力2 = New DK4MOD_Configurator.PictureBoxEx()
        Me.pic势力1 = New DK4MOD_Configurator.PictureBoxEx()
        Me.pic势力0 = New DK4MOD_Configurator.PictureBoxEx()
        Me.num友好11 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.num友好12 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.num友好13 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.num友好14 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.num友好15 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.num友好16 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.num友好17 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.num友好18 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.num友好19 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.num友好20 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.num友好21 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.num友好22 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.num友好23 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.num友好24 = New DK4MOD_Configurator.NumericUpDownEx()
        CType(Me.num金币, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num势力值0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num势力值1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num势力值2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num势力值3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num势力值4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num势力值5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num势力值6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl.SuspendLayout()
        CType(Me.num友好10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num友好9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num友好8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num友好7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num友好6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num友好5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num友好4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num友好3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num友好2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num友好1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num友好0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic势力24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic势力23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic势力22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic势力21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic势力20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic势力19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic势力18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic势力17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic势力16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic势力15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic势力14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic势力13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic势力12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic势力11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic势力10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic势力9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic势力8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic势力7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic势力6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic势力5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic势力4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic势力3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic势力2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic势力1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic势力0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num友好11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num友好12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num友好13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num友好14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num友好15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num友好16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num友好17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num友好18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num友好19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num友好20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num友好21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num友好22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num友好23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num友好24, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cbo总司令
        '
        Me.cbo总司令.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo总司令.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo总司令.DropDownWidth = 160
        Me.cbo总司令.FormattingEnabled = True
        Me.cbo总司令.ImageHeight = 48
        Me.cbo总司令.ItemHeight = 50
        Me.cbo总司令.Location = New System.Drawing.Point(4, 4)
        Me.cbo总司令.NA = True
        Me.cbo总司令.Name = "cbo总司令"
        Me.cbo总司令.Size = New System.Drawing.Size(73, 56)
        Me.cbo总司令.TabIndex = 0
        Me.cbo总司令.Value = -1
        '
        'txt
        '
        Me.txt.Location = New System.Drawing.Point(80, 4)
        Me.txt.MaxLength = 7
        Me.txt.Name = "txt"
        Me.txt.Size = New System.Drawing.Size(90, 21)
        Me.txt.TabIndex = 1
        '
        'cbo风格
        '
        Me.cbo风格.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo风格.FormattingEnabled = True
        Me.cbo风格.Location = New System.Drawing.Point(172, 4)
        Me.cbo风格.Name = "cbo风格"
        Me.cbo风格.Size = New System.Drawing.Size(72, 20)
        Me.cbo风格.TabIndex = 2
        Me.cbo风格.Value = -1
        '
        'lbl总部
        '
        Me.lbl总部.AutoSize = True
        Me.lbl总部.Location = New System.Drawing.Point(80, 30)
        Me.lbl总部.Name = "lbl总部"
        Me.lbl总部.Size = New System.Drawing.Size(29, 12)
        Me.lbl总部.TabIndex = 3
        Me.lbl总部.Text = "总部"
        '
        'cbo总部
        '
        Me.cbo总部.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo总部.FormattingEnabled = True
        Me.cbo总部.Location = New System.Drawing.Point(110, 26)
        Me.cbo总部.NA = True
        Me.cbo总部.Name = "cbo总部"
        Me.cbo总部.Size = New System.Drawing.Size(138, 20)
        Me.cbo总部.TabIndex = 4
        Me.cbo总部.Value = -1
        '
        'lbl金币
        '
        Me.lbl金币.AutoSize = True
        Me.lbl金币.Location = New System.Drawing.Point(80, 52)
        Me.lbl金币.Name = "lbl金币"
        Me.lbl金币.Size = New System.Drawing.Size(29, 12)
        Me.lbl金币.TabIndex = 5
        Me.lbl金币.Text = "金币"
        '
        'num金币
        '
        Me.num金币.Location = New System.Drawing.Point(110, 48)
        Me.num金币.Name = "num金币"
        Me.num金币.Size = New System.Drawing.Size(88, 21)
        Me.num金币.TabIndex = 6
        Me.num金币.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num金币.ThousandsSeparator = True
        Me.num金币.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'cbo头领势力
        '
        Me.cbo头领势力.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo头领势力.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo头领势力.DropDownWidth = 160
        Me.cbo头领势力.FormattingEnabled = True
        Me.cbo头领势力.ImageHeight = 32
        Me.cbo头领势力.ItemHeight = 34
        Me.cbo头领势力.Location = New System.Drawing.Point(250, 4)
        Me.cbo头领势力.NA = True
        Me.cbo头领势力.Name = "cbo头领势力"
        Me.cbo头领势力.Size = New System.Drawing.Size(57, 40)
        Me.cbo头领势力.TabIndex = 7
        Me.cbo头领势力.Value = -1
        '
        'lbl势力值0
        '
        Me.lbl势力值0.AutoSize = True
        Me.lbl势力值0.Location = New System.Drawing.Point(310, 8)
        Me.lbl势力值0.Name = "lbl势力值0"
        Me.lbl势力值0.Size = New System.Drawing.Size(41, 12)
        Me.lbl势力值0.TabIndex = 8
        Me.lbl势力值0.Text = "海域Ⅰ"
        '
        'num势力值0
        '
        Me.num势力值0.Location = New System.Drawing.Point(352, 4)
        Me.num势力值0.Name = "num势力值0"
        Me.num势力值0.Size = New System.Drawing.Size(58, 21)
        Me.num势力值0.TabIndex = 9
        Me.num势力值0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num势力值0.ThousandsSeparator = True
        Me.num势力值0.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl势力值1
        '
        Me.lbl势力值1.AutoSize = True
        Me.lbl势力值1.Location = New System.Drawing.Point(310, 30)
        Me.lbl势力值1.Name = "lbl势力值1"
        Me.lbl势力值1.Size = New System.Drawing.Size(41, 12)
        Me.lbl势力值1.TabIndex = 10
        Me.lbl势力值1.Text = "海域Ⅱ"
        '
        'num势力值1
        '
        Me.num势力值1.Location = New System.Drawing.Point(352, 26)
        Me.num势力值1.Name = "num势力值1"
        Me.num势力值1.Size = New System.Drawing.Size(58, 21)
        Me.num势力值1.TabIndex = 11
        Me.num势力值1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num势力值1.ThousandsSeparator = True
        Me.num势力值1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl势力值2
        '
        Me.lbl势力值2.AutoSize = True
        Me.lbl势力值2.Location = New System.Drawing.Point(310, 52)
        Me.lbl势力值2.Name = "lbl势力值2"
        Me.lbl势力值2.Size = New System.Drawing.Size(41, 12)
        Me.lbl势力值2.TabIndex = 12
        Me.lbl势力值2.Text = "海域Ⅲ"
        '
        'num势力值2
        '
        Me.num势力值2.Location = New System.Drawing.Point(352, 48)
        Me.num势力值2.Name = "num势力值2"
        Me.num势力值2.Size = New System.Drawing.Size(58, 21)
        Me.num势力值2.TabIndex = 13
        Me.num势力值2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num势力值2.ThousandsSeparator = True
        Me.num势力值2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl势力值3
        '
        Me.lbl势力值3.AutoSize = True
        Me.lbl势力值3.Location = New System.Drawing.Point(412, 8)
        Me.lbl势力值3.Name = "lbl势力值3"
        Me.lbl势力值3.Size = New System.Drawing.Size(41, 12)
        Me.lbl势力值3.TabIndex = 14
        Me.lbl势力值3.Text = "海域Ⅳ"
        '
        'num势力值3
        '
        Me.num势力值3.Location = New System.Drawing.Point(454, 4)
        Me.num势力值3.Name = "num势力值3"
        Me.num势力值3.Size = New System.Drawing.Size(58, 21)
        Me.num势力值3.TabIndex = 15
        Me.num势力值3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num势力值3.ThousandsSeparator = True
        Me.num势力值3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl势力值4
        '
        Me.lbl势力值4.AutoSize = True
        Me.lbl势力值4.Location = New System.Drawing.Point(412, 30)
        Me.lbl势力值4.Name = "lbl势力值4"
        Me.lbl势力值4.Size = New System.Drawing.Size(41, 12)
        Me.lbl势力值4.TabIndex = 16
        Me.lbl势力值4.Text = "海域Ⅴ"
        '
        'num势力值4
        '
        Me.num势力值4.Location = New System.Drawing.Point(454, 26)
        Me.num势力值4.Name = "num势力值4"
        Me.num势力值4.Size = New System.Drawing.Size(58, 21)
        Me.num势力值4.TabIndex = 17
        Me.num势力值4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num势力值4.ThousandsSeparator = True
        Me.num势力值4.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl势力值5
        '
        Me.lbl势力值5.AutoSize = True
        Me.lbl势力值5.Location = New System.Drawing.Point(412, 52)
        Me.lbl势力值5.Name = "lbl势力值5"
        Me.lbl势力值5.Size = New System.Drawing.Size(41, 12)
        Me.lbl势力值5.TabIndex = 18
        Me.lbl势力值5.Text = "海域Ⅵ"
        '
        'num势力值5
        '
        Me.num势力值5.Location = New System.Drawing.Point(454, 48)
        Me.num势力值5.Name = "num势力值5"
        Me.num势力值5.Size = New System.Drawing.Size(58, 21)
        Me.num势力值5.TabIndex = 19
        Me.num势力值5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num势力值5.ThousandsSeparator = True
        Me.num势力值5.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl势力值6
        '
        Me.lbl势力值6.AutoSize = True
        Me.lbl势力值6.Location = New System.Drawing.Point(514, 8)
        Me.lbl势力值6.Name = "lbl势力值6"
        Me.lbl势力值6.Size = New System.Drawing.Size(41, 12)
        Me.lbl势力值6.TabIndex = 20
        Me.lbl势力值6.Text = "海域Ⅶ"
        '
        'num势力值6
        '
        Me.num势力值6.Location = New System.Drawing.Point(556, 4)
        Me.num势力值6.Name = "num势力值6"
        Me.num势力值6.Size = New System.Drawing.Size(58, 21)
        Me.num势力值6.TabIndex = 21
        Me.num势力值6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num势力值6.ThousandsSeparator = True
        Me.num势力值6.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'pnl
        '
        Me.pnl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnl.AutoScroll = True
        Me.pnl.Controls.Add(Me.num友好24)
        Me.pnl.Controls.Add(Me.num友好23)
        Me.pnl.Controls.Add(Me.num友好22)
        Me.pnl.Controls.Add(Me.num友好21)
        Me.pnl.Controls.Add(Me.num友好20)
        Me.pnl.Controls.Add(Me.num友好19)
        Me.pnl.Controls.Add(Me.num友好18)
        Me.pnl.Controls.Add(Me.num友好17)
        Me.pnl.Controls.Add(Me.num友好16)
        Me.pnl.Controls.Add(Me.num友好15)
        Me.pnl.Controls.Add(Me.num友好14)
        Me.pnl.Controls.Add(Me.num友好13)
        Me.pnl.Controls.Add(Me.num友好12)
        Me.pnl.Controls.Add(Me.num友好11)
        Me.pnl.Controls.Add(Me.num友好10)
        Me.pnl.Controls.Add(Me.num友好9)
        Me.pnl.Controls.Add(Me.num友好8)
        Me.pnl.Controls.Add(Me.num友好7)
        Me.pnl.Controls.Add(Me.num友好6)
        Me.pnl.Controls.Add(Me.num友好5)
        Me.pnl.Controls.Add(Me.num友好4)
        Me.pnl.Controls.Add(Me.num友好3)
        Me.pnl.Controls.Add(Me.num友好2)
        Me.pnl.Controls.Add(Me.num友好1)
        Me.pnl.Controls.Add(Me.num友好0)
        Me.pnl.Controls.Add(Me.lbl友好)
        Me.pnl.Controls.Add(Me.cbo关系24)
        Me.pnl.Controls.Add(Me.cbo关系23)
        Me.pnl.Controls.Add(Me.cbo关系22)
        Me.pnl.Controls.Add(Me.cbo关系21)
        Me.pnl.Controls.Add(Me.cbo关系20)
        Me.pnl.Controls.Add(Me.cbo关系19)
        Me.pnl.Controls.Add(Me.cbo关系18)
        Me.pnl.Controls.Add(Me.cbo关系17)
        Me.pnl.Controls.Add(Me.cbo关系16)
        Me.pnl.Controls.Add(Me.cbo关系15)
        Me.pnl.Controls.Add(Me.cbo关系14)
        Me.pnl.Controls.Add(Me.cbo关系13)
        Me.pnl.Controls.Add(Me.cbo关系12)
        Me.pnl.Controls.Add(Me.cbo关系11)
        Me.pnl.Controls.Add(Me.cbo关系10)
        Me.pnl.Controls.Add(Me.cbo关系9)
        Me.pnl.Controls.Add(Me.cbo关系8)
        Me.pnl.Controls.Add(Me.cbo关系7)
        Me.pnl.Controls.Add(Me.cbo关系6)
        Me.pnl.Controls.Add(Me.cbo关系5)
        Me.pnl.Controls.Add(Me.cbo关系4)
        Me.pnl.Controls.Add(Me.cbo关系3)
        Me.pnl.Controls.Add(Me.cbo关系2)
        Me.pnl.Controls.Add(Me.cbo关系1)
        Me.pnl.Controls.Add(Me.cbo关系0)
        Me.pnl.Controls.Add(Me.lbl关系)
        Me.pnl.Controls.Add(Me.pic势力24)
        Me.pnl.Controls.Add(Me.pic势力23)
        Me.pnl.Controls.Add(Me.pic势力22)
        Me.pnl.Controls.Add(Me.pic势力21)
        Me.pnl.Controls.Add(Me.pic势力20)
        Me.pnl.Controls.Add(Me.pic势力19)
        Me.pnl.Controls.Add(Me.pic势力18)
        Me.pnl.Controls.Add(Me.pic势力17)
        Me.pnl.Controls.Add(Me.pic势力16)
        Me.pnl.Controls.Add(Me.pic势力15)
        Me.pnl.Controls.Add(Me.pic势力14)
        Me.pnl.Controls.Add(Me.pic势力13)
        Me.pnl.Controls.Add(Me.pic势力12)
        Me.pnl.Controls.Add(Me.pic势力11)
        Me.pnl.Controls.Add(Me.pic势力10)
        Me.pnl.Controls.Add(Me.pic势力9)
        Me.pnl.Controls.Add(Me.pic势力8)
        Me.pnl.Controls.Add(Me.pic势力7)
        Me.pnl.Controls.Add(Me.pic势力6)
        Me.pnl.Controls.Add(Me.pic势力5)
        Me.pnl.Controls.Add(Me.pic势力4)
        Me.pnl.Controls.Add(Me.pic势力3)
        Me.pnl.Controls.Add(Me.pic势力2)
        Me.pnl.Controls.Add(Me.pic势力1)
        Me.pnl.Controls.Add(Me.pic势力0)
        Me.pnl.Location = New System.Drawing.Point(4, 72)
        Me.pnl.Name = "pnl"
        Me.pnl.Size = New System.Drawing.Size(612, 98)
        Me.pnl.TabIndex = 22
        '
        'num友好10
        '
        Me.num友好10.Location = New System.Drawing.Point(530, 60)
        Me.num友好10.Name = "num友好10"
        Me.num友好10.Size = New System.Drawing.Size(40, 21)
        Me.num友好10.TabIndex = 62
        Me.num友好10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num友好10.ThousandsSeparator = True
        Me.num友好10.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num友好9
        '
        Me.num友好9.Location = New System.Drawing.Point(480, 60)
        Me.num友好9.Name = "num友好9"
        Me.num友好9.Size = New System.Drawing.Size(40, 21)
        Me.num友好9.TabIndex = 61
        Me.num友好9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num友好9.ThousandsSeparator = True
        Me.num友好9.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num友好8
        '
        Me.num友好8.Location = New System.Drawing.Point(430, 60)
        Me.num友好8.Name = "num友好8"
        Me.num友好8.Size = New System.Drawing.Size(40, 21)
        Me.num友好8.TabIndex = 60
        Me.num友好8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num友好8.ThousandsSeparator = True
        Me.num友好8.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num友好7
        '
        Me.num友好7.Location = New System.Drawing.Point(380, 60)
        Me.num友好7.Name = "num友好7"
        Me.num友好7.Size = New System.Drawing.Size(40, 21)
        Me.num友好7.TabIndex = 59
        Me.num友好7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num友好7.ThousandsSeparator = True
        Me.num友好7.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num友好6
        '
        Me.num友好6.Location = New System.Drawing.Point(330, 60)
        Me.num友好6.Name = "num友好6"
        Me.num友好6.Size = New System.Drawing.Size(40, 21)
        Me.num友好6.TabIndex = 58
        Me.num友好6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num友好6.ThousandsSeparator = True
        Me.num友好6.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num友好5
        '
        Me.num友好5.Location = New System.Drawing.Point(280, 60)
        Me.num友好5.Name = "num友好5"
        Me.num友好5.Size = New System.Drawing.Size(40, 21)
        Me.num友好5.TabIndex = 57
        Me.num友好5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num友好5.ThousandsSeparator = True
        Me.num友好5.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num友好4
        '
        Me.num友好4.Location = New System.Drawing.Point(230, 60)
        Me.num友好4.Name = "num友好4"
        Me.num友好4.Size = New System.Drawing.Size(40, 21)
        Me.num友好4.TabIndex = 56
        Me.num友好4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num友好4.ThousandsSeparator = True
        Me.num友好4.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num友好3
        '
        Me.num友好3.Location = New System.Drawing.Point(180, 60)
        Me.num友好3.Name = "num友好3"
        Me.num友好3.Size = New System.Drawing.Size(40, 21)
        Me.num友好3.TabIndex = 55
        Me.num友好3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num友好3.ThousandsSeparator = True
        Me.num友好3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num友好2
        '
        Me.num友好2.Location = New System.Drawing.Point(130, 60)
        Me.num友好2.Name = "num友好2"
        Me.num友好2.Size = New System.Drawing.Size(40, 21)
        Me.num友好2.TabIndex = 54
        Me.num友好2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num友好2.ThousandsSeparator = True
        Me.num友好2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num友好1
        '
        Me.num友好1.Location = New System.Drawing.Point(80, 60)
        Me.num友好1.Name = "num友好1"
        Me.num友好1.Size = New System.Drawing.Size(40, 21)
        Me.num友好1.TabIndex = 53
        Me.num友好1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num友好1.ThousandsSeparator = True
        Me.num友好1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num友好0
        '
        Me.num友好0.Location = New System.Drawing.Point(30, 60)
        Me.num友好0.Name = "num友好0"
        Me.num友好0.Size = New System.Drawing.Size(40, 21)
        Me.num友好0.TabIndex = 52
        Me.num友好0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num友好0.ThousandsSeparator = True
        Me.num友好0.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl友好
        '
        Me.lbl友好.AutoSize = True
        Me.lbl友好.Location = New System.Drawing.Point(0, 64)
        Me.lbl友好.Name = "lbl友好"
        Me.lbl友好.Size = New System.Drawing.Size(29, 12)
        Me.lbl友好.TabIndex = 51
        Me.lbl友好.Text = "友好"
        '
        'cbo关系24
        '
        Me.cbo关系24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo关系24.FormattingEnabled = True
        Me.cbo关系24.Location = New System.Drawing.Point(1230, 38)
        Me.cbo关系24.NA = True
        Me.cbo关系24.Name = "cbo关系24"
        Me.cbo关系24.Size = New System.Drawing.Size(48, 20)
        Me.cbo关系24.TabIndex = 50
        Me.cbo关系24.Value = -1
        '
        'cbo关系23
        '
        Me.cbo关系23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo关系23.FormattingEnabled = True
        Me.cbo关系23.Location = New System.Drawing.Point(1180, 38)
        Me.cbo关系23.NA = True
        Me.cbo关系23.Name = "cbo关系23"
        Me.cbo关系23.Size = New System.Drawing.Size(48, 20)
        Me.cbo关系23.TabIndex = 49
        Me.cbo关系23.Value = -1
        '
        'cbo关系22
        '
        Me.cbo关系22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo关系22.FormattingEnabled = True
        Me.cbo关系22.Location = New System.Drawing.Point(1130, 38)
        Me.cbo关系22.NA = True
        Me.cbo关系22.Name = "cbo关系22"
        Me.cbo关系22.Size = New System.Drawing.Size(48, 20)
        Me.cbo关系22.TabIndex = 48
        Me.cbo关系22.Value = -1
        '
        'cbo关系21
        '
        Me.cbo关系21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo关系21.FormattingEnabled = True
        Me.cbo关系21.Location = New System.Drawing.Point(1080, 38)
        Me.cbo关系21.NA = True
        Me.cbo关系21.Name = "cbo关系21"
        Me.cbo关系21.Size = New System.Drawing.Size(48, 20)
        Me.cbo关系21.TabIndex = 47
        Me.cbo关系21.Value = -1
        '
        'cbo关系20
        '
        Me.cbo关系20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo关系20.FormattingEnabled = True
        Me.cbo关系20.Location = New System.Drawing.Point(1030, 38)
        Me.cbo关系20.NA = True
        Me.cbo关系20.Name = "cbo关系20"
        Me.cbo关系20.Size = New System.Drawing.Size(48, 20)
        Me.cbo关系20.TabIndex = 46
        Me.cbo关系20.Value = -1
        '
        'cbo关系19
        '
        Me.cbo关系19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo关系19.FormattingEnabled = True
        Me.cbo关系19.Location = New System.Drawing.Point(980, 38)
        Me.cbo关系19.NA = True
        Me.cbo关系19.Name = "cbo关系19"
        Me.cbo关系19.Size = New System.Drawing.Size(48, 20)
        Me.cbo关系19.TabIndex = 45
        Me.cbo关系19.Value = -1
        '
        'cbo关系18
        '
        Me.cbo关系18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo关系18.FormattingEnabled = True
        Me.cbo关系18.Location = New System.Drawing.Point(930, 38)
        Me.cbo关系18.NA = True
        Me.cbo关系18.Name = "cbo关系18"
        Me.cbo关系18.Size = New System.Drawing.Size(48, 20)
        Me.cbo关系18.TabIndex = 44
        Me.cbo关系18.Value = -1
        '
        'cbo关系17
        '
        Me.cbo关系17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo关系17.FormattingEnabled = True
        Me.cbo关系17.Location = New System.Drawing.Point(880, 38)
        Me.cbo关系17.NA = True
        Me.cbo关系17.Name = "cbo关系17"
        Me.cbo关系17.Size = New System.Drawing.Size(48, 20)
        Me.cbo关系17.TabIndex = 43
        Me.cbo关系17.Value = -1
        '
        'cbo关系16
        '
        Me.cbo关系16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo关系16.FormattingEnabled = True
        Me.cbo关系16.Location = New System.Drawing.Point(830, 38)
        Me.cbo关系16.NA = True
        Me.cbo关系16.Name = "cbo关系16"
        Me.cbo关系16.Size = New System.Drawing.Size(48, 20)
        Me.cbo关系16.TabIndex = 42
        Me.cbo关系16.Value = -1
        '
        'cbo关系15
        '
        Me.cbo关系15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo关系15.FormattingEnabled = True
        Me.cbo关系15.Location = New System.Drawing.Point(780, 38)
        Me.cbo关系15.NA = True
        Me.cbo关系15.Name = "cbo关系15"
        Me.cbo关系15.Size = New System.Drawing.Size(48, 20)
        Me.cbo关系15.TabIndex = 41
        Me.cbo关系15.Value = -1
        '
        'cbo关系14
        '
        Me.cbo关系14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo关系14.FormattingEnabled = True
        Me.cbo关系14.Location = New System.Drawing.Point(730, 38)
        Me.cbo关系14.NA = True
        Me.cbo关系14.Name = "cbo关系14"
        Me.cbo关系14.Size = New System.Drawing.Size(48, 20)
        Me.cbo关系14.TabIndex = 40
        Me.cbo关系14.Value = -1
        '
        'cbo关系13
        '
        Me.cbo关系13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo关系13.FormattingEnabled = True
        Me.cbo关系13.Location = New System.Drawing.Point(680, 38)
        Me.cbo关系13.NA = True
        Me.cbo关系13.Name = "cbo关系13"
        Me.cbo关系13.Size = New System.Drawing.Size(48, 20)
        Me.cbo关系13.TabIndex = 39
        Me.cbo关系13.Value = -1
        '
        'cbo关系12
        '
        Me.cbo关系12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo关系12.FormattingEnabled = True
        Me.cbo关系12.Location = New System.Drawing.Point(630, 38)
        Me.cbo关系12.NA = True
        Me.cbo关系12.Name = "cbo关系12"
        Me.cbo关系12.Size = New System.Drawing.Size(48, 20)
        Me.cbo关系12.TabIndex = 38
        Me.cbo关系12.Value = -1
        '
        'cbo关系11
        '
        Me.cbo关系11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo关系11.FormattingEnabled = True
        Me.cbo关系11.Location = New System.Drawing.Point(580, 38)
        Me.cbo关系11.NA = True
        Me.cbo关系11.Name = "cbo关系11"
        Me.cbo关系11.Size = New System.Drawing.Size(48, 20)
        Me.cbo关系11.TabIndex = 37
        Me.cbo关系11.Value = -1
        '
        'cbo关系10
        '
        Me.cbo关系10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo关系10.FormattingEnabled = True
        Me.cbo关系10.Location = New System.Drawing.Point(530, 38)
        Me.cbo关系10.NA = True
        Me.cbo关系10.Name = "cbo关系10"
        Me.cbo关系10.Size = New System.Drawing.Size(48, 20)
        Me.cbo关系10.TabIndex = 36
        Me.cbo关系10.Value = -1
        '
        'cbo关系9
        '
        Me.cbo关系9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo关系9.FormattingEnabled = True
        Me.cbo关系9.Location = New System.Drawing.Point(480, 38)
        Me.cbo关系9.NA = True
        Me.cbo关系9.Name = "cbo关系9"
        Me.cbo关系9.Size = New System.Drawing.Size(48, 20)
        Me.cbo关系9.TabIndex = 35
        Me.cbo关系9.Value = -1
        '
        'cbo关系8
        '
        Me.cbo关系8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo关系8.FormattingEnabled = True
        Me.cbo关系8.Location = New System.Drawing.Point(430, 38)
        Me.cbo关系8.NA = True
        Me.cbo关系8.Name = "cbo关系8"
        Me.cbo关系8.Size = New System.Drawing.Size(48, 20)
        Me.cbo关系8.TabIndex = 34
        Me.cbo关系8.Value = -1
        '
        'cbo关系7
        '
        Me.cbo关系7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo关系7.FormattingEnabled = True
        Me.cbo关系7.Location = New System.Drawing.Point(380, 38)
        Me.cbo关系7.NA = True
        Me.cbo关系7.Name = "cbo关系7"
        Me.cbo关系7.Size = New System.Drawing.Size(48, 20)
        Me.cbo关系7.TabIndex = 33
        Me.cbo关系7.Value = -1
        '
        'cbo关系6
        '
        Me.cbo关系6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo关系6.FormattingEnabled = True
        Me.cbo关系6.Location = New System.Drawing.Point(330, 38)
        Me.cbo关系6.NA = True
        Me.cbo关系6.Name = "cbo关系6"
        Me.cbo关系6.Size = New System.Drawing.Size(48, 20)
        Me.cbo关系6.TabIndex = 32
        Me.cbo关系6.Value = -1
        '
        'cbo关系5
        '
        Me.cbo关系5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo关系5.FormattingEnabled = True
        Me.cbo关系5.Location = New System.Drawing.Point(280, 38)
        Me.cbo关系5.NA = True
        Me.cbo关系5.Name = "cbo关系5"
        Me.cbo关系5.Size = New System.Drawing.Size(48, 20)
        Me.cbo关系5.TabIndex = 31
        Me.cbo关系5.Value = -1
        '
        'cbo关系4
        '
        Me.cbo关系4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo关系4.FormattingEnabled = True
        Me.cbo关系4.Location = New System.Drawing.Point(230, 38)
        Me.cbo关系4.NA = True
        Me.cbo关系4.Name = "cbo关系4"
        Me.cbo关系4.Size = New System.Drawing.Size(48, 20)
        Me.cbo关系4.TabIndex = 30
        Me.cbo关系4.Value = -1
        '
        'cbo关系3
        '
        Me.cbo关系3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo关系3.FormattingEnabled = True
        Me.cbo关系3.Location = New System.Drawing.Point(180, 38)
        Me.cbo关系3.NA = True
        Me.cbo关系3.Name = "cbo关系3"
        Me.cbo关系3.Size = New System.Drawing.Size(48, 20)
        Me.cbo关系3.TabIndex = 29
        Me.cbo关系3.Value = -1
        '
        'cbo关系2
        '
        Me.cbo关系2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo关系2.FormattingEnabled = True
        Me.cbo关系2.Location = New System.Drawing.Point(130, 38)
        Me.cbo关系2.NA = True
        Me.cbo关系2.Name = "cbo关系2"
        Me.cbo关系2.Size = New System.Drawing.Size(48, 20)
        Me.cbo关系2.TabIndex = 28
        Me.cbo关系2.Value = -1
        '
        'cbo关系1
        '
        Me.cbo关系1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo关系1.FormattingEnabled = True
        Me.cbo关系1.Location = New System.Drawing.Point(80, 38)
        Me.cbo关系1.NA = True
        Me.cbo关系1.Name = "cbo关系1"
        Me.cbo关系1.Size = New System.Drawing.Size(48, 20)
        Me.cbo关系1.TabIndex = 27
        Me.cbo关系1.Value = -1
        '
        'cbo关系0
        '
        Me.cbo关系0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo关系0.FormattingEnabled = True
        Me.cbo关系0.Location = New System.Drawing.Point(30, 38)
        Me.cbo关系0.NA = True
        Me.cbo关系0.Name = "cbo关系0"
        Me.cbo关系0.Size = New System.Drawing.Size(48, 20)
        Me.cbo关系0.TabIndex = 26
        Me.cbo关系0.Value = -1
        '
        'lbl关系
        '
        Me.lbl关系.AutoSize = True
        Me.lbl关系.Location = New System.Drawing.Point(0, 42)
        Me.lbl关系.Name = "lbl关系"
        Me.lbl关系.Size = New System.Drawing.Size(29, 12)
        Me.lbl关系.TabIndex = 25
        Me.lbl关系.Text = "关系"
        '
        'pic势力24
        '
        Me.pic势力24.AllowDrop = True
        Me.pic势力24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic势力24.Location = New System.Drawing.Point(1230, 0)
        Me.pic势力24.Name = "pic势力24"
        Me.pic势力24.Size = New System.Drawing.Size(36, 36)
        Me.pic势力24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic势力24.TabIndex = 24
        Me.pic势力24.TabStop = False
        '
        'pic势力23
        '
        Me.pic势力23.AllowDrop = True
        Me.pic势力23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic势力23.Location = New System.Drawing.Point(1180, 0)
        Me.pic势力23.Name = "pic势力23"
        Me.pic势力23.Size = New System.Drawing.Size(36, 36)
        Me.pic势力23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic势力23.TabIndex = 23
        Me.pic势力23.TabStop = False
        '
        'pic势力22
        '
        Me.pic势力22.AllowDrop = True
        Me.pic势力22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic势力22.Location = New System.Drawing.Point(1130, 0)
        Me.pic势力22.Name = "pic势力22"
        Me.pic势力22.Size = New System.Drawing.Size(36, 36)
        Me.pic势力22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic势力22.TabIndex = 22
        Me.pic势力22.TabStop = False
        '
        'pic势力21
        '
        Me.pic势力21.AllowDrop = True
        Me.pic势力21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic势力21.Location = New System.Drawing.Point(1080, 0)
        Me.pic势力21.Name = "pic势力21"
        Me.pic势力21.Size = New System.Drawing.Size(36, 36)
        Me.pic势力21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic势力21.TabIndex = 21
        Me.pic势力21.TabStop = False
        '
        'pic势力20
        '
        Me.pic势力20.AllowDrop = True
        Me.pic势力20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic势力20.Location = New System.Drawing.Point(1030, 0)
        Me.pic势力20.Name = "pic势力20"
        Me.pic势力20.Size = New System.Drawing.Size(36, 36)
        Me.pic势力20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic势力20.TabIndex = 20
        Me.pic势力20.TabStop = False
        '
        'pic势力19
        '
        Me.pic势力19.AllowDrop = True
        Me.pic势力19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic势力19.Location = New System.Drawing.Point(980, 0)
        Me.pic势力19.Name = "pic势力19"
        Me.pic势力19.Size = New System.Drawing.Size(36, 36)
        Me.pic势力19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic势力19.TabIndex = 19
        Me.pic势力19.TabStop = False
        '
        'pic势力18
        '
        Me.pic势力18.AllowDrop = True
        Me.pic势力18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic势力18.Location = New System.Drawing.Point(930, 0)
        Me.pic势力18.Name = "pic势力18"
        Me.pic势力18.Size = New System.Drawing.Size(36, 36)
        Me.pic势力18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic势力18.TabIndex = 18
        Me.pic势力18.TabStop = False
        '
        'pic势力17
        '
        Me.pic势力17.AllowDrop = True
        Me.pic势力17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic势力17.Location = New System.Drawing.Point(880, 0)
        Me.pic势力17.Name = "pic势力17"
        Me.pic势力17.Size = New System.Drawing.Size(36, 36)
        Me.pic势力17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic势力17.TabIndex = 17
        Me.pic势力17.TabStop = False
        '
        'pic势力16
        '
        Me.pic势力16.AllowDrop = True
        Me.pic势力16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic势力16.Location = New System.Drawing.Point(830, 0)
        Me.pic势力16.Name = "pic势力16"
        Me.pic势力16.Size = New System.Drawing.Size(36, 36)
        Me.pic势力16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic势力16.TabIndex = 16
        Me.pic势力16.TabStop = False
        '
        'pic势力15
        '
        Me.pic势力15.AllowDrop = True
        Me.pic势力15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic势力15.Location = New System.Drawing.Point(780, 0)
        Me.pic势力15.Name = "pic势力15"
        Me.pic势力15.Size = New System.Drawing.Size(36, 36)
        Me.pic势力15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic势力15.TabIndex = 15
        Me.pic势力15.TabStop = False
        '
        'pic势力14
        '
        Me.pic势力14.AllowDrop = True
        Me.pic势力14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic势力14.Location = New System.Drawing.Point(730, 0)
        Me.pic势力14.Name = "pic势力14"
        Me.pic势力14.Size = New System.Drawing.Size(36, 36)
        Me.pic势力14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic势力14.TabIndex = 14
        Me.pic势力14.TabStop = False
        '
        'pic势力13
        '
        Me.pic势力13.AllowDrop = True
        Me.pic势力13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic势力13.Location = New System.Drawing.Point(680, 0)
        Me.pic势力13.Name = "pic势力13"
        Me.pic势力13.Size = New System.Drawing.Size(36, 36)
        Me.pic势力13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic势力13.TabIndex = 13
        Me.pic势力13.TabStop = False
        '
        'pic势力12
        '
        Me.pic势力12.AllowDrop = True
        Me.pic势力12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic势力12.Location = New System.Drawing.Point(630, 0)
        Me.pic势力12.Name = "pic势力12"
        Me.pic势力12.Size = New System.Drawing.Size(36, 36)
        Me.pic势力12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic势力12.TabIndex = 12
        Me.pic势力12.TabStop = False
        '
        'pic势力11
        '
        Me.pic势力11.AllowDrop = True
        Me.pic势力11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic势力11.Location = New System.Drawing.Point(580, 0)
        Me.pic势力11.Name = "pic势力11"
        Me.pic势力11.Size = New System.Drawing.Size(36, 36)
        Me.pic势力11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic势力11.TabIndex = 11
        Me.pic势力11.TabStop = False
        '
        'pic势力10
        '
        Me.pic势力10.AllowDrop = True
        Me.pic势力10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic势力10.Location = New System.Drawing.Point(530, 0)
        Me.pic势力10.Name = "pic势力10"
        Me.pic势力10.Size = New System.Drawing.Size(36, 36)
        Me.pic势力10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic势力10.TabIndex = 10
        Me.pic势力10.TabStop = False
        '
        'pic势力9
        '
        Me.pic势力9.AllowDrop = True
        Me.pic势力9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic势力9.Location = New System.Drawing.Point(480, 0)
        Me.pic势力9.Name = "pic势力9"
        Me.pic势力9.Size = New System.Drawing.Size(36, 36)
        Me.pic势力9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic势力9.TabIndex = 9
        Me.pic势力9.TabStop = False
        '
        'pic势力8
        '
        Me.pic势力8.AllowDrop = True
        Me.pic势力8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic势力8.Location = New System.Drawing.Point(430, 0)
        Me.pic势力8.Name = "pic势力8"
        Me.pic势力8.Size = New System.Drawing.Size(36, 36)
        Me.pic势力8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic势力8.TabIndex = 8
        Me.pic势力8.TabStop = False
        '
        'pic势力7
        '
        Me.pic势力7.AllowDrop = True
        Me.pic势力7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic势力7.Location = New System.Drawing.Point(380, 0)
        Me.pic势力7.Name = "pic势力7"
        Me.pic势力7.Size = New System.Drawing.Size(36, 36)
        Me.pic势力7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic势力7.TabIndex = 7
        Me.pic势力7.TabStop = False
        '
        'pic势力6
        '
        Me.pic势力6.AllowDrop = True
        Me.pic势力6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic势力6.Location = New System.Drawing.Point(330, 0)
        Me.pic势力6.Name = "pic势力6"
        Me.pic势力6.Size = New System.Drawing.Size(36, 36)
        Me.pic势力6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic势力6.TabIndex = 6
        Me.pic势力6.TabStop = False
        '
        'pic势力5
        '
        Me.pic势力5.AllowDrop = True
        Me.pic势力5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic势力5.Location = New System.Drawing.Point(280, 0)
        Me.pic势力5.Name = "pic势力5"
        Me.pic势力5.Size = New System.Drawing.Size(36, 36)
        Me.pic势力5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic势力5.TabIndex = 5
        Me.pic势力5.TabStop = False
        '
        'pic势力4
        '
        Me.pic势力4.AllowDrop = True
        Me.pic势力4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic势力4.Location = New System.Drawing.Point(230, 0)
        Me.pic势力4.Name = "pic势力4"
        Me.pic势力4.Size = New System.Drawing.Size(36, 36)
        Me.pic势力4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic势力4.TabIndex = 4
        Me.pic势力4.TabStop = False
        '
        'pic势力3
        '
        Me.pic势力3.AllowDrop = True
        Me.pic势力3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic势力3.Location = New System.Drawing.Point(180, 0)
        Me.pic势力3.Name = "pic势力3"
        Me.pic势力3.Size = New System.Drawing.Size(36, 36)
        Me.pic势力3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic势力3.TabIndex = 3
        Me.pic势力3.TabStop = False
        '
        'pic势力2
        '
        Me.pic势力2.AllowDrop = True
        Me.pic势力2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic势力2.Location = New System.Drawing.Point(130, 0)
        Me.pic势力2.Name = "pic势力2"
        Me.pic势力2.Size = New System.Drawing.Size(36, 36)
        Me.pic势力2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic势力2.TabIndex = 2
        Me.pic势力2.TabStop = False
        '
        'pic势力1
        '
        Me.pic势力1.AllowDrop = True
        Me.pic势力1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic势力1.Location = New System.Drawing.Point(80, 0)
        Me.pic势力1.Name = "pic势力1"
        Me.pic势力1.Size = New System.Drawing.Size(36, 36)
        Me.pic势力1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic势力1.TabIndex = 1
        Me.pic势力1.TabStop = False
        '
        'pic势力0
        '
        Me.pic势力0.AllowDrop = True
        Me.pic势力0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic势力0.Location = New System.Drawing.Point(30, 0)
        Me.pic势力0.Name = "pic势力0"
        Me.pic势力0.Size = New System.Drawing.Size(36, 36)
        Me.pic势力0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic势力0.TabIndex = 0
        Me.pic势力0.TabStop = False
        '
        'num友好11
        '
        Me.num友好11.Location = New System.Drawing.Point(580, 60)
        Me.num友好11.Name = "num友好11"
        Me.num友好11.Size = New System.Drawing.Size(40, 21)
        Me.num友好11.TabIndex = 63
        Me.num友好11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num友好11.ThousandsSeparator = True
        Me.num友好11.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num友好12
        '
        Me.num友好12.Location = New System.Drawing.Point(630, 60)
        Me.num友好12.Name = "num友好12"
        Me.num友好12.Size = New System.Drawing.Size(40, 21)
        Me.num友好12.TabIndex = 64
        Me.num友好12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num友好12.ThousandsSeparator = True
        Me.num友好12.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num友好13
        '
        Me.num友好13.Location = New System.Drawing.Point(680, 60)
        Me.num友好13.Name = "num友好13"
        Me.num友好13.Size = New System.Drawing.Size(40, 21)
        Me.num友好13.TabIndex = 65
        Me.num友好13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num友好13.ThousandsSeparator = True
        Me.num友好13.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num友好14
        '
        Me.num友好14.Location = New System.Drawing.Point(730, 60)
        Me.num友好14.Name = "num友好14"
        Me.num友好14.Size = New System.Drawing.Size(40, 21)
        Me.num友好14.TabIndex = 66
        Me.num友好14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num友好14.ThousandsSeparator = True
        Me.num友好14.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num友好15
        '
        Me.num友好15.Location = New System.Drawing.Point(780, 60)
        Me.num友好15.Name = "num友好15"
        Me.num友好15.Size = New System.Drawing.Size(40, 21)
        Me.num友好15.TabIndex = 67
        Me.num友好15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num友好15.ThousandsSeparator = True
        Me.num友好15.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num友好16
        '
        Me.num友好16.Location = New System.Drawing.Point(830, 60)
        Me.num友好16.Name = "num友好16"
        Me.num友好16.Size = New System.Drawing.Size(40, 21)
        Me.num友好16.TabIndex = 68
        Me.num友好16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num友好16.ThousandsSeparator = True
        Me.num友好16.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num友好17
        '
        Me.num友好17.Location = New System.Drawing.Point(880, 60)
        Me.num友好17.Name = "num友好17"
        Me.num友好17.Size = New System.Drawing.Size(40, 21)
        Me.num友好17.TabIndex = 69
        Me.num友好17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num友好17.ThousandsSeparator = True
        Me.num友好17.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num友好18
        '
        Me.num友好18.Location = New System.Drawing.Point(930, 60)
        Me.num友好18.Name = "num友好18"
        Me.num友好18.Size = New System.Drawing.Size(40, 21)
        Me.num友好18.TabIndex = 70
        Me.num友好18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num友好18.ThousandsSeparator = True
        Me.num友好18.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num友好19
        '
        Me.num友好19.Location = New System.Drawing.Point(980, 60)
        Me.num友好19.Name = "num友好19"
        Me.num友好19.Size = New System.Drawing.Size(40, 21)
        Me.num友好19.TabIndex = 71
        Me.num友好19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num友好19.ThousandsSeparator = True
        Me.num友好19.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num友好20
        '
        Me.num友好20.Location = New System.Drawing.Point(1030, 60)
        Me.num友好20.Name = "num友好20"
        Me.num友好20.Size = New System.Drawing.Size(40, 21)
        Me.num友好20.TabIndex = 72
        Me.num友好20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num友好20.ThousandsSeparator = True
        Me.num友好20.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num友好21
        '
        Me.num友好21.Location = New System.Drawing.Point(1080, 60)
        Me.num友好21.Name = "num友好21"
        Me.num友好21.Size = New System.Drawing.Size(40, 21)
        Me.num友好21.TabIndex = 73
        Me.num友好21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num友好21.ThousandsSeparator = True
        Me.num友好21.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num友好22
        '
        Me.num友好22.Location = New System.Drawing.Point(1130, 60)
        Me.num友好22.Name = "num友好22"
        Me.num友好22.Size = New System.Drawing.Size(40, 21)
        Me.num友好22.TabIndex = 74
        Me.num友好22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num友好22.ThousandsSeparator = True
        Me.num友好22.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num友好23
        '
        Me.num友好23.Location = New System.Drawing.Point(1180, 60)
        Me.num友好23.Name = "num友好23"
        Me.num友好23.Size = New System.Drawing.Size(40, 21)
        Me.num友好23.TabIndex = 75
        Me.num友好23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num友好23.ThousandsSeparator = True
        Me.num友好23.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num友好24
        '
        Me.num友好24.Location = New System.Drawing.Point(1230, 60)
        Me.num友好24.Name = "num友好24"
        Me.num友好24.Size = New System.Drawing.Size(40, 21)
        Me.num友好24.TabIndex = 76
        Me.num友好24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num友好24.ThousandsSeparator = True
        Me.num友好24.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'frm势力
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 172)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnl)
        Me.Controls.Add(Me.num势力值6)
        Me.Controls.Add(Me.lbl势力值6)
        Me.Controls.Add(Me.num势力值5)
        Me.Controls.Add(Me.lbl势力值5)
        Me.Controls.Add(Me.num势力值4)
        Me.Controls.Add(Me.lbl势力值4)
        Me.Controls.Add(Me.num势力值3)
        Me.Controls.Add(Me.lbl势力值3)
        Me.Controls.Add(Me.num势力值2)
        Me.Controls.Add(Me.lbl势力值2)
        Me.Controls.Add(Me.num势力值1)
        Me.Controls.Add(Me.lbl势力值1)
        Me.Controls.Add(Me.num势力值0)
        Me.Controls.Add(Me.lbl势力值0)
        Me.Controls.Add(Me.cbo头领势力)
        Me.Controls.Add(Me.num金币)
        Me.Controls.Add(Me.lbl金币)
        Me.Controls.Add(Me.cbo总部)
        Me.Controls.Add(Me.lbl总部)
        Me.Controls.Add(Me.cbo风格)
        Me.Controls.Add(Me.txt)
        Me.Controls.Add(Me.cbo总司令)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm势力"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.num金币, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num势力值0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num势力值1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num势力值2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num势力值3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num势力值4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num势力值5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num势力值6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl.ResumeLayout(False)
        Me.pnl.PerformLayout()
        CType(Me.num友好10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num友好9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num友好8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num友好7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num友好6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num友好5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num友好4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num友好3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num友好2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num友好1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num友好0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic势力24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic势力23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic势力22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic势力21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic势力20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic势力19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic势力18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic势力17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic势力16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic势力15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic势力14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic势力13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic势力12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic势力11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic势力10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic势力9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic势力8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic势力7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic势力6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic势力5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic势力4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic势力3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic势力2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic势力1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic势力0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num友好11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num友好12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num友好13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num友好14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num友好15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num友好16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num友好17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num友好18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num友好19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num友好20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num友好21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num友好22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num友好23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num友好24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
