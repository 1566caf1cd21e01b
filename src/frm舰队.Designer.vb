<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm舰队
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

    '注意:  以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pic编队4 = New DK4MOD_Configurator.PictureBoxEx
        Me.pic编队3 = New DK4MOD_Configurator.PictureBoxEx
        Me.pic编队2 = New DK4MOD_Configurator.PictureBoxEx
        Me.pic编队1 = New DK4MOD_Configurator.PictureBoxEx
        Me.pic编队0 = New DK4MOD_Configurator.PictureBoxEx
        Me.cbo提督 = New DK4MOD_Configurator.ImageComboBox
        Me.chk登场 = New System.Windows.Forms.CheckBox
        Me.chk解散 = New System.Windows.Forms.CheckBox
        Me.chk情报 = New System.Windows.Forms.CheckBox
        Me.chk偶遇 = New System.Windows.Forms.CheckBox
        Me.lbl根据地 = New System.Windows.Forms.Label
        Me.cbo根据地 = New DK4MOD_Configurator.ComboBoxEx
        Me.lbl根据地出海口 = New System.Windows.Forms.Label
        Me.coo根据地出海口 = New DK4MOD_Configurator.Coordinater
        Me.chk出海 = New System.Windows.Forms.CheckBox
        Me.coo坐标 = New DK4MOD_Configurator.Coordinater
        Me.lbl疲劳 = New System.Windows.Forms.Label
        Me.num疲劳 = New DK4MOD_Configurator.NumericUpDownEx
        Me.cbo命令 = New DK4MOD_Configurator.ComboBoxEx
        Me.cbo目的 = New DK4MOD_Configurator.ComboBoxEx
        Me.cbo货物 = New DK4MOD_Configurator.ImageComboBox
        Me.ip = New DK4MOD_Configurator.ItemPicker
        CType(Me.pic编队4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic编队3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic编队2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic编队1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pic编队0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num疲劳, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pic编队4
        '
        Me.pic编队4.AllowDrop = True
        Me.pic编队4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic编队4.Location = New System.Drawing.Point(234, 4)
        Me.pic编队4.Name = "pic编队4"
        Me.pic编队4.Size = New System.Drawing.Size(36, 36)
        Me.pic编队4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic编队4.TabIndex = 5
        Me.pic编队4.TabStop = False
        '
        'pic编队3
        '
        Me.pic编队3.AllowDrop = True
        Me.pic编队3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic编队3.Location = New System.Drawing.Point(196, 4)
        Me.pic编队3.Name = "pic编队3"
        Me.pic编队3.Size = New System.Drawing.Size(36, 36)
        Me.pic编队3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic编队3.TabIndex = 4
        Me.pic编队3.TabStop = False
        '
        'pic编队2
        '
        Me.pic编队2.AllowDrop = True
        Me.pic编队2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic编队2.Location = New System.Drawing.Point(158, 4)
        Me.pic编队2.Name = "pic编队2"
        Me.pic编队2.Size = New System.Drawing.Size(36, 36)
        Me.pic编队2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic编队2.TabIndex = 3
        Me.pic编队2.TabStop = False
        '
        'pic编队1
        '
        Me.pic编队1.AllowDrop = True
        Me.pic编队1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic编队1.Location = New System.Drawing.Point(120, 4)
        Me.pic编队1.Name = "pic编队1"
        Me.pic编队1.Size = New System.Drawing.Size(36, 36)
        Me.pic编队1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic编队1.TabIndex = 2
        Me.pic编队1.TabStop = False
        '
        'pic编队0
        '
        Me.pic编队0.AllowDrop = True
        Me.pic编队0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pic编队0.Location = New System.Drawing.Point(82, 4)
        Me.pic编队0.Name = "pic编队0"
        Me.pic编队0.Size = New System.Drawing.Size(36, 36)
        Me.pic编队0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pic编队0.TabIndex = 1
        Me.pic编队0.TabStop = False
        '
        'cbo提督
        '
        Me.cbo提督.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo提督.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo提督.DropDownWidth = 160
        Me.cbo提督.FormattingEnabled = True
        Me.cbo提督.ImageHeight = 48
        Me.cbo提督.ItemHeight = 50
        Me.cbo提督.Location = New System.Drawing.Point(4, 4)
        Me.cbo提督.NA = True
        Me.cbo提督.Name = "cbo提督"
        Me.cbo提督.Size = New System.Drawing.Size(73, 56)
        Me.cbo提督.TabIndex = 0
        Me.cbo提督.Value = -1
        '
        'chk登场
        '
        Me.chk登场.AutoSize = True
        Me.chk登场.Location = New System.Drawing.Point(82, 45)
        Me.chk登场.Name = "chk登场"
        Me.chk登场.Size = New System.Drawing.Size(48, 16)
        Me.chk登场.TabIndex = 6
        Me.chk登场.Text = "登场"
        Me.chk登场.UseVisualStyleBackColor = True
        '
        'chk解散
        '
        Me.chk解散.AutoSize = True
        Me.chk解散.Location = New System.Drawing.Point(130, 45)
        Me.chk解散.Name = "chk解散"
        Me.chk解散.Size = New System.Drawing.Size(48, 16)
        Me.chk解散.TabIndex = 7
        Me.chk解散.Text = "解散"
        Me.chk解散.UseVisualStyleBackColor = True
        '
        'chk情报
        '
        Me.chk情报.AutoSize = True
        Me.chk情报.Location = New System.Drawing.Point(178, 45)
        Me.chk情报.Name = "chk情报"
        Me.chk情报.Size = New System.Drawing.Size(48, 16)
        Me.chk情报.TabIndex = 8
        Me.chk情报.Text = "情报"
        Me.chk情报.UseVisualStyleBackColor = True
        '
        'chk偶遇
        '
        Me.chk偶遇.AutoSize = True
        Me.chk偶遇.Location = New System.Drawing.Point(226, 45)
        Me.chk偶遇.Name = "chk偶遇"
        Me.chk偶遇.Size = New System.Drawing.Size(48, 16)
        Me.chk偶遇.TabIndex = 9
        Me.chk偶遇.Text = "偶遇"
        Me.chk偶遇.UseVisualStyleBackColor = True
        '
        'lbl根据地
        '
        Me.lbl根据地.AutoSize = True
        Me.lbl根据地.Location = New System.Drawing.Point(4, 68)
        Me.lbl根据地.Name = "lbl根据地"
        Me.lbl根据地.Size = New System.Drawing.Size(41, 12)
        Me.lbl根据地.TabIndex = 10
        Me.lbl根据地.Text = "根据地"
        '
        'cbo根据地
        '
        Me.cbo根据地.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo根据地.FormattingEnabled = True
        Me.cbo根据地.Location = New System.Drawing.Point(46, 64)
        Me.cbo根据地.NA = True
        Me.cbo根据地.Name = "cbo根据地"
        Me.cbo根据地.Size = New System.Drawing.Size(138, 20)
        Me.cbo根据地.TabIndex = 11
        Me.cbo根据地.Value = -1
        '
        'lbl根据地出海口
        '
        Me.lbl根据地出海口.AutoSize = True
        Me.lbl根据地出海口.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lbl根据地出海口.Location = New System.Drawing.Point(10, 85)
        Me.lbl根据地出海口.Name = "lbl根据地出海口"
        Me.lbl根据地出海口.Size = New System.Drawing.Size(41, 24)
        Me.lbl根据地出海口.TabIndex = 12
        Me.lbl根据地出海口.Text = "根据地" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "出海口"
        '
        'coo根据地出海口
        '
        Me.coo根据地出海口.Location = New System.Drawing.Point(52, 86)
        Me.coo根据地出海口.Name = "coo根据地出海口"
        Me.coo根据地出海口.Size = New System.Drawing.Size(172, 21)
        Me.coo根据地出海口.TabIndex = 13
        Me.coo根据地出海口.txtReadOnly = True
        Me.coo根据地出海口.坐标 = New System.Drawing.Point(0, 0)
        '
        'chk出海
        '
        Me.chk出海.AutoSize = True
        Me.chk出海.Location = New System.Drawing.Point(4, 111)
        Me.chk出海.Name = "chk出海"
        Me.chk出海.Size = New System.Drawing.Size(48, 16)
        Me.chk出海.TabIndex = 14
        Me.chk出海.Text = "出海"
        Me.chk出海.UseVisualStyleBackColor = True
        '
        'coo坐标
        '
        Me.coo坐标.Location = New System.Drawing.Point(52, 108)
        Me.coo坐标.Name = "coo坐标"
        Me.coo坐标.Size = New System.Drawing.Size(172, 21)
        Me.coo坐标.TabIndex = 15
        Me.coo坐标.txtReadOnly = False
        Me.coo坐标.坐标 = New System.Drawing.Point(0, 0)
        '
        'lbl疲劳
        '
        Me.lbl疲劳.AutoSize = True
        Me.lbl疲劳.Location = New System.Drawing.Point(4, 134)
        Me.lbl疲劳.Name = "lbl疲劳"
        Me.lbl疲劳.Size = New System.Drawing.Size(29, 12)
        Me.lbl疲劳.TabIndex = 16
        Me.lbl疲劳.Text = "疲劳"
        '
        'num疲劳
        '
        Me.num疲劳.Location = New System.Drawing.Point(34, 130)
        Me.num疲劳.Name = "num疲劳"
        Me.num疲劳.Size = New System.Drawing.Size(40, 21)
        Me.num疲劳.TabIndex = 17
        Me.num疲劳.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.num疲劳.ThousandsSeparator = True
        Me.num疲劳.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'cbo命令
        '
        Me.cbo命令.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo命令.FormattingEnabled = True
        Me.cbo命令.Location = New System.Drawing.Point(78, 130)
        Me.cbo命令.NA = True
        Me.cbo命令.Name = "cbo命令"
        Me.cbo命令.Size = New System.Drawing.Size(84, 20)
        Me.cbo命令.TabIndex = 18
        Me.cbo命令.Value = -1
        '
        'cbo目的
        '
        Me.cbo目的.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo目的.FormattingEnabled = True
        Me.cbo目的.Location = New System.Drawing.Point(24, 152)
        Me.cbo目的.NA = True
        Me.cbo目的.Name = "cbo目的"
        Me.cbo目的.Size = New System.Drawing.Size(138, 20)
        Me.cbo目的.TabIndex = 19
        Me.cbo目的.Value = -1
        '
        'cbo货物
        '
        Me.cbo货物.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cbo货物.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo货物.DropDownWidth = 120
        Me.cbo货物.FormattingEnabled = True
        Me.cbo货物.ImageHeight = 32
        Me.cbo货物.ItemHeight = 34
        Me.cbo货物.Location = New System.Drawing.Point(166, 130)
        Me.cbo货物.NA = True
        Me.cbo货物.Name = "cbo货物"
        Me.cbo货物.Size = New System.Drawing.Size(57, 40)
        Me.cbo货物.TabIndex = 20
        Me.cbo货物.Value = -1
        '
        'ip
        '
        Me.ip.AllowDrop = True
        Me.ip.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ip.ImageHeight = 32
        Me.ip.Location = New System.Drawing.Point(274, 4)
        Me.ip.MultiSelect = False
        Me.ip.Name = "ip"
        Me.ip.OwnerDraw = True
        Me.ip.Size = New System.Drawing.Size(322, 168)
        Me.ip.TabIndex = 21
        Me.ip.TileSize = New System.Drawing.Size(108, 38)
        Me.ip.UseCompatibleStateImageBehavior = False
        Me.ip.View = System.Windows.Forms.View.Tile
        '
        'frm舰队
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 176)
        Me.ControlBox = False
        Me.Controls.Add(Me.cbo货物)
        Me.Controls.Add(Me.ip)
        Me.Controls.Add(Me.cbo目的)
        Me.Controls.Add(Me.cbo命令)
        Me.Controls.Add(Me.num疲劳)
        Me.Controls.Add(Me.lbl疲劳)
        Me.Controls.Add(Me.coo根据地出海口)
        Me.Controls.Add(Me.lbl根据地出海口)
        Me.Controls.Add(Me.coo坐标)
        Me.Controls.Add(Me.chk出海)
        Me.Controls.Add(Me.cbo根据地)
        Me.Controls.Add(Me.lbl根据地)
        Me.Controls.Add(Me.pic编队4)
        Me.Controls.Add(Me.pic编队3)
        Me.Controls.Add(Me.pic编队2)
        Me.Controls.Add(Me.pic编队1)
        Me.Controls.Add(Me.pic编队0)
        Me.Controls.Add(Me.chk偶遇)
        Me.Controls.Add(Me.chk情报)
        Me.Controls.Add(Me.chk解散)
        Me.Controls.Add(Me.chk登场)
        Me.Controls.Add(Me.cbo提督)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frm舰队"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        CType(Me.pic编队4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic编队3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic编队2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic编队1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pic编队0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num疲劳, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cbo提督 As DK4MOD_Configurator.ImageComboBox
    Friend WithEvents pic编队0 As DK4MOD_Configurator.PictureBoxEx
    Friend WithEvents pic编队1 As DK4MOD_Configurator.PictureBoxEx
    Friend WithEvents pic编队2 As DK4MOD_Configurator.PictureBoxEx
    Friend WithEvents pic编队3 As DK4MOD_Configurator.PictureBoxEx
    Friend WithEvents pic编队4 As DK4MOD_Configurator.PictureBoxEx
    Friend WithEvents chk登场 As System.Windows.Forms.CheckBox
    Friend WithEvents chk解散 As System.Windows.Forms.CheckBox
    Friend WithEvents chk情报 As System.Windows.Forms.CheckBox
    Friend WithEvents chk偶遇 As System.Windows.Forms.CheckBox
    Friend WithEvents lbl根据地 As System.Windows.Forms.Label
    Friend WithEvents cbo根据地 As DK4MOD_Configurator.ComboBoxEx
    Friend WithEvents lbl根据地出海口 As System.Windows.Forms.Label
    Friend WithEvents coo根据地出海口 As DK4MOD_Configurator.Coordinater
    Friend WithEvents chk出海 As System.Windows.Forms.CheckBox
    Friend WithEvents coo坐标 As DK4MOD_Configurator.Coordinater
    Friend WithEvents lbl疲劳 As System.Windows.Forms.Label
    Friend WithEvents num疲劳 As DK4MOD_Configurator.NumericUpDownEx
    Friend WithEvents cbo命令 As DK4MOD_Configurator.ComboBoxEx
    Friend WithEvents cbo目的 As DK4MOD_Configurator.ComboBoxEx
    Friend WithEvents cbo货物 As DK4MOD_Configurator.ImageComboBox
    Friend WithEvents ip As DK4MOD_Configurator.ItemPicker
End Class
