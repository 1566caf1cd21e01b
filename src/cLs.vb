''' <summary>
''' Reads an in-memory container made of 16 header bytes, a 256-byte table at offset 16 copied into
''' dic, and, from offset 272, a directory of 12-byte entries. srclen, dstlen and offset read the
''' three big-endian 32-bit fields of each entry. item copies an entry's stored bytes out of b and,
''' when the stored size is smaller than dstlen, expands them with the nested cLSdecoding. decoding
''' is a separate string-based decoder for a similar code scheme. Without a path, the built-in head
''' array is used as the contents.
''' </summary>
Class cLs
    Private path As String
    Private b() As Byte
    Private dic(0 To 255) As Byte
    Friend itemcount As Integer
    ''' <summary>
    ''' Contents used when no path is given: 16 header bytes then the 256-byte table, 272 bytes in
    ''' all. That is under the 284 needed to read a directory entry, so itemcount is 0.
    ''' </summary>
    Private head() As Byte = {&H4C, &H73, &H31, &H32, &H20, &H20, &H20, &H20, _
                        &H20, &H20, &H20, &H20, &H20, &H20, &H20, &H20, _
                        &H0, &HA1, &HFF, &HA4, &H40, &HA6, &H41, &HA7, _
                        &HA5, &HAA, &H43, &HBA, &HA8, &HB3, &HAC, &H4B, _
                        &HB0, &H49, &HAD, &H48, &HAB, &H4F, &H46, &HBB, _
                        &HA3, &HDA, &HB6, &HB9, &HA9, &HB7, &HB4, &HB5, _
                        &HAE, &HD3, &HAF, &H6F, &HB1, &H6E, &HB8, &H1, _
                        &H61, &HF2, &HDC, &HB2, &HBE, &HCC, &HBC, &HFE, _
                        &HC1, &H4E, &H53, &HC2, &H44, &H4, &H4C, &HEC, _
                        &HE2, &HC3, &HBF, &H51, &H5D, &HBD, &H8, &H80, _
                        &H62, &HFC, &HA2, &HA0, &H4D, &H69, &HC5, &H77, _
                        &H75, &H68, &H2, &HC0, &HC4, &H63, &H3, &H60, _
                        &HCB, &HE8, &HE6, &HFD, &HC6, &H70, &HDD, &H57, _
                        &HFA, &H7C, &H6A, &HE0, &H64, &HDB, &HE4, &HD5, _
                        &H55, &H5F, &HEF, &HD1, &HC7, &H73, &HD6, &H7D, _
                        &H47, &HD4, &HD2, &HF8, &HF4, &H5, &H7E, &H6C, _
                        &H58, &HE7, &H30, &H72, &HEE, &H6B, &H9, &HD9, _
                        &H52, &HEA, &HC9, &HCE, &HF1, &HDE, &HF6, &HD0, _
                        &H7, &HF3, &HCF, &HA, &H50, &HED, &H71, &H7A, _
                        &HC8, &H79, &H7B, &HDF, &H42, &H76, &H65, &HB, _
                        &HD8, &HEB, &H59, &H4A, &HF7, &H5E, &HF9, &HE1, _
                        &HCD, &H5C, &H56, &HD7, &HFB, &H67, &HE5, &H10, _
                        &H20, &H5B, &H54, &HE9, &HF0, &H5A, &HC, &H45, _
                        &HCA, &H78, &H74, &HE3, &H21, &HF5, &H16, &H32, _
                        &H13, &H66, &H1E, &H18, &H14, &H2A, &H12, &HE, _
                        &H2C, &H1D, &H81, &H1A, &H17, &H6D, &H2E, &H19, _
                        &H1C, &HF, &H6, &HD, &H22, &H2B, &H26, &H11, _
                        &H2D, &H94, &H82, &H3C, &H15, &H3E, &H84, &H28, _
                        &H29, &H34, &H3F, &H93, &H36, &H35, &H91, &H3A, _
                        &H86, &H3B, &H92, &H9B, &H88, &H38, &H96, &H24, _
                        &H97, &H8D, &H8C, &H87, &H1B, &H3D, &H23, &H85, _
                        &H9C, &H2F, &H9E, &H83, &H25, &H99, &H95, &H98, _
                        &H8A, &H8E, &H33, &H89, &H90, &H31, &H27, &H9A, _
                        &H37, &H7F, &H1F, &H8B, &H9D, &H39, &H9F, &H8F}
    Sub New(Optional ByVal path As String = "")
        Me.path = path
        If path = "" Then
            b = head.Clone
        Else
            b = IO.File.ReadAllBytes(path)
        End If
        ' b must hold at least 272 bytes or Array.Copy throws.
        Array.Copy(b, 16, dic, 0, 256)
        If b.Length >= 284 Then
            Dim c(0 To 3) As Byte
            Array.Copy(b, 280, c, 0, 4)
            ' Big-endian: bytes 00 00 01 28 give 296.
            Dim rst As Integer = (CInt(c(0)) << 24) + (CInt(c(1)) << 16) + (CInt(c(2)) << 8) + c(3)
            ' This is entry 0's offset, where data begins. Example: offset 296 gives (296-276)\12
            ' = 1 entry. The length bound keeps every counted entry inside b, Max stops a negative
            ' count, and Long arithmetic keeps the subtraction from overflowing.
            itemcount = CInt(Math.Max(0L, Math.Min((CLng(rst) - 276) \ 12, CLng((b.Length - 272) \ 12))))
        Else
            itemcount = 0
        End If
    End Sub

    ''' <summary>
    ''' Field 1 of entry i, at 272 + 12*i. Like dstlen and offset, it returns -1 for an index
    ''' outside 0..itemcount-1.
    ''' </summary>
    Function srclen(ByVal i As Integer) As Integer '压缩长度
        If i >= 0 AndAlso i <= itemcount - 1 Then
            Dim c(0 To 3) As Byte
            Array.Copy(b, 272 + 12 * i, c, 0, 4)
            Dim rst As Integer = (CInt(c(0)) << 24) + (CInt(c(1)) << 16) + (CInt(c(2)) << 8) + c(3)
            Return rst
        Else
            Return -1
        End If
    End Function

    Function dstlen(ByVal i As Integer) As Integer '解压缩长度
        If i >= 0 AndAlso i <= itemcount - 1 Then
            Dim c(0 To 3) As Byte
            Array.Copy(b, 276 + 12 * i, c, 0, 4)
            Dim rst As Integer = (CInt(c(0)) << 24) + (CInt(c(1)) << 16) + (CInt(c(2)) << 8) + c(3)
            Return rst
        Else
            Return -1
        End If
    End Function

    ''' <summary>
    ''' An absolute position in b.
    ''' </summary>
    Function offset(ByVal i As Integer) As Integer '地址
        If i >= 0 AndAlso i <= itemcount - 1 Then
            Dim c(0 To 3) As Byte
            Array.Copy(b, 280 + 12 * i, c, 0, 4)
            Dim rst As Integer = (CInt(c(0)) << 24) + (CInt(c(1)) << 16) + (CInt(c(2)) << 8) + c(3)
            Return rst
        Else
            Return -1
        End If
    End Function

    Function item(ByVal i As Integer, Optional ByVal decode As Boolean = True) As Byte()
        If i >= 0 AndAlso i <= itemcount - 1 Then
            Dim srcsize As Integer = srclen(i)
            Dim srcpos As Integer = offset(i)
            ' Rejects negative sizes or positions and any range running past the end of b.
            ' Subtracting from b.Length keeps the check itself from overflowing. A size of 0
            ' yields an empty array.
            If srcsize < 0 OrElse srcpos < 0 OrElse srcpos > b.Length - srcsize Then Return Nothing
            Dim data(0 To srcsize - 1) As Byte
            Array.Copy(b, srcpos, data, 0, srcsize)
            ' Entries stored no smaller than dstlen, and any entry read with decode False, come
            ' back as the stored bytes.
            If decode AndAlso srclen(i) < dstlen(i) Then
                Dim c As New cLSdecoding(data, dic, dstlen(i))
                Return c.decoding
            Else
                Return data
            End If
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Bits are kept as a string of '0' and '1' characters, each byte appended MSB first. A code is
    ''' a prefix of 1s ended by a 0 (i bits, read as binary len1) plus i more bits (len2), and the
    ''' two are summed. For example, prefix 110 and suffix 101 give 6 + 5 = 11. Running out of input
    ''' at any read ends decoding with whatever has been written so far.
    ''' </summary>
    Function decoding(ByVal src As Byte()) As Byte()
        Dim decode As Integer
        Dim s As New IO.MemoryStream(src)
        Dim str As String
        Dim rst As New IO.MemoryStream
        decode = 0 : str = ""
        Do
            Do Until str.Contains("0")
                decode = s.ReadByte
                If decode = -1 Then Exit Do
                str += Convert.ToString(decode, 2).PadLeft(8, "0"c)
            Loop
            If decode = -1 Then Exit Do
            Dim i As Integer = str.IndexOf("0") + 1
            Dim len1 As Integer = Convert.ToInt32(Left(str, i), 2)
            str = str.Substring(i)
            Do Until str.Length >= i
                decode = s.ReadByte
                If decode = -1 Then Exit Do
                str += Convert.ToString(decode, 2).PadLeft(8, "0"c)
            Loop
            If decode = -1 Then Exit Do
            Dim len2 As Integer = Convert.ToInt32(Left(str, i), 2)
            str = str.Substring(i)
            Dim index As Integer = len1 + len2
            ' Below 256 is a dic byte, 256 ends decoding, and above 256 is a back-reference
            ' distance whose length comes from the next code.
            Select Case index
                Case 0 To 255
                    rst.WriteByte(dic(index))
                Case 256
                    '结束标志
                    Exit Do
                Case Is > &H100
                    Dim len As Integer = index - &H100
                    ' A distance beyond the output so far ends decoding. Reading the last len
                    ' bytes into alen also moves Position back to the end.
                    If len > rst.Position Then Exit Do
                    rst.Position = rst.Position - len
                    Dim alen(0 To len - 1) As Byte
                    rst.Read(alen, 0, len)
                    Do Until str.Contains("0")
                        decode = s.ReadByte
                        If decode = -1 Then Exit Do
                        str += Convert.ToString(decode, 2).PadLeft(8, "0"c)
                    Loop
                    If decode = -1 Then Exit Do
                    i = str.IndexOf("0") + 1
                    len1 = Convert.ToInt32(Left(str, i), 2)
                    str = str.Substring(i)
                    Do Until str.Length >= i
                        decode = s.ReadByte
                        If decode = -1 Then Exit Do
                        str += Convert.ToString(decode, 2).PadLeft(8, "0"c)
                    Loop
                    If decode = -1 Then Exit Do
                    len2 = Convert.ToInt32(Left(str, i), 2)
                    str = str.Substring(i)
                    index = len1 + len2
                    ' Writes index + 3 bytes cycling through alen. For example, distance 2 over AB
                    ' with length code 3 writes ABABAB.
                    For j As Integer = 0 To index + 2
                        rst.WriteByte(alen(j Mod len))
                    Next
            End Select
        Loop
        decoding = rst.ToArray
    End Function

    ''' <summary>
    ''' Expands into a fixed buffer of l bytes using the same codes but reading bits directly.
    ''' Unlike decoding, 256 is not an end marker, and the loop stops on the output count.
    ''' </summary>
    Class cLSdecoding

        Private r As IO.BinaryReader
        Private dic As Byte()
        Private l As Integer
        Sub New(ByVal b As Byte(), ByVal dic() As Byte, ByVal l As Integer)
            r = New IO.BinaryReader(New IO.MemoryStream(b))
            Me.dic = dic
            Me.l = l
        End Sub

        Function decoding() As Byte()
            ' Reset so that the first getbit call loads a fresh byte.
            bit = 0
            Dim data(0 To l - 1) As Byte
            Dim n As Integer = 0
            Dim i As Integer = 0, j As Integer = 0
            Do
                i = getcode()
                If i < 256 Then
                    data(n) = dic(i)
                    n += 1
                    l -= 1
                Else
                    ' The code minus 256 is the distance, and the next code plus 3 is the length.
                    ' Copying byte by byte lets a short distance repeat recent output.
                    i -= 256
                    j = getcode()
                    j += 3
                    For k As Integer = 1 To j
                        ' Max keeps a too-large distance at index 0, and the return stops the copy
                        ' once data is full.
                        data(n) = data(Math.Max(n - i, 0))
                        n += 1
                        If n > UBound(data) Then Return data
                    Next
                    l -= j
                End If
            Loop While l > 0
            Return data
        End Function

        ''' <summary>
        ''' A code is a run of bits ending in 0 (n bits, read as binary) plus n more bits. Example:
        ''' 1,1,0 then 1,0,1 gives 6 + 5 = 11, while a 0 followed by one bit gives 0 or 1.
        ''' </summary>
        Function getcode() As Integer
            Dim i As Integer = 0, j As Integer = 0, n As Integer = 0
            Do
                j = getbit(1)
                i *= 2
                i += j
                n += 1
            Loop While j <> 0
            j = getbit(n)
            i += j
            getcode = i
        End Function

        ''' <summary>
        ''' Reader state kept across calls: bt holds the current byte shifted left so its top bit is
        ''' the next one, and bit counts the bits left in it.
        ''' </summary>
        Private bit As Integer, bt As Integer
        ''' <summary>
        ''' Returns the next l bits MSB first. ReadByte throws EndOfStreamException past the end of
        ''' the data.
        ''' </summary>
        Function getbit(ByVal l As Integer) As Integer
            Dim i As Integer
            Do
                If bit = 0 Then
                    bt = r.ReadByte : bit = 8
                End If
                bit -= 1
                i += i
                If bt > &H7F Then
                    i += 1 : bt -= &H80
                End If
                bt *= 2
                l -= 1
            Loop Until l = 0
            getbit = i
        End Function
    End Class
End Class
