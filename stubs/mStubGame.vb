' Stand-in for the game 大航海时代4's files, which cannot be had here. It writes a game folder of
' the shape the program reads: the exe with every table at the record classes' offsets, two
' World files, the custom-data files and the picture archives, with made-up records (names in
' code page 936) and blank placeholder art. It is not the game and holds none of its data.
'
'   mono StubGame.exe <folder> [--custom]
'
' --custom turns on the exe's four custom-data flags, so names and Q sprites come from Npc.DK4,
' Town.DK4, Discovery.DK4 and Role.DK4.
Imports System.Drawing
Imports System.IO
Imports DK4MOD_Configurator

Module mStubGame
    Private Const 基址 As Integer = &H401A00        ' exe text pointers
    Private Const 代码基址 As Integer = &H400A00     ' exe code pointers (c个性, m船舱, m海员)
    Private Const 世界基址 As Integer = &H10002600   ' World text pointers
    Friend Const 游戏文件名 As String = "DK4.exe"
    Private ReadOnly 海域名() As String = {"北海", "地中海", "非洲西岸", "印度洋", "东南亚", "东亚", "加勒比", "南美"}
    Private ReadOnly 技能名() As String = {"航海", "测量", "炮术", "剑术", "会计", "交涉", "统率", "指挥", "修理", "看护"}
    Private ReadOnly 能力名() As String = {"体力", "敏捷", "魅力", "智力", "精神", "运气"}

    Function Main(ByVal args() As String) As Integer
        If args.Length = 0 Then
            Console.Error.WriteLine("用法: StubGame.exe <目录> [--custom]")
            Return 1
        End If
        生成(args(0), args.Contains("--custom"))
        Return 0
    End Function

    ''' <summary>Writes the stand-in game folder to dir; 自定义 turns the custom-data flags on.</summary>
    Friend Sub 生成(ByVal dir As String, ByVal 自定义 As Boolean)
        Directory.CreateDirectory(dir)
        写exe(Path.Combine(dir, 游戏文件名), 自定义)
        写世界(Path.Combine(dir, "World0.DK4"), 0)
        写世界(Path.Combine(dir, "World1.DK4"), 1)
        写自定义文件(dir)
        写图片(dir)
    End Sub

    Private Sub W1(ByVal b() As Byte, ByVal off As Integer, ByVal v As Integer)
        b(off) = CByte(v And &HFF)
    End Sub
    Private Sub W2(ByVal b() As Byte, ByVal off As Integer, ByVal v As Integer)
        BitConverter.GetBytes(CUShort(v)).CopyTo(b, off)
    End Sub
    Private Sub W4(ByVal b() As Byte, ByVal off As Integer, ByVal v As Integer)
        BitConverter.GetBytes(v).CopyTo(b, off)
    End Sub
    ''' <summary>
    ''' Writes s into the next 16-byte slot of a text area and returns the slot's offset. The slot
    ''' leaves room for a renamed text, which the program writes in place.
    ''' </summary>
    Private Function 串(ByVal b() As Byte, ByRef pos As Integer, ByVal s As String) As Integer
        汉字编码(s, 15).CopyTo(b, pos)
        pos += 16
        Return pos - 16
    End Function

    ' ---------------------------------------------------------------- exe
    Private e() As Byte, 串位置 As Integer

    Private Function 名(ByVal s As String) As Integer
        Return 串(e, 串位置, s) + 基址
    End Function
    ''' <summary>A table of n records of size len from ba whose first int points at a name.</summary>
    Private Sub 名表(ByVal ba As Integer, ByVal len As Integer, ByVal names() As String)
        For i As Integer = 0 To names.Length - 1
            W4(e, ba + len * i, 名(names(i)))
        Next
    End Sub
    Private Function 编号名(ByVal s As String, ByVal n As Integer) As String()
        Return Enumerable.Range(0, n).Select(Function(i) s & i).ToArray()
    End Function
    ''' <summary>"B8 v" (mov eax, v) at off, the code the cabin and Q-sprite tables point at.</summary>
    Private Function 代码(ByVal off As Integer, ByVal v As Integer) As Integer
        W1(e, off, &HB8)
        W4(e, off + 1, v)
        Return off + 代码基址
    End Function

    Private Sub 写exe(ByVal path As String, ByVal 自定义 As Boolean)
        ReDim e(&H180000 - 1)
        串位置 = &H17A000
        For i As Integer = 0 To 234 ' c海员名: 名字, 姓氏, 教名 pointers; 0 = none
            W4(e, &H147F98 + 12 * i, 名("海员" & i))
            If i Mod 3 = 0 Then W4(e, &H147F98 + 12 * i + 4, 名("姓" & i))
            If i Mod 5 = 0 Then W4(e, &H147F98 + 12 * i + 8, 名("教" & i))
        Next
        名表(&H148AA0, 4, 编号名("港口", 97))
        名表(&H148C28, 4, 编号名("发现物", 25))
        名表(&H148C90, 4, 编号名("势力", 25))
        名表(&H148CF8, &H38, 编号名("船体", 39))
        名表(&H149580, &H2C, 编号名("舰船", 107))
        For i As Integer = 0 To 106
            W1(e, &H149580 + &H2C * i + 5, i Mod 39) ' 船体
        Next
        名表(&H14A7E8, &HDC, 编号名("文化圈", 21))
        For i As Integer = 0 To 20
            W1(e, &H14A7E8 + &HDC * i + 4, i Mod 8) ' 海域
        Next
        名表(&H140D68, 4, 编号名("职务", 16))
        名表(&H16E078, 4, 编号名("命令", 10))
        名表(&H16E5F8, 4, {"普通", "同盟", "战争"})
        名表(&H16F0A8, 4, 编号名("类型", 13))
        名表(&H173178, 4, 能力名)
        名表(&H173190, 4, 技能名)
        名表(&H175B50, 4, 编号名("状况", 13))
        名表(&H177018, &HC, 编号名("交易品", 47))
        名表(&H1793A8, &H1C, 编号名("星座", 12))
        For i As Integer = 0 To 11 ' c建筑名: entry 0's pointer lies two bytes before its slot
            W4(e, If(i = 0, &H7254B, &H7254D + 8 * i), 名(m港口.s建筑(i)))
        Next
        For i As Integer = 0 To 9 ' c技能: the two abilities each skill adds
            W4(e, &H173210 + 8 * i, i Mod 6)
            W4(e, &H173214 + 8 * i, (i + 2) Mod 6)
        Next
        For i As Integer = 0 To 6 ' c头像区域: the seven 80x96 regions of a bust-up sheet
            W4(e, &H173260 + 8 * i, (i Mod 4) * 80)
            W4(e, &H173264 + 8 * i, (i \ 4) * 96)
        Next
        For i As Integer = 0 To 7 ' c海域: a 10000 x 10000 rectangle each
            Dim a As Integer = &H141BE8 + &H34 * i
            W4(e, a, 名(海域名(i)))
            W4(e, a + 4, (i Mod 4) * 10000) : W4(e, a + 8, (i \ 4) * 10000)
            W4(e, a + &HC, (i Mod 4) * 10000 + 10000) : W4(e, a + &H10, (i \ 4) * 10000 + 10000)
        Next
        For i As Integer = 0 To 6 ' c个性: pointers to records with 战术 at +3 and 目标 at +7
            W4(e, &H55564 + 4 * i, &H55600 + 8 * i + 代码基址)
            W1(e, &H55603 + 8 * i, i Mod 4)
            W1(e, &H55607 + 8 * i, i Mod 3)
        Next
        写船舱()
        写Q形象表()
        W4(e, &H7134C, 10000) ' 纬度分界
        W4(e, &H71389, 20000) ' 经度分界
        W1(e, &HDEA52, &H27)  ' 显示隐藏船体图标
        If 自定义 Then
            W1(e, &H109FE7, &HC1) : W1(e, &H19B04, &H3D) : W1(e, &H10A585, &HD) : W1(e, &H8D5CA, &HEB)
        End If
        File.WriteAllBytes(path, e)

        ' The caps and patches have many copies each; c扩展 writes them all, every patch off.
        exe = New cFile(path)
        With New c扩展
            .等级上限 = 50 : .经验上限 = LvtoXp(50, False) : .技能上限 = 100
            .金币上限 = 10000000 : .势力值上限 = 10000 : .发展上限 = 10000 : .投资上限 = 1000000
            .行情下限 = 50 : .行情上限 = 200 : .电脑定期买船频率 = 3
            .限制六围成长 = False : .最大HP公式替换 = False : .储存特殊海员数据 = False : .可解散所有分舰队 = False
            .增加合约指令 = False : .自定义电脑买船预算倍数 = False : .防具加生命力 = False : .霸证加统率力 = False
            .可装备霸证 = False : .可出售特殊物品 = False : .可借出特殊物品 = False : .电脑可发威压信 = False
        End With
        exe.Save()
        exe = Nothing
    End Sub

    ''' <summary>
    ''' c船舱's skill bytes and the code m船舱.船舱to职务 follows: cabins 0 to 15 hold 职务 0 to 15,
    ''' cabins 16 to 20 and the shared entry hold none.
    ''' </summary>
    Private Sub 写船舱()
        For id As Integer = 0 To 23
            Dim add As Integer
            Select Case id
                Case 0 To 12 : add = &H16490 + 19 * id + 3
                Case 13, 14 : add = &H16469 + 22 * id + 6
                Case 15, 16 : add = &H16496 + 19 * id + 3
                Case 17, 18 : add = &H16463 + 22 * id + 6
                Case Else : add = &H1649C + 19 * id + 3
            End Select
            W1(e, add, id Mod 10)
        Next
        For i As Integer = 0 To 20
            If i <= 15 Then
                W4(e, &H162E4 + 4 * i, 代码(&H16340 + 5 * i, i))
            Else
                W1(e, &H16340 + 5 * i, &H90)
                W4(e, &H162E4 + 4 * i, &H16340 + 5 * i + 代码基址)
            End If
        Next
        W1(e, &H16278, 0)
        W1(e, &H16279, &H90)
    End Sub

    ''' <summary>
    ''' The tables m海员.默认Q形象 follows: sailor 5 is the one drawn as a gull in World0; sailors
    ''' 39 to 214 have a job byte, and jobs 0 to 9 point at code giving Q sprite 39 + job.
    ''' </summary>
    Private Sub 写Q形象表()
        W1(e, &H1901B, 5)
        For i As Integer = 39 To 214
            W1(e, &H190E0 + i - 39, i Mod 12)
        Next
        For b As Integer = 0 To 9
            W4(e, &H190B4 + 4 * b, 代码(&H19200 + 5 * b, 39 + b))
        Next
        W4(e, &H190AC, 49)
        W4(e, &H190A6, 50)
    End Sub

    ' ---------------------------------------------------------------- World
    Private Function 坐标(ByVal r As Random) As Point
        Return New Point(r.Next(200, 39800), r.Next(200, 19800))
    End Function

    Private Sub 写世界(ByVal path As String, ByVal n As Integer)
        Dim w(&HD000 - 1) As Byte, pos As Integer = &HC000
        Dim r As New Random(n + 1)
        Dim xp As Integer = LvtoXp(50, False)
        For i As Integer = 0 To 207 ' c宝物
            Dim a As Integer = &H3F38 + &H18 * i
            W4(w, a, 串(w, pos, "宝物" & i) + 世界基址)
            W4(w, a + 4, r.Next(0, 100000))
            Dim p As Point = If(i Mod 10 = 9, New Point(-1, -1), 坐标(r))
            W4(w, a + 8, p.X) : W4(w, a + 12, p.Y)
            W1(w, a + &H10, r.Next(0, 13)) : W1(w, a + &H11, r.Next(0, 8)) : W1(w, a + &H12, r.Next(0, 24))
            W1(w, a + &H13, r.Next(0, 21)) : W1(w, a + &H14, r.Next(0, 97)) : W1(w, a + &H15, r.Next(0, 64))
        Next
        For i As Integer = 0 To 234 ' c海员
            Dim a As Integer = &H52B8 + &H28 * i
            W4(w, a + &HC, r.Next(0, xp)) : W4(w, a + &H10, r.Next(0, xp))
            For k As Integer = 0 To 5
                W1(w, a + &H14 + k, r.Next(20, 101))
            Next
            W1(w, a + &H1A, r.Next(0, 2)) : W1(w, a + &H1C, r.Next(0, 9))
            W1(w, a + &H1D, If(i Mod 20 = 19, 13, r.Next(0, 12)))
            W1(w, a + &H1E, If(i Mod 15 = 14, 26, r.Next(0, 25)))
            W1(w, a + &H1F, i Mod 40) : W1(w, a + &H20, r.Next(0, 7))
            W4(w, a + &H24, If(i Mod 10 = 9, 1, 0))
        Next
        For i As Integer = 0 To 96 ' c港口
            Dim a As Integer = &H7770 + &H84 * i
            Dim 文化圈 As Integer = i Mod 21, 海域 As Integer = 文化圈 Mod 8
            Dim p As New Point((海域 Mod 4) * 10000 + r.Next(500, 9500), (海域 \ 4) * 10000 + r.Next(500, 9500))
            W4(w, a + 20, p.X) : W4(w, a + 24, p.Y) : W4(w, a + 28, p.X + 100) : W4(w, a + 32, p.Y + 100)
            W1(w, a + 36, r.Next(0, 2)) : W1(w, a + 37, 文化圈) : W1(w, a + 38, If(i Mod 9 = 8, 26, r.Next(0, 25)))
            For k As Integer = 0 To 4
                W1(w, a + 40 + 6 * k, If(k < 3, r.Next(0, 47), 48))
                W2(w, a + 42 + 6 * k, r.Next(0, 5000)) : W1(w, a + 44 + 6 * k, r.Next(0, 26))
                W1(w, a + 96 + 6 * k, If(r.Next(0, 4) = 0, 1, 0)) : W2(w, a + 98 + 6 * k, r.Next(10, 10000))
            Next
            W1(w, a + 70, If(i Mod 8 = 7, 2, 3)) : W4(w, a + 72, r.Next(0, 4096))
            For k As Integer = 0 To 2
                W1(w, a + 76 + 2 * k, If(k = 2, 26, r.Next(0, 25))) : W1(w, a + 77 + 2 * k, r.Next(0, 101))
            Next
            W2(w, a + 82, r.Next(0, 10000)) : W2(w, a + 84, r.Next(0, 10000))
            W4(w, a + 88, r.Next(0, 1000000)) : W4(w, a + 92, r.Next(0, 1000000))
            W1(w, a + 126, r.Next(0, 47)) : W1(w, a + 128, r.Next(0, 47)) : W1(w, a + 130, r.Next(0, 13))
        Next
        For i As Integer = 0 To 24 ' c势力: relations and friendliness agree both ways
            Dim a As Integer = &HA978 + &H50 * i
            W1(w, a + 4, r.Next(0, 235)) : W1(w, a + 5, r.Next(0, 4)) : W1(w, a + 6, r.Next(0, 97))
            W4(w, a + 8, r.Next(0, 10000000))
            For k As Integer = 0 To 6
                W2(w, a + &HC + 2 * k, r.Next(0, 9000))
            Next
            W1(w, a + &H1A, r.Next(0, 25))
            For k As Integer = 0 To i - 1
                Dim 关系 As Integer = r.Next(0, 3), 友好 As Integer = r.Next(0, 101)
                W1(w, a + &H1B + k, 关系) : W1(w, &HA978 + &H50 * k + &H1B + i, 关系)
                W1(w, a + &H34 + k, 友好) : W1(w, &HA978 + &H50 * k + &H34 + i, 友好)
            Next
        Next
        For i As Integer = 0 To 68 ' c舰队
            Dim a As Integer = &H38C0 + &H18 * i
            W1(w, a, r.Next(0, 235))
            For k As Integer = 0 To 4
                W1(w, a + 1 + k, If(k <= i Mod 5, r.Next(0, 107), 108) + 100)
            Next
            Dim p As Point = 坐标(r)
            W4(w, a + 8, p.X) : W4(w, a + 12, p.Y)
            W1(w, a + 16, r.Next(0, 97)) : W1(w, a + 17, r.Next(0, 101)) : W1(w, a + 18, r.Next(0, 10))
            W1(w, a + 19, r.Next(0, 97)) : W1(w, a + 21, r.Next(0, 47))
            W1(w, a + 22, r.Next(0, 32) And If(i Mod 7 = 6, &H1F, &HE))
        Next
        File.WriteAllBytes(path, w)
    End Sub

    ' ---------------------------------------------------------------- Role, Town, Npc, Discovery
    Private Sub 写自定义文件(ByVal dir As String)
        Dim role(&H4000 + &H140 * 235 - 1) As Byte
        Dim npc(&H30 * 235 - 1) As Byte
        For i As Integer = 0 To 234
            W2(role, &H4000 + &H140 * i + &H10, i Mod 10) ' Q sprite: Chara000 to Chara009
            If i Mod 4 = 0 Then 汉字编码("自姓" & i, 15).CopyTo(npc, &H30 * i)
            If i Mod 6 = 0 Then 汉字编码("自教" & i, 15).CopyTo(npc, &H30 * i + 16)
            汉字编码("自海员" & i, 15).CopyTo(npc, &H30 * i + 32)
        Next
        Dim town(&H100 * 97 - 1) As Byte
        For i As Integer = 0 To 96
            汉字编码("自港口" & i, 15).CopyTo(town, &H100 * i)
        Next
        Dim discovery(&H1E0 * 200 - 1) As Byte
        For i As Integer = 0 To 199 ' records 0 to 39 are discoveries 0 to 39 but 5, which is 50; the rest are unused
            Dim n As Integer = If(i = 5, 50, If(i < 40, i, 255))
            W1(discovery, &H1E0 * i + 2, n)
            If i < 40 Then 汉字编码("自发现物" & n, 15).CopyTo(discovery, &H1E0 * i + &H10)
        Next
        File.WriteAllBytes(Path.Combine(dir, "Role.DK4"), role)
        File.WriteAllBytes(Path.Combine(dir, "Npc.DK4"), npc)
        File.WriteAllBytes(Path.Combine(dir, "Town.DK4"), town)
        File.WriteAllBytes(Path.Combine(dir, "Discovery.DK4"), discovery)
    End Sub

    ' ---------------------------------------------------------------- pictures
    ''' <summary>
    ''' A Pb image: an 8-bit bottom-up device-independent bitmap without the file header, with a
    ''' fixed 256-colour table and the colour index 色(x, y) at each pixel.
    ''' </summary>
    Private Function Pb(ByVal width As Integer, ByVal height As Integer, ByVal 色 As Func(Of Integer, Integer, Integer)) As Byte()
        Dim stride As Integer = (width + 3) And Not 3
        Dim b(40 + 1024 + stride * height - 1) As Byte
        W4(b, 0, 40) : W4(b, 4, width) : W4(b, 8, height) : W2(b, 12, 1) : W2(b, 14, 8)
        W4(b, 20, stride * height) : W4(b, 32, 256)
        For k As Integer = 1 To 255
            b(40 + 4 * k) = CByte((k * 151) And 255) : b(41 + 4 * k) = CByte((k * 97) And 255) : b(42 + 4 * k) = CByte((k * 53) And 255)
        Next
        For y As Integer = 0 To height - 1
            For x As Integer = 0 To width - 1
                b(1064 + (height - 1 - y) * stride + x) = CByte(色(x, y))
            Next
        Next
        Return b
    End Function
    Private Function Bmp(ByVal width As Integer, ByVal height As Integer, ByVal 色 As Func(Of Integer, Integer, Integer)) As Byte()
        Return PbToBmp(Pb(width, height, 色), Nothing)
    End Function
    ''' <summary>Colour 0 around a block of colour c from (x0, y0) to (x1, y1).</summary>
    Private Function 块(ByVal c As Integer, ByVal x0 As Integer, ByVal y0 As Integer, ByVal x1 As Integer, ByVal y1 As Integer) As Func(Of Integer, Integer, Integer)
        Return Function(x, y) If(x >= x0 AndAlso x <= x1 AndAlso y >= y0 AndAlso y <= y1, c, 0)
    End Function
    Private Function 图(ByVal n As Integer, ByVal f As Func(Of Integer, Byte())) As List(Of Byte())
        Return Enumerable.Range(0, n).Select(f).ToList()
    End Function

    Private Sub 写图片(ByVal dir As String)
        Dim p As Func(Of String, String) = Function(name) Path.Combine(dir, name)
        ' bust-up sheets: 320x192, one colour per 80x96 portrait region
        写Ls(p("Bustup.DK4"), 图(40, Function(s) Bmp(320, 192, Function(x, y) 2 + (s * 7 + (y \ 96) * 4 + x \ 80) Mod 250)), True)
        写Ls(p("Zodiac.DK4"), 图(12, Function(i) Pb(32, 32, 块(20 + i, 2, 2, 29, 29))), False)
        写Ls(p("Infobox2.DK4"), 图(9, Function(i) Pb(16, 16, 块(40 + i, 1, 1, 14, 14))), True)
        写Ls(p("Item56.DK4"), 图(208, Function(i) Pb(56, 56, 块(1 + i Mod 255, 4, 4, 51, 51))), True)
        ' discovery pictures: the program shows the 320x240 area at (164, 43)
        写Ls(p("Remains.DK4"), 图(40, Function(i) Bmp(500, 300, 块(60 + i, 164, 43, 483, 282))), True)
        ' one route map per sea area, with a grid every 25 pixels
        写Ls(p("RouteMap.DK4"), 图(8, Function(i) Bmp(400, 250, Function(x, y) If(x Mod 25 = 0 OrElse y Mod 25 = 0, 1, 100 + i))), True)
        写Ls(p("RouteMkr.DK4"), 图(14, Function(i) Bmp(16, 16, 块(120 + i, 3, 3, 12, 12))), True)
        写ILNK(p("StlShip.DK4"), 图(39, Function(i) Pb(64, 48, 块(140 + i, 4, 4, 59, 43))))
        写ILNK(p("TItem48.DK4"), 图(47, Function(i) Pb(48, 48, 块(180 + i, 4, 4, 43, 43))))
        ' Q sprites: the program shows the area (18, 8, 20, 36) and makes the colour of its bottom-left
        ' pixel transparent, so the sprite leaves that corner to the background.
        For i As Integer = 0 To 38
            Dim c As Integer = 2 + i
            写Ls(p(String.Format("Chara{0:D2}.DK4", i)), 图(1, Function(k) Bmp(40, 48, 块(c, 20, 8, 35, 41))), True)
        Next
        写Ls(p("Chara39.DK4"), 图(49, Function(k) Bmp(40, 48, 块(50 + k, 20, 8, 35, 41))), True)
        写Ls(p("Chara40.DK4"), 图(4, Function(k) Bmp(40, 48, 块(100 + k, 20, 8, 35, 41))), True)
        写Ls(p("Chara41.DK4"), 图(9, Function(k) Bmp(40, 48, 块(110 + k, 20, 8, 35, 41))), True)
        ' custom Q sprites (Role.DK4), striped so that they differ from the stock ones
        For i As Integer = 0 To 9
            Dim c As Integer = 200 + i
            写Ls(p(String.Format("Chara{0:D3}.DK4", i)), 图(1, Function(k) Bmp(40, 48, Function(x, y) If(块(c, 20, 8, 35, 41)(x, y) = 0, 0, If(y Mod 6 < 3, c, 1)))), True)
        Next
    End Sub

    ''' <summary>
    ''' An Ls12 archive as cLs reads it: "Ls12" and spaces, a 256-byte dictionary (here the identity),
    ''' then per item its stored length, decoded length and offset (big-endian), a 4-byte end mark
    ''' and the items. 编码 stores each item Ls12-coded.
    ''' </summary>
    Private Sub 写Ls(ByVal path As String, ByVal items As List(Of Byte()), ByVal 编码 As Boolean)
        Dim data As List(Of Byte()) = items.Select(Function(d) If(编码, Ls12(d), d)).ToList()
        Dim ms As New MemoryStream
        ms.Write(System.Text.Encoding.ASCII.GetBytes("Ls12            "), 0, 16)
        For k As Integer = 0 To 255
            ms.WriteByte(CByte(k))
        Next
        Dim off As Integer = 272 + 12 * items.Count + 4
        For i As Integer = 0 To items.Count - 1
            For Each v As Integer In {data(i).Length, items(i).Length, off}
                Dim be() As Byte = BitConverter.GetBytes(v)
                Array.Reverse(be)
                ms.Write(be, 0, 4)
            Next
            off += data(i).Length
        Next
        ms.Write(New Byte(3) {}, 0, 4)
        For Each d As Byte() In data
            ms.Write(d, 0, d.Length)
        Next
        File.WriteAllBytes(path, ms.ToArray())
    End Sub

    ''' <summary>
    ''' Ls12 coding of d for the identity dictionary: a run of the previous byte becomes a copy at
    ''' distance 1, any other byte a literal.
    ''' </summary>
    Friend Function Ls12(ByVal d() As Byte) As Byte()
        Dim w As New c位写入
        Dim p As Integer = 0
        Do While p < d.Length
            Dim n As Integer = 0
            If p > 0 Then
                Do While p + n < d.Length AndAlso d(p + n) = d(p - 1) AndAlso n < 65535
                    n += 1
                Loop
            End If
            If n >= 3 Then
                w.码(256 + 1)
                w.码(n - 3)
                p += n
            Else
                w.码(d(p))
                p += 1
            End If
        Loop
        Return w.结果()
    End Function

    ''' <summary>The bit writer of the Ls12 codes, most significant bit first.</summary>
    Private Class c位写入
        Private ReadOnly s As New MemoryStream
        Private cur, n As Integer
        Sub 位(ByVal v As Integer, ByVal count As Integer)
            For k As Integer = count - 1 To 0 Step -1
                cur = (cur << 1) Or ((v >> k) And 1)
                n += 1
                If n = 8 Then
                    s.WriteByte(CByte(cur))
                    cur = 0 : n = 0
                End If
            Next
        End Sub
        ''' <summary>v as m - 1 one-bits and a zero-bit, then v - (2^m - 2) in m bits.</summary>
        Sub 码(ByVal v As Integer)
            Dim m As Integer = 1
            Do While v >= (1 << (m + 1)) - 2
                m += 1
            Loop
            位((1 << m) - 2, m)
            位(v - ((1 << m) - 2), m)
        End Sub
        Function 结果() As Byte()
            If n > 0 Then 位(0, 8 - n)
            Return s.ToArray()
        End Function
    End Class

    ''' <summary>An ILNK archive as cILNK reads it: the count at byte 4, then count + 1 offsets.</summary>
    Private Sub 写ILNK(ByVal path As String, ByVal items As List(Of Byte()))
        Dim ms As New MemoryStream
        ms.Write(System.Text.Encoding.ASCII.GetBytes("ILNK"), 0, 4)
        ms.Write(BitConverter.GetBytes(items.Count), 0, 4)
        Dim off As Integer = 8 + 4 * (items.Count + 1)
        For i As Integer = 0 To items.Count
            ms.Write(BitConverter.GetBytes(off), 0, 4)
            If i < items.Count Then off += items(i).Length
        Next
        For Each d As Byte() In items
            ms.Write(d, 0, d.Length)
        Next
        File.WriteAllBytes(path, ms.ToArray())
    End Sub
End Module
