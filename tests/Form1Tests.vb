Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit
Imports 字母密码

''' <summary>
''' Each test drives a real, shown Form1 as a user would. A timer records and closes every other
''' window that a job opens (message boxes, Form2), so the modal calls return.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly 窗体 As New Form1
    Private ReadOnly 所见 As New List(Of String)        '弹出的窗口: 消息框的文字或窗体的类名
    Private ReadOnly 计时器 As New Timer With {.Interval = 50}

    Public Sub New()
        AddHandler 计时器.Tick, AddressOf 关闭弹出窗口
        计时器.Start()
        字母密码.My.MySettings.Default("初始密码") = "666666666666"      '代替 part.exe.config 中的初始密码
        窗体.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        计时器.Stop()
        关闭弹出窗口(Nothing, Nothing)
        窗体.Dispose()
    End Sub

    Private Sub 关闭弹出窗口(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f IsNot 窗体 AndAlso f.Visible Then
                ' Under Mono a message box is a MessageBoxForm holding its text in msgbox_text.
                Dim 文字 = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                所见.Add(If(文字 Is Nothing, f.GetType().Name, CStr(文字.GetValue(f))))
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>The grid shown, one string of six characters a row.</summary>
    Private Function 画面() As String()
        Return {窗体.Label1, 窗体.Label2, 窗体.Label3, 窗体.Label4, 窗体.Label5, 窗体.Label6}.Select(Function(l) l.Text.Replace(" ", "")).ToArray()
    End Function

    ''' <summary>The digits to type for a code of six two-digit character codes: each character's column on the grid shown.</summary>
    Private Function 按列(ByVal 代码 As String) As String
        Dim 行 = 画面()
        Return String.Concat(Enumerable.Range(0, 6).Select(Function(k) 行.Select(Function(r) r.IndexOf(ChrW(CInt(代码.Substring(2 * k, 2)))) + 1).Max()))
    End Function

    Private Sub 输入(ByVal 数字 As String, ByVal 确定 As Button)
        窗体.TextBox1.Text = 数字
        确定.PerformClick()
    End Sub

    ''' <summary>Moves the first place to the next column, so that place is wrong.</summary>
    Private Shared Function 错一位(ByVal 数字 As String) As String
        Return (CInt(数字.Substring(0, 1)) Mod 6 + 1) & 数字.Substring(1)
    End Function

    ' Four of these codes lie in 80 to 90, and no column holds more than three of those, so the
    ' old code (six times 66) can never pass for it.
    Private Const 新码 As String = "808284864865"

    ''' <summary>修改模式 up to the last step: the old code, then 新码 on the first grid and on the rearranged one.</summary>
    Private Sub 修改到最后一步(ByVal 旧码 As String)
        窗体.Button9.PerformClick()
        输入(按列(旧码), 窗体.Button10)
        输入(按列(新码), 窗体.Button11)
        输入(按列(新码), 窗体.Button12)
    End Sub

    <Fact>
    Public Sub 启动后显示新画面()
        Dim 程序 = Diagnostics.Process.Start("mono", """" & GetType(Form1).Assembly.Location & """")
        Try
            Threading.Thread.Sleep(4000)
            Assert.False(程序.HasExited)
        Finally
            If Not 程序.HasExited Then 程序.Kill()
        End Try

        Dim 行 = 画面()
        Assert.All(行, Sub(r) Assert.Equal(6, r.Length))
        Dim 格 = String.Concat(行)
        Assert.Equal(36, 格.Distinct().Count())
        Dim 数字格 = Enumerable.Range(1, 36).Where(Function(k) Char.IsDigit(格(k - 1)))
        Assert.Equal({1, 6, 8, 11, 15, 22, 26, 29, 31, 36}, 数字格)
        Assert.Equal("输入模式", 窗体.Button14.Text)
        Assert.Equal("666666666666", 窗体.TextBox2.Text)
    End Sub

    <Fact>
    Public Sub 数字键逐位输入且最多六位()
        For Each 键 In {窗体.Button1, 窗体.Button2, 窗体.Button3, 窗体.Button4, 窗体.Button5, 窗体.Button6}
            键.PerformClick()
        Next
        窗体.Button1.PerformClick()
        Assert.Equal("123456", 窗体.TextBox1.Text)
    End Sub

    <Fact>
    Public Sub 正确密码打开命令层()
        输入(按列(窗体.TextBox2.Text), 窗体.Button13)
        Assert.Equal({"Form2"}, 所见)
    End Sub

    <Fact>
    Public Sub 错误密码被拒绝()
        输入(错一位(按列(窗体.TextBox2.Text)), 窗体.Button13)
        Assert.Equal({"密码错误!请重新输入"}, 所见)
    End Sub

    <Fact>
    Public Sub 非法输入被拒绝()
        For Each 数字 In {"12345", "123450", "123457", "12345a"}
            输入(数字, 窗体.Button13)
        Next
        Assert.Equal(Enumerable.Repeat("非法字符或位数不足！请重新输入！", 4), 所见)
    End Sub

    <Fact>
    Public Sub 修改密码后新密码生效旧密码失效()
        Dim 旧码 = 窗体.TextBox2.Text
        修改到最后一步(旧码)
        输入(按列(新码), 窗体.Button7)
        Assert.Equal(新码, 窗体.TextBox2.Text)
        Assert.Equal("新密码生效！谢谢合作！", 所见.Last())

        所见.Clear()
        输入(按列(新码), 窗体.Button13)
        输入(按列(旧码), 窗体.Button13)
        Assert.Equal({"Form2", "密码错误!请重新输入"}, 所见)
    End Sub

    <Fact>
    Public Sub 原密码错误时不能修改()
        Dim 旧码 = 窗体.TextBox2.Text
        窗体.Button9.PerformClick()
        输入(错一位(按列(旧码)), 窗体.Button10)
        Assert.Equal("密码错误！请重新输入！！", 所见.Last())
        Assert.Equal(旧码, 窗体.TextBox2.Text)
        Assert.True(窗体.Button10.Visible)
        Assert.False(窗体.Button11.Visible)
    End Sub

    <Fact>
    Public Sub 第三遍新密码不符时密码不变()
        Dim 旧码 = 窗体.TextBox2.Text
        修改到最后一步(旧码)
        输入(错一位(按列(新码)), 窗体.Button7)
        Assert.Equal("密码无效!请重新输入", 所见.Last())
        Assert.Equal(旧码, 窗体.TextBox2.Text)
    End Sub

    <Fact>
    Public Sub 返回输入模式()
        窗体.Button9.PerformClick()
        窗体.Button8.PerformClick()
        Assert.True(窗体.Button13.Visible And 窗体.Button9.Visible)
        Assert.False(窗体.Button7.Visible Or 窗体.Button8.Visible Or 窗体.Button10.Visible Or 窗体.Button11.Visible Or 窗体.Button12.Visible)
    End Sub

    <Fact>
    Public Sub 帮助按钮显示帮助窗口()
        GetType(Form).GetMethod("OnHelpButtonClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(窗体, {New System.ComponentModel.CancelEventArgs})
        Assert.Contains(Application.OpenForms.Cast(Of Form)(), Function(f) TypeOf f Is Form3 AndAlso f.Visible)
    End Sub

    <Fact>
    Public Sub Esc键经右上角按钮关闭窗体()
        GetType(Form).GetMethod("ProcessDialogKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(窗体, {Keys.Escape})
        Assert.False(窗体.Visible)
    End Sub
End Class
