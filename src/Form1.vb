''' <summary>
''' Reads each line of 上昇値.txt into 武器 from index 1, so line n matches the number 1 to 48 that com()
''' stores in flag(1) for the text picked in ComboBox1, and ComboBox2 sets the offset 補正. Button2
''' takes five two-digit values from the chosen line, adds 補正 to each, and compares them against
''' five values typed into TextBox1. It then prepends one result line to RichTextBox1. The radio
''' buttons choose how TextBox1 is sliced, and their state is kept as y, written to 選択.txt on each
''' change and restored on load.
''' </summary>
Public Class Form1
    Dim flag(10) As Long
    Dim 補正 As Long
    Dim x, y, z, a As Long
    Dim 元(10), 武(10), r As Long
    Dim co As String
    Dim 出力(100), 武器(100), 上(10) As String
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FileOpen(1, "上昇値.txt", OpenMode.Input)

        z = 1
        Do Until EOF(1)

            武器(z) = LineInput(1)
            z += 1
        Loop
        FileOpen(2, "選択.txt", OpenMode.Input)

        ' Each line overwrites r, so only the last value read decides the restored button.
        Do Until EOF(2)

            r = Val(LineInput(2))

        Loop
        ' The file must be closed before the radio buttons are set. Checking one of them runs
        ' 選択保存(), which reopens 選択.txt for output.
        FileClose()
        ' An empty 選択.txt leaves r at 0, so anything other than 1 falls through to RadioButton2.
        If r = 1 Then

            y = 1
            RadioButton1.Checked = True
        Else
            y = 2
            RadioButton2.Checked = True

        End If


    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        com()
    End Sub
    Private Sub com()
        ' The loop runs once and builds the control name "ComboBox1". Text not listed below leaves
        ' flag(a) at its previous value, which starts at 0.
        For a = 1 To 1
            co = Me.Controls("ComboBox" & a).Text
            Select Case co
                Case "偃月刀"
                    flag(a) = 1
                Case "大斧"
                    flag(a) = 2
                Case "砕棒"
                    flag(a) = 3
                Case "鉄鞭"
                    flag(a) = 4
                Case "朴刀"
                    flag(a) = 5
                Case "甲刀"
                    flag(a) = 6
                Case "砕棍"
                    flag(a) = 7
                Case "双鞭"
                    flag(a) = 8
                Case "戦斧"
                    flag(a) = 9
                Case "双戟"
                    flag(a) = 10
                Case "双剣"
                    flag(a) = 11
                Case "双錘"
                    flag(a) = 12
                Case "直槍"
                    flag(a) = 13
                Case "長棍"
                    flag(a) = 14
                Case "桜扇"
                    flag(a) = 15
                Case "燕扇"
                    flag(a) = 16
                Case "幻杖"
                    flag(a) = 17
                Case "妖杖"
                    flag(a) = 18
                Case "鉄鈎"
                    flag(a) = 19
                Case "蛮拳"
                    flag(a) = 20
                Case "鉄剣"
                    flag(a) = 21
                Case "獄刀"
                    flag(a) = 22
                Case "戦盤"
                    flag(a) = 23
                Case "多節鞭"
                    flag(a) = 24
                Case "長双刀"
                    flag(a) = 25
                Case "鉤鎌刀"
                    flag(a) = 26
                Case "宝剣"
                    flag(a) = 27
                Case "鉄槍"
                    flag(a) = 28
                Case "両節棍"
                    flag(a) = 29
                Case "夏圏"
                    flag(a) = 30
                Case "鉄矛"
                    flag(a) = 31
                Case "斬馬刀"
                    flag(a) = 32
                Case "羽扇"
                    flag(a) = 33
                Case "投弧刃"
                    flag(a) = 34
                Case "積刃剣"
                    flag(a) = 35
                Case "将剣"
                    flag(a) = 36
                Case "弧刀"
                    flag(a) = 37
                Case "旋棍"
                    flag(a) = 38
                Case "牙壁"
                    flag(a) = 39
                Case "盤刀"
                    flag(a) = 40
                Case "戦戈"
                    flag(a) = 41
                Case "鉄笛"
                    flag(a) = 42
                Case "双刃剣"
                    flag(a) = 43
                Case "尖剣"
                    flag(a) = 44
                Case "呪符"
                    flag(a) = 45
                Case "三尖槍"
                    flag(a) = 46
                Case "叉突矛"
                    flag(a) = 47
                Case "鉄戟"
                    flag(a) = 48

            End Select

        Next
        ' When CheckBox2 is checked, a new selection also clears the typed input.
        If CheckBox2.Checked = True Then
            TextBox1.Text = ""
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        TextBox2.Text = ""

        上(1) = TextBox1.Text
        ' The base line is always cut at positions 1, 3, 5, 7 and 9. With RadioButton1 the input
        ' is cut the same way, so "1213141516" gives 12 to 16.
        If RadioButton1.Checked = True Then
            x = 1
            For i = 1 To 5
                元(i) = Val(Mid(武器(flag(1)), x, 2)) + 補正
                武(i) = Val(Mid(上(1), x, 2))
                x += 2
            Next

        ElseIf RadioButton2.Checked = True Then
            ' x steps by 3 for the input and a steps by 2 for the base line. Input such as "12 13
            ' 14 15 16" has one separator character between values and still gives 12 to 16.
            x = 1
            a = 1
            For i = 1 To 5
                元(i) = Val(Mid(武器(flag(1)), a, 2)) + 補正
                武(i) = Val(Mid(上(1), x, 2))
                x += 3
                a += 2
            Next

        End If
        TextBox2.Text = ComboBox2.Text & ComboBox1.Text & "   "


        ' Each typed value is compared to its base value plus 補正. For example, with base 15, input
        ' 14 gives "14(-)", 15 gives "15(0)" and 16 gives "16(+)", and anything else gives "?".
        ' Slots 6 to 10 hold only the symbol for the compact form.
        For i = 1 To 5
            If 元(i) - 1 = 武(i) Then
                出力(i) = 武(i) & "(-)"
                出力(i + 5) = "-"
            ElseIf 元(i) = 武(i) Then
                出力(i) = 武(i) & "(0)"
                出力(i + 5) = "0"
            ElseIf 元(i) + 1 = 武(i) Then
                出力(i) = 武(i) & "(+)"
                出力(i + 5) = "+"
            Else
                出力(i) = 武(i) & "(?)"
                出力(i + 5) = "?"
            End If
        Next
        ' When CheckBox1 is checked, only the symbols are shown in brackets, such as "   【+0-?0】".
        ' Otherwise each value is shown with its symbol in parentheses.
        If CheckBox1.Checked = True Then
            TextBox2.Text &= "   【"
            For i = 1 To 5
                TextBox2.Text &= 出力(i + 5)
            Next
            TextBox2.Text &= "】"
        Else
            For i = 1 To 5
                TextBox2.Text &= 出力(i)
            Next
        End If
        If y = 1 Then
            y = 1
        Else
            y = 2
        End If
        ' The new line goes before the old text, so the newest result is always on top.
        RichTextBox1.Text = TextBox2.Text & vbCrLf & RichTextBox1.Text
        ' Clearing the input after each comparison is also controlled by CheckBox2.
        If CheckBox2.Checked = True Then
            TextBox1.Text = ""
        End If


    End Sub

    ''' <summary>
    ''' Checking a button also fires CheckedChanged for the one being unchecked. The handler of the
    ''' newly checked button runs second, so its y is the one saved last.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        y = 1
        選択保存()
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        y = 2
        選択保存()

    End Sub
    Private Sub 選択保存()
        ' OpenMode.Output truncates the file, so it holds only the latest y. That value is what
        ' Form1_Load reads back as r.
        FileOpen(3, "選択.txt", OpenMode.Output)
        PrintLine(3, y)
        ' FileClose with no arguments closes every file opened through FileOpen, not just file 3.
        FileClose()
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged

        ' The offset is added to every base value in Button2_Click. For example, R6 adds 3 and R1
        ' subtracts 12. Text not listed leaves 補正 unchanged, and it starts at 0.
        Select Case ComboBox2.Text
            Case "R6"
                補正 = 3
            Case "R5"
                補正 = 0
            Case "R4"
                補正 = -3
            Case "R3"
                補正 = -6
            Case "R2"
                補正 = -9
            Case "R1"
                補正 = -12
        End Select
    End Sub

End Class
