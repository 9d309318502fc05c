''' <summary>
''' Offers registration or a trial. Register opens zhuce modally; Trial writes passID "1" to the
''' registry, shows Main and hides this dialog. Closing the dialog closes SplashScreen1.
''' </summary>
Public Class Dialog1

    ''注册
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        zhuce.ShowDialog()
    End Sub

    ''试用：记下试用已用过（passID 为 "1"），打开主窗体
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\ComputerSystemWordKey\Shells\pass", "passID", "1")
        Main.Show()
        Me.Hide()
    End Sub

    ''关闭本对话框即退出程序
    Private Sub Dialog1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        SplashScreen1.Close()
    End Sub

End Class
