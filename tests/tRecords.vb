''' <summary>
''' The record classes and modules over the stand-in game's tables.
''' </summary>
Public Class t记录
    Public Sub New()
        m测试游戏.打开()
    End Sub

    <Fact>
    Public Sub 经纬度_以分界为零_未知为问号()
        ' The stand-in's 经度分界 is 20000 and 纬度分界 10000; a unit is 0.009 degrees.
        Assert.Equal("???", 经纬度(New Point(-1, -1)))
        Assert.Equal("东9.0 北9.0", 经纬度(New Point(21000, 9000)))
        Assert.Equal("西180.0 南90.0", 经纬度(New Point(0, 20000)))
    End Sub

    <Fact>
    Public Sub XptoLv和LvtoXp_互逆_受上限()
        Assert.Equal(10, XptoLv(3000))
        Assert.Equal(3000, LvtoXp(10))
        Assert.Equal(0, XptoLv(59))
        Assert.Equal(60, LvtoXp(1))
        ' 等级上限 50 and 经验上限 LvtoXp(50) = 75000 in the stand-in.
        Assert.Equal(50, XptoLv(LvtoXp(60, False)))
        Assert.Equal(60, XptoLv(LvtoXp(60, False), False))
        Assert.Equal(75000, LvtoXp(60))
    End Sub

    <Fact>
    Public Sub 技能值_两项能力之和_受技能上限()
        ' Skill i of the stand-in adds abilities i Mod 6 and (i + 2) Mod 6.
        Dim s() As Integer = 技能值({10, 20, 30, 40, 50, 60}, 20)
        Assert.Equal(10, s.Length)
        Assert.Equal((10 + 30) * 120 \ 150, s(0))
        Assert.Equal((60 + 20) * 120 \ 150, s(5))
        Assert.All(技能值({100, 100, 100, 100, 100, 100}, 50), Sub(v) Assert.Equal(100, v))
    End Sub

    <Fact>
    Public Sub 记录设值_范围外存为上界加二()
        With i海员(3)
            .势力 = 99
            Assert.Equal(26, .势力)
            Assert.Equal("", 势力(.势力))
            .势力 = 7
            Assert.Equal(7, .势力)
        End With
        With i舰队(2)
            .编队(0) = -1
            Assert.Equal(108, .编队(0))
            Assert.Equal(208, world.ReadByte(c舰队.addr(2) + 1))
        End With
    End Sub

    <Fact>
    Public Sub 扩展_开关读回所写()
        With i扩展
            .可解散所有分舰队 = True
            Assert.True(.可解散所有分舰队)
            Assert.Equal(&H90, exe.ReadByte(&H7D505))
            .可解散所有分舰队 = False
            Assert.False(.可解散所有分舰队)
            Assert.Equal(&HE, exe.ReadByte(&H7D505))
            .限制六围成长 = True
            .六围上限 = 80
            Assert.Equal(80, .六围上限)
            .限制六围成长 = False
            Assert.Equal(0, .六围上限)
            .等级上限 = 60
            Assert.Equal(60, .等级上限)
            Assert.Equal(120, exe.ReadInt(&HB3C16))
        End With
    End Sub

    <Fact>
    Public Sub 默认Q形象_跟随程序的表()
        ' Sailor 5 is drawn as a gull only in World0; sailors 39 to 214 follow their job byte.
        Assert.Equal(40, m海员.Q形象(5))
        Assert.Equal(7, m海员.Q形象(7))
        Assert.Equal(39 + 50 Mod 12, m海员.Q形象(50))
        Assert.Equal(49, m海员.Q形象(46))   ' job 10, a sailor below 98
        Assert.Equal(50, m海员.Q形象(130))  ' job 10, a sailor from 98
        Assert.Equal(50, m海员.Q形象(220))
        窗体.frmMain.切换世界(世界文件()(1))
        Assert.Equal(5, m海员.Q形象(5))
    End Sub

    <Fact>
    Public Sub 船舱和职务_互相换算()
        Assert.Equal(7, 船舱to职务(7))
        Assert.Equal(7, 职务to船舱(7))
        Assert.Equal(0, 船舱to职务(18))
        Assert.Equal(0, 船舱to职务(23))
        Assert.Equal(UBound(i船舱) + 1, 职务to船舱(99))
    End Sub

    <Fact>
    Public Sub 技能加值_武器与船舱技能()
        ' Type 2 (weapon) adds 武器加值对应技能 (skill 5 while 霸证加统率力 is off); cabin 3 adds skill 3.
        Assert.Equal("交涉+4,剑术+4", 技能加值(2, 3, 4))
        Assert.Equal("剑术+4", 技能加值(0, 3, 4))
        Assert.Equal("交涉+4", 技能加值(2, 5, 4))
        Assert.Equal("", 技能加值(0, 23, 4))
    End Sub
End Class
