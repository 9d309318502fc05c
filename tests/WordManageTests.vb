Imports DataBaseClassLibrary
Imports quaneno

''' <summary>单词管理 and 语音朗读.</summary>
Public Class WordManageTests
    Inherits FreshTest

    ''' <summary>
    ''' Counts the WordPool rows straight from the database, so the assertions check stored data
    ''' rather than what the grid shows.
    ''' </summary>
    Private Function WordCount() As Integer
        Return CInt(Oledbhelper.ExeOnlyOne("select count(*) from WordPool"))
    End Function

    <Fact>
    Public Sub AddedWordShowsInTheGridAndReachesTheOtherTabs()
        Dim manage = Host(Of UserControl_WordManage)()
        Dim learn = Host(Of UserControl_SystemLearn)()
        ' The fresh fixture is expected to hold 40 words, and the later counts are relative to it:
        ' 41 after an add, 39 after a delete.
        Assert.Equal(40, manage.DataGridView1.Rows.Count)
        ' An English word that contains an apostrophe must come back unchanged in the grid and in
        ' the level lookup.
        manage.TextBox_english.Text = "O'Neill"
        manage.TextBox_chinese.Text = "奥尼尔"
        manage.TextBox_bigclass.Text = "人名"
        manage.TextBox_midclass.Text = "外国人名"
        manage.TextBox_smallclass.Text = "第一单元"
        manage.Button_add.PerformClick()

        Assert.Equal("O'Neill", GridColumn(manage.DataGridView1, "english").Last())
        Assert.Equal("人名", GridColumn(manage.DataGridView1, "bigclass").Last())
        Assert.Equal(41, WordCount())
        ' A newly added word starts at level "0".
        Assert.Equal("0", Level("O'Neill"))
        ' The refresh timer's tick is raised by hand, and the new big class is then expected in
        ' the learn tab's list.
        Raise(learn.Timer_reflashClass, "OnTick")
        Assert.Contains("人名", learn.ComboBox_bigclass.Items.Cast(Of String)())
    End Sub

    <Fact>
    Public Sub AnEmptyWordIsRefused()
        Dim manage = Host(Of UserControl_WordManage)()
        ' English made only of spaces counts as empty, and the count staying at 40 shows that
        ' nothing was inserted.
        manage.TextBox_english.Text = "  "
        manage.TextBox_chinese.Text = "空"
        Assert.Contains("单词和释义不能为空", MessageOf(Sub() manage.Button_add.PerformClick()))
        Assert.Equal(40, WordCount())
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheSelectedWord()
        Dim manage = Host(Of UserControl_WordManage)()
        ' Row index 2 is expected to be "orange", and its neighbour "pear" must survive, so only
        ' the selected row is removed.
        Pick(manage.DataGridView1, 2)
        manage.Button_delete.PerformClick()
        Assert.Equal(39, WordCount())
        Assert.DoesNotContain("orange", GridColumn(manage.DataGridView1, "english"))
        Assert.Contains("pear", GridColumn(manage.DataGridView1, "english"))
    End Sub

    <Fact>
    Public Sub TextToSpeechSpeaksTheTypedTextAndRefusesEmptyText()
        Dim tts = Host(Of UserControl_TTS)()
        Assert.Contains("请输入要朗读的文字", MessageOf(Sub() tts.Button1.PerformClick()))
        tts.TextBox1.Text = "Good morning, 同学们"
        tts.Button1.PerformClick()
        ' Speech is checked by polling; the spoken entry ends with "]: " followed by the exact
        ' typed text, English and Chinese mixed.
        Assert.True(WaitFor(Function() Spoken().Contains("]: Good morning, 同学们")))
    End Sub

End Class
