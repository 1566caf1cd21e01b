<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm扩展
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
        Me.pnl = New System.Windows.Forms.FlowLayoutPanel
        Me.grp海员 = New System.Windows.Forms.GroupBox
        Me.chk最大HP公式替换 = New System.Windows.Forms.CheckBox
        Me.chk储存特殊海员数据 = New System.Windows.Forms.CheckBox
        Me.num六围上限 = New DK4MOD_Configurator.NumericUpDownEx
        Me.chk限制六围成长 = New System.Windows.Forms.CheckBox
        Me.num技能上限 = New DK4MOD_Configurator.NumericUpDownEx
        Me.lbl技能上限 = New System.Windows.Forms.Label
        Me.num等级上限 = New DK4MOD_Configurator.NumericUpDownEx
        Me.lbl等级上限 = New System.Windows.Forms.Label
        Me.grp舰队 = New System.Windows.Forms.GroupBox
        Me.num电脑买船预算倍数 = New DK4MOD_Configurator.NumericUpDownEx
        Me.chk自定义电脑买船预算倍数 = New System.Windows.Forms.CheckBox
        Me.cbo电脑定期买船频率 = New DK4MOD_Configurator.ComboBoxEx
        Me.lbl电脑定期买船频率 = New System.Windows.Forms.Label
        Me.chk增加合约指令 = New System.Windows.Forms.CheckBox
        Me.chk可解散所有分舰队 = New System.Windows.Forms.CheckBox
        Me.grp宝物 = New System.Windows.Forms.GroupBox
        Me.chk可装备霸证 = New System.Windows.Forms.CheckBox
        Me.chk霸证加统率力 = New System.Windows.Forms.CheckBox
        Me.chk防具加生命力 = New System.Windows.Forms.CheckBox
        Me.chk可借出特殊物品 = New System.Windows.Forms.CheckBox
        Me.chk可出售特殊物品 = New System.Windows.Forms.CheckBox
        Me.grp港口 = New System.Windows.Forms.GroupBox
        Me.num行情上限 = New DK4MOD_Configurator.NumericUpDownEx
        Me.num行情下限 = New DK4MOD_Configurator.NumericUpDownEx
        Me.lbl行情范围 = New System.Windows.Forms.Label
        Me.num投资上限 = New DK4MOD_Configurator.NumericUpDownEx
        Me.lbl投资上限 = New System.Windows.Forms.Label
        Me.num发展上限 = New DK4MOD_Configurator.NumericUpDownEx
        Me.lbl发展上限 = New System.Windows.Forms.Label
        Me.grp势力 = New System.Windows.Forms.GroupBox
        Me.chk电脑可发威压信 = New System.Windows.Forms.CheckBox
        Me.num势力值上限 = New DK4MOD_Configurator.NumericUpDownEx
        Me.lbl势力值上限 = New System.Windows.Forms.Label
        Me.num金币上限 = New DK4MOD_Configurator.NumericUpDownEx
        Me.lbl金币上限 = New System.Windows.Forms.Label
        Me.pnl.SuspendLayout()
        Me.grp海员.SuspendLayout()
        CType(Me.num六围上限, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num技能上限, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num等级上限, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp舰队.SuspendLayout()
        CType(Me.num电脑买船预算倍数, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp宝物.SuspendLayout()
        Me.grp港口.SuspendLayout()
        CType(Me.num行情上限, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num行情下限, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num投资上限, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num发展上限, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp势力.SuspendLayout()
        CType(Me.num势力值上限, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num金币上限, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl
        '
        Me.pnl.Controls.Add(Me.grp海员)
        Me.pnl.Controls.Add(Me.grp舰队)
        Me.pnl.Controls.Add(Me.grp宝物)
        Me.pnl.Controls.Add(Me.grp港口)
        Me.pnl.Controls.Add(Me.grp势力)
        Me.pnl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl.Location = New System.Drawing.Point(0, 0)
        Me.pnl.Name = "pnl"
        Me.pnl.Size = New System.Drawing.Size(480, 360)
        Me.pnl.TabIndex = 0
        '
        'grp海员
        '
        Me.grp海员.Controls.Add(Me.chk最大HP公式替换)
        Me.grp海员.Controls.Add(Me.chk储存特殊海员数据)
        Me.grp海员.Controls.Add(Me.num六围上限)
        Me.grp海员.Controls.Add(Me.chk限制六围成长)
        Me.grp海员.Controls.Add(Me.num技能上限)
        Me.grp海员.Controls.Add(Me.lbl技能上限)
        Me.grp海员.Controls.Add(Me.num等级上限)
        Me.grp海员.Controls.Add(Me.lbl等级上限)
        Me.grp海员.Location = New System.Drawing.Point(3, 3)
        Me.grp海员.Name = "grp海员"
        Me.grp海员.Size = New System.Drawing.Size(146, 128)
        Me.grp海员.TabIndex = 0
        Me.grp海员.TabStop = False
        Me.grp海员.Text = "海员"
        '
        'chk最大HP公式替换
        '
        Me.chk最大HP公式替换.AutoSize = True
        Me.chk最大HP公式替换.Location = New System.Drawing.Point(6, 83)
        Me.chk最大HP公式替换.Name = "chk最大HP公式替换"
        Me.chk最大HP公式替换.Size = New System.Drawing.Size(108, 16)
        Me.chk最大HP公式替换.TabIndex = 6
        Me.chk最大HP公式替换.Text = "最大HP公式替换"
        Me.chk最大HP公式替换.UseVisualStyleBackColor = True
        '
        'chk储存特殊海员数据
        '
        Me.chk储存特殊海员数据.AutoSize = True
        Me.chk储存特殊海员数据.Location = New System.Drawing.Point(6, 105)
        Me.chk储存特殊海员数据.Name = "chk储存特殊海员数据"
        Me.chk储存特殊海员数据.Size = New System.Drawing.Size(120, 16)
        Me.chk储存特殊海员数据.TabIndex = 7
        Me.chk储存特殊海员数据.Text = "储存特殊海员数据"
        Me.chk储存特殊海员数据.UseVisualStyleBackColor = True
        '
        'num六围上限
        '
        Me.num六围上限.Enabled = False
        Me.num六围上限.Location = New System.Drawing.Point(100, 58)
        Me.num六围上限.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.num六围上限.Name = "num六围上限"
        Me.num六围上限.Size = New System.Drawing.Size(40, 21)
        Me.num六围上限.TabIndex = 5
        Me.num六围上限.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num六围上限.ThousandsSeparator = True
        Me.num六围上限.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'chk限制六围成长
        '
        Me.chk限制六围成长.AutoSize = True
        Me.chk限制六围成长.Location = New System.Drawing.Point(6, 61)
        Me.chk限制六围成长.Name = "chk限制六围成长"
        Me.chk限制六围成长.Size = New System.Drawing.Size(96, 16)
        Me.chk限制六围成长.TabIndex = 4
        Me.chk限制六围成长.Text = "限制六围成长"
        Me.chk限制六围成长.UseVisualStyleBackColor = True
        '
        'num技能上限
        '
        Me.num技能上限.Location = New System.Drawing.Point(60, 36)
        Me.num技能上限.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.num技能上限.Name = "num技能上限"
        Me.num技能上限.Size = New System.Drawing.Size(52, 21)
        Me.num技能上限.TabIndex = 3
        Me.num技能上限.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num技能上限.ThousandsSeparator = True
        Me.num技能上限.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl技能上限
        '
        Me.lbl技能上限.AutoSize = True
        Me.lbl技能上限.Location = New System.Drawing.Point(6, 40)
        Me.lbl技能上限.Name = "lbl技能上限"
        Me.lbl技能上限.Size = New System.Drawing.Size(53, 12)
        Me.lbl技能上限.TabIndex = 2
        Me.lbl技能上限.Text = "技能上限"
        '
        'num等级上限
        '
        Me.num等级上限.Location = New System.Drawing.Point(60, 14)
        Me.num等级上限.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.num等级上限.Name = "num等级上限"
        Me.num等级上限.Size = New System.Drawing.Size(40, 21)
        Me.num等级上限.TabIndex = 1
        Me.num等级上限.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num等级上限.ThousandsSeparator = True
        Me.num等级上限.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl等级上限
        '
        Me.lbl等级上限.AutoSize = True
        Me.lbl等级上限.Location = New System.Drawing.Point(6, 18)
        Me.lbl等级上限.Name = "lbl等级上限"
        Me.lbl等级上限.Size = New System.Drawing.Size(53, 12)
        Me.lbl等级上限.TabIndex = 0
        Me.lbl等级上限.Text = "等级上限"
        '
        'grp舰队
        '
        Me.grp舰队.Controls.Add(Me.num电脑买船预算倍数)
        Me.grp舰队.Controls.Add(Me.chk自定义电脑买船预算倍数)
        Me.grp舰队.Controls.Add(Me.cbo电脑定期买船频率)
        Me.grp舰队.Controls.Add(Me.lbl电脑定期买船频率)
        Me.grp舰队.Controls.Add(Me.chk增加合约指令)
        Me.grp舰队.Controls.Add(Me.chk可解散所有分舰队)
        Me.grp舰队.Location = New System.Drawing.Point(155, 3)
        Me.grp舰队.Name = "grp舰队"
        Me.grp舰队.Size = New System.Drawing.Size(200, 106)
        Me.grp舰队.TabIndex = 1
        Me.grp舰队.TabStop = False
        Me.grp舰队.Text = "舰队"
        '
        'num电脑买船预算倍数
        '
        Me.num电脑买船预算倍数.Enabled = False
        Me.num电脑买船预算倍数.Location = New System.Drawing.Point(160, 80)
        Me.num电脑买船预算倍数.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.num电脑买船预算倍数.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num电脑买船预算倍数.Name = "num电脑买船预算倍数"
        Me.num电脑买船预算倍数.Size = New System.Drawing.Size(34, 21)
        Me.num电脑买船预算倍数.TabIndex = 5
        Me.num电脑买船预算倍数.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num电脑买船预算倍数.ThousandsSeparator = True
        Me.num电脑买船预算倍数.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'chk自定义电脑买船预算倍数
        '
        Me.chk自定义电脑买船预算倍数.AutoSize = True
        Me.chk自定义电脑买船预算倍数.Location = New System.Drawing.Point(6, 83)
        Me.chk自定义电脑买船预算倍数.Name = "chk自定义电脑买船预算倍数"
        Me.chk自定义电脑买船预算倍数.Size = New System.Drawing.Size(156, 16)
        Me.chk自定义电脑买船预算倍数.TabIndex = 4
        Me.chk自定义电脑买船预算倍数.Text = "自定义电脑买船预算倍数"
        Me.chk自定义电脑买船预算倍数.UseVisualStyleBackColor = True
        '
        'cbo电脑定期买船频率
        '
        Me.cbo电脑定期买船频率.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo电脑定期买船频率.FormattingEnabled = True
        Me.cbo电脑定期买船频率.Items.AddRange(New Object() {"每月", "每季", "每半年", "每年"})
        Me.cbo电脑定期买船频率.Location = New System.Drawing.Point(108, 58)
        Me.cbo电脑定期买船频率.Name = "cbo电脑定期买船频率"
        Me.cbo电脑定期买船频率.Size = New System.Drawing.Size(60, 20)
        Me.cbo电脑定期买船频率.TabIndex = 3
        Me.cbo电脑定期买船频率.Value = -1
        '
        'lbl电脑定期买船频率
        '
        Me.lbl电脑定期买船频率.AutoSize = True
        Me.lbl电脑定期买船频率.Location = New System.Drawing.Point(6, 62)
        Me.lbl电脑定期买船频率.Name = "lbl电脑定期买船频率"
        Me.lbl电脑定期买船频率.Size = New System.Drawing.Size(101, 12)
        Me.lbl电脑定期买船频率.TabIndex = 2
        Me.lbl电脑定期买船频率.Text = "电脑定期买船频率"
        '
        'chk增加合约指令
        '
        Me.chk增加合约指令.AutoSize = True
        Me.chk增加合约指令.Location = New System.Drawing.Point(6, 39)
        Me.chk增加合约指令.Name = "chk增加合约指令"
        Me.chk增加合约指令.Size = New System.Drawing.Size(96, 16)
        Me.chk增加合约指令.TabIndex = 1
        Me.chk增加合约指令.Text = "增加合约指令"
        Me.chk增加合约指令.UseVisualStyleBackColor = True
        '
        'chk可解散所有分舰队
        '
        Me.chk可解散所有分舰队.AutoSize = True
        Me.chk可解散所有分舰队.Location = New System.Drawing.Point(6, 17)
        Me.chk可解散所有分舰队.Name = "chk可解散所有分舰队"
        Me.chk可解散所有分舰队.Size = New System.Drawing.Size(120, 16)
        Me.chk可解散所有分舰队.TabIndex = 0
        Me.chk可解散所有分舰队.Text = "可解散所有分舰队"
        Me.chk可解散所有分舰队.UseVisualStyleBackColor = True
        '
        'grp宝物
        '
        Me.grp宝物.Controls.Add(Me.chk可装备霸证)
        Me.grp宝物.Controls.Add(Me.chk霸证加统率力)
        Me.grp宝物.Controls.Add(Me.chk防具加生命力)
        Me.grp宝物.Controls.Add(Me.chk可借出特殊物品)
        Me.grp宝物.Controls.Add(Me.chk可出售特殊物品)
        Me.grp宝物.Location = New System.Drawing.Point(361, 3)
        Me.grp宝物.Name = "grp宝物"
        Me.grp宝物.Size = New System.Drawing.Size(116, 128)
        Me.grp宝物.TabIndex = 2
        Me.grp宝物.TabStop = False
        Me.grp宝物.Text = "宝物"
        '
        'chk可装备霸证
        '
        Me.chk可装备霸证.AutoSize = True
        Me.chk可装备霸证.Location = New System.Drawing.Point(6, 61)
        Me.chk可装备霸证.Name = "chk可装备霸证"
        Me.chk可装备霸证.Size = New System.Drawing.Size(84, 16)
        Me.chk可装备霸证.TabIndex = 2
        Me.chk可装备霸证.Text = "可装备霸证"
        Me.chk可装备霸证.UseVisualStyleBackColor = True
        '
        'chk霸证加统率力
        '
        Me.chk霸证加统率力.AutoSize = True
        Me.chk霸证加统率力.Location = New System.Drawing.Point(6, 39)
        Me.chk霸证加统率力.Name = "chk霸证加统率力"
        Me.chk霸证加统率力.Size = New System.Drawing.Size(96, 16)
        Me.chk霸证加统率力.TabIndex = 1
        Me.chk霸证加统率力.Text = "霸证加统率力"
        Me.chk霸证加统率力.UseVisualStyleBackColor = True
        '
        'chk防具加生命力
        '
        Me.chk防具加生命力.AutoSize = True
        Me.chk防具加生命力.Location = New System.Drawing.Point(6, 17)
        Me.chk防具加生命力.Name = "chk防具加生命力"
        Me.chk防具加生命力.Size = New System.Drawing.Size(96, 16)
        Me.chk防具加生命力.TabIndex = 0
        Me.chk防具加生命力.Text = "防具加生命力"
        Me.chk防具加生命力.UseVisualStyleBackColor = True
        '
        'chk可借出特殊物品
        '
        Me.chk可借出特殊物品.AutoSize = True
        Me.chk可借出特殊物品.Location = New System.Drawing.Point(6, 105)
        Me.chk可借出特殊物品.Name = "chk可借出特殊物品"
        Me.chk可借出特殊物品.Size = New System.Drawing.Size(108, 16)
        Me.chk可借出特殊物品.TabIndex = 4
        Me.chk可借出特殊物品.Text = "可借出特殊物品"
        Me.chk可借出特殊物品.UseVisualStyleBackColor = True
        '
        'chk可出售特殊物品
        '
        Me.chk可出售特殊物品.AutoSize = True
        Me.chk可出售特殊物品.Location = New System.Drawing.Point(6, 83)
        Me.chk可出售特殊物品.Name = "chk可出售特殊物品"
        Me.chk可出售特殊物品.Size = New System.Drawing.Size(108, 16)
        Me.chk可出售特殊物品.TabIndex = 3
        Me.chk可出售特殊物品.Text = "可出售特殊物品"
        Me.chk可出售特殊物品.UseVisualStyleBackColor = True
        '
        'grp港口
        '
        Me.grp港口.Controls.Add(Me.num行情上限)
        Me.grp港口.Controls.Add(Me.num行情下限)
        Me.grp港口.Controls.Add(Me.lbl行情范围)
        Me.grp港口.Controls.Add(Me.num投资上限)
        Me.grp港口.Controls.Add(Me.lbl投资上限)
        Me.grp港口.Controls.Add(Me.num发展上限)
        Me.grp港口.Controls.Add(Me.lbl发展上限)
        Me.grp港口.Location = New System.Drawing.Point(3, 137)
        Me.grp港口.Name = "grp港口"
        Me.grp港口.Size = New System.Drawing.Size(148, 84)
        Me.grp港口.TabIndex = 3
        Me.grp港口.TabStop = False
        Me.grp港口.Text = "港口"
        '
        'num行情上限
        '
        Me.num行情上限.Location = New System.Drawing.Point(102, 58)
        Me.num行情上限.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.num行情上限.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.num行情上限.Name = "num行情上限"
        Me.num行情上限.Size = New System.Drawing.Size(40, 21)
        Me.num行情上限.TabIndex = 6
        Me.num行情上限.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num行情上限.ThousandsSeparator = True
        Me.num行情上限.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'num行情下限
        '
        Me.num行情下限.Location = New System.Drawing.Point(60, 58)
        Me.num行情下限.Name = "num行情下限"
        Me.num行情下限.Size = New System.Drawing.Size(40, 21)
        Me.num行情下限.TabIndex = 5
        Me.num行情下限.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num行情下限.ThousandsSeparator = True
        Me.num行情下限.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl行情范围
        '
        Me.lbl行情范围.AutoSize = True
        Me.lbl行情范围.Location = New System.Drawing.Point(6, 62)
        Me.lbl行情范围.Name = "lbl行情范围"
        Me.lbl行情范围.Size = New System.Drawing.Size(53, 12)
        Me.lbl行情范围.TabIndex = 4
        Me.lbl行情范围.Text = "行情范围"
        '
        'num投资上限
        '
        Me.num投资上限.Location = New System.Drawing.Point(60, 36)
        Me.num投资上限.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.num投资上限.Name = "num投资上限"
        Me.num投资上限.Size = New System.Drawing.Size(82, 21)
        Me.num投资上限.TabIndex = 3
        Me.num投资上限.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num投资上限.ThousandsSeparator = True
        Me.num投资上限.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl投资上限
        '
        Me.lbl投资上限.AutoSize = True
        Me.lbl投资上限.Location = New System.Drawing.Point(6, 40)
        Me.lbl投资上限.Name = "lbl投资上限"
        Me.lbl投资上限.Size = New System.Drawing.Size(53, 12)
        Me.lbl投资上限.TabIndex = 2
        Me.lbl投资上限.Text = "投资上限"
        '
        'num发展上限
        '
        Me.num发展上限.Location = New System.Drawing.Point(60, 14)
        Me.num发展上限.Maximum = New Decimal(New Integer() {40000, 0, 0, 0})
        Me.num发展上限.Name = "num发展上限"
        Me.num发展上限.Size = New System.Drawing.Size(58, 21)
        Me.num发展上限.TabIndex = 1
        Me.num发展上限.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num发展上限.ThousandsSeparator = True
        Me.num发展上限.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl发展上限
        '
        Me.lbl发展上限.AutoSize = True
        Me.lbl发展上限.Location = New System.Drawing.Point(6, 18)
        Me.lbl发展上限.Name = "lbl发展上限"
        Me.lbl发展上限.Size = New System.Drawing.Size(53, 12)
        Me.lbl发展上限.TabIndex = 0
        Me.lbl发展上限.Text = "发展上限"
        '
        'grp势力
        '
        Me.grp势力.Controls.Add(Me.chk电脑可发威压信)
        Me.grp势力.Controls.Add(Me.num势力值上限)
        Me.grp势力.Controls.Add(Me.lbl势力值上限)
        Me.grp势力.Controls.Add(Me.num金币上限)
        Me.grp势力.Controls.Add(Me.lbl金币上限)
        Me.grp势力.Location = New System.Drawing.Point(157, 137)
        Me.grp势力.Name = "grp势力"
        Me.grp势力.Size = New System.Drawing.Size(154, 84)
        Me.grp势力.TabIndex = 4
        Me.grp势力.TabStop = False
        Me.grp势力.Text = "势力"
        '
        'chk电脑可发威压信
        '
        Me.chk电脑可发威压信.AutoSize = True
        Me.chk电脑可发威压信.Location = New System.Drawing.Point(6, 61)
        Me.chk电脑可发威压信.Name = "chk电脑可发威压信"
        Me.chk电脑可发威压信.Size = New System.Drawing.Size(108, 16)
        Me.chk电脑可发威压信.TabIndex = 4
        Me.chk电脑可发威压信.Text = "电脑可发威压信"
        Me.chk电脑可发威压信.UseVisualStyleBackColor = True
        '
        'num势力值上限
        '
        Me.num势力值上限.Location = New System.Drawing.Point(72, 36)
        Me.num势力值上限.Maximum = New Decimal(New Integer() {40000, 0, 0, 0})
        Me.num势力值上限.Name = "num势力值上限"
        Me.num势力值上限.Size = New System.Drawing.Size(58, 21)
        Me.num势力值上限.TabIndex = 3
        Me.num势力值上限.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num势力值上限.ThousandsSeparator = True
        Me.num势力值上限.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl势力值上限
        '
        Me.lbl势力值上限.AutoSize = True
        Me.lbl势力值上限.Location = New System.Drawing.Point(6, 40)
        Me.lbl势力值上限.Name = "lbl势力值上限"
        Me.lbl势力值上限.Size = New System.Drawing.Size(65, 12)
        Me.lbl势力值上限.TabIndex = 2
        Me.lbl势力值上限.Text = "势力值上限"
        '
        'num金币上限
        '
        Me.num金币上限.Location = New System.Drawing.Point(60, 14)
        Me.num金币上限.Maximum = New Decimal(New Integer() {999999999, 0, 0, 0})
        Me.num金币上限.Name = "num金币上限"
        Me.num金币上限.Size = New System.Drawing.Size(88, 21)
        Me.num金币上限.TabIndex = 1
        Me.num金币上限.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num金币上限.ThousandsSeparator = True
        Me.num金币上限.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl金币上限
        '
        Me.lbl金币上限.AutoSize = True
        Me.lbl金币上限.Location = New System.Drawing.Point(6, 18)
        Me.lbl金币上限.Name = "lbl金币上限"
        Me.lbl金币上限.Size = New System.Drawing.Size(53, 12)
        Me.lbl金币上限.TabIndex = 0
        Me.lbl金币上限.Text = "金币上限"
        '
        'frm扩展
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(480, 360)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm扩展"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.pnl.ResumeLayout(False)
        Me.grp海员.ResumeLayout(False)
        Me.grp海员.PerformLayout()
        CType(Me.num六围上限, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num技能上限, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num等级上限, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp舰队.ResumeLayout(False)
        Me.grp舰队.PerformLayout()
        CType(Me.num电脑买船预算倍数, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp宝物.ResumeLayout(False)
        Me.grp宝物.PerformLayout()
        Me.grp港口.ResumeLayout(False)
        Me.grp港口.PerformLayout()
        CType(Me.num行情上限, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num行情下限, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num投资上限, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num发展上限, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp势力.ResumeLayout(False)
        Me.grp势力.PerformLayout()
        CType(Me.num势力值上限, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num金币上限, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents grp海员 As System.Windows.Forms.GroupBox
    Friend WithEvents num等级上限 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents lbl等级上限 As System.Windows.Forms.Label
    Friend WithEvents num技能上限 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents lbl技能上限 As System.Windows.Forms.Label
    Friend WithEvents chk限制六围成长 As System.Windows.Forms.CheckBox
    Friend WithEvents num六围上限 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents chk最大HP公式替换 As System.Windows.Forms.CheckBox
    Friend WithEvents chk储存特殊海员数据 As System.Windows.Forms.CheckBox
    Friend WithEvents grp舰队 As System.Windows.Forms.GroupBox
    Friend WithEvents chk可解散所有分舰队 As System.Windows.Forms.CheckBox
    Friend WithEvents chk增加合约指令 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl电脑定期买船频率 As System.Windows.Forms.Label
    Friend WithEvents cbo电脑定期买船频率 As DK4MOD_Configurator.ComboBoxEx
    Friend WithEvents chk自定义电脑买船预算倍数 As System.Windows.Forms.CheckBox
    Friend WithEvents num电脑买船预算倍数 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents grp宝物 As System.Windows.Forms.GroupBox
    Friend WithEvents chk可装备霸证 As System.Windows.Forms.CheckBox
    Friend WithEvents chk霸证加统率力 As System.Windows.Forms.CheckBox
    Friend WithEvents chk防具加生命力 As System.Windows.Forms.CheckBox
    Friend WithEvents chk可借出特殊物品 As System.Windows.Forms.CheckBox
    Friend WithEvents chk可出售特殊物品 As System.Windows.Forms.CheckBox
    Friend WithEvents grp港口 As System.Windows.Forms.GroupBox
    Friend WithEvents num行情上限 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents num行情下限 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents lbl行情范围 As System.Windows.Forms.Label
    Friend WithEvents num投资上限 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents lbl投资上限 As System.Windows.Forms.Label
    Friend WithEvents num发展上限 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents lbl发展上限 As System.Windows.Forms.Label
    Friend WithEvents grp势力 As System.Windows.Forms.GroupBox
    Friend WithEvents num势力值上限 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents lbl势力值上限 As System.Windows.Forms.Label
    Friend WithEvents num金币上限 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents lbl金币上限 As System.Windows.Forms.Label
    Friend WithEvents chk电脑可发威压信 As System.Windows.Forms.CheckBox
End Class
