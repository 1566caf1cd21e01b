''' <summary>
''' Reads and patches fixed offsets of the game executable through the shared exe object, with one
''' property per setting. Numeric limits are read from their first offset, while the setter writes
''' the same value to every offset that holds a copy, so the copies stay equal. Switches test a
''' single byte in the getter. In the setter they write one of two byte sequences of equal length at
''' the same offsets, the second putting back what the first replaced. Several values lie inside a
''' patched block, so they can be read or written only while the matching switch is on.
''' </summary>
Class c扩展
	''' <summary>
	''' Read-only flags compare one byte against the value a patch leaves there; this class only
	''' detects those patches and never writes them.
	''' </summary>
	Public ReadOnly Property 自定义海员姓名 As Boolean
		Get
			Return exe.ReadByte(&H109FE7) = &HC1
		End Get
	End Property

	Public ReadOnly Property 自定义Q形象 As Boolean
		Get
			Return exe.ReadByte(&H19B04) = &H3D
		End Get
	End Property

	Public Property 等级上限 As Byte
		Get
			Return exe.ReadByte(&HB3274)
		End Get
		Set(ByVal Value As Byte)
			exe.WriteByte(&HB3274, Value)
			exe.WriteInt(&HB3278, Value)
			exe.WriteByte(&HB32B4, Value)
			exe.WriteInt(&HB32B8, Value)
			exe.WriteInt(&HB3C0F, Value * 2)
			exe.WriteInt(&HB3C16, Value * 2)
		End Set
	End Property

	Public Property 经验上限 As Integer
		Get
			Return exe.ReadInt(&HB371D)
		End Get
		Set(ByVal Value As Integer)
			exe.WriteInt(&HB371D, Value)
			exe.WriteInt(&HB3724, Value)
			exe.WriteInt(&HB3767, Value)
			exe.WriteInt(&HB376E, Value)
			exe.WriteInt(&HB3905, Value)
			exe.WriteInt(&HB390C, Value)
			exe.WriteInt(&HB39A5, Value)
			exe.WriteInt(&HB39AC, Value)
		End Set
	End Property

	Public Property 技能上限 As Integer
		Get
			Return exe.ReadInt(&HB3C9D)
		End Get
		Set(ByVal Value As Integer)
			exe.WriteInt(&HB3C9D, Value)
			exe.WriteInt(&HB3CA2, Value)
			exe.WriteInt(&HB3EA9, Value)
			exe.WriteInt(&HB3EAE, Value)
		End Set
	End Property

	''' <summary>
	''' The getter keys on the first byte of the block, which differs between the two sequences.
	''' Both sequences span 48 bytes: the on form is the off form with five bytes put in front, and
	''' the off form ends in five repeated bytes, so toggling never touches anything past the block.
	''' </summary>
	Public Property 限制六围成长 As Boolean
		Get
			Return exe.ReadByte(&HB31DF) = &H83
		End Get
		Set(ByVal value As Boolean)
			If value Then
				exe.WriteByteArray(&HB31DF, StrtoArray("83 fa 64 7d 25 03 c2 85 c0 7f 04 33 c0 eb 0a 83 f8 64 7c 05 b8 64 00 00 00 3b d0 74 0d 88 44 31 0b b8 01 00 00 00 5e c2 08 00 33 c0 5e c2 08 00"))
			Else
				exe.WriteByteArray(&HB31DF, StrtoArray("03 c2 85 c0 7f 04 33 c0 eb 0a 83 f8 64 7c 05 b8 64 00 00 00 3b d0 74 0d 88 44 31 0b b8 01 00 00 00 5e c2 08 00 33 c0 5e c2 08 00 90 90 90 90 90"))
			End If
		End Set
	End Property

	''' <summary>
	''' The three offsets used here are where the on sequence of 限制六围成长 holds &amp;H64 (block
	''' offsets 2, 17 and 21), so the cap exists only while that switch is on. When it is off, the
	''' getter falls through and returns 0 and the setter writes nothing. Switching it on again
	''' rewrites the block and resets the cap to &amp;H64.
	''' </summary>
	Public Property 六围上限 As Byte
		Get
			If 限制六围成长 Then Return exe.ReadByte(&HB31E1)
		End Get
		Set(ByVal Value As Byte)
			If 限制六围成长 Then
				exe.WriteByte(&HB31E1, Value)
				exe.WriteByte(&HB31F0, Value)
				exe.WriteInt(&HB31F4, Value)
			End If
		End Set
	End Property

	''' <summary>
	''' Thirteen sites are swapped as a set. Each site has its own pair of sequences of matching
	''' length, and their last bytes differ from site to site, so a pair cannot be reused at another
	''' offset. The getter checks only &amp;HB696C, inside the last site, so a partly applied patch
	''' reads as on or off according to that site alone.
	''' </summary>
	Public Property 最大HP公式替换 As Boolean
		Get
			Return exe.ReadByte(&HB696C) = &HB2
		End Get
		Set(ByVal Value As Boolean)
			If Value Then
				exe.WriteByteArray(&H2402B, StrtoArray("90 90 6a 00 8b ce e8 ec 3e fe ff"))
				exe.WriteByteArray(&H2D8C8, StrtoArray("90 90 6a 00 8b cf e8 4f a6 fd ff"))
				exe.WriteByteArray(&H4ACDF, StrtoArray("90 90 6a 00 8b ce e8 38 d2 fb ff"))
				exe.WriteByteArray(&H5187F, StrtoArray("90 90 6a 00 8b cb 8b f8 e8 96 66 fb ff"))
				exe.WriteByteArray(&H51BA2, StrtoArray("90 90 6a 00 8b ce e8 75 63 fb ff"))
				exe.WriteByteArray(&H51BE3, StrtoArray("90 90 6a 00 8b ce e8 34 63 fb ff"))
				exe.WriteByteArray(&H51D93, StrtoArray("90 50 8b ce e8 86 61 fb ff"))
				exe.WriteByteArray(&H82C0D, StrtoArray("90 90 6a 00 8b ce e8 0a 53 f8 ff"))
				exe.WriteByteArray(&HA8547, StrtoArray("90 90 6a 00 8b ce e8 d0 f9 f5 ff"))
				exe.WriteByteArray(&HB346C, StrtoArray("90 90 6a 00 8b cb e8 ab 4a f5 ff"))
				exe.WriteByteArray(&HB357D, StrtoArray("90 90 6a 00 8b cb e8 9a 49 f5 ff"))
				exe.WriteByteArray(&HB3A91, StrtoArray("90 90 8b f1 6a 00 e8 86 44 f5 ff"))
				exe.WriteByteArray(&HB6967, StrtoArray("90 90 6a 00 e8 b2 15 f5 ff"))
			Else
				exe.WriteByteArray(&H2402B, StrtoArray("6a 00 6a 00 8b ce e8 18 c8 fd ff"))
				exe.WriteByteArray(&H2D8C8, StrtoArray("6a 00 6a 00 8b cf e8 7b 2f fd ff"))
				exe.WriteByteArray(&H4ACDF, StrtoArray("6a 00 6a 00 8b ce e8 64 5b fb ff"))
				exe.WriteByteArray(&H5187F, StrtoArray("6a 00 6a 00 8b cb 8b f8 e8 c2 ef fa ff"))
				exe.WriteByteArray(&H51BA2, StrtoArray("6a 00 6a 00 8b ce e8 a1 ec fa ff"))
				exe.WriteByteArray(&H51BE3, StrtoArray("6a 00 6a 00 8b ce e8 60 ec fa ff"))
				exe.WriteByteArray(&H51D93, StrtoArray("50 50 8b ce e8 b2 ea fa ff"))
				exe.WriteByteArray(&H82C0D, StrtoArray("6a 00 6a 00 8b ce e8 36 dc f7 ff"))
				exe.WriteByteArray(&HA8547, StrtoArray("6a 00 6a 00 8b ce e8 fc 82 f5 ff"))
				exe.WriteByteArray(&HB346C, StrtoArray("6a 00 6a 00 8b cb e8 d7 d3 f4 ff"))
				exe.WriteByteArray(&HB357D, StrtoArray("6a 00 6a 00 8b cb e8 c6 d2 f4 ff"))
				exe.WriteByteArray(&HB3A91, StrtoArray("6a 00 8b f1 6a 00 e8 b2 cd f4 ff"))
				exe.WriteByteArray(&HB6967, StrtoArray("6a 00 6a 00 e8 de 9e f4 ff"))
			End If
		End Set
	End Property

	''' <summary>
	''' Both sites take the same two bytes, and the getter reads only the first.
	''' </summary>
	Public Property 储存特殊海员数据 As Boolean
		Get
			Return exe.ReadByte(&HB2B5C) = &H90
		End Get
		Set(ByVal value As Boolean)
			If value Then
				exe.WriteByteArray(&HB2B5C, StrtoArray("90 90"))
				exe.WriteByteArray(&HB2C3C, StrtoArray("90 90"))
			Else
				exe.WriteByteArray(&HB2B5C, StrtoArray("7d 71"))
				exe.WriteByteArray(&HB2C3C, StrtoArray("7d 71"))
			End If
		End Set
	End Property

	Public Property 可解散所有分舰队 As Boolean
		Get
			Return exe.ReadByte(&H7D504) = &H90
		End Get
		Set(ByVal Value As Boolean)
			If Value Then
				exe.WriteByteArray(&H7D504, StrtoArray("90 90"))
			Else
				exe.WriteByteArray(&H7D504, StrtoArray("73 0e"))
			End If
		End Set
	End Property

	''' <summary>
	''' The on and off branches write the same offsets with the same lengths, so every edit in one
	''' branch must keep its partner in the other; the getter judges the whole patch by &amp;HC6967
	''' alone. The block at &amp;HC6AD0 is 33 bytes in both branches, with the off branch filling it
	''' with &amp;HCC. The bytes at &amp;H174A48 and &amp;H174A4C are swapped along with the rest.
	''' </summary>
	Public Property 增加合约指令 As Boolean
		Get
			Return exe.ReadByte(&HC6967) = &HD8
		End Get
		Set(ByVal Value As Boolean)
			If Value Then
				exe.WriteByte(&HC6967, &HD8)
				exe.WriteByte(&HC696E, &HEC)
				exe.WriteByte(&HC6980, &H70)
				exe.WriteByteArray(&HC69D5, StrtoArray("9C FE 56 00 89 6C 24 54 E9 EE 00 00 00 90 90 90"))
				exe.WriteByte(&HC69ED, &HF8)
				exe.WriteByte(&HC69F4, &HF0)
				exe.WriteByte(&HC6A04, &H70)
				exe.WriteByte(&HC6A10, 6)
				exe.WriteByte(&HC6A24, 5)
				exe.WriteByte(&HC6A3A, &H70)
				exe.WriteByte(&HC6A68, &H70)
				exe.WriteByte(&HC6A88, 6)
				exe.WriteByte(&HC6A99, &H70)
				exe.WriteByte(&HC6AA2, &H70)
				exe.WriteByte(&HC6AB6, &HE8)
				exe.WriteByte(&HC6AC7, &HE4)
				exe.WriteByteArray(&HC6AD0, StrtoArray("89 6C 24 58 89 7C 24 5C C7 44 24 60 50 E8 56 00 89 6C 24 68 89 7C 24 6C 89 44 24 64 E9 F4 FE FF FF"))
				exe.WriteByte(&H174A48, &H2)
				exe.WriteByte(&H174A4C, &HB)
			Else
				exe.WriteByte(&HC6967, &HC8)
				exe.WriteByte(&HC696E, &HDC)
				exe.WriteByte(&HC6980, &H60)
				exe.WriteByteArray(&HC69D5, StrtoArray("50 E8 56 00 89 6C 24 58 89 7C 24 5C 89 44 24 54"))
				exe.WriteByte(&HC69ED, &HE8)
				exe.WriteByte(&HC69F4, &HE0)
				exe.WriteByte(&HC6A04, &H60)
				exe.WriteByte(&HC6A10, 5)
				exe.WriteByte(&HC6A24, 4)
				exe.WriteByte(&HC6A3A, &H60)
				exe.WriteByte(&HC6A68, &H60)
				exe.WriteByte(&HC6A88, 5)
				exe.WriteByte(&HC6A99, &H60)
				exe.WriteByte(&HC6AA2, &H60)
				exe.WriteByte(&HC6AB6, &HD8)
				exe.WriteByte(&HC6AC7, &HD4)
				exe.WriteByteArray(&HC6AD0, StrtoArray("CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC"))
				exe.WriteByte(&H174A48, &HB)
				exe.WriteByte(&H174A4C, &H0)
			End If
		End Set
	End Property

	''' <summary>
	''' CByte raises OverflowException for values outside 0 to 255 before anything is written, so
	''' the byte is never silently truncated.
	''' </summary>
	Public Property 电脑定期买船频率 As Integer
		Get
			Return exe.ReadByte(&H5CC78)
		End Get
		Set(ByVal Value As Integer)
			exe.WriteByte(&H5CC78, CByte(Value))
		End Set
	End Property

	''' <summary>
	''' The on sequence carries a 4-byte value from its third byte (&amp;H5CE08), which 电脑买船预算倍数
	''' edits. Turning the switch on resets that value to &amp;H14, that is 20.
	''' </summary>
	Public Property 自定义电脑买船预算倍数 As Boolean
		Get
			Return exe.ReadByte(&H5CE06) = &H69
		End Get
		Set(ByVal Value As Boolean)
			If Value Then
				exe.WriteByteArray(&H5CE06, StrtoArray("69 CF 14 00 00 00"))
			Else
				exe.WriteByteArray(&H5CE06, StrtoArray("8D 0C BF C1 E1 02"))
			End If
		End Set
	End Property

	''' <summary>
	''' While the switch is off, the getter returns 0 and the setter does nothing, since &amp;H5CE08
	''' then holds other bytes.
	''' </summary>
	Public Property 电脑买船预算倍数 As Integer
		Get
			If 自定义电脑买船预算倍数 Then Return exe.ReadInt(&H5CE08)
		End Get
		Set(ByVal Value As Integer)
			If 自定义电脑买船预算倍数 Then exe.WriteInt(&H5CE08, Value)
		End Set
	End Property

	Public ReadOnly Property 自定义港口名 As Boolean
		Get
			Return exe.ReadByte(&H10A585) = &HD
		End Get
	End Property

	''' <summary>
	''' A match on either of the two bytes counts as enabled, so both patch forms are recognised.
	''' </summary>
	Public ReadOnly Property 显示隐藏船体图标 As Boolean
		Get
			Return exe.ReadByte(&HDEA52) = &H27 OrElse exe.ReadByte(&HDEA53) = &H90
		End Get
	End Property

	Public ReadOnly Property 纬度分界 As Integer
		Get
			Return exe.ReadInt(&H7134C)
		End Get
	End Property

	Public ReadOnly Property 经度分界 As Integer
		Get
			Return exe.ReadInt(&H71389)
		End Get
	End Property

	''' <summary>
	''' The 12-byte block at &amp;HB3D38 and the 14-byte area at &amp;HB3DB0 are written together,
	''' and the off branch fills the area with &amp;HCC. The area ends just before &amp;HB3DC0,
	''' where 霸证加统率力 writes, so the two switches can be toggled independently.
	''' </summary>
	Public Property 防具加生命力 As Boolean
		Get
			Return exe.ReadByte(&HB3D2B) = &HC
		End Get
		Set(ByVal Value As Boolean)
			If Value Then
				exe.WriteByte(&HB3D2B, &HC)
				exe.WriteByteArray(&HB3D38, StrtoArray("83 FB 00 75 07 EB 71 90 90 90 90 90"))
				exe.WriteByteArray(&HB3DB0, StrtoArray("8B CE E8 4C 06 F5 FF 83 F8 03 74 D1 EB 86"))
			Else
				exe.WriteByte(&HB3D2B, &H18)
				exe.WriteByteArray(&HB3D38, StrtoArray("8B CE E8 C4 06 F5 FF 83 F8 03 74 49"))
				exe.WriteByteArray(&HB3DB0, StrtoArray("CC CC CC CC CC CC CC CC CC CC CC CC CC CC"))
			End If
		End Set
	End Property

	''' <summary>
	''' Turning 霸证加统率力 on replaces the bytes at &amp;HB3D23 and carries their compare into the block
	''' at &amp;HB3DC0. The byte wanted here (&amp;H05 in both written sequences) therefore sits at
	''' &amp;HB3DD7 while that switch is on and at &amp;HB3D25 otherwise.
	''' </summary>
	Public ReadOnly Property 武器加值对应技能 As Integer
		Get
			If 霸证加统率力 Then
				Return exe.ReadByte(&HB3DD7)
			Else
				Return exe.ReadByte(&HB3D25)
			End If
		End Get
	End Property

	''' <summary>
	''' Byte 2 of the on block at &amp;HB3D38; 0 is returned when 防具加生命力 is off.
	''' </summary>
	Public ReadOnly Property 防具加值对应技能 As Integer
		Get
			If 防具加生命力 Then Return exe.ReadByte(&HB3D3A)
		End Get
	End Property

	Public Property 霸证加统率力 As Boolean
		Get
			Return exe.ReadByte(&HB3D23) = &HE9
		End Get
		Set(ByVal Value As Boolean)
			If Value Then
				exe.WriteByteArray(&HB3D23, StrtoArray("E9 98 00 00 00 90 90"))
				exe.WriteByteArray(&HB3DC0, StrtoArray("83 FB 01 8D 74 C8 04 75 0C 8B CE E8 33 06 F5 FF 83 F8 08 74 B8 83 FB 05 E9 4D FF FF FF"))
			Else
				exe.WriteByteArray(&HB3D23, StrtoArray("83 FB 05 8D 74 C8 04"))
				exe.WriteByteArray(&HB3DC0, StrtoArray("CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC"))
			End If
		End Set
	End Property

	Public ReadOnly Property 霸证加值对应技能 As Integer
		Get
			' Byte 2 of the on block at &HB3DC0, &H01 as written; 0 is returned when the switch is
			' off.
			If 霸证加统率力 Then Return exe.ReadByte(&HB3DC2)
		End Get
	End Property

	''' <summary>
	''' Six sites are patched, each a short rewrite paired with a spare area that the off branch
	''' refills with &amp;HCC of the same length. The getter checks only &amp;HB42A2.
	''' </summary>
	Public Property 可装备霸证 As Boolean
		Get
			Return exe.ReadByte(&HB42A2) = &HEB
		End Get
		Set(ByVal Value As Boolean)
			If Value Then
				exe.WriteByteArray(&HB788F, StrtoArray("EB 3F 90"))
				exe.WriteByteArray(&HB78D0, StrtoArray("74 DC 48 74 C2 83 F8 04 EB B8"))
				exe.WriteByteArray(&HB42A2, StrtoArray("EB 5C 90"))
				exe.WriteByteArray(&HB4300, StrtoArray("74 C9 48 74 A2 83 F8 04 EB 9B"))
				exe.WriteByteArray(&H6BB17, StrtoArray("EB 57 90"))
				exe.WriteByteArray(&H6BB70, StrtoArray("83 FB 08 74 A7 83 FB 05 EB A0"))
				exe.WriteByteArray(&H6BD79, StrtoArray("E9 C2 01 00 00"))
				exe.WriteByteArray(&H6BF40, StrtoArray("0F 8E 96 FE FF FF 83 F8 08 0F 84 8D FE FF FF 83 F8 05 E9 27 FE FF FF"))
				exe.WriteByteArray(&H6A54B, StrtoArray("E9 B0 00 00 00"))
				exe.WriteByteArray(&H6A600, StrtoArray("7E 87 83 F8 08 74 82 83 F8 05 E9 41 FF FF FF"))
				exe.WriteByteArray(&HB4B27, StrtoArray("E9 F4 00 00 00 90 90 90 90 90"))
				exe.WriteByteArray(&HB4C20, StrtoArray("74 AB 48 0F 84 68 FF FF FF 48 0F 84 07 FF FF FF 83 F8 04 E9 F9 FE FF FF"))
			Else
				exe.WriteByteArray(&HB788F, StrtoArray("74 1D 48"))
				exe.WriteByteArray(&HB78D0, StrtoArray("CC CC CC CC CC CC CC CC CC CC"))
				exe.WriteByteArray(&HB42A2, StrtoArray("74 27 48"))
				exe.WriteByteArray(&HB4300, StrtoArray("CC CC CC CC CC CC CC CC CC CC"))
				exe.WriteByteArray(&H6BB17, StrtoArray("83 FB 05"))
				exe.WriteByteArray(&H6BB70, StrtoArray("CC CC CC CC CC CC CC CC CC CC"))
				exe.WriteByteArray(&H6BD79, StrtoArray("7E 61 83 F8 05"))
				exe.WriteByteArray(&H6BF40, StrtoArray("CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC"))
				exe.WriteByteArray(&H6A54B, StrtoArray("7E 3C 83 F8 05"))
				exe.WriteByteArray(&H6A600, StrtoArray("CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC"))
				exe.WriteByteArray(&HB4B27, StrtoArray("0F 84 A0 00 00 00 48 74 61 48"))
				exe.WriteByteArray(&HB4C20, StrtoArray("CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC CC"))
			End If
		End Set
	End Property

	Public Property 可出售特殊物品 As Boolean
		Get
			Return exe.ReadByte(&H7DF54) = &H90
		End Get
		Set(ByVal Value As Boolean)
			If Value Then
				exe.WriteByteArray(&H7DF54, StrtoArray("90 90 90 90 90"))
			Else
				exe.WriteByteArray(&H7DF54, StrtoArray("E8 C4 36 F8 FF"))
			End If
		End Set
	End Property

	''' <summary>
	''' The on state also changes the byte at &amp;H84E1F, but the getter tests only &amp;H8424D.
	''' </summary>
	Public Property 可借出特殊物品 As Boolean
		Get
			Return exe.ReadByte(&H8424D) = &H90
		End Get
		Set(ByVal Value As Boolean)
			If Value Then
				exe.WriteByte(&H84E1F, &HEB)
				exe.WriteByteArray(&H8424D, StrtoArray("90 90 90 90 90"))
			Else
				exe.WriteByte(&H84E1F, &H77)
				exe.WriteByteArray(&H8424D, StrtoArray("E8 CB D3 F7 FF"))
			End If
		End Set
	End Property

	Public ReadOnly Property 自定义发现物名 As Boolean
		Get
			Return exe.ReadByte(&H8D5CA) = &HEB
		End Get
	End Property

	Public Property 发展上限 As Integer
		Get
			Return exe.ReadInt(&HEBE5E)
		End Get
		Set(ByVal Value As Integer)
			exe.WriteInt(&HEBE5E, Value)
			exe.WriteInt(&HEBE65, Value)
		End Set
	End Property

	Public Property 投资上限 As Integer
		Get
			Return exe.ReadInt(&HEBD5B)
		End Get
		Set(ByVal Value As Integer)
			exe.WriteInt(&HEBD5B, Value)
			exe.WriteInt(&HEBD62, Value)
		End Set
	End Property

	Public Property 行情下限 As Byte
		Get
			Return exe.ReadByte(&HEC904)
		End Get
		Set(ByVal Value As Byte)
			exe.WriteByte(&HEC904, Value)
			exe.WriteInt(&HEC908, Value)
			exe.WriteByte(&HEC9F4, Value)
			exe.WriteInt(&HEC9F8, Value)
		End Set
	End Property

	Public Property 行情上限 As Integer
		Get
			Return exe.ReadInt(&HEC945)
		End Get
		Set(ByVal Value As Integer)
			exe.WriteInt(&HEC945, Value)
			exe.WriteInt(&HEC94C, Value)
			exe.WriteInt(&HECA0A, Value)
			exe.WriteInt(&HECA11, Value)
		End Set
	End Property

	Public Property 金币上限 As Integer
		Get
			Return exe.ReadInt(&H594EC)
		End Get
		Set(ByVal Value As Integer)
			exe.WriteInt(&H594EC, Value)
			exe.WriteInt(&H594F3, Value)
			exe.WriteInt(&HF3BA4, Value)
			exe.WriteInt(&HF3BAB, Value)
			exe.WriteInt(&HF3BE4, Value)
			exe.WriteInt(&HF3BEB, Value)
			exe.WriteInt(&HF3C44, Value)
			exe.WriteInt(&HF3C4B, Value)
			exe.WriteInt(&HF3C84, Value)
			exe.WriteInt(&HF3C8B, Value)
		End Set
	End Property

	Public Property 势力值上限 As Integer
		Get
			Return exe.ReadInt(&H59576)
		End Get
		Set(ByVal Value As Integer)
			exe.WriteInt(&H59576, Value)
			exe.WriteInt(&H5957D, Value)
		End Set
	End Property

	Public ReadOnly Property 新增预设字符串 As Integer
		Get
			Return exe.ReadByte(&H737B4) = &H25
		End Get
	End Property

	Public Property 电脑可发威压信 As Boolean
		Get
			Return exe.ReadByte(&HCA16C) = &H90
		End Get
		Set(ByVal Value As Boolean)
			' Both 6-byte sites switch together; the getter checks only the first.
			If Value Then
				exe.WriteByteArray(&HCA16C, StrtoArray("90 90 90 90 90 90"))
				exe.WriteByteArray(&HCA291, StrtoArray("90 90 90 90 90 90"))
			Else
				exe.WriteByteArray(&HCA16C, StrtoArray("0F 84 B5 02 00 00"))
				exe.WriteByteArray(&HCA291, StrtoArray("0F 84 FE 00 00 00"))
			End If
		End Set
	End Property
End Class
