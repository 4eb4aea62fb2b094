' Drives Form1 as a user does, on data files that each test writes into its own working folder.
Public Class Form1Tests
    ' Line 2 of 上昇値.txt is 大斧's row (ComboBox1's second item): R5 base values 21 22 23 24 25.
    Private Function Open(format As String) As Form
        ' A random temp folder per test keeps each test's 上昇値.txt and 選択.txt separate from other
        ' tests.
        Dim dir = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(dir)
        File.WriteAllLines(Path.Combine(dir, "上昇値.txt"), {"5050505050", "2122232425"})
        File.WriteAllText(Path.Combine(dir, "選択.txt"), format)
        ' This is set before Form1 is constructed, and the later relative read of 選択.txt in
        ' ChosenFormatIsRememberedByTheNextStart resolves against this same folder.
        Environment.CurrentDirectory = dir
        Return Reopen()
    End Function

    ''' <summary>
    ''' Writes no files, so a form built here starts from whatever the previous form left in the
    ''' working folder.
    ''' </summary>
    Private Function Reopen() As Form
        Dim form As New Form1()
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Sets the rank, picks 大斧, types the input, clicks Button2 and returns the judged line from
    ''' TextBox2.
    ''' </summary>
    Private Function Judge(form As Form, rank As String, input As String) As String
        CType(form.Controls("ComboBox2"), ComboBox).Text = rank
        CType(form.Controls("ComboBox1"), ComboBox).SelectedIndex = 1
        form.Controls("TextBox1").Text = input
        CType(form.Controls("Button2"), Button).PerformClick()
        Return form.Controls("TextBox2").Text
    End Function

    Private Function Check(form As Form, name As String) As CheckBox
        Return CType(form.Controls(name), CheckBox)
    End Function

    Private Function Radio(form As Form, name As String) As RadioButton
        Return CType(form.Controls(name), RadioButton)
    End Function

    <Fact>
    Public Sub StartChecksTheSavedFormat()
        Using form = Open("2")
            Assert.True(Radio(form, "RadioButton2").Checked)
            Assert.False(Radio(form, "RadioButton1").Checked)
        End Using
    End Sub

    <Fact>
    Public Sub ContinuousInputGetsAllFourMarks()
        Using form = Open("1")
            ' With R5 bases 21 22 23 24 25, the inputs 20, 22, 24, 99 and 25 give one below (-),
            ' equal (0), one above (+), far off (?) and equal (0).
            Assert.Equal("R5大斧   20(-)22(0)24(+)99(?)25(0)", Judge(form, "R5", "2022249925"))
        End Using
    End Sub

    <Fact>
    Public Sub SpacedInputIsReadThreeCharactersApart()
        Using form = Open("2")
            ' Here the two-digit values start three characters apart, so the single spaces between
            ' them are skipped.
            Assert.Equal("R5大斧   20(-)22(0)24(+)99(?)25(0)", Judge(form, "R5", "20 22 24 99 25"))
        End Using
    End Sub

    <Fact>
    Public Sub ShortFormShowsTheMarksAlone()
        Using form = Open("1")
            Check(form, "CheckBox1").Checked = True
            Assert.Equal("R5大斧      【-0+?0】", Judge(form, "R5", "2022249925"))
        End Using
    End Sub

    <Fact>
    Public Sub AutoClearEmptiesTheInputAfterJudgingAndOnWeaponChange()
        Using form = Open("1")
            Check(form, "CheckBox2").Checked = True
            ' The judged text is discarded, because only the clearing of TextBox1 is checked.
            Judge(form, "R5", "2122232425")
            Assert.Equal("", form.Controls("TextBox1").Text)
            form.Controls("TextBox1").Text = "2122232425"
            CType(form.Controls("ComboBox1"), ComboBox).SelectedIndex = 0
            Assert.Equal("", form.Controls("TextBox1").Text)
        End Using
    End Sub

    <Fact>
    Public Sub HistoryPutsTheNewestResultOnTop()
        Using form = Open("1")
            Dim first = Judge(form, "R5", "2122232425")
            ' The input differs from the first one, so the two history lines can be told apart.
            Dim second = Judge(form, "R5", "2022232425")
            Dim lines = CType(form.Controls("RichTextBox1"), RichTextBox).Lines
            Assert.Equal(second, lines(0))
            Assert.Equal(first, lines(1))
        End Using
    End Sub

    <Fact>
    Public Sub ChosenFormatIsRememberedByTheNextStart()
        Using form = Open("1")
            Radio(form, "RadioButton2").Checked = True
        End Using
        ' The form has been disposed by this point, and the saved format must already be 2.
        Assert.Equal(2, Val(File.ReadAllText("選択.txt")))
        Using form = Reopen()
            Assert.True(Radio(form, "RadioButton2").Checked)
        End Using
    End Sub

    <Fact>
    Public Sub RankShiftsTheBaseByThreeAStepAndNoRankLeavesIt()
        Using form = Open("1")
            ' The file's values are the R5 base, and no rank leaves them unchanged. R6 adds 3 (21
            ' becomes 24), and R1 is four steps down (21 − 12 = 9).
            Assert.Equal("大斧   21(0)22(0)23(0)24(0)25(0)", Judge(form, "", "2122232425"))
            Assert.Equal("R6大斧   24(0)25(0)26(0)27(0)28(0)", Judge(form, "R6", "2425262728"))
            Assert.Equal("R1大斧   9(0)10(0)11(0)12(0)13(0)", Judge(form, "R1", "0910111213"))
        End Using
    End Sub

    <Fact>
    Public Sub EmptyInputIsMarkedUnknown()
        Using form = Open("1")
            ' Empty input reads as five zeros, each of which is marked unknown.
            Assert.Equal("R5大斧   0(?)0(?)0(?)0(?)0(?)", Judge(form, "R5", ""))
        End Using
    End Sub
End Class
