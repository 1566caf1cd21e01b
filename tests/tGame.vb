Imports System.IO

''' <summary>
''' The main window's jobs on the stand-in game: open it, switch its World file, read its custom
''' files and pictures, save.
''' </summary>
Public Class t游戏
    <Fact>
    Public Sub 打开_读出各表并启用命令()
        Dim p As String = m测试游戏.打开()
        Assert.Equal(p, GamePath)
        Assert.Equal("海员3·姓3", 海员(3, 1))
        Assert.Equal("海员6·姓6", 海员(6, 2))
        Assert.Equal("港口7", 港口(7))
        Assert.Equal("交易品46", 交易品(46))
        Assert.Equal("", 交易品(47))
        Assert.Equal("地中海", 海域(1))
        Assert.Equal(50, i扩展.等级上限)
        Assert.Equal("World0", 窗体.frmMain.btnWorld.Text)
        ' The World drop-down shows World0 as the loaded file and offers two World files to switch
        ' between.
        Assert.Equal(2, 窗体.frmMain.btnWorld.DropDownItems.Count)
        Assert.True(窗体.frmMain.btn保存.Enabled)
    End Sub

    <Fact>
    Public Sub 切换世界_记录换成另一个World()
        m测试游戏.打开()
        ' Ability 0 of all 235 sailors is captured before the switch. Afterwards at least one
        ' value must differ, which shows the records now read World1 rather than the old file.
        Dim w0 As Integer() = Enumerable.Range(0, 235).Select(Function(i) CInt(i海员(i).能力(0))).ToArray()
        窗体.frmMain.切换世界(窗体.frmMain.btnWorld.DropDownItems(1).Tag)
        Assert.Equal("World1", 窗体.frmMain.btnWorld.Text)
        Assert.EndsWith("World1.DK4", world.路径)
        Assert.NotEqual(w0, Enumerable.Range(0, 235).Select(Function(i) CInt(i海员(i).能力(0))).ToArray())
    End Sub

    <Fact>
    Public Sub 自定义_名字和Q形象来自自定义文件()
        m测试游戏.打开(自定义:=True)
        ' With 自定义 on, all four custom-data flags read true, so the names and Q pictures below
        ' come from the custom files.
        Assert.True(i扩展.自定义海员姓名 AndAlso i扩展.自定义港口名 AndAlso i扩展.自定义发现物名 AndAlso i扩展.自定义Q形象)
        Assert.Equal("自海员4·自姓4", 海员(4, 1))
        Assert.Equal("自港口7", 港口(7))
        Assert.Equal("自发现物12", 发现物(12))
        Assert.Equal(12, 发现物编号(12))
        Assert.Equal("", 发现物(45))
        Assert.Equal(3, m海员.Q形象(13))
        Assert.NotNull(cBitmap.Q形象(m海员.Q形象(13)))
        ' Town names are capped at 15 bytes in their 16-byte field.
        港口(7) = "一二三四五六七八九"
        ' The nine characters take 18 bytes, so the 15-byte cap keeps seven whole characters (14
        ' bytes) and the NUL. Port 8 must still read intact after the write.
        Assert.Equal("一二三四五六七", 港口(7))
        Assert.Equal("自港口8", 港口(8))
    End Sub

    <Fact>
    Public Sub 图片_归档解码成各页的图()
        m测试游戏.打开()
        ' Bustup.DK4 stores its sheets Ls12-coded; Zodiac.DK4 stores them as they are.
        Assert.True(bustup.srclen(0) < bustup.dstlen(0))
        Assert.Equal(zodiac.srclen(0), zodiac.dstlen(0))
        ' A sheet's last 80 bytes are one colour, so its code ends in a copy that runs to the last byte.
        Dim sheet() As Byte = bustup.item(0)
        Assert.Equal(sheet(sheet.Length - 2), sheet(sheet.Length - 1))
        Dim a As Bitmap = cBitmap.头像(0, 0), b As Bitmap = cBitmap.头像(0, 1)
        Assert.Equal(New Size(80, 96), a.Size)
        Assert.NotEqual(a.GetPixel(40, 48), b.GetPixel(40, 48))
        Assert.Equal(a.GetPixel(40, 48), cBitmap.头像(0, 0).GetPixel(79, 95))
        Assert.Equal(New Size(32, 32), cBitmap.星座(11).Size)
        Assert.Null(cBitmap.星座(12))
        Assert.NotNull(cBitmap.性别(1))
        Assert.Equal(New Size(48, 48), cBitmap.交易品(46).Size)
        Assert.Equal(New Size(64, 48), cBitmap.船(38).Size)
        Assert.Equal(New Size(56, 56), cBitmap.宝物(207).Size)
        Assert.Equal(New Size(320, 240), cBitmap.发现物(3).Size)
        Assert.Equal(New Size(20, 36), cBitmap.Q形象(48).Size)
        Assert.NotNull(cBitmap.航线图(7))
        Assert.NotNull(cBitmap.航线标记(13))
        Assert.Equal(New Size(32, 32), getThumb(a, 32).Size)
        ' Without the square fit, the 80×96 portrait keeps its shape when scaled to height 32: 80
        ' × 32 / 96 ≈ 26.7, which comes out as 27.
        Assert.Equal(New Size(27, 32), getThumb(a, 32, False).Size)
    End Sub

    <Fact>
    Public Sub 保存_写回文件_不保存则不变()
        ' A private copy is opened because this test saves, which would otherwise change the
        ' shared plain game that other tests open.
        Dim p As String = m测试游戏.打开(副本:=True)
        i扩展.等级上限 = 77
        i扩展.可解散所有分舰队 = True
        i海员(1).能力(2) = 99
        保存全部()
        Dim bytes() As Byte = File.ReadAllBytes(p)
        ' After saving, the exe on disk holds &H90 at &H7D504 and &H7D505, the bytes behind
        ' 可解散所有分舰队.
        Assert.Equal({&H90, &H90}, {bytes(&H7D504), bytes(&H7D505)})
        ' The cap is changed in memory only. Reopening must bring back the saved 77, so the value
        ' comes from the file and the unsaved 12 is dropped.
        i扩展.等级上限 = 12
        窗体.frmMain.打开(p)
        Assert.Equal(77, i扩展.等级上限)
        Assert.True(i扩展.可解散所有分舰队)
        Assert.Equal(99, i海员(1).能力(2))
    End Sub
End Class
