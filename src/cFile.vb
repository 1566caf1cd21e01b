Imports System.IO
''' <summary>
''' One loaded game file (exe, World, Role, Town, Npc, Discovery) held as bytes. Every read and
''' write is little-endian at a byte offset; nothing reaches the disk until Save.
''' </summary>
Class cFile
    Friend ReadOnly 路径 As String
    Private b() As Byte

    Sub New(ByVal path As String)
        路径 = path
        b = File.ReadAllBytes(path)
    End Sub

    Function ReadByte(ByVal offset As Integer) As Byte
        Return b(offset)
    End Function

    Function ReadUShort(ByVal offset As Integer) As UShort
        Return BitConverter.ToUInt16(b, offset)
    End Function

    Function ReadInt(ByVal offset As Integer) As Integer
        Return BitConverter.ToInt32(b, offset)
    End Function

    Sub WriteByte(ByVal offset As Integer, ByVal value As Byte)
        b(offset) = value
    End Sub

    Sub WriteUShort(ByVal offset As Integer, ByVal value As UShort)
        WriteByteArray(offset, BitConverter.GetBytes(value))
    End Sub

    Sub WriteInt(ByVal offset As Integer, ByVal value As Integer)
        WriteByteArray(offset, BitConverter.GetBytes(value))
    End Sub

    Sub WriteByteArray(ByVal offset As Integer, ByVal value() As Byte)
        Array.Copy(value, 0, b, offset, value.Length)
    End Sub

    Sub Save()
        File.WriteAllBytes(路径, b)
    End Sub
End Class
