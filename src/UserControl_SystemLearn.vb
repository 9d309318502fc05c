' Drives a vocabulary-reading panel. Words are filtered from the WordPool table through three
' cascading category lists, then shown in a grid and spoken with a SAPI voice. Picking a top
' category refills the middle list, and picking a middle category refills the small list; each
' pick reloads the grid. Selecting a row copies its English and Chinese text into two labels and
' hands speech to whichever of two background workers is idle. A timer steps through the rows for
' automatic reading, and the mystatic flag keeps the play and pause icons in step with that timer.
Imports SpeechLib ''调用语音插件的命名空间

Imports System.Data.OleDb ''调用oledb命名空间
Imports DataBaseClassLibrary

Public Class UserControl_SystemLearn

    ''' <summary>
    ''' One voice object is shared by both background workers and by the rate, volume and voice
    ''' controls, so a setting changed here applies to the next word spoken.
    ''' </summary>
    Dim myVoice As SpeechLib.SpVoice = New SpeechLib.SpVoiceClass ''朗读变量
    ''' <summary>
    ''' Holds "1" while automatic reading is stopped and "0" while Timer_readall is running; the
    ''' hover handlers and the play, pause and next handlers read and set it.
    ''' </summary>
    Dim mystatic As String = "1" ''0为暂停，1为朗读
    Dim selectindex As Object = 0
    ''' <summary>
    ''' Counts the ticks spent repeating the current word during automatic reading;
    ''' Timer_readall_Tick moves to the next row and resets it to 0 once it reaches the chosen
    ''' repeat count minus one.
    ''' </summary>
    Dim timesindex As Integer = 0
    Dim readStyleIndex As Integer = 0
    ''' <summary>
    ''' Step counter for the fade of the confirmation label, from 0 to 4, driven by Timer_show_Tick.
    ''' </summary>
    Dim index As Integer = 0
    ''' <summary>
    ''' 初始化单词分类繁重，和朗读速度等控件
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub UserControl_SystemLearn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ''初始化大类
            Dim str As String = "SELECT bigclass FROM WordPool WHERE id  IN (select MAX(id) from WordPool GROUP BY bigclass)"
            Dim ds As DataTable = Oledbhelper.ExeAll(str)
            ComboBox_bigclass.Items.Clear()
            For i As Integer = 0 To ds.Rows.Count - 1
                ComboBox_bigclass.Items.Add(ds.Rows(i)(0).ToString)
            Next
            ComboBox_times.SelectedIndex = 0 '设置朗读次数的下拉索引默认位0，也就是1
            ComboBox_readStyle.SelectedIndex = 0
            ' Setting these indexes raises their SelectedIndexChanged handlers, so the read style
            ' and the timer interval are set here as well.
            ComboBox_timebtw.SelectedIndex = 2
            ''添加语音
            For Each Voice As Object In myVoice.GetVoices("", "")
                ComboBox_lan.Items.Add(Voice.GetDescription)
            Next
            If ComboBox_lan.Items.Count > 0 Then
                ComboBox_lan.SelectedIndex = 0
            End If
            If ComboBox_bigclass.Items.Count > 0 Then
                ' Selecting the first category raises ComboBox_bigclass_SelectedIndexChanged,
                ' which fills the grid and the middle-category list on load.
                ComboBox_bigclass.SelectedIndex = 0
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''大类选择
    Private Sub ComboBox_bigclass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_bigclass.SelectedIndexChanged
        Try
            ComboBox_midclass.Text = ""
            ComboBox_smaillclass.Text = ""
            ''重新扫描并显示词汇清单
            DataGridView1.DataSource = Oledbhelper.ExeAll("SELECT english,chinese,id FROM WordPool where bigclass='" + ComboBox_bigclass.Text.Replace("'", "''") + "'")
            ''重新填充中类
            Dim str As String = "SELECT midclass FROM WordPool WHERE id  IN (select MAX(id) from WordPool where bigclass='" + ComboBox_bigclass.Text.Replace("'", "''") + "' GROUP BY midclass)"
            Dim ds As DataTable = Oledbhelper.ExeAll(str)
            ComboBox_midclass.Items.Clear()
            For i As Integer = 0 To ds.Rows.Count - 1
                ComboBox_midclass.Items.Add(ds.Rows(i)(0).ToString)
            Next
            ' The small list is emptied because its entries belonged to the previous middle
            ' category.
            ComboBox_smaillclass.Items.Clear()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''中类被选中时，在datagridview中显示该课程的词汇，并将该课程下的单元填充到小类中
    Private Sub ComboBox_midclass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_midclass.SelectedIndexChanged
        Try
            ComboBox_smaillclass.Text = ""
            ''重新扫描并显示词汇清单
            DataGridView1.DataSource = Oledbhelper.ExeAll("SELECT english,chinese,id FROM WordPool where bigclass='" + ComboBox_bigclass.Text.Replace("'", "''") + "' and midclass='" + ComboBox_midclass.Text.Replace("'", "''") + "'")
            ''重新填充小类
            Dim str As String = "SELECT smallclass FROM WordPool WHERE id  IN (select MAX(id) from WordPool where bigclass='" + ComboBox_bigclass.Text.Replace("'", "''") + "' and midclass='" + ComboBox_midclass.Text.Replace("'", "''") + "' GROUP BY smallclass) and bigclass='" + ComboBox_bigclass.Text.Replace("'", "''") + "' and midclass='" + ComboBox_midclass.Text.Replace("'", "''") + "'"
            Dim ds As DataTable = Oledbhelper.ExeAll(str)
            ComboBox_smaillclass.Items.Clear()
            For i As Integer = 0 To ds.Rows.Count - 1
                ComboBox_smaillclass.Items.Add(ds.Rows(i)(0).ToString)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub
    ''小类被选择时，把该小类下的单元放到datagridview中
    Private Sub ComboBox_smaillclass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_smaillclass.SelectedIndexChanged
        Try
            ''重新扫描并显示词汇清单
            DataGridView1.DataSource = Oledbhelper.ExeAll("SELECT english,chinese,id FROM WordPool where bigclass='" + ComboBox_bigclass.Text.Replace("'", "''") + "' and midclass='" + ComboBox_midclass.Text.Replace("'", "''") + "' and smallclass='" + ComboBox_smaillclass.Text.Replace("'", "''") + "'")
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub
    ''定义DataGridView1的SelectionChanged事件
    Private Sub DataGridView1_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        Try
            ' ClearSelection in the next and previous handlers raises this event with nothing
            ' selected, so the early exit covers that moment as well.
            If DataGridView1.SelectedRows.Count = 0 Then Exit Sub ''避免在最后一项时候删除数据导致的异常
            ' Row 0 is not read from here. Its reading comes from CellClick and from the previous
            ' handler, which calls readCurrentWord itself after moving to row 0.
            If DataGridView1.SelectedRows(0).Index = 0 Then

            Else
                selectindex = DataGridView1.SelectedRows(0).Index
                readCurrentWord()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''定义DataGridView1的CellClick事件
    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try
            ' A click on row 0 always reads it. A click on any other row reads it only while the
            ' first worker is idle, for example clicking the already selected row to hear it
            ' again.
            If DataGridView1.SelectedRows(0).Index = 0 Or BackgroundWorker_read.IsBusy = False Then
                readCurrentWord()

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''负责显示单词并读出来单词
    Public Sub readCurrentWord()
        Try
            Label_en.Text = DataGridView1.SelectedRows(0).Cells(0).Value
            Label_cn.Text = DataGridView1.SelectedRows(0).Cells(1).Value
            If BackgroundWorker_read.IsBusy = False Then
                BackgroundWorker_read.RunWorkerAsync()

            ElseIf BackgroundWorker_read1.IsBusy = False Then
                BackgroundWorker_read1.RunWorkerAsync()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    ''朗读所有单元的核心逻辑，因为同一个时刻只能触发一个按钮的事件，因此，采用定时器的方法，设置定时器的时间间隔为用户控件的值，在定时器的到时
    ''事件中，先判断时间间隔，然后判断当前的单词条目，
    Private Sub Timer_readall_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_readall.Tick
        ' ComboBox_times.Text is converted to a number here. With a repeat count of 3, the word is
        ' read once on start, again on tick 1 and on tick 2, and tick 3 moves to the next row.
        ' That move reads the new word through SelectionChanged, so every word is heard three
        ' times.
        If timesindex < ComboBox_times.Text - 1 Then
            PictureBox5_Click(sender, e)
            timesindex = timesindex + 1
        Else
            PictureBox6_Click(sender, e)
            timesindex = 0
        End If

    End Sub
    ''根据阅读模式实现具体的阅读模式
    Private Sub BackgroundWorker_read_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker_read.DoWork
        Try
            ' readStyleIndex 0 speaks only the English, 1 speaks the English then the Chinese, and
            ' any other value speaks only the Chinese. Speak with default flags returns only after
            ' the text is spoken, so IsBusy stays True for the whole reading.
            If readStyleIndex = 0 Then
                myVoice.Speak(Label_en.Text)

            ElseIf readStyleIndex = 1 Then
                ' Taken before the English is spoken: the labels may move on to the next word meanwhile.
                Dim chinese As String = Label_cn.Text
                myVoice.Speak(Label_en.Text)
                myVoice.Speak(chinese)
            Else
                myVoice.Speak(Label_cn.Text)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''添加第二个后台线程，以便实现用户的迅速拖动
    Private Sub BackgroundWorker_read1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker_read1.DoWork
        Try
            If readStyleIndex = 0 Then
                myVoice.Speak(Label_en.Text)
            ElseIf readStyleIndex = 1 Then
                Dim chinese As String = Label_cn.Text
                myVoice.Speak(Label_en.Text)
                myVoice.Speak(chinese)
            Else
                myVoice.Speak(Label_cn.Text)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''设置阅读间隔
    Private Sub ComboBox_timebtw_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_timebtw.SelectedIndexChanged
        Try
            ' The list text is taken as seconds, so "3" gives an interval of 3000 milliseconds.
            Timer_readall.Interval = ComboBox_timebtw.Text * 1000
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''设置阅读方式
    Private Sub ComboBox_readStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_readStyle.SelectedIndexChanged
        Try
            readStyleIndex = ComboBox_readStyle.SelectedIndex
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub TrackBar_rate_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar_rate.Scroll
        ' The track bar value is passed directly as the SAPI speaking rate.
        myVoice.Rate = TrackBar_rate.Value
    End Sub

    Private Sub TrackBar_vol_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar_vol.Scroll
        Try
            ' Each track bar step is worth ten volume units, so a value of 5 sets the volume to
            ' 50.
            myVoice.Volume = TrackBar_vol.Value * 10
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ComboBox_lan_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_lan.SelectedIndexChanged
        Try
            If ComboBox_lan.SelectedIndex > -1 Then
                myVoice.Voice = myVoice.GetVoices("", "").Item(ComboBox_lan.SelectedIndex)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''将选中的项目标为生词,显示操作成功属性
    Private Sub 标为生词ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 标为生词ToolStripMenuItem.Click
        Try
            ' Sets level to '1' for the row whose id is in the grid's third column, then starts
            ' the timer that briefly shows Label10 as confirmation.
            Dim str As String = "update WordPool set [level] = '1' where id=" + DataGridView1.SelectedRows(0).Cells(2).Value.ToString
            Oledbhelper.ExeCUD(str)
            Timer_show.Start()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Timer_show_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_show.Tick
        Try
            If index < 5 Then
                Label10.Visible = True
                ' The colour grows each tick, from (0,0,0) at index 0 to (200,20,8) at index 4. On
                ' the fifth tick the label is hidden, the counter is reset and the timer stops.
                Label10.ForeColor = System.Drawing.Color.FromArgb(index * 50, index * 5, index * 2)
                index = index + 1
            Else
                Label10.Visible = False
                index = 0
                Timer_show.Stop()

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PictureBox1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseHover
        ' The play icon shows its hover image only while automatic reading is stopped. ErrorImage
        ' and InitialImage serve as the hover and normal images.
        If mystatic = "1" Then
            PictureBox1.Image = PictureBox1.ErrorImage
        End If

    End Sub

    Private Sub PictureBox1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        If mystatic = "1" Then
            PictureBox1.Image = PictureBox1.InitialImage
        End If

    End Sub

    Private Sub PictureBox2_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseHover
        ' The pause icon reacts to hover only while automatic reading runs.
        If mystatic = "0" Then
            PictureBox2.Image = PictureBox2.ErrorImage
        End If

    End Sub

    Private Sub PictureBox2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseLeave
        If mystatic = "0" Then
            PictureBox2.Image = PictureBox2.InitialImage
        End If

    End Sub

    Private Sub PictureBox3_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseHover
        PictureBox3.Image = PictureBox3.ErrorImage
    End Sub

    Private Sub PictureBox3_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseLeave
        PictureBox3.Image = PictureBox3.InitialImage
    End Sub

    Private Sub PictureBox4_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.MouseHover
        PictureBox4.Image = PictureBox4.ErrorImage
        ToolTip1.Show("阅读上一个", PictureBox4)
    End Sub

    Private Sub PictureBox4_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.MouseLeave
        PictureBox4.Image = PictureBox4.InitialImage
    End Sub

    Private Sub PictureBox5_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseHover
        PictureBox5.Image = PictureBox5.ErrorImage
        ToolTip1.Show("阅读当前单词", PictureBox5)
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Image = PictureBox5.InitialImage
    End Sub

    Private Sub PictureBox6_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.MouseHover
        PictureBox6.Image = PictureBox6.ErrorImage
        ToolTip1.Show("阅读下一个", PictureBox6)
    End Sub

    Private Sub PictureBox6_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.MouseLeave
        PictureBox6.Image = PictureBox6.InitialImage
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Try
            ' Reads the current word at once, so the first reading does not wait a full interval.
            ' The repeat counter is reset and the timer starts with the chosen interval.
            PictureBox5_Click(sender, e)
            timesindex = 0
            Timer_readall.Interval = 1000 * ComboBox_timebtw.Text
            Timer_readall.Start()
            mystatic = "0"
            ' PictureBox7 supplies the images that mark the active state of the play and pause
            ' icons.
            PictureBox1.Image = PictureBox7.Image
            PictureBox2.Image = PictureBox2.InitialImage
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        ' Stopping the timer and setting mystatic to "1" returns both icons to their idle look.
        Timer_readall.Stop()
        mystatic = "1"
        PictureBox1.Image = PictureBox1.InitialImage
        PictureBox2.Image = PictureBox7.InitialImage

    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        Try
            ' Does the same as the context-menu item: it marks the selected word as new and
            ' flashes the confirmation label.
            Dim str As String = "update WordPool set [level] = '1' where id=" + DataGridView1.SelectedRows(0).Cells(2).Value.ToString
            Oledbhelper.ExeCUD(str)
            Timer_show.Start()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        Dim i As Integer = DataGridView1.SelectedRows(0).Index
        ' Selecting the next row raises SelectionChanged, which reads it. On the last row,
        ' automatic reading is stopped the same way as with the pause icon.
        If DataGridView1.SelectedRows(0).Index < DataGridView1.Rows.Count - 1 Then
            DataGridView1.ClearSelection()
            DataGridView1.Rows(i + 1).Selected = True
            ' Scrolls so that the newly selected row is the first one displayed.
            DataGridView1.FirstDisplayedScrollingRowIndex = DataGridView1.SelectedRows(0).Index
        Else
            mystatic = "1"
            PictureBox1.Image = PictureBox1.InitialImage
            PictureBox2.Image = PictureBox7.InitialImage
            Timer_readall.Stop()
        End If

    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        readCurrentWord()
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        Dim i As Integer = DataGridView1.SelectedRows(0).Index
        ' Above row 1, moving up is read by SelectionChanged. Moving from row 1 to row 0 needs an
        ' explicit readCurrentWord, because SelectionChanged skips row 0. On row 0 nothing
        ' happens.
        If DataGridView1.SelectedRows(0).Index > 1 Then
            DataGridView1.ClearSelection()
            DataGridView1.Rows(i - 1).Selected = True
            DataGridView1.FirstDisplayedScrollingRowIndex = DataGridView1.SelectedRows(0).Index

        ElseIf DataGridView1.SelectedRows(0).Index = 1 Then
            DataGridView1.ClearSelection()
            DataGridView1.Rows(i - 1).Selected = True
            readCurrentWord()
            DataGridView1.FirstDisplayedScrollingRowIndex = DataGridView1.SelectedRows(0).Index
        End If
    End Sub

    ''刷新单元类别到大类中，每隔10秒进行检查刷新机制，如果大类的数目和对应的条目个数不同则进行刷新，否则继续检查，如果学习进度在朗读，则停止刷新
    ''负责动态刷新类别的子程序
    Private Sub ReflashClass()
        ' Uses the same distinct-category query as the load handler.
        Dim str As String = "SELECT bigclass FROM WordPool WHERE id  IN (select MAX(id) from WordPool GROUP BY bigclass)"
        Dim ds As DataTable = Oledbhelper.ExeAll(str)
        ' Only the row count is compared, so a change that keeps the number of categories leaves
        ' the list as it is. When the list is rebuilt, it has no selected item afterwards.
        If ds.Rows.Count = ComboBox_bigclass.Items.Count Then
            Exit Sub
        Else
            ComboBox_bigclass.Items.Clear()
            For i As Integer = 0 To ds.Rows.Count - 1
                ComboBox_bigclass.Items.Add(ds.Rows(i)(0).ToString)
            Next


        End If
    End Sub
    ''定时检查大类类别是否更新
    ''定时循环检查，通过查看数据库中被更新的大类和已有的大类是否对应，不对应则更新，对应则退出
    Private Sub Timer_reflashClass_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_reflashClass.Tick
        Try
            ''检查如果大类没有改变则不往下检查，在阅读过程中也不检查
            If Timer_readall.Enabled = False Then
                ReflashClass()
            End If
        Catch ex As Exception

        End Try

    End Sub
End Class
