''' <summary>
''' Shows a six-by-six grid of 36 different random characters and checks a six-digit entry in which
''' each digit from 1 to 6 names the grid column that holds the matching character of the stored
''' code. mm原画面 draws the grid into 图a and the six labels, mm原密码过程 turns the typed digits into six
''' chosen columns 甲..己, and a verify routine then tests each two-digit character code from TextBox2
''' or TextBox4 against its chosen column. A code change runs through the buttons in order: the old
''' code (Button10), the new code on a fresh grid (Button11), the same code on the rearranged grid
''' 图b (Button12), where the two chosen columns are intersected to recover character codes into
''' TextBox4, and a confirmation on another fresh grid (Button7). Every step works on the shared
''' class arrays, so each one relies on what the step before it left in them.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Indexes 1 to 36 hold the grid row by row, six cells per row, so the cell in row r and column
    ''' c is at (r-1)*6+c; index 0 is never assigned and stays 0.
    ''' </summary>
    Dim 图a(36) As Integer           '密码源
    ''' <summary>
    ''' Filled only by mm二次画面, as a fixed rearrangement of the cells of 图a.
    ''' </summary>
    Dim 图b(36) As Integer           '修改所用密码源
    ''' <summary>
    ''' 子 to 巳 are rebuilt by mm原密码过程 each time it runs, holding columns 1 to 6 of 图a from top to
    ''' bottom.
    ''' </summary>
    Dim 子(6) As Integer       '初始排列中第1列
    Dim 丑(6) As Integer       '初始排列中第2列
    Dim 寅(6) As Integer       '初始排列中第3列
    Dim 卯(6) As Integer       '初始排列中第4列
    Dim 辰(6) As Integer       '初始排列中第5列
    Dim 巳(6) As Integer       '初始排列中第6列
    ''' <summary>
    ''' 午 to 亥 are rebuilt by mm二次输入过程 in the same way, holding columns 1 to 6 of 图b.
    ''' </summary>
    Dim 午(6) As Integer       '修改排列中第1列
    Dim 未(6) As Integer       '修改排列中第2列
    Dim 申(6) As Integer       '修改排列中第3列
    Dim 酉(6) As Integer       '修改排列中第4列
    Dim 戌(6) As Integer       '修改排列中第5列
    Dim 亥(6) As Integer       '修改排列中第6列
    ''' <summary>
    ''' 甲 to 己 each receive a copy of the column named by digit 1 to 6 of TextBox1; all three verify
    ''' routines and mm对比密码并记录密码 read them.
    ''' </summary>
    Dim 甲(6) As Integer       '第1排密码
    Dim 乙(6) As Integer       '第2排密码
    Dim 丙(6) As Integer       '第3排密码
    Dim 丁(6) As Integer       '第4排密码
    Dim 戊(6) As Integer       '第5排密码
    Dim 己(6) As Integer       '第6排密码
    ''' <summary>
    ''' 庚 to 财 are the same per-digit copies taken from the 图b columns; only mm对比密码并记录密码 reads them.
    ''' </summary>
    Dim 庚(6) As Integer       '修改画面第1排密码
    Dim 辛(6) As Integer       '修改画面第2排密码
    Dim 壬(6) As Integer       '修改画面第3排密码
    Dim 癸(6) As Integer       '修改画面第4排密码
    Dim 发(6) As Integer       '修改画面第5排密码
    Dim 财(6) As Integer       '修改画面第6排密码

    ''' <summary>
    ''' Show is not modal, so Form1 stays usable while Form3 is open.
    ''' </summary>
    Private Sub Form1_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Form3.Show()
    End Sub
    ''' <summary>
    ''' The first grid is drawn here, before any digit can be typed, because every check reads 图a
    ''' exactly as it stood when the user picked the columns.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Button14.Text = "输入模式"
        mm原画面()

        ' The stored code comes from the setting 初始密码 in part.exe.config. The checks read
        ' TextBox2 as six two-digit codes at positions 1, 3, 5, 7, 9 and 11, so it must be 12
        ' digits long.
        TextBox2.Text = My.Settings.初始密码
    End Sub

    ''' <summary>
    ''' Digit keys 1 to 6 share this pattern: below six characters the key's digit is appended; at
    ''' six, a press only moves focus to Button13, so these buttons never make the entry longer than
    ''' six.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Len(TextBox1.Text) = 6 Then                               '如果已经输入六位,则
            Button13.Focus()
        Else
            ' The Integer 1 is turned into text by the & operator, so the box grows by one
            ' character.
            TextBox1.Text = TextBox1.Text & 1
        End If
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Len(TextBox1.Text) = 6 Then
            Button13.Focus()
        Else
            TextBox1.Text = TextBox1.Text & 2
        End If
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If Len(TextBox1.Text) = 6 Then
            Button13.Focus()
        Else
            TextBox1.Text = TextBox1.Text & 3
        End If
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If Len(TextBox1.Text) = 6 Then
            Button13.Focus()
        Else
            TextBox1.Text = TextBox1.Text & 4
        End If
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If Len(TextBox1.Text) = 6 Then
            Button13.Focus()
        Else
            TextBox1.Text = TextBox1.Text & 5
        End If
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If Len(TextBox1.Text) = 6 Then
            Button13.Focus()
        Else
            TextBox1.Text = TextBox1.Text & 6
        End If
    End Sub
    ''' <summary>
    ''' Final step of a code change: reads the new code's column digits on the grid drawn after
    ''' Button12, rebuilds 甲..己 from that grid, and lets mm新密码验证 accept TextBox4 only if each of its
    ''' character codes lies in the matching chosen column.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click   '设定密码确认键

        Dim SerialNumber1 As String

        SerialNumber1 = TextBox1.Text                '数列的序列号赋值给序列号
        ' Each of the first six characters must read as 1 to 6. Mid past the end gives an empty
        ' string, which Val turns into 0, so an entry shorter than six fails, while anything after
        ' the sixth character is not examined: "12345" fails at position 6, "123456x" passes.
        If Val(Mid(SerialNumber1, 1, 1)) > 6 Or Val(Mid(SerialNumber1, 1, 1)) < 1 Or Val(Mid(SerialNumber1, 2, 1)) > 6 Or Val(Mid(SerialNumber1, 2, 1)) < 1 Or Val(Mid(SerialNumber1, 3, 1)) > 6 Or Val(Mid(SerialNumber1, 3, 1)) < 1 Or Val(Mid(SerialNumber1, 4, 1)) > 6 Or Val(Mid(SerialNumber1, 4, 1)) < 1 Or Val(Mid(SerialNumber1, 5, 1)) > 6 Or Val(Mid(SerialNumber1, 5, 1)) < 1 Or Val(Mid(SerialNumber1, 6, 1)) > 6 Or Val(Mid(SerialNumber1, 6, 1)) < 1 Then
            MsgBox("非法字符或位数不足！请重新输入！")
            ' A rejected entry still gets a fresh grid, so the next attempt is read against new
            ' positions.
            mm原画面()
        Else
            ' mm原密码过程 must come first, because mm新密码验证 searches 甲..己, which only this call fills
            ' from the current grid and these digits.
            mm原密码过程()
            mm新密码验证()             '序列号码符合规定即转向命令验证过程
            TextBox1.Text = ""               '清空文本框
            ' On success or failure the grid is redrawn, so a retry after a failed confirmation
            ' uses different positions.
            mm原画面()
        End If
        ' Clearing here as well covers the rejected branch, which does not clear the box before
        ' this point.
        TextBox1.Text = ""               '清空文本框
        TextBox1.Focus()                '聚焦文本框
    End Sub
    ''' <summary>
    ''' Leaves change mode: among the step buttons only Button9 and Button13 stay visible, so the
    ''' login through Button13 is the path offered.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        TextBox1.Text = ""               '清空文本框
        mm原画面()                '加载原画面
        Button14.Text = "输入模式"                                           '按钮14改成输入模式
        mm原画面()
        MsgBox("请输入六位密码！！输入完按确定！！")          '提示输入
        ' Each mm原画面 call replaces 图a; only this last one, run after the message box is closed,
        ' decides the grid the next entry is read against.
        mm原画面()                  '加载原画面
        Button9.Visible = True
        Button13.Visible = True
        Button7.Visible = False
        Button10.Visible = False
        Button12.Visible = False
        Button11.Visible = False
        Button8.Visible = False
        TextBox1.Focus()                '聚焦文本框
    End Sub
    ''' <summary>
    ''' Starts a code change: the label of Button14 reads 修改模式, and only Button8 (back) and Button10
    ''' (old-code check) stay visible, so the old code has to pass before Button11 appears.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click


        TextBox1.Text = ""               '清空文本框
        mm原画面()                '加载原画面
        Button14.Text = "修改模式"                                           '按钮14改成修改模式
        mm原画面()                '加载原画面
        MsgBox("请输入六位原密码！！输入完按确定！！")  '提示输入
        mm原画面()                  '加载原画面
        Button7.Visible = False
        Button9.Visible = False
        Button11.Visible = False
        Button12.Visible = False
        Button13.Visible = False
        Button8.Visible = True
        Button10.Visible = True
        TextBox1.Focus()                '聚焦文本框
    End Sub
    ''' <summary>
    ''' Checks the old code during a change; on a match mm原密码验证二 reveals Button11, otherwise the
    ''' visible buttons stay as they were.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim str As String                               '设定密码字符串

        str = TextBox1.Text                    '将输入的密码赋值给字符串
        If Val(Mid(str, 1, 1)) > 6 Or Val(Mid(str, 1, 1)) < 1 Or Val(Mid(str, 2, 1)) > 6 Or Val(Mid(str, 2, 1)) < 1 Or Val(Mid(str, 3, 1)) > 6 Or Val(Mid(str, 3, 1)) < 1 Or Val(Mid(str, 4, 1)) > 6 Or Val(Mid(str, 4, 1)) < 1 Or Val(Mid(str, 5, 1)) > 6 Or Val(Mid(str, 5, 1)) < 1 Or Val(Mid(str, 6, 1)) > 6 Or Val(Mid(str, 6, 1)) < 1 Then
            MsgBox("非法字符或位数不足！请重新输入！")
            mm原画面()
        Else
            ' 甲..己 are rebuilt from the grid the user just read, which mm原密码验证二 then tests against
            ' TextBox2.
            mm原密码过程()                '输入的密码含规定范围内的数字,则转入修改密码过程
            mm原密码验证二()                '序列号码符合规定即转向命令验证过程
            ' mm原密码验证二 has already redrawn on both of its paths, so the grid changes twice and the
            ' new code for Button11 is entered on this last drawing.
            mm原画面()

        End If
        TextBox1.Text = ""                '清空文本框
        TextBox1.Focus()                 '聚焦文本框
    End Sub
    ''' <summary>
    ''' Takes the new code's column digits on the current 图a grid. The chosen columns go into 甲..己
    ''' and must stay untouched until Button12, because mm对比密码并记录密码 intersects them with the columns
    ''' picked on the rearranged grid.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim str As String                               '设定密码字符串

        str = TextBox1.Text                    '将输入的密码赋值给字符串
        If Val(Mid(str, 1, 1)) > 6 Or Val(Mid(str, 1, 1)) < 1 Or Val(Mid(str, 2, 1)) > 6 Or Val(Mid(str, 2, 1)) < 1 Or Val(Mid(str, 3, 1)) > 6 Or Val(Mid(str, 3, 1)) < 1 Or Val(Mid(str, 4, 1)) > 6 Or Val(Mid(str, 4, 1)) < 1 Or Val(Mid(str, 5, 1)) > 6 Or Val(Mid(str, 5, 1)) < 1 Or Val(Mid(str, 6, 1)) > 6 Or Val(Mid(str, 6, 1)) < 1 Then
            MsgBox("非法字符或位数不足！请重新输入！")
            mm原画面()
        Else
            ' Unlike the other checks, no verify routine follows: the new code's characters are
            ' unknown until the second entry narrows each column down.
            mm原密码过程()                '输入的密码含规定范围内的数字,则转入修改密码过程
            MsgBox("再输入一遍新密码！！输入完按确定！！")          '提示输入
            ' mm二次画面 rearranges this same 图a instead of drawing a new one, so every character the
            ' user looked for is still on screen, only in another cell.
            mm二次画面()                    '设定验证命令与次级密码
            ' Only Button12 is made visible among the step buttons hidden here, so the second
            ' entry is the one next step available.
            Button7.Visible = False
            Button10.Visible = False
            Button11.Visible = False
            Button13.Visible = False
            Button12.Visible = True

        End If
        TextBox1.Text = ""                '清空文本框
        TextBox1.Focus()               '聚焦文本框
    End Sub
    ''' <summary>
    ''' Second entry of the new code, read on the 图b screen shown by Button11.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim str As String                '设定密码字符串

        str = TextBox1.Text     '将输入的密码赋值给字符串
        If Val(Mid(str, 1, 1)) > 6 Or Val(Mid(str, 1, 1)) < 1 Or Val(Mid(str, 2, 1)) > 6 Or Val(Mid(str, 2, 1)) < 1 Or Val(Mid(str, 3, 1)) > 6 Or Val(Mid(str, 3, 1)) < 1 Or Val(Mid(str, 4, 1)) > 6 Or Val(Mid(str, 4, 1)) < 1 Or Val(Mid(str, 5, 1)) > 6 Or Val(Mid(str, 5, 1)) < 1 Or Val(Mid(str, 6, 1)) > 6 Or Val(Mid(str, 6, 1)) < 1 Then   '编码范围1-6
            ' No redraw on rejection: the 图b screen stays up and 甲..己 from Button11 remain in
            ' place, so the user can simply try again.
            MsgBox("非法字符或位数不足！请重新输入！")
        Else
            ' Fills 庚..财 from 图b and these digits; 甲..己 are not rebuilt here, which is what lets
            ' the next call compare both entries.
            mm二次输入过程()                    '输入的密码含规定范围内的数字,则转入修改密码过程
            ' Leaves the recovered character codes in TextBox4, where mm新密码验证 finds them after the
            ' confirmation entry.
            mm对比密码并记录密码()
            MsgBox("请输入新密码！！输入完按确定！！")          '提示输入
            ' A fresh 图a grid for the confirmation, so the user has to locate the characters of
            ' the new code a third time, now in new places.
            mm原画面()
            Button13.Visible = False
            Button10.Visible = False
            Button12.Visible = False
            Button11.Visible = False
            Button7.Visible = True
        End If
        TextBox1.Text = ""                '清空文本框
        TextBox1.Focus()              '聚焦文本框
    End Sub
    ''' <summary>
    ''' Normal login: the digits select columns of the current grid, and mm原密码验证 opens Form2 when
    ''' every character of the stored code lies in its chosen column.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dim str As String                               '设定密码字符串

        str = TextBox1.Text                    '将输入的密码赋值给字符串
        If Val(Mid(str, 1, 1)) > 6 Or Val(Mid(str, 1, 1)) < 1 Or Val(Mid(str, 2, 1)) > 6 Or Val(Mid(str, 2, 1)) < 1 Or Val(Mid(str, 3, 1)) > 6 Or Val(Mid(str, 3, 1)) < 1 Or Val(Mid(str, 4, 1)) > 6 Or Val(Mid(str, 4, 1)) < 1 Or Val(Mid(str, 5, 1)) > 6 Or Val(Mid(str, 5, 1)) < 1 Or Val(Mid(str, 6, 1)) > 6 Or Val(Mid(str, 6, 1)) < 1 Then  '非6、5、4、3、2、1以外的数字
            MsgBox("非法字符或位数不足！请重新输入！")
            mm原画面()
        Else
            mm原密码过程()                  '密码和次级密码合适,则求解方案一密码、方案二密码、方案三密码、方案四密码、方案五密码、方案六密码
            mm原密码验证()                  '密码和次级密码合适,则转入验证过程
            mm原画面()
        End If
        TextBox1.Text = ""                '清空文本框
        TextBox1.Focus()                '聚焦文本框
    End Sub
    ''' <summary>
    ''' Fills 图a with a new random layout and writes it to Label1 to Label6, one label per row.
    ''' </summary>
    Sub mm原画面()     '加载原画面
        清空标签()
        Dim i1 As Integer
        Dim i2 As Integer
        Dim i3 As Integer
        Dim i4 As Integer
        Dim i5 As Integer
        ' d1, d2 and d3 are indexed by the slot numbers used below (1–10, 11–25, 26–36), so the
        ' lower indexes of d2 and d3 stay 0.
        Dim d1(10) As Integer   '装密码的容器
        Dim d2(25) As Integer   '装密码的容器
        Dim d3(36) As Integer   '装密码的容器
        ' Rnd*9+48 is rounded when stored in an Integer, giving 48 to 57, the ASCII codes of the
        ' digits 0 to 9. Ten slots for ten possible values, with repeats drawn again, mean d1
        ' always ends as a random ordering of all ten digits.
        For i1 = 1 To 10
