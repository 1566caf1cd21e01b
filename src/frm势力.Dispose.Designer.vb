<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm势力
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents pic势力16 As PictureBoxEx
    Friend WithEvents lbl关系 As System.Windows.Forms.Label
    Friend WithEvents cbo关系0 As ComboBoxEx
    Friend WithEvents cbo关系1 As ComboBoxEx
    Friend WithEvents cbo关系3 As ComboBoxEx
    Friend WithEvents cbo关系2 As ComboBoxEx
    Friend WithEvents cbo关系24 As ComboBoxEx
    Friend WithEvents cbo关系23 As ComboBoxEx
    Friend WithEvents cbo关系22 As ComboBoxEx
    Friend WithEvents cbo关系21 As ComboBoxEx
    Friend WithEvents cbo关系20 As ComboBoxEx
    Friend WithEvents cbo关系19 As ComboBoxEx
    Friend WithEvents cbo关系18 As ComboBoxEx
    Friend WithEvents cbo关系17 As ComboBoxEx
    Friend WithEvents cbo关系16 As ComboBoxEx
    Friend WithEvents cbo关系15 As ComboBoxEx
    Friend WithEvents cbo关系14 As ComboBoxEx
    Friend WithEvents cbo关系13 As ComboBoxEx
    Friend WithEvents cbo关系12 As ComboBoxEx
    Friend WithEvents cbo关系11 As ComboBoxEx
    Friend WithEvents cbo关系10 As ComboBoxEx
    Friend WithEvents cbo关系9 As ComboBoxEx
    Friend WithEvents cbo关系8 As ComboBoxEx
    Friend WithEvents cbo关系7 As ComboBoxEx
    Friend WithEvents cbo关系6 As ComboBoxEx
    Friend WithEvents cbo关系5 As ComboBoxEx
    Friend WithEvents cbo关系4 As ComboBoxEx
    Friend WithEvents num友好3 As NumericUpDownEx
    Friend WithEvents num友好2 As NumericUpDownEx
    Friend WithEvents num友好1 As NumericUpDownEx
    Friend WithEvents num友好0 As NumericUpDownEx
    Friend WithEvents lbl友好 As System.Windows.Forms.Label
    Friend WithEvents num友好10 As NumericUpDownEx
    Friend WithEvents num友好9 As NumericUpDownEx
    Friend WithEvents num友好8 As NumericUpDownEx
    Friend WithEvents num友好7 As NumericUpDownEx
    Friend WithEvents num友好6 As NumericUpDownEx
    Friend WithEvents num友好5 As NumericUpDownEx
    Friend WithEvents num友好4 As NumericUpDownEx
    Friend WithEvents num友好24 As NumericUpDownEx
    Friend WithEvents num友好23 As NumericUpDownEx
    Friend WithEvents num友好22 As NumericUpDownEx
    Friend WithEvents num友好21 As NumericUpDownEx
    Friend WithEvents num友好20 As NumericUpDownEx
    Friend WithEvents num友好19 As NumericUpDownEx
    Friend WithEvents num友好18 As NumericUpDownEx
    Friend WithEvents num友好17 As NumericUpDownEx
    Friend WithEvents num友好16 As NumericUpDownEx
    Friend WithEvents num友好15 As NumericUpDownEx
    Friend WithEvents num友好14 As NumericUpDownEx
    Friend WithEvents num友好13 As NumericUpDownEx
    Friend WithEvents num友好12 As NumericUpDownEx
    Friend WithEvents num友好11 As NumericUpDownEx
    Dim tip As ToolTip

    Friend ControlInitialized As Boolean
    Friend ImagesInitialized As Boolean

End Class
