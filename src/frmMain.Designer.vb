<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tool = New System.Windows.Forms.ToolStrip()
        Me.btn打开 = New System.Windows.Forms.ToolStripButton()
        Me.btnWorld = New System.Windows.Forms.ToolStripDropDownButton()
        Me.sep0 = New System.Windows.Forms.ToolStripSeparator()
        Me.btn海员 = New System.Windows.Forms.ToolStripButton()
        Me.btn舰队 = New System.Windows.Forms.ToolStripButton()
        Me.btn宝物 = New System.Windows.Forms.ToolStripButton()
        Me.btn港口 = New System.Windows.Forms.ToolStripButton()
        Me.btn势力 = New System.Windows.Forms.ToolStripButton()
        Me.btn扩展 = New System.Windows.Forms.ToolStripButton()
        Me.btn航线图 = New System.Windows.Forms.ToolStripButton()
        Me.sep1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btn保存 = New System.Windows.Forms.ToolStripButton()
        Me.pnl = New System.Windows.Forms.Panel()
        Me.dlg = New System.Windows.Forms.OpenFileDialog()
        Me.tool.SuspendLayout()
        Me.SuspendLayout()
        '
        'tool
        '
        Me.tool.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tool.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btn打开, Me.btnWorld, Me.sep0, Me.btn海员, Me.btn舰队, Me.btn宝物, Me.btn港口, Me.btn势力, Me.btn扩展, Me.btn航线图, Me.sep1, Me.btn保存})
        Me.tool.Location = New System.Drawing.Point(0, 0)
        Me.tool.Name = "tool"
        Me.tool.Size = New System.Drawing.Size(800, 25)
        Me.tool.TabIndex = 0
        '
        'btn打开
        '
        Me.btn打开.Name = "btn打开"
        Me.btn打开.Text = "打开"
        '
        'btnWorld
        '
        Me.btnWorld.Enabled = False
        Me.btnWorld.Name = "btnWorld"
        Me.btnWorld.Text = "World"
        '
        'sep0
        '
        Me.sep0.Name = "sep0"
        '
        'btn海员
        '
        Me.btn海员.Enabled = False
        Me.btn海员.Name = "btn海员"
        Me.btn海员.Text = "海员"
        '
        'btn舰队
        '
        Me.btn舰队.Enabled = False
        Me.btn舰队.Name = "btn舰队"
        Me.btn舰队.Text = "舰队"
        '
        'btn宝物
        '
        Me.btn宝物.Enabled = False
        Me.btn宝物.Name = "btn宝物"
        Me.btn宝物.Text = "宝物"
        '
        'btn港口
        '
        Me.btn港口.Enabled = False
        Me.btn港口.Name = "btn港口"
        Me.btn港口.Text = "港口"
        '
        'btn势力
        '
        Me.btn势力.Enabled = False
        Me.btn势力.Name = "btn势力"
        Me.btn势力.Text = "势力"
        '
        'btn扩展
        '
        Me.btn扩展.Enabled = False
        Me.btn扩展.Name = "btn扩展"
        Me.btn扩展.Text = "扩展"
        '
        'btn航线图
        '
        Me.btn航线图.Enabled = False
        Me.btn航线图.Name = "btn航线图"
        Me.btn航线图.Text = "航线图"
        '
        'sep1
        '
        Me.sep1.Name = "sep1"
        '
        'btn保存
        '
        Me.btn保存.Enabled = False
        Me.btn保存.Name = "btn保存"
        Me.btn保存.Text = "保存"
        '
        'pnl
        '
        Me.pnl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnl.Location = New System.Drawing.Point(0, 25)
        Me.pnl.Name = "pnl"
        Me.pnl.Size = New System.Drawing.Size(800, 575)
        Me.pnl.TabIndex = 1
        '
        'dlg
        '
        Me.dlg.Filter = "大航海时代4|*.exe"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.pnl)
        Me.Controls.Add(Me.tool)
        Me.Name = "frmMain"
        Me.Text = "DK4MOD Configurator"
        Me.tool.ResumeLayout(False)
        Me.tool.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tool As System.Windows.Forms.ToolStrip
    Friend WithEvents btn打开 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnWorld As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents sep0 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btn海员 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn舰队 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn宝物 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn港口 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn势力 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn扩展 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btn航线图 As System.Windows.Forms.ToolStripButton
    Friend WithEvents sep1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btn保存 As System.Windows.Forms.ToolStripButton
    Friend WithEvents pnl As System.Windows.Forms.Panel
    Friend WithEvents dlg As System.Windows.Forms.OpenFileDialog

End Class
