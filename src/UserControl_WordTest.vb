Imports SpeechLib
Public Class UserControl_WordTest
    ''' <summary>
    ''' One shared SAPI voice does every reading in the control, so the rate, volume and voice
    ''' picked by the user apply to both background readers.
    ''' </summary>
    Private myVoice As SpeechLib.SpVoice = New SpeechLib.SpVoiceClass    '声明一个voice对象用来生成语音

    ''' <summary>
    ''' Rows of english, chinese and id for the running test, loaded when the test starts; column 0
    ''' is the answer and column 1 is the prompt.
    ''' </summary>
    Dim mydatatable As DataTable
    ''' <summary>
    ''' Zero-based position of the current question in mydatatable, moved forward only by the
    ''' next-question and end-test handlers.
    ''' </summary>
    Dim index As Integer = 0
    Dim testStatus As Boolean = False   '当前是否在进行测试
    Dim rightindex As Integer = 0   '本词库测试的正确数
    Dim selectindex = 0  '数据库id号
    Dim readStyleIndex As Integer = 0    '阅读方式：  0：表示默认；1：表示阅读答案 
    ''' <summary>
    ''' Counts Timer2 ticks after an answer so that auto-next fires only after a delay.
    ''' </summary>
    Dim nextindex As Integer = 0

    Private Sub UserControl_WordTest_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try

            ' Grouping by bigclass and keeping only the MAX(id) row of each group returns every
            ' big class once, however many words it holds.
            Dim sql = "SELECT bigclass FROM WordPool WHERE id  IN (select MAX(id) from WordPool GROUP BY bigclass)"
            Dim dt = DataBaseClassLibrary.Oledbhelper.ExeAll(sql)
            ComboBox_bigclass.Items.Clear()
            For i As Integer = 0 To dt.Rows.Count - 1
                ComboBox_bigclass.Items.Add(dt.Rows(i).Item(0).ToString())
            Next
            For Each Voice As Object In myVoice.GetVoices
                ComboBox_lan.Items.Add(Voice.GetDescription)
            Next
            ' Setting SelectedIndex here raises the matching SelectedIndexChanged handlers, so the
            ' voice is applied and the middle-class list is filled during load.
            If ComboBox_lan.Items.Count > 0 Then ComboBox_lan.SelectedIndex = 0
            If ComboBox_bigclass.Items.Count > 0 Then ComboBox_bigclass.SelectedIndex = 0
            ' These assignments also run the mode handlers below, so the choice/spelling layout
            ' and the text/listening layout match the combos before any test starts.
            ComboBox1.SelectedIndex = 0
            ComboBox2.SelectedIndex = 0

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ComboBox_bigclass_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_bigclass.SelectedIndexChanged
        Try
            ComboBox_midclass.Text = ""
            ComboBox_smaillclass.Text = ""
            ' Doubling each single quote keeps a class name such as O'Neil a valid SQL literal;
            ' this count uses exact equality, unlike the LIKE count in the small-class handler.
            Label_wordnum.Text = DataBaseClassLibrary.Oledbhelper.ExeOnlyOne("SELECT count(*) FROM WordPool where bigclass='" & ComboBox_bigclass.Text.Replace("'", "''") & "'")
            Dim sql = "SELECT midclass FROM WordPool WHERE id  IN (select MAX(id) from WordPool where bigclass='" & ComboBox_bigclass.Text.Replace("'", "''") & "' GROUP BY midclass)"
            Dim dt = DataBaseClassLibrary.Oledbhelper.ExeAll(sql)
            ComboBox_midclass.Items.Clear()
            For i As Integer = 0 To dt.Rows.Count - 1
                ComboBox_midclass.Items.Add(dt.Rows(i).Item(0).ToString())
            Next
            ' The small-class list is emptied because its old entries belong to the previous big
            ' class; it is filled again only when a middle class is picked.
            ComboBox_smaillclass.Items.Clear()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ComboBox_midclass_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_midclass.SelectedIndexChanged
        Try
            ComboBox_smaillclass.Text = ""
            Label_wordnum.Text = DataBaseClassLibrary.Oledbhelper.ExeOnlyOne("SELECT count(*) FROM WordPool where bigclass='" & ComboBox_bigclass.Text.Replace("'", "''") & "' and midclass='" & ComboBox_midclass.Text.Replace("'", "''") & "'")
            ' The same MAX(id)-per-group trick as in load lists each small class once, restricted
            ' to the chosen big and middle class.
            Dim sql = "SELECT smallclass FROM WordPool WHERE id  IN (select MAX(id) from WordPool where bigclass='" & ComboBox_bigclass.Text.Replace("'", "''") & "' and midclass='" & ComboBox_midclass.Text.Replace("'", "''") & "' GROUP BY smallclass)"
            Dim dt = DataBaseClassLibrary.Oledbhelper.ExeAll(sql)
            ComboBox_smaillclass.Items.Clear()
            For i As Integer = 0 To dt.Rows.Count - 1
                ComboBox_smaillclass.Items.Add(dt.Rows(i).Item(0).ToString())
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ComboBox_smaillclass_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_smaillclass.SelectedIndexChanged
        Try
            ' LIKE '%text' matches any value that ends with the text, so bigclass "Unit1" also
            ' counts "Unit11", and an empty combo gives '%', which matches every non-null value.
            Label_wordnum.Text = DataBaseClassLibrary.Oledbhelper.ExeOnlyOne("SELECT count(*) FROM WordPool where bigclass like '%" & ComboBox_bigclass.Text.Replace("'", "''") & "' and midclass like '%" & ComboBox_midclass.Text.Replace("'", "''") & "' and smallclass like '%" & ComboBox_smaillclass.Text.Replace("'", "''") & "' ")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub



    ''' <summary>
    ''' 阅读当前单词
    ''' </summary>
    ''' <remarks></remarks>
    Sub readCurrentWord()
        Try
            ' Two workers let a second reading start while the first is still speaking; if both
            ' are busy the request is dropped.
            If Not BackgroundWorker_read.IsBusy Then
                BackgroundWorker_read.RunWorkerAsync()
            Else
                If Not BackgroundWorker_read1.IsBusy Then
                    BackgroundWorker_read1.RunWorkerAsync()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BackgroundWorker_read_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker_read.DoWork
        Try

            ' Speaks the English answer, not the Chinese prompt, because Label_answer holds column
            ' 0 of the current row.
            myVoice.Speak(Label_answer.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BackgroundWorker_read1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker_read1.DoWork
        Try
            myVoice.Speak(Label_answer.Text)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub TrackBar_rate_Scroll(sender As Object, e As EventArgs) Handles TrackBar_rate.Scroll
        Try
            ' The track bar value goes straight to SAPI's Rate, whose range is -10 to 10.
            myVoice.Rate = TrackBar_rate.Value
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub TrackBar_vol_Scroll(sender As Object, e As EventArgs) Handles TrackBar_vol.Scroll
        Try
            ' SAPI volume runs from 0 to 100, so the bar value is scaled by ten; for example, a
            ' value of 7 gives volume 70.
            myVoice.Volume = TrackBar_vol.Value * 10
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub ComboBox_lan_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_lan.SelectedIndexChanged
        Try
            If ComboBox_lan.SelectedIndex > -1 Then
                ' The combo was filled in GetVoices order, so its index picks the same voice
                ' token.
                myVoice.Voice = myVoice.GetVoices.Item(ComboBox_lan.SelectedIndex)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub





    Private Sub Label_A_MouseHover(sender As Object, e As EventArgs) Handles Label_A.MouseHover
        If testStatus = True Then
            ' Hover colouring of the answer labels is active only during a test, so the options
            ' look inert before start and after the end.
            Label_A.BackColor = Color.FromArgb(47, 223, 217)
        End If
    End Sub

    Private Sub Label_A_MouseLeave(sender As Object, e As EventArgs) Handles Label_A.MouseLeave
        If testStatus = True Then
            Label_A.BackColor = Color.FromArgb(119, 227, 253)
        End If

    End Sub

    Private Sub Label_B_MouseHover(sender As Object, e As EventArgs) Handles Label_B.MouseHover
        If testStatus = True Then
            Label_B.BackColor = Color.FromArgb(47, 223, 217)
        End If
    End Sub

    Private Sub Label_B_MouseLeave(sender As Object, e As EventArgs) Handles Label_B.MouseLeave
        If testStatus = True Then
            Label_B.BackColor = Color.FromArgb(119, 227, 253)
        End If
    End Sub

    Private Sub Label_C_MouseHover(sender As Object, e As EventArgs) Handles Label_C.MouseHover
        If testStatus = True Then
            Label_C.BackColor = Color.FromArgb(47, 223, 217)
        End If
    End Sub

    Private Sub Label_C_MouseLeave(sender As Object, e As EventArgs) Handles Label_C.MouseLeave
        If testStatus = True Then
            Label_C.BackColor = Color.FromArgb(119, 227, 253)
        End If
    End Sub

    Private Sub Label_D_MouseHover(sender As Object, e As EventArgs) Handles Label_D.MouseHover
        If testStatus = True Then
            Label_D.BackColor = Color.FromArgb(47, 223, 217)
        End If
    End Sub

    Private Sub Label_D_MouseLeave(sender As Object, e As EventArgs) Handles Label_D.MouseLeave
        If testStatus = True Then
            Label_D.BackColor = Color.FromArgb(119, 227, 253)
        End If
    End Sub

    Private Sub PictureBox3_MouseHover(sender As Object, e As EventArgs) Handles PictureBox3.MouseHover
        ' These buttons keep their hover picture in ErrorImage and their normal picture in
        ' InitialImage, swapping Image between the two.
        PictureBox3.Image = PictureBox3.ErrorImage
    End Sub

    Private Sub PictureBox3_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox3.MouseLeave
        PictureBox3.Image = PictureBox3.InitialImage
    End Sub

    Private Sub PictureBox5_MouseHover(sender As Object, e As EventArgs) Handles PictureBox5.MouseHover
        PictureBox5.Image = PictureBox5.ErrorImage
    End Sub

    Private Sub PictureBox5_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox5.MouseLeave
        PictureBox5.Image = PictureBox5.InitialImage
    End Sub

    Private Sub PictureBox2_MouseHover(sender As Object, e As EventArgs) Handles PictureBox2.MouseHover
        PictureBox2.Image = PictureBox2.ErrorImage
    End Sub

    Private Sub PictureBox2_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox2.MouseLeave
        PictureBox2.Image = PictureBox2.InitialImage
    End Sub

    '展示测试界面
    Private Sub showTest()
        Try

            ' Because index is zero-based, the first question shows "0/N", and the count reflects
            ' questions already passed.
            Label_jindu.Text = "进度：" & index & "/" & mydatatable.Rows.Count
            ' On the last row the next button is hidden; with an empty table Count-1 is -1, so it
            ' hides too, and Rows(0) below then throws into the catch.
            If index >= mydatatable.Rows.Count - 1 Then
                PictureBox3.Visible = False
            Else
                PictureBox3.Visible = True
            End If
            Label_Title.Text = mydatatable.Rows(index).Item(1).ToString()
            Label_answer.Text = mydatatable.Rows(index).Item(0).ToString()

            TextBox1.Text = ""
            '开始生成选项
            Dim dt = DataBaseClassLibrary.Oledbhelper.ExeAll("(select top 3 english from WordPool where english<>'" & Label_answer.Text.Replace("'", "''") & "' ORDER BY rnd(-(id+" & Rnd() & "))) union (select top 1 english from WordPool where english='" & Label_answer.Text.Replace("'", "''") & "')")
            ' UNION drops duplicate rows, so two distractors with the same spelling leave fewer
            ' than four rows; the query runs once more, and if it is still short, Rows(3) throws
            ' and the message box shows it.
            If dt.Rows.Count < 4 Then
                dt = DataBaseClassLibrary.Oledbhelper.ExeAll("(select top 3 english from WordPool where english<>'" & Label_answer.Text.Replace("'", "''") & "' ORDER BY rnd(-(id+" & Rnd() & "))) union (select top 1 english from WordPool where english='" & Label_answer.Text.Replace("'", "''") & "')")
            End If
            Label_A.Text = "A:" & dt.Rows(0).Item(0).ToString()
            Label_B.Text = "B:" & dt.Rows(1).Item(0).ToString()
            Label_C.Text = "C:" & dt.Rows(2).Item(0).ToString()
            Label_D.Text = "D:" & dt.Rows(3).Item(0).ToString()
            ' In listening mode (index 1) the prompt is hidden, so the word is read aloud as soon
            ' as the question appears.
            If ComboBox2.SelectedIndex = 1 Then
                readCurrentWord()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub Label_A_Click(sender As Object, e As EventArgs) Handles Label_A.Click
        Try
            If testStatus = True Then
                ' Stripping the "A:" prefix added in showTest leaves the bare word for comparison
                ' with the answer.
                If Label_A.Text.Replace("A:", "") = Label_answer.Text Then
                    Label_show.Text = "恭喜您，答对了！"
                    My.Computer.Audio.Play("voice/right.wav")
                    ' No score is kept here; the next and end handlers count a question as right
                    ' by checking Label_show's text, so only the last click on a question counts.
                    Label_show.ForeColor = Color.Red
                Else
                    My.Computer.Audio.Play("voice/wrong.wav")
                    If CheckBox_showatonce.CheckState = CheckState.Checked Then
                        Label_show.Text = "很遗憾，答错了!正确答案是：" & Label_answer.Text
                    Else
                        Label_show.Text = "很遗憾，答错了!"
                    End If
                    Label_show.ForeColor = Color.Gold
                End If
                Label_show.Show()
                ' Auto-next restarts the tick counter's timer; the question advances only after
                ' Timer2 has counted its delay.
                If CheckBox_autonext.CheckState = CheckState.Checked Then
                    Timer2.Start()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Label_B_Click(sender As Object, e As EventArgs) Handles Label_B.Click
        Try
            If testStatus = True Then
                If Label_B.Text.Replace("B:", "") = Label_answer.Text Then
                    My.Computer.Audio.Play("voice/right.wav")
                    Label_show.Text = "恭喜您，答对了！"
                    Label_show.ForeColor = Color.Red
                Else
                    My.Computer.Audio.Play("voice/wrong.wav")
                    If CheckBox_showatonce.CheckState = CheckState.Checked Then
                        Label_show.Text = "很遗憾，答错了!正确答案是：" & Label_answer.Text
                    Else
                        Label_show.Text = "很遗憾，答错了!"
                    End If
                    Label_show.ForeColor = Color.Gold
                End If
                Label_show.Show()
                If CheckBox_autonext.CheckState = CheckState.Checked Then
                    Timer2.Start()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Label_C_Click(sender As Object, e As EventArgs) Handles Label_C.Click
        Try
            If testStatus = True Then
                If Label_C.Text.Replace("C:", "") = Label_answer.Text Then
                    My.Computer.Audio.Play("voice/right.wav")
                    Label_show.Text = "恭喜您，答对了！"
                    Label_show.ForeColor = Color.Red
                Else
                    My.Computer.Audio.Play("voice/wrong.wav")
                    If CheckBox_showatonce.CheckState = CheckState.Checked Then
                        Label_show.Text = "很遗憾，答错了!正确答案是：" & Label_answer.Text
                    Else
                        Label_show.Text = "很遗憾，答错了!"
                    End If
                    Label_show.ForeColor = Color.Gold
                End If
                Label_show.Show()
                If CheckBox_autonext.CheckState = CheckState.Checked Then
                    Timer2.Start()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Label_D_Click(sender As Object, e As EventArgs) Handles Label_D.Click
        Try
            If testStatus = True Then
                If Label_D.Text.Replace("D:", "") = Label_answer.Text Then
                    My.Computer.Audio.Play("voice/right.wav")
                    Label_show.Text = "恭喜您，答对了！"
                    Label_show.ForeColor = Color.Red
                Else
                    My.Computer.Audio.Play("voice/wrong.wav")
                    If CheckBox_showatonce.CheckState = CheckState.Checked Then
                        Label_show.Text = "很遗憾，答错了!正确答案是：" & Label_answer.Text
                    Else
                        Label_show.Text = "很遗憾，答错了!"
                    End If
                    Label_show.ForeColor = Color.Gold
                End If
                Label_show.Show()

                If CheckBox_autonext.CheckState = CheckState.Checked Then
                    Timer2.Start()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    '选择测试类型
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Try
            ' Index 1 is the spelling mode, which swaps the four-option grid for the text box and
            ' its submit button.
            If ComboBox1.SelectedIndex = 1 Then
                TableLayoutPanel1.Hide()
                TextBox1.Show()
                PictureBox4.Show()
            Else
                TableLayoutPanel1.Show()
                TextBox1.Hide()
                PictureBox4.Hide()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    '选择测试方式
    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        Try
            ' Index 0 shows the Chinese prompt; any other index hides it and shows the speaker
            ' button for listening.
            If ComboBox2.SelectedIndex = 0 Then
                PictureBox1.Hide()
                Label_Title.Show()
            Else
                PictureBox1.Show()
                Label_Title.Hide()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' nextindex climbs from 0 to 13 over thirteen ticks, so the fourteenth tick stops the
        ' timer and moves on.
        If nextindex > 12 Then
            Timer2.Stop()
            nextindex = 0
            ' On the last question the next button is hidden, so auto-next only stops the timer
            ' and leaves the result showing.
            If PictureBox3.Visible = True Then
                PictureBox3_Click(sender, e)
            End If

        Else
            nextindex = nextindex + 1
        End If
    End Sub

    ''' <summary>
    ''' 阅读当前单词
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        readCurrentWord()
    End Sub


    Private Sub PictureBox1_MouseHover(sender As Object, e As EventArgs) Handles PictureBox1.MouseHover
        PictureBox1.Image = PictureBox1.ErrorImage
    End Sub

    Private Sub PictureBox1_MouseLeave(sender As Object, e As EventArgs) Handles PictureBox1.MouseLeave
        PictureBox1.Image = PictureBox1.InitialImage
    End Sub

    '下一题按钮
    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        Try

            ' With no result showing, the question has not been answered, so the click grades the
            ' text box first instead of advancing; in choice mode that text box is empty.
            If Label_show.Visible = False Then
                PictureBox4_Click(sender, e)
            Else
                ' The correct count rises only here and at the end of the test, by reading the
                ' result text of the question being left.
                If Label_show.Text = "恭喜您，答对了！" And Label_show.Visible = True Then
                    rightindex = rightindex + 1
                End If
                ' In spelling mode the submit button must stay visible for the next word.
                If ComboBox1.SelectedIndex = 1 Then
                    PictureBox4.Show()
                End If
                Label_show.Hide()
                ' Moving on cancels a pending auto-next, which would otherwise answer the new question.
                Timer2.Stop()
                nextindex = 0

                '展示下一题
                index = index + 1
                ' showTest clears the text box and rebuilds the options for the new row at index.
                showTest()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    '点击开始测试按钮
    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        Try
            If PictureBox2.Visible = True Then
                testStatus = True
                PictureBox5.Visible = True
                PictureBox2.Visible = False
                PictureBox3.Visible = True
                ' Holds an optional ORDER BY clause; left empty, the rows come back in whatever
                ' order the database returns them.
                Dim cixu As String = ""
                rightindex = 0
                index = 0
                If CheckBox_cixu.CheckState = CheckState.Checked Then
                    ' The same negative-Rnd seeding used for the options shuffles the whole word
                    ' list when random order is ticked.
                    cixu = " ORDER BY Rnd(-(ID+" & Rnd() & "))"
                Else
                    cixu = ""
                End If
                ' The LIKE '%text' filters let an empty middle or small class match every row, so
                ' picking only a big class tests all of its words.
                mydatatable = DataBaseClassLibrary.Oledbhelper.ExeAll("select english,chinese,id from WordPool where bigclass like '%" & ComboBox_bigclass.Text.Replace("'", "''") & "' and midclass like '%" & ComboBox_midclass.Text.Replace("'", "''") & "' and smallclass like '%" & ComboBox_smaillclass.Text.Replace("'", "''") & "' " & cixu)
                showTest()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    '点击提交答案按钮
    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click
        Try
            If testStatus = False Then
                MsgBox("请点击进入测试按钮，才可以答题")
                Exit Sub
            End If

            ' Only surrounding spaces are trimmed, so the typed word must otherwise match the
            ' answer text exactly.
            If TextBox1.Text.Trim() = Label_answer.Text Then
                My.Computer.Audio.Play("voice/right.wav")
                Label_show.Text = "恭喜您，答对了！"
                Label_show.ForeColor = Color.Red
            Else
                My.Computer.Audio.Play("voice/wrong.wav")
                If CheckBox_showatonce.CheckState = CheckState.Checked Then
                    Label_show.Text = "很遗憾，答错了!正确答案是：" & Label_answer.Text
                Else
                    Label_show.Text = "很遗憾，答错了!"
                End If
                Label_show.ForeColor = Color.Gold
            End If
            Label_show.Show()
            ' A submit also starts the auto-next countdown, so in spelling mode Enter alone can
            ' move through the list.
            If CheckBox_autonext.CheckState = CheckState.Checked Then
                Timer2.Start()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    '点击结束测试按钮
    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        Try
            '询问是否确认提交
            If index < mydatatable.Rows.Count - 1 Then
                ' The second button, Cancel, is the default, so pressing Enter keeps the test
                ' running.
                Dim re As DialogResult = MessageBox.Show("测试尚未结束，是否直接提交测试结果？", "友情提示！", MessageBoxButtons.OKCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
                Select Case re
                    Case Windows.Forms.DialogResult.Cancel
                        Exit Sub
                End Select
            End If


            ' Clearing testStatus stops the option labels and the submit button from grading any
            ' further clicks.
            testStatus = False
            If Label_show.Text = "恭喜您，答对了！" And Label_show.Visible = True Then
                rightindex = rightindex + 1
            End If
            ' A question whose result is showing counts as answered; an unanswered current
            ' question is left out of the total.
            If Label_show.Visible = True Then
                index = index + 1
            End If
            ' For example, with three earlier right answers and a correct answer showing on index
            ' 4, the dialog reports 5 answered, 4 right and 1 wrong.
            showScore.Label1.Text = "共答题" & index & "道" & vbCrLf & "正确" & rightindex & "道" & vbCrLf & "错误：" & index - rightindex & "道"
            showScore.ShowDialog()
            PictureBox2.Visible = True
            PictureBox5.Visible = False
            PictureBox3.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' 每10秒钟检查一次库中课程更新
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ReflashClass()
        Dim sql = "SELECT bigclass FROM WordPool WHERE id  IN (select MAX(id) from WordPool GROUP BY bigclass)"
        Dim dt = DataBaseClassLibrary.Oledbhelper.ExeAll(sql)
        ' Only the number of big classes is compared, so a renamed class with the same total is
        ' not picked up.
        If dt.Rows.Count = ComboBox_bigclass.Items.Count Then
            Exit Sub
        End If
        ComboBox_bigclass.Items.Clear()
        For i As Integer = 0 To dt.Rows.Count - 1
            ComboBox_bigclass.Items.Add(dt.Rows(i).Item(0).ToString())
        Next
    End Sub

    Private Sub Timer_reflashClass_Tick(sender As Object, e As EventArgs) Handles Timer_reflashClass.Tick
        Try
            ' Errors from the periodic refresh are swallowed, so a failed query shows no message
            ' box every tick.
            ReflashClass()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' 按回车键时呼叫提交答案函数
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        ' Enter submits the typed answer the same way the submit button does, including its
        ' testStatus check.
        If e.KeyCode = Keys.Enter Then

            PictureBox4_Click(sender, e)

        End If
    End Sub
End Class
