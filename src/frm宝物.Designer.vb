<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm宝物
    Inherits System.Windows.Forms.Form

    'Form 覆写 Dispose 以清理组件列表。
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
        Me.txt = New System.Windows.Forms.TextBox()
        Me.lbl价格 = New System.Windows.Forms.Label()
        Me.lbl相关职务 = New System.Windows.Forms.Label()
        Me.num价格 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.cbo类型 = New DK4MOD_Configurator.ComboBoxEx()
        Me.pic = New DK4MOD_Configurator.PictureBoxEx()
        Me.cbo相关职务 = New DK4MOD_Configurator.ComboBoxEx()
        Me.lbl效果 = New System.Windows.Forms.Label()
        Me.num效果 = New DK4MOD_Configurator.NumericUpDownEx()
        Me.lbl情报海域 = New System.Windows.Forms.Label()
        Me.cbo情报海域 = New DK4MOD_Configurator.ComboBoxEx()
        Me.coo坐标 = New DK4MOD_Configurator.Coordinater()
        Me.chk可探索 = New System.Windows.Forms.CheckBox()
        Me.chk可打听 = New System.Windows.Forms.CheckBox()
        Me.chk知情报 = New System.Windows.Forms.CheckBox()
        Me.chk知坐标 = New System.Windows.Forms.CheckBox()
        Me.lbl卖场 = New System.Windows.Forms.Label()
        Me.cbo卖场 = New DK4MOD_Configurator.ComboBoxEx()
        Me.chk持有 = New System.Windows.Forms.CheckBox()
        Me.chk借出 = New System.Windows.Forms.CheckBox()
        CType(Me.num价格, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num效果, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txt
        '
        Me.txt.Location = New System.Drawing.Point(50, 4)
        Me.txt.MaxLength = 10
        Me.txt.Name = "txt"
        Me.txt.Size = New System.Drawing.Size(126, 21)
        Me.txt.TabIndex = 1
        '
        'lbl价格
        '
        Me.lbl价格.AutoSize = True
        Me.lbl价格.Location = New System.Drawing.Point(180, 8)
        Me.lbl价格.Name = "lbl价格"
        Me.lbl价格.Size = New System.Drawing.Size(29, 12)
        Me.lbl价格.TabIndex = 3
        Me.lbl价格.Text = "价格"
        '
        'lbl相关职务
        '
        Me.lbl相关职务.AutoSize = True
        Me.lbl相关职务.Location = New System.Drawing.Point(168, 30)
        Me.lbl相关职务.Name = "lbl相关职务"
        Me.lbl相关职务.Size = New System.Drawing.Size(53, 12)
        Me.lbl相关职务.TabIndex = 5
        Me.lbl相关职务.Text = "相关职务"
        '
        'num价格
        '
        Me.num价格.Location = New System.Drawing.Point(210, 4)
        Me.num价格.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.num价格.Name = "num价格"
        Me.num价格.Size = New System.Drawing.Size(76, 21)
        Me.num价格.TabIndex = 4
        Me.num价格.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num价格.ThousandsSeparator = True
        Me.num价格.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'cbo类型
        '
        Me.cbo类型.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo类型.FormattingEnabled = True
        Me.cbo类型.Location = New System.Drawing.Point(50, 26)
        Me.cbo类型.Name = "cbo类型"
        Me.cbo类型.Size = New System.Drawing.Size(114, 20)
        Me.cbo类型.TabIndex = 2
        Me.cbo类型.Value = -1
        '
        'pic
        '
        Me.pic.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic.Location = New System.Drawing.Point(4, 4)
        Me.pic.Name = "pic"
        Me.pic.Size = New System.Drawing.Size(44, 44)
        Me.pic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic.TabIndex = 0
        Me.pic.TabStop = False
        '
        'cbo相关职务
        '
        Me.cbo相关职务.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo相关职务.FormattingEnabled = True
        Me.cbo相关职务.Location = New System.Drawing.Point(222, 26)
        Me.cbo相关职务.NA = True
        Me.cbo相关职务.Name = "cbo相关职务"
        Me.cbo相关职务.Size = New System.Drawing.Size(90, 20)
        Me.cbo相关职务.TabIndex = 6
        Me.cbo相关职务.Value = -1
        '
        'lbl效果
        '
        Me.lbl效果.AutoSize = True
        Me.lbl效果.Location = New System.Drawing.Point(314, 30)
        Me.lbl效果.Name = "lbl效果"
        Me.lbl效果.Size = New System.Drawing.Size(29, 12)
        Me.lbl效果.TabIndex = 7
        Me.lbl效果.Text = "效果"
        '
        'num效果
        '
        Me.num效果.Location = New System.Drawing.Point(344, 26)
        Me.num效果.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.num效果.Name = "num效果"
        Me.num效果.Size = New System.Drawing.Size(40, 21)
        Me.num效果.TabIndex = 8
        Me.num效果.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num效果.ThousandsSeparator = True
        Me.num效果.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'lbl情报海域
        '
        Me.lbl情报海域.AutoSize = True
        Me.lbl情报海域.Location = New System.Drawing.Point(50, 54)
        Me.lbl情报海域.Name = "lbl情报海域"
        Me.lbl情报海域.Size = New System.Drawing.Size(53, 12)
        Me.lbl情报海域.TabIndex = 9
        Me.lbl情报海域.Text = "情报海域"
        '
        'cbo情报海域
        '
        Me.cbo情报海域.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo情报海域.FormattingEnabled = True
        Me.cbo情报海域.Location = New System.Drawing.Point(104, 50)
        Me.cbo情报海域.NA = True
        Me.cbo情报海域.Name = "cbo情报海域"
        Me.cbo情报海域.Size = New System.Drawing.Size(72, 20)
        Me.cbo情报海域.TabIndex = 10
        Me.cbo情报海域.Value = -1
        '
        'coo坐标
        '
        Me.coo坐标.Location = New System.Drawing.Point(178, 50)
        Me.coo坐标.Name = "coo坐标"
        Me.coo坐标.Size = New System.Drawing.Size(172, 21)
        Me.coo坐标.TabIndex = 11
        Me.coo坐标.txtReadOnly = False
        Me.coo坐标.坐标 = New System.Drawing.Point(0, 0)
        '
        'chk可探索
        '
        Me.chk可探索.AutoSize = True
        Me.chk可探索.Location = New System.Drawing.Point(50, 75)
        Me.chk可探索.Name = "chk可探索"
        Me.chk可探索.Size = New System.Drawing.Size(60, 16)
        Me.chk可探索.TabIndex = 12
        Me.chk可探索.Text = "可探索"
        Me.chk可探索.UseVisualStyleBackColor = True
        '
        'chk可打听
        '
        Me.chk可打听.AutoSize = True
        Me.chk可打听.Location = New System.Drawing.Point(110, 75)
        Me.chk可打听.Name = "chk可打听"
        Me.chk可打听.Size = New System.Drawing.Size(60, 16)
        Me.chk可打听.TabIndex = 13
        Me.chk可打听.Text = "可打听"
        Me.chk可打听.UseVisualStyleBackColor = True
        '
        'chk知情报
        '
        Me.chk知情报.AutoSize = True
        Me.chk知情报.Location = New System.Drawing.Point(170, 75)
        Me.chk知情报.Name = "chk知情报"
        Me.chk知情报.Size = New System.Drawing.Size(60, 16)
        Me.chk知情报.TabIndex = 14
        Me.chk知情报.Text = "知情报"
        Me.chk知情报.UseVisualStyleBackColor = True
        '
        'chk知坐标
        '
        Me.chk知坐标.AutoSize = True
        Me.chk知坐标.Location = New System.Drawing.Point(230, 75)
        Me.chk知坐标.Name = "chk知坐标"
        Me.chk知坐标.Size = New System.Drawing.Size(60, 16)
        Me.chk知坐标.TabIndex = 15
        Me.chk知坐标.Text = "知坐标"
        Me.chk知坐标.UseVisualStyleBackColor = True
        '
        'lbl卖场
        '
        Me.lbl卖场.AutoSize = True
        Me.lbl卖场.Location = New System.Drawing.Point(354, 54)
        Me.lbl卖场.Name = "lbl卖场"
        Me.lbl卖场.Size = New System.Drawing.Size(29, 12)
        Me.lbl卖场.TabIndex = 16
        Me.lbl卖场.Text = "卖场"
        '
        'cbo卖场
        '
        Me.cbo卖场.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo卖场.FormattingEnabled = True
        Me.cbo卖场.Location = New System.Drawing.Point(384, 50)
        Me.cbo卖场.NA = True
        Me.cbo卖场.Name = "cbo卖场"
        Me.cbo卖场.Size = New System.Drawing.Size(138, 20)
        Me.cbo卖场.TabIndex = 17
        Me.cbo卖场.Value = -1
        '
        'chk持有
        '
        Me.chk持有.AutoSize = True
        Me.chk持有.Location = New System.Drawing.Point(354, 75)
        Me.chk持有.Name = "chk持有"
        Me.chk持有.Size = New System.Drawing.Size(48, 16)
        Me.chk持有.TabIndex = 18
        Me.chk持有.Text = "持有"
        Me.chk持有.UseVisualStyleBackColor = True
        '
        'chk借出
        '
        Me.chk借出.AutoSize = True
        Me.chk借出.Location = New System.Drawing.Point(402, 75)
        Me.chk借出.Name = "chk借出"
        Me.chk借出.Size = New System.Drawing.Size(48, 16)
        Me.chk借出.TabIndex = 19
        Me.chk借出.Text = "借出"
        Me.chk借出.UseVisualStyleBackColor = True
        '
        'frm宝物
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(526, 94)
        Me.ControlBox = False
        Me.Controls.Add(Me.chk借出)
        Me.Controls.Add(Me.chk持有)
        Me.Controls.Add(Me.lbl卖场)
        Me.Controls.Add(Me.cbo卖场)
        Me.Controls.Add(Me.chk知坐标)
        Me.Controls.Add(Me.chk知情报)
        Me.Controls.Add(Me.chk可打听)
        Me.Controls.Add(Me.chk可探索)
        Me.Controls.Add(Me.coo坐标)
        Me.Controls.Add(Me.cbo情报海域)
        Me.Controls.Add(Me.lbl情报海域)
        Me.Controls.Add(Me.num效果)
        Me.Controls.Add(Me.lbl效果)
        Me.Controls.Add(Me.cbo相关职务)
        Me.Controls.Add(Me.lbl相关职务)
        Me.Controls.Add(Me.num价格)
        Me.Controls.Add(Me.lbl价格)
        Me.Controls.Add(Me.cbo类型)
        Me.Controls.Add(Me.txt)
        Me.Controls.Add(Me.pic)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm宝物"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.num价格, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num效果, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pic As DK4MOD_Configurator.PictureBoxEx
    Friend WithEvents txt As System.Windows.Forms.TextBox
    Friend WithEvents cbo类型 As DK4MOD_Configurator.ComboBoxEx
    Friend WithEvents lbl价格 As System.Windows.Forms.Label
    Friend WithEvents num价格 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents lbl相关职务 As System.Windows.Forms.Label
    Friend WithEvents cbo相关职务 As DK4MOD_Configurator.ComboBoxEx
    Friend WithEvents lbl效果 As System.Windows.Forms.Label
    Friend WithEvents num效果 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents lbl情报海域 As System.Windows.Forms.Label
    Friend WithEvents cbo情报海域 As DK4MOD_Configurator.ComboBoxEx
    Friend WithEvents coo坐标 As DK4MOD_Configurator.Coordinater
    Friend WithEvents chk可探索 As System.Windows.Forms.CheckBox
    Friend WithEvents chk可打听 As System.Windows.Forms.CheckBox
    Friend WithEvents chk知情报 As System.Windows.Forms.CheckBox
    Friend WithEvents chk知坐标 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl卖场 As System.Windows.Forms.Label
    Friend WithEvents cbo卖场 As DK4MOD_Configurator.ComboBoxEx
    Friend WithEvents chk持有 As System.Windows.Forms.CheckBox
    Friend WithEvents chk借出 As System.Windows.Forms.CheckBox
End Class
