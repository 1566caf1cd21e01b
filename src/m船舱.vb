''' <summary>
''' Relates cabins to duties by reading exe at fixed offsets. 船舱to职务 finds an offset for the cabin;
''' when the byte there is 184, it returns the integer that follows as the duty, otherwise 0. 职务to船舱
''' inverts this by scanning cabins 0 to 20, and 可进驻 applies the same 184 test to an offset chosen
''' per cabin.
''' </summary>
Friend Module m船舱
    Friend i船舱(23) As c船舱
    Friend i职务名(15) As c职务名
    Public Function 可进驻(ByVal i As Integer) As Boolean
        ' The cabin index is shifted down by 9, so cabins 9 to 24 read a per-cabin byte (cabin 12
        ' reads 92471), while every other index shares one location.
        Dim adr As Integer = i - 9
        Dim ptr As Integer
        Select Case adr
            Case 0 To 15
                ptr = exe.ReadInt(exe.ReadByte(adr + 92468) * 4 + 92452) - 4196864
            Case Else
                ptr = 92428 + exe.ReadByte(92427)
        End Select
        If exe.ReadByte(ptr) = 184 Then
            Return True
        Else
            Return False
        End If
    End Function
    Public Function 船舱to职务(ByVal i As Integer) As Integer
        Dim ptr As Integer
        Select Case i
            Case 0 To 20
                ' Each of cabins 0 to 21 has a 4-byte entry, and 4196864 is subtracted from the
                ' stored integer before it is used as an offset. Any other index shares one
                ' fallback offset.
                ptr = exe.ReadInt(i * 4 + 90852) - 4196864
            Case Else
                ptr = 90745 + exe.ReadByte(90744)
        End Select
        If exe.ReadByte(ptr) = 184 Then
            Return exe.ReadInt(ptr + 1)
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' The first cabin whose duty matches wins. UBound(i船舱) + 1, which is 24, means not found. Duty
    ''' 0 also matches any cabin whose lookup failed the 184 test.
    ''' </summary>
    Public Function 职务to船舱(ByVal i As Integer) As Integer
        Select Case i
            Case 0 To UBound(i职务名)
                Dim flag As Boolean = False
                Dim idx As Integer = 0
                For j As Integer = 0 To 20
                    If 船舱to职务(j) = i Then
                        flag = True
                        idx = j
                        Exit For
                    End If
                Next
                If flag Then
                    Return idx
                Else
                    Return UBound(i船舱) + 1
                End If
            Case Else
                Return UBound(i船舱) + 1
        End Select
    End Function
    Public Function 职务(ByVal i As Integer) As String
        If i >= 0 AndAlso i <= UBound(i职务名) Then
            Return i职务名(i).名称
        Else
            Return ""
        End If
    End Function
End Module