11:         Randomize
            d1(i1) = Rnd * 9 + 48
            For i2 = 1 To i1 - 1
                ' A repeat jumps back to 11, reseeding from the system timer and drawing this slot
                ' again; a later slot is only reached once this one holds a value not yet used.
                If d1(i2) = d1(i1) Then GoTo 11
            Next i2
        Next i1
        ' Rnd*14+64 rounds to 64 to 78, the ASCII codes of '@' and A to N: fifteen values for the
        ' fifteen slots 11 to 25, so this range is used in full as well.
        For i4 = 11 To 25
22:         Randomize
            d2(i4) = Rnd * 14 + 64
            For i5 = 1 To i4 - 1
                If d2(i5) = d2(i4) Then GoTo 22
            Next i5
        Next i4
        ' Rnd*10+80 rounds to 80 to 90, ASCII P to Z: eleven values for slots 26 to 36. The three
        ' ranges do not overlap, so all 36 cells hold different characters and each character sits
        ' in exactly one column.
        For i3 = 26 To 36
33:         Randomize
            d3(i3) = Rnd * 10 + 80
            For i2 = 1 To i3 - 1
                ' The check also covers indexes 1 to 25, which stay 0 and so can never equal a
                ' value of 80 or more.
                If d3(i2) = d3(i3) Then GoTo 33
            Next i2
        Next i3

        图a(1) = d1(1)     '指定密码的先后顺序
        图a(2) = d2(11)
        图a(3) = d2(12)
        图a(4) = d2(13)
        图a(5) = d2(14)
        图a(6) = d1(10)
        图a(7) = d2(15)
        图a(8) = d1(2)
        图a(9) = d2(16)
        图a(10) = d2(17)
        图a(11) = d1(9)
        图a(12) = d2(18)
        图a(13) = d2(19)
        图a(14) = d2(20)
        图a(15) = d1(3)
        图a(16) = d2(21)
        图a(17) = d2(22)
        图a(18) = d2(23)
        图a(19) = d2(24)
        图a(20) = d2(25)
        图a(21) = d3(26)
        图a(22) = d1(4)
        图a(23) = d3(27)
        图a(24) = d3(28)
        图a(25) = d3(29)
        图a(26) = d1(8)
        图a(27) = d3(30)
        图a(28) = d3(31)
        图a(29) = d1(5)
        图a(30) = d3(32)
        图a(31) = d1(7)
        图a(32) = d3(33)
        图a(33) = d3(34)
        图a(34) = d3(35)
        图a(35) = d3(36)
        图a(36) = d1(6)


        ' Row r is 图a((r-1)*6+1) to 图a(r*6), each character prefixed with two spaces. The fixed
        ' order above puts the digits in cells 1, 6, 8, 11, 15, 22, 26, 29, 31 and 36, the d2
        ' letters in cells 2 to 20 and the d3 letters in 21 to 35. The labels are appended to, so
        ' the 清空标签 call at the top is what clears the old grid.
        For i1 = 1 To 6
            Label1.Text = Label1.Text & "  " & Chr(图a(i1))
        Next i1
        For i1 = 7 To 12
            Label2.Text = Label2.Text & "  " & Chr(图a(i1))
        Next i1
        For i1 = 13 To 18
            Label3.Text = Label3.Text & "  " & Chr(图a(i1))
        Next i1
        For i1 = 19 To 24
            Label4.Text = Label4.Text & "  " & Chr(图a(i1))
        Next i1
        For i1 = 25 To 30
            Label5.Text = Label5.Text & "  " & Chr(图a(i1))
        Next i1
        For i1 = 31 To 36
            Label6.Text = Label6.Text & "  " & Chr(图a(i1))
        Next i1


    End Sub
    ''' <summary>
    ''' Splits 图a into its six columns and, for digit k of TextBox1, copies the column it names into
    ''' the k-th row array. Example: with TextBox1 = "315264", 甲 gets column 3 (cells 3, 9, 15, 21,
    ''' 27, 33), 乙 column 1, 丙 column 5, 丁 column 2, 戊 column 6 and 己 column 4.
    ''' </summary>
    Sub mm原密码过程()   '求选择密码
        子(1) = 图a(1)          '将排列序列中每行的项赋值给矩阵中每列的对应行
        子(2) = 图a(7)
        子(3) = 图a(13)
        子(4) = 图a(19)
        子(5) = 图a(25)
        子(6) = 图a(31)
        丑(1) = 图a(2)
        丑(2) = 图a(8)
        丑(3) = 图a(14)
        丑(4) = 图a(20)
        丑(5) = 图a(26)
        丑(6) = 图a(32)
        寅(1) = 图a(3)
        寅(2) = 图a(9)
        寅(3) = 图a(15)
        寅(4) = 图a(21)
        寅(5) = 图a(27)
        寅(6) = 图a(33)
        卯(1) = 图a(4)
        卯(2) = 图a(10)
        卯(3) = 图a(16)
        卯(4) = 图a(22)
        卯(5) = 图a(28)
        卯(6) = 图a(34)
        辰(1) = 图a(5)
        辰(2) = 图a(11)
        辰(3) = 图a(17)
        辰(4) = 图a(23)
        辰(5) = 图a(29)
        辰(6) = 图a(35)
        巳(1) = 图a(6)
        巳(2) = 图a(12)
        巳(3) = 图a(18)
        巳(4) = 图a(24)
        巳(5) = 图a(30)
        巳(6) = 图a(36)

        ' The Catch block is empty, so an exception ends the selection without a message and
        ' arrays copied before it keep their new contents.
        Try   '指定错误返回点始

            Dim i1 As Integer        '第一个字符
            Dim a1 As Integer         '定义密码
            a1 = Val(Mid(TextBox1.Text, 1, 1))
            ' A digit outside 1 to 6, including the 0 that Val gives for an empty or non-digit
            ' character, falls into the empty first branch, and 甲 keeps what it held before. Every
            ' caller checks the digits first, so this branch is not reached from the buttons.
            If a1 < 1 Or a1 > 6 Then
            ElseIf a1 = 1 Then
                For i1 = 1 To 6
                    甲(i1) = 子(i1)
                Next i1
            ElseIf a1 = 2 Then
                For i1 = 1 To 6
                    甲(i1) = 丑(i1)
                Next i1
            ElseIf a1 = 3 Then
                For i1 = 1 To 6
                    甲(i1) = 寅(i1)
                Next i1
            ElseIf a1 = 4 Then
                For i1 = 1 To 6
                    甲(i1) = 卯(i1)
                Next i1
            ElseIf a1 = 5 Then
                For i1 = 1 To 6
                    甲(i1) = 辰(i1)
                Next i1
            ElseIf a1 = 6 Then
                For i1 = 1 To 6
                    甲(i1) = 巳(i1)
                Next i1
            End If

            ' Positions 2 to 6 repeat the same selection, each writing only its own row array, so
            ' the same column may be chosen for several positions without conflict.
            Dim i2 As Integer        '第二个字符
            Dim a2 As Integer         '定义密码
            a2 = Val(Mid(TextBox1.Text, 2, 1))
            If a2 < 1 Or a2 > 6 Then
            ElseIf a2 = 1 Then
                For i2 = 1 To 6
                    乙(i2) = 子(i2)
                Next i2
            ElseIf a2 = 2 Then
                For i2 = 1 To 6
                    乙(i2) = 丑(i2)
                Next i2
            ElseIf a2 = 3 Then
                For i2 = 1 To 6
                    乙(i2) = 寅(i2)
                Next i2
            ElseIf a2 = 4 Then
                For i2 = 1 To 6
                    乙(i2) = 卯(i2)
                Next i2
            ElseIf a2 = 5 Then
                For i2 = 1 To 6
                    乙(i2) = 辰(i2)
                Next i2
            ElseIf a2 = 6 Then
                For i2 = 1 To 6
                    乙(i2) = 巳(i2)
                Next i2
            End If

            Dim i3 As Integer        '第三个字符
            Dim a3 As Integer         '定义密码
            a3 = Val(Mid(TextBox1.Text, 3, 1))
            If a3 < 1 Or a3 > 6 Then
            ElseIf a3 = 1 Then
                For i3 = 1 To 6
                    丙(i3) = 子(i3)
                Next i3
            ElseIf a3 = 2 Then
                For i3 = 1 To 6
                    丙(i3) = 丑(i3)
                Next i3
            ElseIf a3 = 3 Then
                For i3 = 1 To 6
                    丙(i3) = 寅(i3)
                Next i3
            ElseIf a3 = 4 Then
                For i3 = 1 To 6
                    丙(i3) = 卯(i3)
                Next i3
            ElseIf a3 = 5 Then
                For i3 = 1 To 6
                    丙(i3) = 辰(i3)
                Next i3
            ElseIf a3 = 6 Then
                For i3 = 1 To 6
                    丙(i3) = 巳(i3)
                Next i3
            End If

            Dim i4 As Integer        '第四个字符
            Dim a4 As Integer         '定义密码
            a4 = Val(Mid(TextBox1.Text, 4, 1))
            If a4 < 1 Or a4 > 6 Then
            ElseIf a4 = 1 Then
                For i4 = 1 To 6
                    丁(i4) = 子(i4)
                Next i4
            ElseIf a4 = 2 Then
                For i4 = 1 To 6
                    丁(i4) = 丑(i4)
                Next i4
            ElseIf a4 = 3 Then
                For i4 = 1 To 6
                    丁(i4) = 寅(i4)
                Next i4
            ElseIf a4 = 4 Then
                For i4 = 1 To 6
                    丁(i4) = 卯(i4)
                Next i4
            ElseIf a4 = 5 Then
                For i4 = 1 To 6
                    丁(i4) = 辰(i4)
                Next i4
            ElseIf a4 = 6 Then
                For i4 = 1 To 6
                    丁(i4) = 巳(i4)
                Next i4
            End If

            Dim i5 As Integer        '第五个字符
            Dim a5 As Integer         '定义密码
            a5 = Val(Mid(TextBox1.Text, 5, 1))
            If a5 < 1 Or a5 > 6 Then
            ElseIf a5 = 1 Then
                For i5 = 1 To 6
                    戊(i5) = 子(i5)
                Next i5
            ElseIf a5 = 2 Then
                For i5 = 1 To 6
                    戊(i5) = 丑(i5)
                Next i5
            ElseIf a5 = 3 Then
                For i5 = 1 To 6
                    戊(i5) = 寅(i5)
                Next i5
            ElseIf a5 = 4 Then
                For i5 = 1 To 6
                    戊(i5) = 卯(i5)
                Next i5
            ElseIf a5 = 5 Then
                For i5 = 1 To 6
                    戊(i5) = 辰(i5)
                Next i5
            ElseIf a5 = 6 Then
                For i5 = 1 To 6
                    戊(i5) = 巳(i5)
                Next i5
            End If

            Dim i6 As Integer        '第六个字符
            Dim a6 As Integer         '定义密码
            a6 = Val(Mid(TextBox1.Text, 6, 1))
            If a6 < 1 Or a6 > 6 Then
            ElseIf a6 = 1 Then
                For i6 = 1 To 6
                    己(i6) = 子(i6)
                Next i6
            ElseIf a6 = 2 Then
                For i6 = 1 To 6
                    己(i6) = 丑(i6)
                Next i6
            ElseIf a6 = 3 Then
                For i6 = 1 To 6
                    己(i6) = 寅(i6)
                Next i6
            ElseIf a6 = 4 Then
                For i6 = 1 To 6
                    己(i6) = 卯(i6)
                Next i6
            ElseIf a6 = 5 Then
                For i6 = 1 To 6
                    己(i6) = 辰(i6)
                Next i6
            ElseIf a6 = 6 Then
                For i6 = 1 To 6
                    己(i6) = 巳(i6)
                Next i6
            End If
            

        Catch ex As Exception   '数组错误处理中心
        End Try
    End Sub
    ''' <summary>
    ''' Login check: each of the six two-digit numbers in TextBox2 must be a character code present
    ''' in the column chosen by the matching digit. Example: with digits "315264", a stored code
    ''' starting "72" passes its first test only if character code 72 is in column 3 of the grid the
    ''' user saw.
    ''' </summary>
    Sub mm原密码验证()   '原密码验证
        Dim ipa As Integer
        Dim ipb As Integer
        Dim ipc As Integer
        Dim ipd As Integer
        Dim ipe As Integer
        Dim ipf As Integer
        Dim pa As Integer    ' 第一个字符
        Dim pb As Integer    ' 第二个字符
        Dim pc As Integer    ' 第三个字符
        Dim pd As Integer    ' 第四个字符
        Dim pe As Integer    ' 第五个字符
        Dim pf As Integer    ' 第六个字符
        ' The stored code is read as fixed two-digit fields; every grid code lies between 48 and
        ' 90, so one character always takes exactly two digits.
        pa = Val(Mid(TextBox2.Text, 1, 2))     ' 第一个字符
        pb = Val(Mid(TextBox2.Text, 3, 2))     '第二个字符
        pc = Val(Mid(TextBox2.Text, 5, 2))      '第三个字符
        pd = Val(Mid(TextBox2.Text, 7, 2))
        pe = Val(Mid(TextBox2.Text, 9, 2))
        pf = Val(Mid(TextBox2.Text, 11, 2))
        ' LBound is 0, so each loop runs over indexes 0 to 6, and index 0 holds 0. The six tests
        ' are independent, so the nesting amounts to a single AND of six membership checks.
        For ipa = LBound(甲) To UBound(甲)
            If pa = 甲(ipa) Then
                For ipb = LBound(乙) To UBound(乙)
                    If pb = 乙(ipb) Then
                        For ipc = LBound(丙) To UBound(丙)
                            If pc = 丙(ipc) Then
                                For ipd = LBound(丁) To UBound(丁)
                                    If pd = 丁(ipd) Then
                                        For ipe = LBound(戊) To UBound(戊)
                                            If pe = 戊(ipe) Then
                                                For ipf = LBound(己) To UBound(己)
                                                    If pf = 己(ipf) Then
                                                        ' ShowDialog blocks until Form2 is closed; the jump
                                                        ' then skips the error message but still reaches the
                                                        ' redraw below.
                                                        Form2.ShowDialog()                                                     '显示命令层
                                                        GoTo 11
                                                    End If
                                                Next ipf
                                            End If
                                        Next ipe
                                    End If
                                Next ipd
                            End If
                        Next ipc
                    End If
                Next ipb
            End If
        Next ipa
        ' Reached only when at least one position had no match; both outcomes end with the labels
        ' cleared and a new grid drawn.
        MsgBox("密码错误!请重新输入")                  ' 没有找到就提示
11:     清空标签()
        mm原画面()                       '加载原画面
    End Sub
    ''' <summary>
    ''' Builds 图b as a fixed rearrangement of the current 图a cells and shows it, so the same 36
    ''' characters appear in other places; since the mapping is fixed, a character's new cell
    ''' depends only on its old one. Example: 图b(1) = 图a(36), so the last cell of the first grid is
    ''' shown first.
    ''' </summary>
    Sub mm二次画面()          '为修改初始排列的二次画面
        清空标签()
        图b(1) = 图a(36)          '将排列序列中每行的项赋值给矩阵中每列的对应行
        图b(2) = 图a(9)
        图b(3) = 图a(18)
        图b(4) = 图a(33)
        图b(5) = 图a(15)
        图b(6) = 图a(14)
        图b(7) = 图a(27)
        图b(8) = 图a(31)
        图b(9) = 图a(32)
        图b(10) = 图a(11)
        图b(11) = 图a(24)
        图b(12) = 图a(34)
        图b(13) = 图a(5)
        图b(14) = 图a(17)
        图b(15) = 图a(1)
        图b(16) = 图a(30)
        图b(17) = 图a(7)
        图b(18) = 图a(23)
        图b(19) = 图a(16)
        图b(20) = 图a(28)
        图b(21) = 图a(29)
        图b(22) = 图a(13)
        图b(23) = 图a(35)
        图b(24) = 图a(12)
        图b(25) = 图a(19)
        图b(26) = 图a(6)
        图b(27) = 图a(21)
        图b(28) = 图a(22)
        图b(29) = 图a(4)
        图b(30) = 图a(25)
        图b(31) = 图a(8)
        图b(32) = 图a(20)
        图b(33) = 图a(10)
        图b(34) = 图a(2)
        图b(35) = 图a(26)
        图b(36) = 图a(3)
        Dim i1 As Integer
        ' Rows are written the same way as in mm原画面, and the 清空标签 call at the top keeps the
        ' earlier grid from remaining in front of them.
        For i1 = 1 To 6
            Label1.Text = Label1.Text & "  " & Chr(图b(i1))
        Next i1
        For i1 = 7 To 12
            Label2.Text = Label2.Text & "  " & Chr(图b(i1))
        Next i1
        For i1 = 13 To 18
            Label3.Text = Label3.Text & "  " & Chr(图b(i1))
        Next i1
        For i1 = 19 To 24
            Label4.Text = Label4.Text & "  " & Chr(图b(i1))
        Next i1
        For i1 = 25 To 30
            Label5.Text = Label5.Text & "  " & Chr(图b(i1))
        Next i1
        For i1 = 31 To 36
            Label6.Text = Label6.Text & "  " & Chr(图b(i1))
        Next i1
    End Sub
    ''' <summary>
    ''' Same six-column test against TextBox2 as mm原密码验证, but a match reveals Button11 for entering
    ''' the new code instead of opening Form2; both outcomes end with a redraw.
    ''' </summary>
    Sub mm原密码验证二()         '修改次级密码
        Dim ipa As Integer
        Dim ipb As Integer
        Dim ipc As Integer
        Dim ipd As Integer
        Dim ipe As Integer
        Dim ipf As Integer
        Dim pa As Integer    ' 第一个字符
        Dim pb As Integer    ' 第二个字符
        Dim pc As Integer    ' 第三个字符
        Dim pd As Integer    ' 第四个字符
        Dim pe As Integer    ' 第五个字符
        Dim pf As Integer    ' 第六个字符
        pa = Val(Mid(TextBox2.Text, 1, 2))     '第一个字符
        pb = Val(Mid(TextBox2.Text, 3, 2))     '第二个字符
        pc = Val(Mid(TextBox2.Text, 5, 2))      '第三个字符
        pd = Val(Mid(TextBox2.Text, 7, 2))
        pe = Val(Mid(TextBox2.Text, 9, 2))
        pf = Val(Mid(TextBox2.Text, 11, 2))
        For ipa = LBound(甲) To UBound(甲)
            If pa = 甲(ipa) Then
                For ipb = LBound(乙) To UBound(乙)
                    If pb = 乙(ipb) Then
                        For ipc = LBound(丙) To UBound(丙)
                            If pc = 丙(ipc) Then
                                For ipd = LBound(丁) To UBound(丁)
                                    If pd = 丁(ipd) Then
                                        For ipe = LBound(戊) To UBound(戊)
                                            If pe = 戊(ipe) Then
                                                For ipf = LBound(己) To UBound(己)
                                                    If pf = 己(ipf) Then
                                                        MsgBox("密码正确！请输入新密码！输入完按确定！！")
                                                        ' Only Button11 stays visible among these, so the
                                                        ' next entry is read as the new code.
                                                        Button7.Visible = False
                                                        Button10.Visible = False
                                                        Button12.Visible = False
                                                        Button13.Visible = False
                                                        Button11.Visible = True
                                                        GoTo 11
                                                    End If
                                                Next ipf
                                            End If
                                        Next ipe
                                    End If
                                Next ipd
                            End If
                        Next ipc
                    End If
                Next ipb
            End If
        Next ipa
        ' On failure no button changes, so Button10 stays available for another attempt on the
        ' redrawn grid.
        MsgBox("密码错误！请重新输入！！")
11:     清空标签()
        mm原画面()
    End Sub
    ''' <summary>
    ''' Mirror of mm原密码过程 for the 图b grid: 午..亥 are 图b's columns, and digit k of TextBox1 picks the
    ''' column copied into 庚..财.
    ''' </summary>
    Sub mm二次输入过程()            '求修改时的选择密码
        午(1) = 图b(1)          '将排列序列中每行的项赋值给矩阵中每列的对应行
        午(2) = 图b(7)
        午(3) = 图b(13)
        午(4) = 图b(19)
        午(5) = 图b(25)
        午(6) = 图b(31)
        未(1) = 图b(2)
        未(2) = 图b(8)
        未(3) = 图b(14)
        未(4) = 图b(20)
        未(5) = 图b(26)
        未(6) = 图b(32)
        申(1) = 图b(3)
        申(2) = 图b(9)
        申(3) = 图b(15)
        申(4) = 图b(21)
        申(5) = 图b(27)
        申(6) = 图b(33)
        酉(1) = 图b(4)
        酉(2) = 图b(10)
        酉(3) = 图b(16)
        酉(4) = 图b(22)
        酉(5) = 图b(28)
        酉(6) = 图b(34)
        戌(1) = 图b(5)
        戌(2) = 图b(11)
        戌(3) = 图b(17)
        戌(4) = 图b(23)
        戌(5) = 图b(29)
        戌(6) = 图b(35)
        亥(1) = 图b(6)
        亥(2) = 图b(12)
        亥(3) = 图b(18)
        亥(4) = 图b(24)
        亥(5) = 图b(30)
        亥(6) = 图b(36)

        ' As in mm原密码过程, the Catch block is empty and an exception leaves the arrays partly
        ' updated.
        Try   '指定错误返回点始

            Dim i1 As Integer        '第一个字符
            Dim a1 As Integer         '定义密码
            a1 = Val(Mid(TextBox1.Text, 1, 1))
            ' Only Button12 calls this, after its own 1 to 6 check, so this empty branch is a
            ' fallback that leaves 庚 unchanged.
            If a1 > 6 Or a1 < 1 Then
            ElseIf a1 = 1 Then
                For i1 = 1 To 6
                    庚(i1) = 午(i1)
                Next i1
            ElseIf a1 = 2 Then
                For i1 = 1 To 6
                    庚(i1) = 未(i1)
                Next i1
            ElseIf a1 = 3 Then
                For i1 = 1 To 6
                    庚(i1) = 申(i1)
                Next i1
            ElseIf a1 = 4 Then
                For i1 = 1 To 6
                    庚(i1) = 酉(i1)
                Next i1
            ElseIf a1 = 5 Then
                For i1 = 1 To 6
                    庚(i1) = 戌(i1)
                Next i1
            ElseIf a1 = 6 Then
                For i1 = 1 To 6
                    庚(i1) = 亥(i1)
                Next i1
            End If

            Dim i2 As Integer        '第二个字符
            Dim a2 As Integer         '定义密码
            a2 = Val(Mid(TextBox1.Text, 2, 1))
            If a2 > 6 Or a2 < 1 Then
            ElseIf a2 = 1 Then
                For i2 = 1 To 6
                    辛(i2) = 午(i2)
                Next i2
            ElseIf a2 = 2 Then
                For i2 = 1 To 6
                    辛(i2) = 未(i2)
                Next i2
            ElseIf a2 = 3 Then
                For i2 = 1 To 6
                    辛(i2) = 申(i2)
                Next i2
            ElseIf a2 = 4 Then
                For i2 = 1 To 6
                    辛(i2) = 酉(i2)
                Next i2
            ElseIf a2 = 5 Then
                For i2 = 1 To 6
                    辛(i2) = 戌(i2)
                Next i2
            ElseIf a2 = 6 Then
                For i2 = 1 To 6
                    辛(i2) = 亥(i2)
                Next i2
            End If

            Dim i3 As Integer        '第三个字符
            Dim a3 As Integer         '定义密码
            a3 = Val(Mid(TextBox1.Text, 3, 1))
            If a3 > 6 Or a3 < 1 Then
            ElseIf a3 = 1 Then
                For i3 = 1 To 6
                    壬(i3) = 午(i3)
                Next i3
            ElseIf a3 = 2 Then
                For i3 = 1 To 6
                    壬(i3) = 未(i3)
                Next i3
            ElseIf a3 = 3 Then
                For i3 = 1 To 6
                    壬(i3) = 申(i3)
                Next i3
            ElseIf a3 = 4 Then
                For i3 = 1 To 6
                    壬(i3) = 酉(i3)
                Next i3
            ElseIf a3 = 5 Then
                For i3 = 1 To 6
                    壬(i3) = 戌(i3)
                Next i3
            ElseIf a3 = 6 Then
                For i3 = 1 To 6
                    壬(i3) = 亥(i3)
                Next i3
            End If

            Dim i4 As Integer        '第四个字符
            Dim a4 As Integer         '定义密码
            a4 = Val(Mid(TextBox1.Text, 4, 1))
            If a4 > 6 Or a4 < 1 Then
            ElseIf a4 = 1 Then
                For i4 = 1 To 6
                    癸(i4) = 午(i4)
                Next i4
            ElseIf a4 = 2 Then
                For i4 = 1 To 6
                    癸(i4) = 未(i4)
                Next i4
            ElseIf a4 = 3 Then
                For i4 = 1 To 6
                    癸(i4) = 申(i4)
                Next i4
            ElseIf a4 = 4 Then
                For i4 = 1 To 6
                    癸(i4) = 酉(i4)
                Next i4
            ElseIf a4 = 5 Then
                For i4 = 1 To 6
                    癸(i4) = 戌(i4)
                Next i4
            ElseIf a4 = 6 Then
                For i4 = 1 To 6
                    癸(i4) = 亥(i4)
                Next i4
            End If

            Dim i5 As Integer        '第五个字符
            Dim a5 As Integer         '定义密码
            a5 = Val(Mid(TextBox1.Text, 5, 1))
            If a5 > 6 Or a5 < 1 Then
            ElseIf a5 = 1 Then
                For i5 = 1 To 6
                    发(i5) = 午(i5)
                Next i5
            ElseIf a5 = 2 Then
                For i5 = 1 To 6
                    发(i5) = 未(i5)
                Next i5
            ElseIf a5 = 3 Then
                For i5 = 1 To 6
                    发(i5) = 申(i5)
                Next i5
            ElseIf a5 = 4 Then
                For i5 = 1 To 6
                    发(i5) = 酉(i5)
                Next i5
            ElseIf a5 = 5 Then
                For i5 = 1 To 6
                    发(i5) = 戌(i5)
                Next i5
            ElseIf a5 = 6 Then
                For i5 = 1 To 6
                    发(i5) = 亥(i5)
                Next i5
            End If

            Dim i6 As Integer        '第六个字符
            Dim a6 As Integer         '定义密码
            a6 = Val(Mid(TextBox1.Text, 6, 1))
            If a6 > 6 Or a6 < 1 Then
            ElseIf a6 = 1 Then
                For i6 = 1 To 6
                    财(i6) = 午(i6)
                Next i6
            ElseIf a6 = 2 Then
                For i6 = 1 To 6
                    财(i6) = 未(i6)
                Next i6
            ElseIf a6 = 3 Then
                For i6 = 1 To 6
                    财(i6) = 申(i6)
                Next i6
            ElseIf a6 = 4 Then
                For i6 = 1 To 6
                    财(i6) = 酉(i6)
                Next i6
            ElseIf a6 = 5 Then
                For i6 = 1 To 6
                    财(i6) = 戌(i6)
                Next i6
            ElseIf a6 = 6 Then
                For i6 = 1 To 6
                    财(i6) = 亥(i6)
                Next i6
            End If


        Catch ex As Exception   '数组错误处理中心
        End Try

    End Sub
    ''' <summary>
    ''' For each position k, looks for a character present both in the column chosen on the first
    ''' grid (甲..己) and in the one chosen on 图b (庚..财); that shared code becomes the k-th two-digit
    ''' field of the new code in TextBox4. Example: if 'K' (75) lies in both columns for position 1,
    ''' 新码1 = 75 and TextBox4 starts "75".
    ''' </summary>
    Sub mm对比密码并记录密码()

        Dim i1 As Integer
        Dim i2 As Integer
        Dim i3 As Integer
        Dim i4 As Integer
        Dim i5 As Integer
        Dim i6 As Integer

        Dim 新码1 As Integer
        Dim 新码2 As Integer
        Dim 新码3 As Integer
        Dim 新码4 As Integer
        Dim 新码5 As Integer
        Dim 新码6 As Integer

        ' Each match overwrites 新码1, so when the two columns share several characters, the one
        ' found last in index order of 甲 is kept. Index 0 of both arrays is 0 and matches first,
        ' so 新码1 stays 0 when no grid character is shared.
        For i1 = LBound(甲) To UBound(甲)
            For i2 = LBound(庚) To UBound(庚)
                If 庚(i2) = 甲(i1) Then
                    新码1 = Format(甲(i1), "00")
                End If
            Next i2
        Next i1          '所求旧密码的第一个字符

        ' Positions 2 to 6 repeat this search on their own pair of arrays; the loop counters are
        ' reused only because each search finishes before the next begins.
        For i3 = LBound(乙) To UBound(乙)
            For i4 = LBound(辛) To UBound(辛)
                If 辛(i4) = 乙(i3) Then
                    新码2 = Format(乙(i3), "00")
                End If
            Next i4
        Next i3          '所求旧密码的第二个字符

        For i5 = LBound(丙) To UBound(丙)
            For i6 = LBound(壬) To UBound(壬)
                If 壬(i6) = 丙(i5) Then
                    新码3 = Format(丙(i5), "00")
                End If
            Next i6
        Next i5          '所求旧密码的第三个字符

        For i1 = LBound(丁) To UBound(丁)
            For i2 = LBound(癸) To UBound(癸)
                If 癸(i2) = 丁(i1) Then
                    新码4 = Format(丁(i1), "00")
                End If
            Next i2
        Next i1

        For i3 = LBound(戊) To UBound(戊)
            For i4 = LBound(发) To UBound(发)
                If 发(i4) = 戊(i3) Then
                    新码5 = Format(戊(i3), "00")
                End If
            Next i4
        Next i3          '所求旧密码的第五个字符

        For i5 = LBound(己) To UBound(己)
            For i6 = LBound(财) To UBound(财)
                If 财(i6) = 己(i5) Then
                    新码6 = Format(己(i5), "00")
                End If
            Next i6
        Next i5          '所求旧密码的第六个字符
        ' 新码1 to 新码6 are Integers, so the text returned by the "00" format is converted back to a
        ' number; codes 48 to 90 still give two digits each, while a 0 adds a single digit and
        ' shifts every field after it.
        TextBox4.Text = ""                ' 找到密码并记录

        TextBox4.Text = 新码1 & 新码2 & 新码3 & 新码4 & 新码5 & 新码6           '写入新密码栏

    End Sub
    ''' <summary>
    ''' Confirmation of a code change: checks TextBox4's six fields against 甲..己, which Button7 has
    ''' just built from a fresh grid. On a match TextBox2 takes the new code and the buttons return
    ''' to input mode; otherwise only a message is shown and TextBox4 and the buttons are left as
    ''' they are, so Button7 can be pressed again.
    ''' </summary>
    Sub mm新密码验证()  ' 验证新密码
        Dim ipa As Integer
        Dim ipb As Integer
        Dim ipc As Integer
        Dim ipd As Integer
        Dim ipe As Integer
        Dim ipf As Integer
        Dim pa As Integer    '第一个字符
        Dim pb As Integer    '第二个字符
        Dim pc As Integer    '第三个字符
        Dim pd As Integer    '第四个字符
        Dim pe As Integer    '第五个字符
        Dim pf As Integer    '第六个字符
        pa = Val(Mid(TextBox4.Text, 1, 2))       '第一个字符
        pb = Val(Mid(TextBox4.Text, 3, 2))      '第二个字符
        pc = Val(Mid(TextBox4.Text, 5, 2))      '第三个字符
        pd = Val(Mid(TextBox4.Text, 7, 2))      '第四个字符
        pe = Val(Mid(TextBox4.Text, 9, 2))      ' 第五个字符
        pf = Val(Mid(TextBox4.Text, 11, 2))      '第六个字符
        For ipa = LBound(甲) To UBound(甲)
            If pa = 甲(ipa) Then
                For ipb = LBound(乙) To UBound(乙)
                    If pb = 乙(ipb) Then
                        For ipc = LBound(丙) To UBound(丙)
                            If pc = 丙(ipc) Then
                                For ipd = LBound(丁) To UBound(丁)
                                    If pd = 丁(ipd) Then
                                        For ipe = LBound(戊) To UBound(戊)
                                            If pe = 戊(ipe) Then
                                                For ipf = LBound(己) To UBound(己)
                                                    If pf = 己(ipf) Then
                                                        ' TextBox2 is the field both login checks read, so
                                                        ' this assignment is what makes later logins need
                                                        ' the new code.
                                                        TextBox2.Text = TextBox4.Text
                                                        MsgBox("新密码生效！谢谢合作！")
                                                        Button8.Visible = False
                                                        Button7.Visible = False
                                                        Button10.Visible = False
                                                        Button12.Visible = False
                                                        Button11.Visible = False
                                                        ' Button13 and Button9 are the input-mode buttons,
                                                        ' matching the label of Button14 set just below.
                                                        Button13.Visible = True
                                                        Button9.Visible = True
                                                        Button14.Text = "输入模式"
                                                        GoTo 22
                                                    End If
                                                Next ipf
                                            End If
                                        Next ipe
                                    End If
                                Next ipd
                            End If
                        Next ipc
                    End If
                Next ipb
            End If
        Next ipa
        ' Without a match Button7 stays visible, and the caller redraws the grid for the next try.
        MsgBox("密码无效!请重新输入")                  ' 没有找到就提示
22:
    End Sub
    ''' <summary>
    ''' mm原画面 and mm二次画面 append to the labels, so they call this first; the verify routines also
    ''' call it before redrawing.
    ''' </summary>
    Sub 清空标签()                          '为清空6个标签里的值而设置的过程
        Label1.Text = ""
        Label2.Text = ""
        Label3.Text = ""
        Label4.Text = ""
        Label5.Text = ""
        Label6.Text = ""

    End Sub

    ''' <summary>
    ''' KeyPress fires before the pressed key is applied to the text, so a length of 5 here means
    ''' this keystroke is the sixth character.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        If Len(TextBox1.Text) = 5 Then
            Button13.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Button14's text only shows the current mode; clicking it closes the form.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Me.Close()     '如果直接关掉窗体,后续的动作会终止(密码将不会生效)
    End Sub
End Class
