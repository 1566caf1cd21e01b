Imports System.Text
''' <summary>
''' Text and bit helpers shared by the record classes. The game's text is code page 936 (GBK).
''' </summary>
Friend Module mChar
    Friend ReadOnly GBK As Encoding = Encoding.GetEncoding(936)

    ''' <summary>
    ''' The NUL-terminated text at offset.
    ''' </summary>
    Public Function 汉字(ByVal f As cFile, ByVal offset As Integer) As String
        Dim n As Integer = 0
        Do While f.ReadByte(offset + n) <> 0
            n += 1
        Loop
        Dim b(n - 1) As Byte
        For i As Integer = 0 To n - 1
            b(i) = f.ReadByte(offset + i)
        Next
        Return GBK.GetString(b)
    End Function

    ''' <summary>
    ''' s in code page 936 with a closing NUL. n > 0 caps the text at n bytes, dropping whole
    ''' characters only, so "海员名字" with n = 5 keeps "海员" (4 bytes) and the NUL.
    ''' </summary>
    Public Function 汉字编码(ByVal s As String, Optional ByVal n As Integer = 0) As Byte()
        Dim b() As Byte = GBK.GetBytes(s)
        If n > 0 Then
            Dim k As Integer = s.Length
            Do While b.Length > n
                k -= 1
                b = GBK.GetBytes(s.Substring(0, k))
            Loop
        End If
        ReDim Preserve b(b.Length)
        Return b
    End Function

    ''' <summary>
    ''' Bytes from space-separated hex, e.g. "90 90 6a" gives &amp;H90, &amp;H90, &amp;H6A.
    ''' </summary>
    Public Function StrtoArray(ByVal s As String) As Byte()
        Dim parts() As String = s.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        Dim b(parts.Length - 1) As Byte
        For i As Integer = 0 To parts.Length - 1
            b(i) = Convert.ToByte(parts(i), 16)
        Next
        Return b
    End Function

    <System.Runtime.CompilerServices.Extension()>
    Public Function Bit(ByVal b As Byte, ByVal n As Integer) As Boolean
        Return (b >> n And 1) = 1
    End Function

    <System.Runtime.CompilerServices.Extension()>
    Public Function BitSet(ByVal b As Byte, ByVal n As Integer, ByVal value As Boolean) As Byte
        If value Then
            Return b Or CByte(1 << n)
        Else
            Return b And Not CByte(1 << n)
        End If
    End Function

    ''' <summary>
    ''' The list's check mark text: "×" for False, "√" for True. 反转 shows the opposite value and
    ''' 空白 shows False as "".
    ''' </summary>
    Public Function Bool(ByVal value As Boolean, ByVal 反转 As Boolean, ByVal 空白 As Boolean) As String
        If value Xor 反转 Then Return "√"
        Return If(空白, "", "×")
    End Function

    ''' <summary>
    ''' The leading whole number of x's text: "12-名" gives 12, "N/A" gives -1.
    ''' </summary>
    Public Function GetInt(ByVal x As Object) As Integer
        Dim s As String = If(x Is Nothing, "", x.ToString())
        Dim n As Integer = 0
        Do While n < s.Length AndAlso Char.IsDigit(s(n))
            n += 1
        Loop
        If n = 0 Then Return -1
        Return CInt(s.Substring(0, n))
    End Function
End Module
