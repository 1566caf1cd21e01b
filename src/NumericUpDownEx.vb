' Turns NumericUpDown into a right-aligned, thousands-separated input. Assigned values are clamped
' to the range, and any new value is snapped down to a multiple of Divisor. Emptied text is
' refilled and parsed again, so that value then goes through the same snapping.
Imports System.ComponentModel

<ToolboxBitmap(GetType(NumericUpDown))> _
Friend Class NumericUpDownEx
    Inherits NumericUpDown

    Friend _divisor As Integer = 1

    Sub New()
        MyBase.New()
        Me.TextAlign = HorizontalAlignment.Right
        Me.ThousandsSeparator = True
        ' Every step waits 2 seconds, with increments running from 100 to 100,000,000.
        Me.Accelerations.Add(New NumericUpDownAcceleration(2, 100))
        Me.Accelerations.Add(New NumericUpDownAcceleration(2, 1000))
        Me.Accelerations.Add(New NumericUpDownAcceleration(2, 10000))
        Me.Accelerations.Add(New NumericUpDownAcceleration(2, 100000))
        Me.Accelerations.Add(New NumericUpDownAcceleration(2, 1000000))
        Me.Accelerations.Add(New NumericUpDownAcceleration(2, 10000000))
        Me.Accelerations.Add(New NumericUpDownAcceleration(2, 100000000))
    End Sub

    Protected Overrides Sub OnTextBoxTextChanged(ByVal source As Object, ByVal e As System.EventArgs)
        Call MyBase.OnTextBoxTextChanged(source, e)
        ' Setting Text re-enters this handler with non-empty text, and ValidateEditText then
        ' parses it into Value.
        If Text.Length = 0 Then
            If Minimum > 0 Then
                Text = Minimum
            Else
                Text = 0
            End If
        End If
        ValidateEditText()
    End Sub

    <DefaultValue(1)>  _
    Public Property Divisor() As Integer
        Get
            Return _divisor
        End Get
        Set(ByVal value As Integer)
            _divisor = value
        End Set
    End Property

    <DefaultValue(0.0F)>  _
    Public Overloads Property Value() As Decimal
        Get
            Return MyBase.Value
        End Get
        Set(ByVal value As Decimal)
            ' Clamps instead of handing out-of-range values to the base setter: Maximum 100 and
            ' value 150 store 100.
            Select Case value
                Case Is > Maximum
                    MyBase.Value = Maximum
                Case Is < Minimum
                    MyBase.Value = Minimum
                Case Else
                    MyBase.Value = value
            End Select
        End Set
    End Property

    Protected Overrides Sub OnValueChanged(ByVal e As EventArgs)
        MyBase.OnValueChanged(e)
        ' Integer division truncates, so 1234 with Divisor 100 becomes 1200 and -1234 becomes
        ' -1200. The assignment raises ValueChanged again, which stops because the remainder is
        ' then 0.
        If Value Mod _divisor <> 0 Then
            Value = CLng(Value \ _divisor) * _divisor
        End If
    End Sub

End Class
