''' <summary>
''' Mono lays out a number box's text box under its spin buttons, which hides the right-aligned
''' value that NumericUpDownEx shows. Putting the text box in front makes the docking leave the
''' buttons their own room.
''' </summary>
Partial Friend Class NumericUpDownEx
    Protected Overrides Sub OnCreateControl()
        MyBase.OnCreateControl()
        For Each c As Control In Controls
            If TypeOf c Is TextBox Then c.BringToFront()
        Next
    End Sub

    ' Mono's spin buttons change the value without focusing the box, and the pages write only
    ' focused edits: an arrow press focuses the box first, as a click on it does under Windows.
    Public Overrides Sub UpButton()
        Focus()
        MyBase.UpButton()
    End Sub

    Public Overrides Sub DownButton()
        Focus()
        MyBase.DownButton()
    End Sub
End Class
