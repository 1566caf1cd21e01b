Imports System.IO
''' <summary>
''' The loaded game and the program's shared state. Every file is Nothing until a game is opened.
''' </summary>
Friend Module myModule
    Friend exe, world, role, town, npc, discovery As cFile
    ''' <summary>Full path of the opened game exe; the other files lie in its folder.</summary>
    Friend GamePath As String
    Friend i扩展 As c扩展
    ''' <summary>The page shown: "海员", "舰队", "宝物", "港口", "势力", "扩展" or "航线图".</summary>
    Friend SelectedObject As String = ""
    ''' <summary>The route map's sea area, 0 to 7.</summary>
    Friend SelectedMap As Integer
    ''' <summary>Running under Mono, whose Windows Forms some controls work around.</summary>
    Friend ReadOnly 在Mono As Boolean = Type.GetType("Mono.Runtime") IsNot Nothing
    Private ReadOnly 设置文件 As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DK4MODConfigurator.ini")

    ''' <summary>
    ''' Loads the exe at path, the custom-data files that exist beside it and its first World file.
    ''' </summary>
    Friend Sub 打开游戏(ByVal path As String)
        Dim dir As String = IO.Path.GetDirectoryName(path)
        exe = New cFile(path)
        role = 自定义文件(dir, "Role.DK4")
        town = 自定义文件(dir, "Town.DK4")
        npc = 自定义文件(dir, "Npc.DK4")
        discovery = 自定义文件(dir, "Discovery.DK4")
        GamePath = path
        i扩展 = New c扩展
        mBitmap.载入(dir)
        载入世界(世界文件()(0))
    End Sub

    Private Function 自定义文件(ByVal dir As String, ByVal name As String) As cFile
        Dim p As String = Path.Combine(dir, name)
        If File.Exists(p) Then Return New cFile(p)
        Return Nothing
    End Function

    ''' <summary>The World*.DK4 files of the game folder in name order.</summary>
    Friend Function 世界文件() As String()
        Dim files() As String = Directory.GetFiles(Path.GetDirectoryName(GamePath), "World*.DK4")
        Array.Sort(files, StringComparer.OrdinalIgnoreCase)
        Return files
    End Function

    Friend Sub 载入世界(ByVal path As String)
        world = New cFile(path)
        读取全部()
    End Sub

    Private Sub 读取全部()
        c海员名.ReadAll() : c海员名_自定义.ReadAll() : c角色.ReadAll() : c星座.ReadAll()
        c头像区域.ReadAll() : c个性.ReadAll() : c海员.ReadAll()
        c势力名.ReadAll() : c关系名.ReadAll() : c势力.ReadAll()
        c港口名.ReadAll() : c港口_自定义.ReadAll() : c文化圈.ReadAll() : c建筑名.ReadAll()
        c状况名.ReadAll() : c港口.ReadAll()
        c舰队.ReadAll() : c标准船体.ReadAll() : c内置舰船.ReadAll() : c命令名.ReadAll()
        c宝物.ReadAll() : c宝物类型名.ReadAll()
        c能力名.ReadAll() : c技能名.ReadAll() : c技能.ReadAll() : c船舱.ReadAll() : c职务名.ReadAll()
        c发现物名.ReadAll() : c发现物_自定义.ReadAll() : c海域.ReadAll() : c交易品.ReadAll()
    End Sub

    ''' <summary>
    ''' Shows the page form f filling host, with host's other forms hidden. A child form must be
    ''' made one before it is first shown, or Mono never paints it.
    ''' </summary>
    Friend Sub 显示于(ByVal f As Form, ByVal host As Control)
        For Each c As Control In host.Controls
            If c IsNot f Then c.Hide()
        Next
        With f
            .TopLevel = False
            .Parent = host
            .Dock = DockStyle.Fill
            .Show()
        End With
    End Sub

    ''' <summary>Writes back every loaded file whose records the pages edit.</summary>
    Friend Sub 保存全部()
        exe.Save()
        world.Save()
        If npc IsNot Nothing Then npc.Save()
        If town IsNot Nothing Then town.Save()
    End Sub

    ''' <summary>
    ''' Ends a page's background job, so an exception thrown in it is reported instead of lost.
    ''' </summary>
    Friend Sub myCallBack(ByVal ar As IAsyncResult)
        Try
            CType(CType(ar, Runtime.Remoting.Messaging.AsyncResult).AsyncDelegate, MethodInvoker).EndInvoke(ar)
        Catch ex As Exception
            Console.Error.WriteLine(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs 做 on the thread that owns c: a page's background job hands each picture to its control
    ''' through it. Before c's window is made, 做 runs at once.
    ''' </summary>
    Friend Sub 交给界面(ByVal c As Control, ByVal 做 As MethodInvoker)
        If c.InvokeRequired Then c.BeginInvoke(做) Else 做()
    End Sub

    ''' <summary>The whole number under key in [section] of the settings file; 0 when missing.</summary>
    Public Function getiniint(ByVal section As String, ByVal key As String) As Integer
        Dim lines As List(Of String) = 读设置()
        Dim i As Integer = 查找键(lines, section, key)
        Dim n As Integer
        If i >= 0 Then Integer.TryParse(lines(i).Trim().Substring(key.Length + 1), n)
        Return n
    End Function

    Public Sub writeinistring(ByVal section As String, ByVal key As String, ByVal value As String)
        Dim lines As List(Of String) = 读设置()
        Dim i As Integer = 查找键(lines, section, key)
        If i >= 0 Then
            lines(i) = key & "=" & value
        Else
            i = lines.IndexOf("[" & section & "]")
            If i < 0 Then
                lines.Add("[" & section & "]")
                i = lines.Count - 1
            End If
            lines.Insert(i + 1, key & "=" & value)
        End If
        File.WriteAllLines(设置文件, lines)
    End Sub

    Private Function 读设置() As List(Of String)
        If File.Exists(设置文件) Then Return New List(Of String)(File.ReadAllLines(设置文件))
        Return New List(Of String)
    End Function

    ''' <summary>The line of "key=" inside [section], or -1.</summary>
    Private Function 查找键(ByVal lines As List(Of String), ByVal section As String, ByVal key As String) As Integer
        Dim 在节内 As Boolean = False
        For i As Integer = 0 To lines.Count - 1
            Dim s As String = lines(i).Trim()
            If s.StartsWith("[") Then
                在节内 = (s = "[" & section & "]")
            ElseIf 在节内 AndAlso s.StartsWith(key & "=") Then
                Return i
            End If
        Next
        Return -1
    End Function
End Module
