Imports SpeechLib
Public Class UserControl_TTS
    ''' <summary>
    ''' One voice for the whole control, used from the background worker's thread when Speak is
    ''' called.
    ''' </summary>
    Dim myVoice As SpVoice = New SpVoiceClass ''朗读变量

    ''朗读输入的文字
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' Blank or whitespace-only input is refused, but non-blank text is read as typed,
            ' without trimming.
            If TextBox1.Text.Trim() = "" Then
                MsgBox("请输入要朗读的文字")
                Exit Sub
            End If
            ' 朗读在后台线程中进行，读完之前再次点击不重复朗读。
            If BackgroundWorker_read.IsBusy = False Then
                BackgroundWorker_read.RunWorkerAsync(TextBox1.Text)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BackgroundWorker_read_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker_read.DoWork
        Try
            ' e.Argument is the text passed to RunWorkerAsync. With the default flags, Speak runs
            ' synchronously, so the worker stays busy until the text is read.
            myVoice.Speak(e.Argument)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
