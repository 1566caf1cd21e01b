<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm海员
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
        Me.txt名字 = New System.Windows.Forms.TextBox
        Me.txt教名 = New System.Windows.Forms.TextBox
        Me.txt姓氏 = New System.Windows.Forms.TextBox
        Me.lbl头像 = New System.Windows.Forms.Label
        Me.lbl偏移 = New System.Windows.Forms.Label
        Me.cbo个性 = New DK4MOD_Configurator.ComboBoxEx
        Me.cbo势力 = New DK4MOD_Configurator.ImageComboBox
        Me.cbo性别 = New DK4MOD_Configurator.ImageComboBox
        Me.cbo星座 = New DK4MOD_Configurator.ImageComboBox
        Me.picQ = New DK4MOD_Configurator.PictureBoxEx
        Me.num偏移 = New DK4MOD_Configurator.NumericUpDownEx
        Me.num头像 = New DK4MOD_Configurator.NumericUpDownEx
        Me.pic = New DK4MOD_Configurator.PictureBoxEx
        Me.lbl个性 = New System.Windows.Forms.Label
        Me.chk隐退 = New System.Windows.Forms.CheckBox
        Me.lbl航海等级 = New System.Windows.Forms.Label
        Me.num航海等级 = New DK4MOD_Configurator.NumericUpDownEx
        Me.num航海经验 = New DK4MOD_Configurator.NumericUpDownEx
        Me.lbl担当等级 = New System.Windows.Forms.Label
        Me.num担当等级 = New DK4MOD_Configurator.NumericUpDownEx
        Me.num担当经验 = New DK4MOD_Configurator.NumericUpDownEx
        Me.lbl能力0 = New System.Windows.Forms.Label
        Me.num能力0 = New DK4MOD_Configurator.NumericUpDownEx
        Me.lbl能力1 = New System.Windows.Forms.Label
        Me.num能力1 = New DK4MOD_Configurator.NumericUpDownEx
        Me.lbl能力2 = New System.Windows.Forms.Label
        Me.num能力2 = New DK4MOD_Configurator.NumericUpDownEx
        Me.lbl能力3 = New System.Windows.Forms.Label
        Me.num能力3 = New DK4MOD_Configurator.NumericUpDownEx
        Me.lbl能力4 = New System.Windows.Forms.Label
        Me.num能力4 = New DK4MOD_Configurator.NumericUpDownEx
        Me.lbl能力5 = New System.Windows.Forms.Label
        Me.num能力5 = New DK4MOD_Configurator.NumericUpDownEx
        CType(Me.picQ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num偏移, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num头像, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num航海等级, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num航海经验, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num担当等级, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num担当经验, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num能力0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num能力1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num能力2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num能力3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num能力4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num能力5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txt名字
        '
        Me.txt名字.Location = New System.Drawing.Point(65, 4)
        Me.txt名字.MaxLength = 8
        Me.txt名字.Name = "txt名字"
        Me.txt名字.Size = New System.Drawing.Size(102, 21)
        Me.txt名字.TabIndex = 1
        '
        'txt教名
        '
        Me.txt教名.Location = New System.Drawing.Point(169, 4)
        Me.txt教名.MaxLength = 8
        Me.txt教名.Name = "txt教名"
        Me.txt教名.Size = New System.Drawing.Size(102, 21)
        Me.txt教名.TabIndex = 2
        '
        'txt姓氏
        '
        Me.txt姓氏.Location = New System.Drawing.Point(273, 4)
        Me.txt姓氏.MaxLength = 8
        Me.txt姓氏.Name = "txt姓氏"
        Me.txt姓氏.Size = New System.Drawing.Size(102, 21)
        Me.txt姓氏.TabIndex = 3
        '
        'lbl头像
        '
        Me.lbl头像.AutoSize = True
        Me.lbl头像.Location = New System.Drawing.Point(2, 80)
        Me.lbl头像.Name = "lbl头像"
        Me.lbl头像.Size = New System.Drawing.Size(17, 12)
        Me.lbl头像.TabIndex = 5
        Me.lbl头像.Text = "颜"
        '
        'lbl偏移
        '
        Me.lbl偏移.AutoSize = True
        Me.lbl偏移.Location = New System.Drawing.Point(2, 102)
        Me.lbl偏移.Name = "lbl偏移"
        Me.lbl偏移.Size = New System.Drawing.Size(29, 12)
        Me.lbl偏移.TabIndex = 7
        Me.lbl偏移.Text = "偏移"
        '
        'cbo个性
        '
        Me.cbo个性.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo个性.FormattingEnabled = True
        Me.cbo个性.Items.AddRange(New Object() {"个性#0", "个性#1", "个性#2", "个性#3", "个性#4", "个性#5", "个性#6", "个性#7", "个性#8"})
        Me.cbo个性.Location = New System.Drawing.Point(234, 28)
        Me.cbo个性.Name = "cbo个性"
        Me.cbo个性.Size = New System.Drawing.Size(60, 20)
        Me.cbo个性.TabIndex = 12
        Me.cbo个性.Value = -1
        '
        'cbo势力
        '
        Me.cbo势力.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo势力.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo势力.DropDownWidth = 160
        Me.cbo势力.FormattingEnabled = True
        Me.cbo势力.ImageHeight = 32
        Me.cbo势力.ItemHeight = 34
        Me.cbo势力.Location = New System.Drawing.Point(91, 28)
        Me.cbo势力.NA = True
        Me.cbo势力.Name = "cbo势力"
        Me.cbo势力.Size = New System.Drawing.Size(57, 40)
        Me.cbo势力.TabIndex = 9
        Me.cbo势力.Value = -1
        '
        'cbo性别
        '
        Me.cbo性别.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo性别.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo性别.FormattingEnabled = True
        Me.cbo性别.ImageHeight = 15
        Me.cbo性别.ItemHeight = 17
        Me.cbo性别.Location = New System.Drawing.Point(192, 28)
        Me.cbo性别.Name = "cbo性别"
        Me.cbo性别.Size = New System.Drawing.Size(40, 23)
        Me.cbo性别.TabIndex = 11
        Me.cbo性别.Value = -1
        '
        'cbo星座
        '
        Me.cbo星座.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo星座.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo星座.DropDownWidth = 120
        Me.cbo星座.FormattingEnabled = True
        Me.cbo星座.ImageHeight = 15
        Me.cbo星座.ItemHeight = 17
        Me.cbo星座.Location = New System.Drawing.Point(150, 28)
        Me.cbo星座.NA = True
        Me.cbo星座.Name = "cbo星座"
        Me.cbo星座.Size = New System.Drawing.Size(40, 23)
        Me.cbo星座.TabIndex = 10
        Me.cbo星座.Value = -1
        '
        'picQ
        '
        Me.picQ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picQ.Location = New System.Drawing.Point(65, 28)
        Me.picQ.Name = "picQ"
        Me.picQ.Size = New System.Drawing.Size(24, 40)
        Me.picQ.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picQ.TabIndex = 4
        Me.picQ.TabStop = False
        '
        'num偏移
        '
        Me.num偏移.Location = New System.Drawing.Point(32, 98)
        Me.num偏移.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.num偏移.Name = "num偏移"
        Me.num偏移.Size = New System.Drawing.Size(28, 21)
        Me.num偏移.TabIndex = 8
        Me.num偏移.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num偏移.ThousandsSeparator = True
        Me.num偏移.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num头像
        '
        Me.num头像.Location = New System.Drawing.Point(20, 76)
        Me.num头像.Minimum = New Decimal(New Integer() {1, 0, 0, -2147483648})
        Me.num头像.Name = "num头像"
        Me.num头像.Size = New System.Drawing.Size(40, 21)
        Me.num头像.TabIndex = 6
        Me.num头像.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num头像.ThousandsSeparator = True
        Me.num头像.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'pic
        '
        Me.pic.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic.Location = New System.Drawing.Point(4, 4)
        Me.pic.Name = "pic"
        Me.pic.Size = New System.Drawing.Size(59, 70)
        Me.pic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic.TabIndex = 0
        Me.pic.TabStop = False
        '
        'lbl个性
        '
        Me.lbl个性.AutoSize = True
        Me.lbl个性.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lbl个性.Location = New System.Drawing.Point(296, 32)
        Me.lbl个性.Name = "lbl个性"
        Me.lbl个性.Size = New System.Drawing.Size(0, 12)
        Me.lbl个性.TabIndex = 13
        '
        'chk隐退
        '
        Me.chk隐退.AutoSize = True
        Me.chk隐退.Location = New System.Drawing.Point(150, 53)
        Me.chk隐退.Name = "chk隐退"
        Me.chk隐退.Size = New System.Drawing.Size(48, 16)
        Me.chk隐退.TabIndex = 14
        Me.chk隐退.Text = "隐退"
        Me.chk隐退.UseVisualStyleBackColor = True
        '
        'lbl航海等级
        '
        Me.lbl航海等级.AutoSize = True
        Me.lbl航海等级.Location = New System.Drawing.Point(65, 80)
        Me.lbl航海等级.Name = "lbl航海等级"
        Me.lbl航海等级.Size = New System.Drawing.Size(53, 12)
        Me.lbl航海等级.TabIndex = 15
        Me.lbl航海等级.Text = "航海等级"
        '
        'num航海等级
        '
        Me.num航海等级.Location = New System.Drawing.Point(119, 76)
        Me.num航海等级.Name = "num航海等级"
        Me.num航海等级.Size = New System.Drawing.Size(40, 21)
        Me.num航海等级.TabIndex = 16
        Me.num航海等级.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num航海等级.ThousandsSeparator = True
        Me.num航海等级.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num航海经验
        '
        Me.num航海经验.Location = New System.Drawing.Point(161, 76)
        Me.num航海经验.Name = "num航海经验"
        Me.num航海经验.Size = New System.Drawing.Size(76, 21)
        Me.num航海经验.TabIndex = 17
        Me.num航海经验.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num航海经验.ThousandsSeparator = True
        Me.num航海经验.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl担当等级
        '
        Me.lbl担当等级.AutoSize = True
        Me.lbl担当等级.Location = New System.Drawing.Point(65, 102)
        Me.lbl担当等级.Name = "lbl担当等级"
        Me.lbl担当等级.Size = New System.Drawing.Size(53, 12)
        Me.lbl担当等级.TabIndex = 18
        Me.lbl担当等级.Text = "担当等级"
        '
        'num担当等级
        '
        Me.num担当等级.Location = New System.Drawing.Point(119, 98)
        Me.num担当等级.Name = "num担当等级"
        Me.num担当等级.Size = New System.Drawing.Size(40, 21)
        Me.num担当等级.TabIndex = 19
        Me.num担当等级.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num担当等级.ThousandsSeparator = True
        Me.num担当等级.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'num担当经验
        '
        Me.num担当经验.Location = New System.Drawing.Point(161, 98)
        Me.num担当经验.Name = "num担当经验"
        Me.num担当经验.Size = New System.Drawing.Size(76, 21)
        Me.num担当经验.TabIndex = 20
        Me.num担当经验.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num担当经验.ThousandsSeparator = True
        Me.num担当经验.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl能力0
        '
        Me.lbl能力0.AutoSize = True
        Me.lbl能力0.Location = New System.Drawing.Point(241, 58)
        Me.lbl能力0.Name = "lbl能力0"
        Me.lbl能力0.Size = New System.Drawing.Size(41, 12)
        Me.lbl能力0.TabIndex = 21
        Me.lbl能力0.Text = "能力Ⅰ"
        '
        'num能力0
        '
        Me.num能力0.Location = New System.Drawing.Point(283, 54)
        Me.num能力0.Name = "num能力0"
        Me.num能力0.Size = New System.Drawing.Size(40, 21)
        Me.num能力0.TabIndex = 22
        Me.num能力0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num能力0.ThousandsSeparator = True
        Me.num能力0.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl能力1
        '
        Me.lbl能力1.AutoSize = True
        Me.lbl能力1.Location = New System.Drawing.Point(241, 80)
        Me.lbl能力1.Name = "lbl能力1"
        Me.lbl能力1.Size = New System.Drawing.Size(41, 12)
        Me.lbl能力1.TabIndex = 23
        Me.lbl能力1.Text = "能力Ⅱ"
        '
        'num能力1
        '
        Me.num能力1.Location = New System.Drawing.Point(283, 76)
        Me.num能力1.Name = "num能力1"
        Me.num能力1.Size = New System.Drawing.Size(40, 21)
        Me.num能力1.TabIndex = 24
        Me.num能力1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num能力1.ThousandsSeparator = True
        Me.num能力1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl能力2
        '
        Me.lbl能力2.AutoSize = True
        Me.lbl能力2.Location = New System.Drawing.Point(241, 102)
        Me.lbl能力2.Name = "lbl能力2"
        Me.lbl能力2.Size = New System.Drawing.Size(41, 12)
        Me.lbl能力2.TabIndex = 25
        Me.lbl能力2.Text = "能力Ⅲ"
        '
        'num能力2
        '
        Me.num能力2.Location = New System.Drawing.Point(283, 98)
        Me.num能力2.Name = "num能力2"
        Me.num能力2.Size = New System.Drawing.Size(40, 21)
        Me.num能力2.TabIndex = 26
        Me.num能力2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num能力2.ThousandsSeparator = True
        Me.num能力2.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl能力3
        '
        Me.lbl能力3.AutoSize = True
        Me.lbl能力3.Location = New System.Drawing.Point(325, 58)
        Me.lbl能力3.Name = "lbl能力3"
        Me.lbl能力3.Size = New System.Drawing.Size(41, 12)
        Me.lbl能力3.TabIndex = 27
        Me.lbl能力3.Text = "能力Ⅳ"
        '
        'num能力3
        '
        Me.num能力3.Location = New System.Drawing.Point(367, 54)
        Me.num能力3.Name = "num能力3"
        Me.num能力3.Size = New System.Drawing.Size(40, 21)
        Me.num能力3.TabIndex = 28
        Me.num能力3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num能力3.ThousandsSeparator = True
        Me.num能力3.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl能力4
        '
        Me.lbl能力4.AutoSize = True
        Me.lbl能力4.Location = New System.Drawing.Point(325, 80)
        Me.lbl能力4.Name = "lbl能力4"
        Me.lbl能力4.Size = New System.Drawing.Size(41, 12)
        Me.lbl能力4.TabIndex = 29
        Me.lbl能力4.Text = "能力Ⅴ"
        '
        'num能力4
        '
        Me.num能力4.Location = New System.Drawing.Point(367, 76)
        Me.num能力4.Name = "num能力4"
        Me.num能力4.Size = New System.Drawing.Size(40, 21)
        Me.num能力4.TabIndex = 30
        Me.num能力4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num能力4.ThousandsSeparator = True
        Me.num能力4.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl能力5
        '
        Me.lbl能力5.AutoSize = True
        Me.lbl能力5.Location = New System.Drawing.Point(325, 102)
        Me.lbl能力5.Name = "lbl能力5"
        Me.lbl能力5.Size = New System.Drawing.Size(41, 12)
        Me.lbl能力5.TabIndex = 31
        Me.lbl能力5.Text = "能力Ⅵ"
        '
        'num能力5
        '
        Me.num能力5.Location = New System.Drawing.Point(367, 98)
        Me.num能力5.Name = "num能力5"
        Me.num能力5.Size = New System.Drawing.Size(40, 21)
        Me.num能力5.TabIndex = 32
        Me.num能力5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num能力5.ThousandsSeparator = True
        Me.num能力5.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'frm海员
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(412, 124)
        Me.ControlBox = False
        Me.Controls.Add(Me.lbl个性)
        Me.Controls.Add(Me.num能力5)
        Me.Controls.Add(Me.lbl能力5)
        Me.Controls.Add(Me.num能力4)
        Me.Controls.Add(Me.lbl能力4)
        Me.Controls.Add(Me.num能力3)
        Me.Controls.Add(Me.lbl能力3)
        Me.Controls.Add(Me.num能力2)
        Me.Controls.Add(Me.lbl能力2)
        Me.Controls.Add(Me.num能力1)
        Me.Controls.Add(Me.lbl能力1)
        Me.Controls.Add(Me.num能力0)
        Me.Controls.Add(Me.lbl能力0)
        Me.Controls.Add(Me.num担当经验)
        Me.Controls.Add(Me.num担当等级)
        Me.Controls.Add(Me.lbl担当等级)
        Me.Controls.Add(Me.num航海经验)
        Me.Controls.Add(Me.num航海等级)
        Me.Controls.Add(Me.lbl航海等级)
        Me.Controls.Add(Me.chk隐退)
        Me.Controls.Add(Me.cbo个性)
        Me.Controls.Add(Me.cbo势力)
        Me.Controls.Add(Me.cbo性别)
        Me.Controls.Add(Me.cbo星座)
        Me.Controls.Add(Me.picQ)
        Me.Controls.Add(Me.txt姓氏)
        Me.Controls.Add(Me.txt教名)
        Me.Controls.Add(Me.txt名字)
        Me.Controls.Add(Me.num偏移)
        Me.Controls.Add(Me.lbl偏移)
        Me.Controls.Add(Me.num头像)
        Me.Controls.Add(Me.lbl头像)
        Me.Controls.Add(Me.pic)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm海员"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.picQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num偏移, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num头像, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num航海等级, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num航海经验, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num担当等级, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num担当经验, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num能力0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num能力1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num能力2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num能力3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num能力4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num能力5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pic As PictureBoxEx
    Friend WithEvents txt名字 As System.Windows.Forms.TextBox
    Friend WithEvents txt教名 As System.Windows.Forms.TextBox
    Friend WithEvents txt姓氏 As System.Windows.Forms.TextBox
    Friend WithEvents picQ As PictureBoxEx
    Friend WithEvents lbl头像 As System.Windows.Forms.Label
    Friend WithEvents num头像 As NumericUpDownEx
    Friend WithEvents lbl偏移 As System.Windows.Forms.Label
    Friend WithEvents num偏移 As NumericUpDownEx
    Friend WithEvents cbo势力 As ImageComboBox
    Friend WithEvents cbo星座 As ImageComboBox
    Friend WithEvents cbo性别 As ImageComboBox
    Friend WithEvents cbo个性 As ComboBoxEx
    Friend WithEvents lbl个性 As System.Windows.Forms.Label
    Friend WithEvents chk隐退 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl航海等级 As System.Windows.Forms.Label
    Friend WithEvents num航海等级 As NumericUpDownEx
    Friend WithEvents num航海经验 As NumericUpDownEx
    Friend WithEvents lbl担当等级 As System.Windows.Forms.Label
    Friend WithEvents num担当等级 As NumericUpDownEx
    Friend WithEvents num担当经验 As NumericUpDownEx
    Friend WithEvents lbl能力0 As System.Windows.Forms.Label
    Friend WithEvents num能力0 As NumericUpDownEx
    Friend WithEvents lbl能力1 As System.Windows.Forms.Label
    Friend WithEvents num能力1 As NumericUpDownEx
    Friend WithEvents lbl能力2 As System.Windows.Forms.Label
    Friend WithEvents num能力2 As NumericUpDownEx
    Friend WithEvents lbl能力3 As System.Windows.Forms.Label
    Friend WithEvents num能力3 As NumericUpDownEx
    Friend WithEvents lbl能力4 As System.Windows.Forms.Label
    Friend WithEvents num能力4 As NumericUpDownEx
    Friend WithEvents lbl能力5 As System.Windows.Forms.Label
    Friend WithEvents num能力5 As NumericUpDownEx

End Class
