<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLvw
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
        Me.split = New System.Windows.Forms.SplitContainer()
        Me.lvw = New DK4MOD_Configurator.ListViewEx()
        Me.tab = New DK4MOD_Configurator.TabControlEx()
        Me.split.Panel1.SuspendLayout()
        Me.split.SuspendLayout()
        Me.SuspendLayout()
        '
        'split
        '
        Me.split.Dock = System.Windows.Forms.DockStyle.Fill
        Me.split.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.split.Location = New System.Drawing.Point(0, 0)
        Me.split.Name = "split"
        Me.split.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'split.Panel1
        '
        Me.split.Panel1.Controls.Add(Me.lvw)
        Me.split.Panel1.Controls.Add(Me.tab)
        Me.split.Size = New System.Drawing.Size(800, 575)
        Me.split.SplitterDistance = 371
        Me.split.TabIndex = 0
        '
        'lvw
        '
        Me.lvw.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvw.FullRowSelect = True
        Me.lvw.GridLines = True
        Me.lvw.HideSelection = False
        Me.lvw.Location = New System.Drawing.Point(52, 0)
        Me.lvw.Name = "lvw"
        Me.lvw.Size = New System.Drawing.Size(748, 371)
        Me.lvw.TabIndex = 1
        Me.lvw.UseCompatibleStateImageBehavior = False
        Me.lvw.View = System.Windows.Forms.View.Details
        '
        'tab
        '
        Me.tab.Dock = System.Windows.Forms.DockStyle.Left
        Me.tab.ItemSize = New System.Drawing.Size(24, 48)
        Me.tab.Location = New System.Drawing.Point(0, 0)
        Me.tab.Multiline = True
        Me.tab.Name = "tab"
        Me.tab.SelectedIndex = 0
        Me.tab.Size = New System.Drawing.Size(52, 371)
        Me.tab.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tab.TabIndex = 0
        '
        'frmLvw
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 575)
        Me.ControlBox = False
        Me.Controls.Add(Me.split)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmLvw"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.split.Panel1.ResumeLayout(False)
        Me.split.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents split As System.Windows.Forms.SplitContainer
    Friend WithEvents lvw As DK4MOD_Configurator.ListViewEx
    Friend WithEvents tab As DK4MOD_Configurator.TabControlEx

End Class
