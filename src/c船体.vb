''' <summary>
''' Plain record of two Integer fields, 容量 and 大概容量, with no methods.
''' </summary>
Friend Structure c船体
    Public 容量 As Integer
    Public 大概容量 As Integer
End Structure
