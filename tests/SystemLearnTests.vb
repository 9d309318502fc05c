Imports DataBaseClassLibrary
Imports quaneno

''' <summary>系统学习.</summary>
Public Class SystemLearnTests
    Inherits FreshTest

    ''' <summary>
    ''' Built after FreshTest's constructor has reset the database, so each test gets a new panel
    ''' over the starting words.
    ''' </summary>
    Private ReadOnly learn As UserControl_SystemLearn

    Public Sub New()
        learn = Host(Of UserControl_SystemLearn)()
    End Sub

    ''' <summary>
    ''' Indices into the course and unit combos of the category shown; setting each one refills the
    ''' grid.
    ''' </summary>
    Private Sub ChooseUnit(ByVal course As Integer, ByVal unit As Integer)
        learn.ComboBox_midclass.SelectedIndex = course
        learn.ComboBox_smaillclass.SelectedIndex = unit
    End Sub

    ''' <summary>
    ''' The index of the first selected row; this fails if no row is selected.
    ''' </summary>
    Private Function SelectedRow() As Integer
        Return learn.DataGridView1.SelectedRows(0).Index
    End Function

    <Fact>
    Public Sub CategoryCourseUnitFillTheGridAndASelectedRowIsShownAndSpoken()
        Assert.Equal({"小学英语", "初中英语"}, learn.ComboBox_bigclass.Items.Cast(Of String)())
        ' With the first category shown, the grid holds 20 rows. Course 1 narrows it to 10, and
        ' unit 1 of that course to five words.
        Assert.Equal(20, learn.DataGridView1.Rows.Count)
        learn.ComboBox_midclass.SelectedIndex = 1
        Assert.Equal(10, learn.DataGridView1.Rows.Count)
        learn.ComboBox_smaillclass.SelectedIndex = 1
        Assert.Equal({"one", "two", "three", "four", "five"}, GridColumn(learn.DataGridView1, "english"))

        ' Pick sets CurrentCell, so the selection change shows the word and speaks it on a worker;
        ' the wait gives that worker time to print.
        Pick(learn.DataGridView1, 2)
        Assert.Equal("three", learn.Label_en.Text)
        Assert.Equal("三", learn.Label_cn.Text)
        Assert.True(WaitFor(Function() Spoken().Contains(": three")))
    End Sub

    <Fact>
    Public Sub PreviousCurrentAndNextMoveAndSpeak()
        ChooseUnit(0, 0)
        ' Next from row 0 selects banana and reads it.
        Raise(learn.PictureBox6, "OnClick")
        Assert.Equal(1, SelectedRow())
        Assert.True(WaitFor(Function() Spoken().Contains(": banana")))
        ' Back onto row 0, which SelectionChanged does not read: the previous button reads it.
        Raise(learn.PictureBox4, "OnClick")
        Assert.Equal(0, SelectedRow())
        Assert.True(WaitFor(Function() Spoken().Contains(": apple")))
        ' A second previous stays on row 0. Once the worker is idle, current reads apple again, so
        ' there are two ': apple' lines and the split gives three parts.
        Raise(learn.PictureBox4, "OnClick")
        Assert.Equal(0, SelectedRow())
        WaitFor(Function() Not learn.BackgroundWorker_read.IsBusy)
        Raise(learn.PictureBox5, "OnClick")
        Assert.True(WaitFor(Function() Spoken().Split({": apple"}, StringSplitOptions.None).Length = 3))

        ' Each move leaves one row selected and speaks the word shown, once.
        Dim said = SpokenOnNextNextPrevious(learn.DataGridView1, learn.PictureBox6, learn.PictureBox4, learn.BackgroundWorker_read, learn.BackgroundWorker_read1)
        Assert.Equal(1, learn.DataGridView1.SelectedRows.Count)
        Assert.Equal("orange", learn.Label_en.Text)
        Assert.EndsWith("]: orange", Assert.Single(said))
    End Sub

    <Fact>
    Public Sub MarkingANewWordSetsLevelOneAndShowsTheNotice()
        ChooseUnit(0, 0)
        Pick(learn.DataGridView1, 1)
        ' The button and the context menu item each set the picked word's level to '1', while
        ' apple stays at '0'.
        Raise(learn.PictureBox3, "OnClick")
        Assert.Equal("1", Level("banana"))
        Pick(learn.DataGridView1, 3)
        learn.标为生词ToolStripMenuItem.PerformClick()
        Assert.Equal("1", Level("pear"))
        Assert.Equal("0", Level("apple"))

        ' Marking starts Timer_show. The first tick shows the notice, and five more ticks hide it
        ' and stop the timer.
        Assert.True(learn.Timer_show.Enabled)
        Raise(learn.Timer_show, "OnTick")
        Assert.True(learn.Label10.Visible)
        For i As Integer = 1 To 5
            Raise(learn.Timer_show, "OnTick")
        Next
        Assert.False(learn.Label10.Visible)
        Assert.False(learn.Timer_show.Enabled)
    End Sub

    <Fact>
    Public Sub AutomaticReadingRepeatsEachWordThenMovesOnAndStopsAtTheEnd()
        ChooseUnit(0, 0)
        ' Times index 1 reads each word twice, and interval index 0 gives 1000 ms. Starting swaps
        ' PictureBox7's image into the start button.
        learn.ComboBox_times.SelectedIndex = 1
        learn.ComboBox_timebtw.SelectedIndex = 0
        Raise(learn.PictureBox1, "OnClick")
        Assert.True(learn.Timer_readall.Enabled)
        Assert.Equal(1000, learn.Timer_readall.Interval)
        AssertShows(learn.PictureBox7.Image, learn.PictureBox1)

        ' Apple is read once at the start and again on tick 1. Each later word takes two ticks,
        ' and reading stops on row 4, the last of five words, giving rows 0,1,1,2,2,3,3,4,4,4.
        Dim rows As New List(Of Integer)
        For i As Integer = 1 To 10
            WaitFor(Function() Not learn.BackgroundWorker_read.IsBusy)
            Raise(learn.Timer_readall, "OnTick")
            rows.Add(SelectedRow())
        Next
        Assert.Equal({0, 1, 1, 2, 2, 3, 3, 4, 4, 4}, rows)
        Assert.True(WaitFor(Function() Spoken().Split({": apple"}, StringSplitOptions.None).Length = 3))
        ' Stopping restores the normal images of both the start and stop buttons.
        Assert.False(learn.Timer_readall.Enabled)
        AssertShows(learn.PictureBox1.InitialImage, learn.PictureBox1)
        AssertShows(learn.PictureBox7.InitialImage, learn.PictureBox2)
    End Sub

    <Fact>
    Public Sub StopEndsAutomaticReading()
        Raise(learn.PictureBox1, "OnClick")
        Raise(learn.PictureBox2, "OnClick")
        Assert.False(learn.Timer_readall.Enabled)
        AssertShows(learn.PictureBox1.InitialImage, learn.PictureBox1)
    End Sub

    <Fact>
    Public Sub ReadingStyleVoiceRateAndVolumeReachTheSpeech()
        ChooseUnit(0, 0)
        ' Style 1 reads English then Chinese, and voice 1 is the second voice. The printed
        ' settings show volume 5 scaled to 50, while rate 3 passes through unchanged.
        learn.ComboBox_readStyle.SelectedIndex = 1
        learn.ComboBox_lan.SelectedIndex = 1
        learn.TrackBar_rate.Value = 3
        Raise(learn.TrackBar_rate, "OnScroll")
        learn.TrackBar_vol.Value = 5
        Raise(learn.TrackBar_vol, "OnScroll")
        Raise(learn.PictureBox5, "OnClick")
        Assert.True(WaitFor(Function() Spoken().Contains("[英文语音, 语速 3, 音量 50]: apple") AndAlso Spoken().Contains("]: 苹果")))

        ' Style 2 reads only Chinese, so picking banana speaks 香蕉 and never banana.
        learn.ComboBox_readStyle.SelectedIndex = 2
        Pick(learn.DataGridView1, 1)
        Assert.True(WaitFor(Function() Spoken().Contains("]: 香蕉")))
        Assert.DoesNotContain("]: banana", Spoken())
    End Sub

    <Fact>
    Public Sub BothLanguagesSpeakEachWordWithItsOwnChineseWhenReadingMovesOnMidWord()
        ChooseUnit(0, 0)
        learn.ComboBox_readStyle.SelectedIndex = 1
        ' The timer moves on while apple is still being spoken. The Chinese read after it must
        ' still be apple's, 苹果, and stop then ends the reading.
        Dim said = SpokenWhileMovingOn("apple", Sub() Raise(learn.PictureBox1, "OnClick"), Sub() Raise(learn.Timer_readall, "OnTick"), learn.BackgroundWorker_read, learn.BackgroundWorker_read1)
        Raise(learn.PictureBox2, "OnClick")
        Assert.Contains("]: 苹果", said)
    End Sub

    <Fact>
    Public Sub CategoriesRefreshOnlyWhileNotReading()
        ' A new category is added. The refresh tick ignores it during automatic reading and lists
        ' it once reading has stopped.
        Oledbhelper.ExeCUD("insert into WordPool (english,chinese,bigclass,midclass,smallclass,[level]) values (?,?,?,?,?,'0')", "sun", "太阳", "高中英语", "高一", "第一单元")
        Raise(learn.PictureBox1, "OnClick")
        Raise(learn.Timer_reflashClass, "OnTick")
        Assert.Equal(2, learn.ComboBox_bigclass.Items.Count)

        Raise(learn.PictureBox2, "OnClick")
        Raise(learn.Timer_reflashClass, "OnTick")
        Assert.Contains("高中英语", learn.ComboBox_bigclass.Items.Cast(Of String)())
    End Sub

End Class
