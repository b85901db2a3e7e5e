''' <summary>
''' 命令层: shown by mm原密码验证 once the code is right. Its 确定 button closes it through its
''' DialogResult, so ShowDialog returns and Form1 draws a fresh grid.
''' </summary>
Public Class Form2

End Class
