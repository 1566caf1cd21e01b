<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Coordinater
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txt = New System.Windows.Forms.TextBox()
        Me.lbl = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txt
        '
        Me.txt.Location = New System.Drawing.Point(0, 0)
        Me.txt.MaxLength = 12
        Me.txt.Name = "txt"
        Me.txt.Size = New System.Drawing.Size(72, 21)
        Me.txt.TabIndex = 0
        Me.txt.Text = "0,0"
        '
        'lbl
        '
        Me.lbl.AutoSize = True
        Me.lbl.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl.Location = New System.Drawing.Point(72, 4)
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(35, 12)
        Me.lbl.TabIndex = 1
        Me.lbl.Text = "(???)"
        '
        'Coordinater
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lbl)
        Me.Controls.Add(Me.txt)
        Me.Name = "Coordinater"
        Me.Size = New System.Drawing.Size(172, 21)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txt As System.Windows.Forms.TextBox
    Friend WithEvents lbl As System.Windows.Forms.Label

End Class
