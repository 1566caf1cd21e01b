Imports System.IO

''' <summary>mChar: the game's text and the bit and list helpers the record classes rest on.</summary>
Public Class t文字
    <Fact>
    Public Sub 汉字编码_按字截断并以NUL结尾_汉字读回()
        ' 9 characters are 18 bytes; a 15-byte cap keeps 7 whole characters and the NUL.
        Dim b() As Byte = 汉字编码("一二三四五六七八九", 15)
        Assert.Equal(15, b.Length)
        Assert.Equal(0, b(14))
        Assert.Equal({&H61, &H62, 0}, 汉字编码("ab"))
        Dim p As String = Path.GetTempFileName()
        File.WriteAllBytes(p, New Byte(31) {})
        Dim f As New cFile(p)
        f.WriteByteArray(4, b)
        Assert.Equal("一二三四五六七", 汉字(f, 4))
        Assert.Equal("", 汉字(f, 0))
        File.Delete(p)
    End Sub

    <Fact>
    Public Sub StrtoArray_十六进制()
        Assert.Equal({&H90, &H90, &H6A, &H0, &HCC}, StrtoArray("90 90 6a 00 CC"))
    End Sub

    <Fact>
    Public Sub GetInt_开头的整数_无则负一()
        Assert.Equal(12, GetInt("12-名"))
        Assert.Equal(-1, GetInt("N/A"))
        Assert.Equal(-1, GetInt(Nothing))
    End Sub

    <Fact>
    Public Sub Bit和BitSet_两种调用()
        Dim b As Byte = 5
        Assert.True(Bit(b, 0))
        Assert.False(b.Bit(1))
        Assert.Equal(7, b.BitSet(1, True))
        Assert.Equal(4, BitSet(b, 0, False))
        Assert.Equal(5, BitSet(b, 2, True))
    End Sub

    <Fact>
    Public Sub Bool_列表的勾叉()
        ' ListViewEx sorts check columns on "×".
        Assert.Equal("×", Bool(False, False, False))
        Assert.Equal("√", Bool(True, False, False))
    End Sub
End Class
