Imports System.IO
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The stand-in game of stubs/, written once per test run into a temporary folder, and opened
''' the way frmMain opens a game.
''' </summary>
Friend Module m测试游戏
    Private ReadOnly 目录 As String = 建目录()
    ''' <summary>The program's forms, as its own code reaches them.</summary>
    Friend ReadOnly Property 窗体 As Global.DK4MOD_Configurator.My.MyProject.MyForms
        Get
            Return Global.DK4MOD_Configurator.My.MyProject.Forms
        End Get
    End Property

    Private Function 建目录() As String
        Dim d As String = Path.Combine(Path.GetTempPath(), "dk4test-" & Process.GetCurrentProcess().Id)
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() Directory.Delete(d, True)
        Return d
    End Function

    ''' <summary>
    ''' Opens the stand-in game (自定义: with the custom-data flags on) and returns its exe path.
    ''' 副本 opens a copy of its own, for a test that saves.
    ''' </summary>
    Friend Function 打开(Optional ByVal 自定义 As Boolean = False, Optional ByVal 副本 As Boolean = False) As String
        Dim src As String = Path.Combine(目录, If(自定义, "custom", "plain"))
        If Not Directory.Exists(src) Then mStubGame.生成(src, 自定义)
        If 副本 Then
            Dim dst As String = Path.Combine(目录, Guid.NewGuid().ToString("N"))
            Directory.CreateDirectory(dst)
            For Each f As String In Directory.GetFiles(src)
                File.Copy(f, Path.Combine(dst, Path.GetFileName(f)))
            Next
            src = dst
        End If
        Dim exePath As String = Path.Combine(src, mStubGame.游戏文件名)
        窗体.frmMain.打开(exePath)
        Return exePath
    End Function
End Module
