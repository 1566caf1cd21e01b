' Reads a whole indexed container file into memory once, then serves entries by index. Bytes 4 to
' 7 hold the entry count, and 32-bit offsets start at byte 8. Entry i runs from offset i to offset
' i+1.
Imports System.IO
Class cILNK
    Private path As String
    Private b() As Byte
    Friend itemcount As Integer
    Public Sub New(path As String)
        Me.path = path
        b = File.ReadAllBytes(path)
        itemcount = BitConverter.ToInt32(b, 4)
    End Sub
    Public Function offset(ByVal i As Integer) As Integer
        Select Case i
            Case 0 To itemcount - 1
                offset = BitConverter.ToInt32(b, 8 + i * 4)
            Case Else
                offset = -1
        End Select
    End Function
    Public Function length(ByVal i As Integer) As Integer
        Select Case i
            Case 0 To itemcount - 1
                ' The last entry reads the offset slot after the table, so the table must hold
                ' count+1 offsets. For example, offsets 100 and 160 give a length of 60.
                length = BitConverter.ToInt32(b, 8 + (i + 1) * 4) - offset(i)
            Case Else
                length = -1
        End Select
    End Function
    Public Function item(ByVal i As Integer) As Byte()
        Select Case i
            Case 0 To itemcount - 1
                ' An index outside 0 to itemcount-1 returns Nothing, matching the -1 from offset
                ' and length.
                item = New Byte(length(i) - 1) {}
                Array.Copy(b, offset(i), item, 0, length(i))
            Case Else
                item = Nothing
        End Select
    End Function
End Class
