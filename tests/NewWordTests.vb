Imports DataBaseClassLibrary
Imports quaneno

''' <summary>生词本.</summary>
Public Class NewWordTests
    Inherits FreshTest

    <Fact>
    Public Sub ListsOnlyNewWordsStepsThroughThemAndRemovingOneSetsLevelZero()
        ' School is marked as well but is not in the list shown first. Its level still being '1'
        ' at the end shows that removals touch only the listed rows.
        For Each word As String In {"cat", "dog", "bird", "fish", "school"}
            Oledbhelper.ExeCUD("update WordPool set [level]='1' where english=?", word)
        Next
        ' Host puts the panel in a form of its own, so it loads as it does inside Main.
        Dim newWord = Host(Of UserControl_NewWord)()
        Assert.Equal({"小学英语", "初中英语"}, newWord.ComboBox_bigclass.Items.Cast(Of String)())
        Assert.Equal({"cat", "dog", "bird", "fish"}, GridColumn(newWord.DataGridView1, "english"))

        ' Each move leaves one row selected and speaks the word shown, once.
        Dim said = SpokenOnNextNextPrevious(newWord.DataGridView1, newWord.PictureBox6, newWord.PictureBox4, newWord.BackgroundWorker_read, newWord.BackgroundWorker_read1)
        Assert.Equal(1, newWord.DataGridView1.SelectedRows.Count)
        Assert.Equal("bird", newWord.Label_en.Text)
        Assert.EndsWith("]: bird", Assert.Single(said))

        ' Removing bird sets its level to '0' and refills the list without it.
        Raise(newWord.PictureBox3, "OnClick")
        Assert.Equal("0", Level("bird"))
        Assert.Equal({"cat", "dog", "fish"}, GridColumn(newWord.DataGridView1, "english"))
        ' After the refill, the selection is on cat, the first row, so the menu item removes cat.
        newWord.删去选中的生词ToolStripMenuItem.PerformClick()
        Assert.Equal("0", Level("cat"))
        Assert.Equal({"dog", "fish"}, GridColumn(newWord.DataGridView1, "english"))
        Assert.Equal("1", Level("school"))
    End Sub

    <Fact>
    Public Sub BothLanguagesSpeakTheChineseOfTheWordBeingSpokenWhenMovingOn()
        For Each word As String In {"cat", "dog"}
            Oledbhelper.ExeCUD("update WordPool set [level]='1' where english=?", word)
        Next
        Dim newWord = Host(Of UserControl_NewWord)()
        ' Style 1 reads English then Chinese. The move comes while cat is still being spoken, and
        ' the Chinese read must still be cat's.
        newWord.ComboBox_readStyle.SelectedIndex = 1
        Dim said = SpokenWhileMovingOn("cat", Sub() Raise(newWord.PictureBox5, "OnClick"), Sub() Raise(newWord.PictureBox6, "OnClick"), newWord.BackgroundWorker_read, newWord.BackgroundWorker_read1)
        Assert.Contains("]: 猫", said)
    End Sub

    <Fact>
    Public Sub AnEmptyListAnswersItsMessage()
        Dim newWord = Host(Of UserControl_NewWord)()
        ' No word has level '1', so the lists stay empty. The auto-read button then only answers
        ' with a message and starts no timer.
        Assert.Empty(newWord.ComboBox_bigclass.Items)
        Assert.Equal("列表中无内容，请先查询数据到列表中", MessageOf(Sub() Raise(newWord.PictureBox1, "OnClick")).Split("|"c).First(Function(s) s IsNot Nothing AndAlso s.StartsWith("列表")))
        Assert.False(newWord.Timer_readall.Enabled)
    End Sub

End Class
