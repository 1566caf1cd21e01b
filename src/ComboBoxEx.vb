''' <summary>
''' Drop-down-list combo box whose Value maps an integer to a selection. With NA off, Value is the
''' selected index. With NA on, reading returns GetInt of the selected item, and writing selects the
''' first item whose text starts with the number and a dash, else one starting with "N/A". An empty
''' list or no selection reads as -1 in both modes.
''' </summary>
<System.Drawing.ToolboxBitmap(GetType(ComboBox))> _
Public Class ComboBoxEx
    Inherits ComboBox
    <System.ComponentModel.DefaultValue(False)> _
    Property NA() As Boolean '设置支不支持N/A
    Get
        Return _na
    End Get
    Set(ByVal value As Boolean)
        _na = value
    End Set
    End Property

    Property Value() As Integer
        Get
            If Me.Items.Count > 0 AndAlso Me.SelectedIndex > -1 Then
                If _na Then
                    Return GetInt(Me.SelectedItem)
                Else
                    Return Me.SelectedIndex
                End If
            Else
                Return -1
            End If
        End Get
        Set(ByVal value As Integer)
            If Me.Items.Count > 0 Then
                If _na Then
                    ' Example: 3 selects the first item starting with "3-". Both -1 and an
                    ' unlisted number select "N/A", or clear the selection if FindString finds no
                    ' such item.
                    If value > -1 AndAlso Me.FindString(value & "-") > -1 Then
                        Me.SelectedIndex = Me.FindString(value & "-")
                    Else
                        Me.SelectedIndex = Me.FindString("N/A")
                    End If
                Else
                    If value >= 0 AndAlso value <= Me.Items.Count - 1 Then
                        Me.SelectedIndex = value
                    Else
                        Me.SelectedIndex = -1
                    End If
                End If
            Else
                Me.SelectedIndex = -1
            End If
        End Set
    End Property

    Private _na As Boolean

    Sub New()
        MyBase.New()
        Me.DropDownStyle = ComboBoxStyle.DropDownList
    End Sub
End Class
