' Shows level-1 rows of the WordPool table in a grid, narrowed by three cascading category combo
' boxes, and reads the selected word aloud through a single SAPI voice. Selecting a row copies its
' English and Chinese text into two labels. readCurrentWord then starts whichever of two
' background workers is idle, and that worker speaks the labels according to readStyleIndex.
' Automatic reading is driven by Timer_readall: each tick either repeats the current word or moves
' to the next row, and the selection change reads it. Deleting a word sets its level to '0', so it
' drops out of every query here, each of which filters on level='1'.
Imports SpeechLib
Imports DataBaseClassLibrary
Public Class UserControl_NewWord
    ''' <summary>
    ''' The one voice used by both workers and by the rate, volume and voice handlers, so a setting
    ''' change applies to the next Speak call. Speak with default flags blocks until speech ends,
    ''' which is why it is only called from the background workers.
    ''' </summary>
    Dim myVoice As SpVoice = New SpVoiceClass
    ''' <summary>
    ''' "1" means automatic reading is stopped and "0" means it is running. The hover handlers swap
    ''' PictureBox1 images only while stopped, and PictureBox2 images only while running.
    ''' </summary>
    Dim mystatic As String = "1"
    ''' <summary>
    ''' Set from the grid's selection change to the newly selected row's index. The assignment is
    ''' skipped for row 0.
    ''' </summary>
    Dim selectindex = 0
    ''' <summary>
    ''' Counts the extra readings of the current word during automatic reading. It goes back to 0
    ''' when reading starts and when the sequence moves to the next word.
    ''' </summary>
    Dim timesindex As Integer = 0
    ''' <summary>
    ''' Mirrors ComboBox_readStyle.SelectedIndex: 0 speaks English only, 1 speaks English then
    ''' Chinese, and any other value speaks Chinese only.
    ''' </summary>
    Dim readStyleIndex As Integer = 0
    ''' <summary>
    ''' Step counter for the Timer_show colour sequence. It runs from 0 to 5 and is reset when the
    ''' sequence ends.
    ''' </summary>
    Dim index As Integer = 0
    Private Sub UserControl_NewWord_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' MAX(id) per bigclass group keeps one row per category, so each category name appears
            ' once in the list.
            Dim strquery As String = "SELECT bigclass FROM WordPool WHERE id  IN (select MAX(id) from WordPool  where level='1'  GROUP BY bigclass) and level='1' "
            Dim table As DataTable = Oledbhelper.ExeAll(strquery)
            ComboBox_bigclass.Items.Clear()
            For i As Integer = 0 To table.Rows.Count - 1
                ComboBox_bigclass.Items.Add(table.Rows(i)(0).ToString)
            Next
            ' Setting these indexes fires their SelectedIndexChanged handlers. Index 2 of
            ' ComboBox_timebtw sets the timer interval before any reading can start.
            ComboBox_times.SelectedIndex = 0
            ComboBox_readStyle.SelectedIndex = 0
            ComboBox_timebtw.SelectedIndex = 2
            '初始化语音组件
            For Each myObject In myVoice.GetVoices
                ComboBox_lan.Items.Add(myObject.GetDescription)
            Next
            If ComboBox_lan.Items.Count > 0 Then
                ComboBox_lan.SelectedIndex = 0
            End If
            ' Selected last, after the voices are listed, because its handler fills the grid and
            ' the midclass list.
            If ComboBox_bigclass.Items.Count > 0 Then
                ComboBox_bigclass.SelectedIndex = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ComboBox_bigclass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_bigclass.SelectedIndexChanged
        Try
            ' The lower levels are cleared because their old values would belong to the previous
            ' category.
            ComboBox_midclass.Text = ""
            ComboBox_smaillclass.Text = ""
            ' Columns must stay in the order english, chinese, id. readCurrentWord and the delete
            ' handlers read them as cells 0, 1 and 2.
            DataGridView1.DataSource = Oledbhelper.ExeAll("SELECT english,chinese,id FROM WordPool where bigclass='" & SqlText(ComboBox_bigclass.Text) & "' and level='1'")
            Dim strquery As String = "SELECT midclass FROM WordPool WHERE id  IN (select MAX(id) from WordPool where bigclass='" & SqlText(ComboBox_bigclass.Text) & "' and level='1' GROUP BY midclass)"
            Dim table As DataTable = Oledbhelper.ExeAll(strquery)
            ComboBox_midclass.Items.Clear()
            For i As Integer = 0 To table.Rows.Count - 1
                ComboBox_midclass.Items.Add(table.Rows(i)(0).ToString)
            Next
            ' No midclass is chosen yet, so there are no smallclass entries to offer.
            ComboBox_smaillclass.Items.Clear()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ComboBox_midclass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_midclass.SelectedIndexChanged
        Try
            ComboBox_smaillclass.Text = ""
            ' Filters on both the big and the middle category, then rebuilds the smallclass list
            ' for that pair.
            DataGridView1.DataSource = Oledbhelper.ExeAll("SELECT english,chinese,id FROM WordPool where bigclass='" & SqlText(ComboBox_bigclass.Text) & "' and midclass='" & SqlText(ComboBox_midclass.Text) & "' and level='1'")
            Dim strquery As String = "SELECT smallclass FROM WordPool WHERE id  IN (select MAX(id) from WordPool where bigclass='" & SqlText(ComboBox_bigclass.Text) & "' and midclass='" & SqlText(ComboBox_midclass.Text) & "' and level='1' GROUP BY smallclass)"
            Dim table As DataTable = Oledbhelper.ExeAll(strquery)
            ComboBox_smaillclass.Items.Clear()
            For i As Integer = 0 To table.Rows.Count - 1
                ComboBox_smaillclass.Items.Add(table.Rows(i)(0).ToString)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ComboBox_smaillclass_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_smaillclass.SelectedIndexChanged
        Try
            ' The narrowest filter: all three category values must match exactly.
            DataGridView1.DataSource = Oledbhelper.ExeAll("SELECT english,chinese,id FROM WordPool where bigclass='" & SqlText(ComboBox_bigclass.Text) & "' and midclass='" & SqlText(ComboBox_midclass.Text) & "' and smallclass='" & SqlText(ComboBox_smaillclass.Text) & "' and level='1'")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged

        Try
            ' The selection is empty when the list is empty or when ClearSelection runs inside the
            ' navigation handlers; the handler exits in those cases.
            If DataGridView1.SelectedRows.Count = 0 Then
                Exit Sub
            End If
            ' A selection landing on row 0 is not read here. CellClick and the previous-word
            ' handler read row 0 themselves.
            If DataGridView1.SelectedRows(0).Index = 0 Then
                Exit Sub
            Else
                selectindex = DataGridView1.SelectedRows(0).Index
                readCurrentWord()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try
            ' For other rows, SelectionChanged has usually started reading already, so a second
            ' read happens only if the first worker is idle. An example is clicking the row that
            ' is already selected.
            If DataGridView1.SelectedRows(0).Index = 0 Or BackgroundWorker_read.IsBusy = False Then
                readCurrentWord()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    '读取当前单词
    Public Sub readCurrentWord()
        Try
            ' The workers speak the label text, so the labels must be filled before a worker
            ' starts.
            Label_en.Text = DataGridView1.SelectedRows(0).Cells(0).Value
            Label_cn.Text = DataGridView1.SelectedRows(0).Cells(1).Value
            ' With two workers, a new word can start while the previous one is still being spoken.
            ' If both are busy, the labels change but nothing more is spoken.
            If BackgroundWorker_read.IsBusy = False Then
                BackgroundWorker_read.RunWorkerAsync()
            ElseIf BackgroundWorker_read1.IsBusy = False Then
                BackgroundWorker_read1.RunWorkerAsync()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Starts automatic reading by first moving to the next row. Unlike PictureBox1_Click, it does
    ''' not reset timesindex.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            PictureBox6_Click(sender, e)
            ' The combo text is converted to a number of seconds: "3" gives 3000 ms.
            Timer_readall.Interval = 1000 * ComboBox_timebtw.Text
            Timer_readall.Start()
            mystatic = "0"
            PictureBox1.Image = PictureBox7.Image
            PictureBox2.Image = PictureBox2.InitialImage
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Timer_readall_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_readall.Tick
        Try
            ' ComboBox_times holds the total readings per word. With "3", the ticks at timesindex
            ' 0 and 1 repeat the word, and the third tick moves on and resets the count. Together
            ' with the read on arrival, that is three readings. With "1", every tick moves on.
            If timesindex < ComboBox_times.Text - 1 Then
                PictureBox5_Click(sender, e)
                timesindex = timesindex + 1
            Else
                ' On the last row, PictureBox6_Click stops the timer and restores the stopped
                ' images.
                PictureBox6_Click(sender, e)
                timesindex = 0
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub BackgroundWorker_read_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker_read.DoWork
        Try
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

    ''' <summary>
    ''' Same body as the first worker, so either one can serve a readCurrentWord request.
    ''' </summary>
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


    Private Sub ComboBox_timebtw_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_timebtw.SelectedIndexChanged
        Try
            ' Changes the interval immediately, even while automatic reading is running: "2" gives
            ' 2000 ms.
            Timer_readall.Interval = ComboBox_timebtw.Text * 1000
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    '改变阅读方式
    Private Sub ComboBox_readStyle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_readStyle.SelectedIndexChanged
        Try
            readStyleIndex = ComboBox_readStyle.SelectedIndex
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    '改变语速
    Private Sub TrackBar_rate_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar_rate.Scroll
        Try
            ' The TrackBar value is passed straight to SpVoice.Rate, which SAPI takes in the range
            ' -10 to 10.
            myVoice.Rate = TrackBar_rate.Value
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    '改变音量
    Private Sub TrackBar_vol_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar_vol.Scroll
        Try
            ' Scaled by 10 onto SAPI's 0 to 100 volume range, so a TrackBar value of 7 gives
            ' volume 70.
            myVoice.Volume = TrackBar_vol.Value * 10
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ComboBox_lan_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_lan.SelectedIndexChanged
        Try
            If ComboBox_lan.SelectedIndex > -1 Then
                ' The combo items were added in GetVoices order at load, so the selected index
                ' picks the matching voice token. Errors here are ignored.
                myVoice.Voice = myVoice.GetVoices.Item(ComboBox_lan.SelectedIndex)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Timer_show_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_show.Tick
        Try
            ' Shows Label10 for five ticks with a colour that changes each tick. Index 0 gives
            ' (0,0,0) and index 4 gives (200,20,8). After that the label is hidden and the timer
            ' stops, with index reset so the next start replays the sequence.
            If index < 5 Then
                Label10.Visible = True
                Label10.ForeColor = Color.FromArgb(index * 50, index * 5, index * 2)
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

    Private Sub 删去选中的生词ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删去选中的生词ToolStripMenuItem.Click
        Try
            ' Marks the word as removed by setting level to '0' rather than deleting the row. The
            ' id is taken from grid cell 2.
            Dim sqlstr As String = "update WordPool set [level] = '0' where id=" & DataGridView1.SelectedRows(0).Cells(2).Value.ToString
            Oledbhelper.ExeCUD(sqlstr)
            Timer_show.Start()

            '更新　表
            DataGridView1.DataSource = Oledbhelper.ExeAll("SELECT english,chinese,id FROM WordPool where bigclass='" & SqlText(ComboBox_bigclass.Text) & "' and midclass like '%" & SqlText(ComboBox_midclass.Text) & "' and smallclass like '%" & SqlText(ComboBox_smaillclass.Text) & "' and level='1'")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' ErrorImage serves as the hover image and InitialImage as the normal one. While running,
    ''' PictureBox1 shows PictureBox7's image, so hovering must not replace it.
    ''' </summary>
    Private Sub PictureBox1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseHover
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
        ' The pause button reacts to hover only while automatic reading is running.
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
            ' With an empty list there is nothing to read, and the SelectedRows lookups below
            ' would fail.
            If DataGridView1.Rows.Count = 0 Then
                MsgBox("列表中无内容，请先查询数据到列表中")
                Exit Sub
            End If
            ' Reads the current word at once. timesindex is reset so this read counts as the
            ' word's first reading before the timer ticks.
            PictureBox5_Click(sender, e)
            timesindex = 0
            Timer_readall.Interval = 1000 * ComboBox_timebtw.Text
            Timer_readall.Start()
            mystatic = "0"
            ' The PictureBox7 images mark the running state for the play and pause buttons.
            PictureBox1.Image = PictureBox7.Image
            PictureBox2.Image = PictureBox2.InitialImage
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Try
            ' Stops only further ticks. A word already being spoken by a worker plays to the end.
            Timer_readall.Stop()
            mystatic = "1"
            PictureBox1.Image = PictureBox1.InitialImage
            PictureBox2.Image = PictureBox7.InitialImage
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        Try
            If DataGridView1.Rows.Count = 0 Then
                MsgBox("列表中无内容，请先查询数据到列表中")
                Exit Sub
            End If
            ' Same soft removal as the context-menu item, but this path checks for an empty list
            ' first.
            Dim sqlstr As String = "update WordPool set [level] = '0' where id=" & DataGridView1.SelectedRows(0).Cells(2).Value.ToString
            Oledbhelper.ExeCUD(sqlstr)
            Timer_show.Start()

            '更新　表
            DataGridView1.DataSource = Oledbhelper.ExeAll("SELECT english,chinese,id FROM WordPool where bigclass='" & SqlText(ComboBox_bigclass.Text) & "' and midclass like '%" & SqlText(ComboBox_midclass.Text) & "' and smallclass like '%" & SqlText(ComboBox_smaillclass.Text) & "' and level='1'")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        Try
            If DataGridView1.Rows.Count = 0 Then
                MsgBox("列表中无内容，请先查询数据到列表中")
                Exit Sub
            End If
            Dim i As Integer = DataGridView1.SelectedRows(0).Index
            ' Above row 1, moving up is enough because SelectionChanged reads the new row. Moving
            ' from row 1 to row 0 needs an explicit read, since SelectionChanged skips row 0. On
            ' row 0, nothing happens.
            If DataGridView1.SelectedRows(0).Index > 1 Then
                DataGridView1.ClearSelection()
                DataGridView1.Rows(i - 1).Selected = True
            ElseIf DataGridView1.SelectedRows(0).Index = 1 Then
                DataGridView1.ClearSelection()
                DataGridView1.Rows(i - 1).Selected = True
                readCurrentWord()
                DataGridView1.FirstDisplayedScrollingRowIndex = DataGridView1.SelectedRows(0).Index
            Else

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        Try
            If DataGridView1.Rows.Count = 0 Then
                MsgBox("列表中无内容，请先查询数据到列表中")
                Exit Sub
            End If
            readCurrentWord()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        Try
            If DataGridView1.Rows.Count = 0 Then
                MsgBox("列表中无内容，请先查询数据到列表中")
                Exit Sub
            End If
            Dim i As Integer = DataGridView1.SelectedRows(0).Index
            ' Before the last row, the next row is selected and SelectionChanged reads it. On the
            ' last row, the handler leaves the running state the same way the pause button does.
            If DataGridView1.SelectedRows(0).Index < (DataGridView1.Rows.Count - 1) Then
                DataGridView1.ClearSelection()
                DataGridView1.Rows(i + 1).Selected = True
                ' Scrolls so that the newly selected row is at the top of the visible area.
                DataGridView1.FirstDisplayedScrollingRowIndex = DataGridView1.SelectedRows(0).Index
            Else
                mystatic = "1"
                PictureBox1.Image = PictureBox1.InitialImage
                PictureBox2.Image = PictureBox7.InitialImage
                Timer_readall.Stop()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ReflashClass()
        Dim strquery As String = "SELECT bigclass FROM WordPool WHERE id  IN (select MAX(id) from WordPool where level='1' GROUP BY bigclass)"
        Dim table As DataTable = Oledbhelper.ExeAll(strquery)
        ' Compares only the number of categories. The list is rebuilt when the count differs, so a
        ' change that keeps the count is not picked up.
        If table.Rows.Count = ComboBox_bigclass.Items.Count Then
        Else
            ComboBox_bigclass.Items.Clear()
            For i As Integer = 0 To table.Rows.Count - 1
                ComboBox_bigclass.Items.Add(table.Rows(i)(0).ToString)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Runs on a timer so categories added elsewhere appear without reloading. Errors are ignored.
    ''' </summary>
    Private Sub Timer_reflashClass_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_reflashClass.Tick
        Try
            '更新所有类
            If Timer_readall.Enabled = True Then
                Exit Sub
            End If
            ReflashClass()
        Catch ex As Exception
        End Try
    End Sub

    '转义 SQL 文本值中的单引号
    Private Shared Function SqlText(ByVal value As String) As String
        ' Nothing becomes an empty string so callers can concatenate without a check. Each single
        ' quote is doubled, so O'Brien becomes O''Brien inside the SQL literal.
        If value Is Nothing Then
            Return ""
        End If
        Return value.Replace("'", "''")
    End Function

End Class
