Imports quaneno

''' <summary>单词测试.</summary>
Public Class WordTestTests
    Inherits FreshTest

    ''' <summary>
    ''' Each test hosts a fresh word-test control in the constructor, with auto-next turned off, so
    ''' an answer does not move on unless the test turns it back on.
    ''' </summary>
    Private ReadOnly test As UserControl_WordTest

    Public Sub New()
        test = Host(Of UserControl_WordTest)()
        test.CheckBox_autonext.Checked = False
    End Sub

    ''' <summary>小学英语 / 三年级 / 第一单元: apple, banana, orange, pear, grape.</summary>
    Private Sub StartUnit(ByVal shuffled As Boolean)
        test.ComboBox_midclass.SelectedIndex = 0
        test.ComboBox_smaillclass.SelectedIndex = 0
        test.CheckBox_cixu.Checked = shuffled
        ' Index 0 of both combos picks the unit named in the summary, shuffled sets CheckBox_cixu,
        ' and clicking PictureBox2 starts the test inside WithModals.
        WithModals(Sub() Raise(test.PictureBox2, "OnClick"))
    End Sub

    Private Function Options() As Label()
        Return {test.Label_A, test.Label_B, test.Label_C, test.Label_D}
    End Function

    Private Function OptionFor(ByVal word As String) As Label
        ' Option text is a two-character prefix such as "A:" followed by the word, so Substring(2)
        ' gives the word; Single fails if the word is on no label or on more than one.
        Return Options().Single(Function(l) l.Text.Substring(2) = word)
    End Function

    Private Function WrongOption() As Label
        ' Returns the first option whose word differs from Label_answer, the current correct word;
        ' with four distinct options, three qualify.
        Return Options().First(Function(l) l.Text.Substring(2) <> test.Label_answer.Text)
    End Function

    <Fact>
    Public Sub WordCountFollowsCategoryCourseAndUnit()
        ' The first big class shows 20 words, its second course narrows that to 10 and that
        ' course's first unit to 5, and switching to the second big class gives 20.
        Assert.Equal("20", test.Label_wordnum.Text)
        test.ComboBox_midclass.SelectedIndex = 1
        Assert.Equal("10", test.Label_wordnum.Text)
        test.ComboBox_smaillclass.SelectedIndex = 0
        Assert.Equal("5", test.Label_wordnum.Text)
        test.ComboBox_bigclass.SelectedIndex = 1
        Assert.Equal("20", test.Label_wordnum.Text)
    End Sub

    <Fact>
    Public Sub EnterTestShowsTheFirstPromptAndFourOptionsHoldingTheAnswer()
        StartUnit(False)
        Assert.Equal("苹果", test.Label_Title.Text)
        ' Progress counts the questions already moved past, so it reads 0/5 on the first question.
        Assert.Equal("进度：0/5", test.Label_jindu.Text)
        Assert.Equal({"A:", "B:", "C:", "D:"}, Options().Select(Function(l) l.Text.Substring(0, 2)))
        Dim words = Options().Select(Function(l) l.Text.Substring(2)).ToArray()
        ' The four words are distinct and hold "apple" exactly once, so the answer appears once
        ' among the options.
        Assert.Equal(4, words.Distinct().Count())
        Assert.Single(words, Function(w) w = "apple")
        Assert.False(test.PictureBox2.Visible)
        Assert.True(test.PictureBox5.Visible)
    End Sub

    <Fact>
    Public Sub OptionsAreTheAnswerAndThreeOtherWordsEvenFromAPoolOfFour()
        Dim pool = {"apple", "banana", "orange", "pear"}
        ' With the pool cut to four words there are no spare distractors, so every question's
        ' options, once sorted, must be exactly the whole pool.
        DataBaseClassLibrary.Oledbhelper.ExeCUD("delete from WordPool where english not in (?,?,?,?)", pool)
        StartUnit(False)
        For Each word As String In pool
            ' Unshuffled, the questions come in the order apple, banana, orange, pear.
            Assert.Equal(word, test.Label_answer.Text)
            Assert.Equal(pool, Options().Select(Function(l) l.Text.Substring(2)).OrderBy(Function(w) w))
            Raise(OptionFor(word), "OnClick")
            ' Next is clicked only when it is visible, because it may be hidden on the last
            ' question.
            If test.PictureBox3.Visible Then WithModals(Sub() Raise(test.PictureBox3, "OnClick"))
        Next
    End Sub

    <Fact>
    Public Sub ShuffledTestAsksEachWordOfTheUnitAndHidesNextOnTheLast()
        StartUnit(True)
        Dim asked As New List(Of String)
        For i As Integer = 1 To 5
            asked.Add(test.Label_answer.Text)
            Assert.Equal(test.Label_answer.Text, OptionFor(test.Label_answer.Text).Text.Substring(2))
            ' Next is visible for questions 1 to 4 and hidden on the fifth.
            Assert.Equal(i < 5, test.PictureBox3.Visible)
            Raise(OptionFor(test.Label_answer.Text), "OnClick")
            If i < 5 Then Raise(test.PictureBox3, "OnClick")
        Next
        Assert.Equal({"apple", "banana", "grape", "orange", "pear"}, asked.OrderBy(Function(w) w))
        ' Progress stops at 4/5 because the last question is answered but never moved past.
        Assert.Equal("进度：4/5", test.Label_jindu.Text)
    End Sub

    <Fact>
    Public Sub ChoiceGivesRightOrWrongFeedback()
        StartUnit(False)
        Raise(OptionFor("apple"), "OnClick")
        Assert.Equal("恭喜您，答对了！", test.Label_show.Text)
        Assert.True(test.Label_show.Visible)

        ' A second choice on the same question is still judged; while CheckBox_showatonce is
        ' checked the correct word is added to the message, and unchecked only the bare message
        ' shows.
        Raise(WrongOption(), "OnClick")
        Assert.Equal("很遗憾，答错了!正确答案是：apple", test.Label_show.Text)
        test.CheckBox_showatonce.Checked = False
        Raise(WrongOption(), "OnClick")
        Assert.Equal("很遗憾，答错了!", test.Label_show.Text)
    End Sub

    <Fact>
    Public Sub TypedAnswerCountsTrimmedAndExact()
        ' ComboBox1 index 1 switches to typed answers, so the text box shows in place of the
        ' option grid.
        test.ComboBox1.SelectedIndex = 1
        StartUnit(False)
        Assert.True(test.TextBox1.Visible)
        Assert.False(test.TableLayoutPanel1.Visible)
        test.TextBox1.Text = "  apple "
        ' Enter submits, and "  apple " is accepted, so spaces around the answer are trimmed.
        Raise(test.TextBox1, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Assert.Equal("恭喜您，答对了！", test.Label_show.Text)

        Raise(test.PictureBox3, "OnClick")
        Assert.Equal("进度：1/5", test.Label_jindu.Text)
        Assert.Equal("香蕉", test.Label_Title.Text)
        test.TextBox1.Text = "Banana"
        ' PictureBox4 also submits; "Banana" is refused against "banana", so the comparison is
        ' case-sensitive.
        Raise(test.PictureBox4, "OnClick")
        Assert.Equal("很遗憾，答错了!正确答案是：banana", test.Label_show.Text)
    End Sub

    <Fact>
    Public Sub AnAnswerMovesOnByItselfWhenAutoNextIsChecked()
        test.CheckBox_autonext.Checked = True
        StartUnit(False)
        Raise(OptionFor("apple"), "OnClick")
        ' Fourteen Timer2 ticks are raised to run out the auto-next delay, after which the next
        ' question is shown and the timer has stopped itself.
        For i As Integer = 1 To 14
            Raise(test.Timer2, "OnTick")
        Next
        Assert.Equal("香蕉", test.Label_Title.Text)
        Assert.False(test.Timer2.Enabled)

        ' Moving on by hand before the auto-next comes cancels it: the new question stays unanswered.
        Raise(OptionFor("banana"), "OnClick")
        Raise(test.PictureBox3, "OnClick")
        ' The wait's result is ignored because it is expected to time out; Label_show staying
        ' hidden shows that the pending auto-next never answered the new question.
        WaitFor(Function() test.Label_show.Visible, 2)
        Assert.Equal("橙子", test.Label_Title.Text)
        Assert.False(test.Label_show.Visible)
    End Sub

    <Fact>
    Public Sub EndingAnUnfinishedTestAsksThenShowsTheScore()
        StartUnit(False)
        Raise(OptionFor("apple"), "OnClick")
        Raise(test.PictureBox3, "OnClick")
        Raise(WrongOption(), "OnClick")

        ' With questions left, the first end click raises a box mentioning that the test is
        ' unfinished; the box is not accepted, so the test keeps running.
        WithModals(Sub() Raise(test.PictureBox5, "OnClick"), Sub(box) Assert.Contains("测试尚未结束", MessageText(box)))
        Assert.True(test.PictureBox5.Visible)
        Dim score As String = Nothing
        ' This time the box is answered OK and the score dialog that follows is read: two
        ' questions answered, one right and one wrong.
        WithModals(Sub() Raise(test.PictureBox5, "OnClick"),
                   Sub(box) box.DialogResult = DialogResult.OK,
                   Sub(scoreBox) score = DirectCast(scoreBox, showScore).Label1.Text)
        Assert.Equal("共答题2道" & vbCrLf & "正确1道" & vbCrLf & "错误：1道", score)
        ' Ending the test swaps the start and end buttons back.
        Assert.True(test.PictureBox2.Visible)
        Assert.False(test.PictureBox5.Visible)
    End Sub

    <Fact>
    Public Sub PromptByVoiceSpeaksTheAnswer()
        ' ComboBox2 index 1 prompts by voice: the Chinese title is hidden, PictureBox1 shows and
        ' the answer word is spoken.
        test.ComboBox2.SelectedIndex = 1
        StartUnit(False)
        Assert.False(test.Label_Title.Visible)
        Assert.True(test.PictureBox1.Visible)
        Assert.True(WaitFor(Function() Spoken().Contains("]: apple")))
    End Sub

End Class
